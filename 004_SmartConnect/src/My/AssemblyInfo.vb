Imports System.Reflection
Imports System.Runtime.InteropServices

' Name and version shown by About2 and the window title (My.Application.Info).
<Assembly: AssemblyTitle("SmartConnect")>
<Assembly: AssemblyDescription("Controller configuration tool")>
<Assembly: AssemblyProduct("SmartConnect")>
<Assembly: AssemblyCopyright("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("SmartConnect.Tests")>
