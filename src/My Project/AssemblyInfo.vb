Imports System.Reflection
Imports System.Runtime.CompilerServices

<Assembly: AssemblyTitle("MoveBOT 2020")>
<Assembly: AssemblyDescription("Copies, moves, trashes, deletes or runs files on a timer or a date.")>
<Assembly: AssemblyCompany("MoveBOT 2020")>
<Assembly: AssemblyProduct("MoveBOT 2020")>
<Assembly: AssemblyCopyright("Copyright © 2020")>
<Assembly: AssemblyVersion("1.0.0.0")>
<Assembly: AssemblyFileVersion("1.0.0.0")>
<Assembly: InternalsVisibleTo("MoveBOT2020.Tests")>
