' Stand-in for the maker's licence key check: it refuses every code and every stored licence: a small replacement written from the calls of TELTANOR, which cannot have the
' real library on these machines. Only the members the program uses; see the README.
<Assembly: System.Reflection.AssemblyTitle("the maker's licence key check: it refuses every code and every stored licence stand-in")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
