// Namespaces that the controllers import but that hold no type of their own.
namespace Cyberex.Modbus
{
}

namespace Cyberex.Helpers
{
}
