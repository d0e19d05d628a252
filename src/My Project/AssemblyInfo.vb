Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("胸壁設計")>
<Assembly: AssemblyDescription("胸壁（重力式・杭式）の設計計算")>
<Assembly: AssemblyCompany("")>
<Assembly: AssemblyProduct("胸壁設計")>
<Assembly: AssemblyCopyright("")>
<Assembly: AssemblyTrademark("")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("WindowsApplication1.Tests")>
