Imports System.Reflection
Imports System.Runtime.InteropServices

<Assembly: AssemblyTitle("TELTANOR")>
<Assembly: AssemblyDescription("")>
<Assembly: AssemblyProduct("TELTANOR")>
<Assembly: ComVisible(False)>
<Assembly: AssemblyVersion("18.0.26.0")>
<Assembly: AssemblyFileVersion("18.0.26.0")>
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("TELTANOR.Tests")>
