Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("FX News alert")>
<Assembly: AssemblyDescription("")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("FX News alert")>
<Assembly: AssemblyCopyright("Copyright ©  2008")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>

<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("FXNewsAlert.Tests")>
