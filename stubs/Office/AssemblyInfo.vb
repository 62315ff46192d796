' Stand-in for Microsoft Office Interop (Word, Excel, Office Core); Word and Excel are hosts: a small replacement written from the calls of TELTANOR, which cannot have the
' real library on these machines. Only the members the program uses; see the README.
<Assembly: System.Reflection.AssemblyTitle("Microsoft Office Interop (Word, Excel, Office Core); Word and Excel are hosts stand-in")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
