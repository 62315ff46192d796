' Stand-in for DevExpress (Spreadsheet, RichEdit, Pdf, XtraReports, DataAccess, XtraPrinting, Export, Xpo): a small replacement written from the calls of TELTANOR, which cannot have the
' real library on these machines. Only the members the program uses; see the README.
<Assembly: System.Reflection.AssemblyTitle("DevExpress (Spreadsheet, RichEdit, Pdf, XtraReports, DataAccess, XtraPrinting, Export, Xpo) stand-in")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
