' The test project drives the program's own default form instances and Friend functions.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("SmartConfig.Tests")>
