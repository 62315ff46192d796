' Stand-in for the PDF-XChange viewer ActiveX control (AxPDFXCviewAxLib), a host: a small replacement written from the calls of TELTANOR, which cannot have the
' real library on these machines. Only the members the program uses; see the README.
<Assembly: System.Reflection.AssemblyTitle("the PDF-XChange viewer ActiveX control (AxPDFXCviewAxLib), a host stand-in")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
