' Stand-in for DevExpress WinForms (Utils, Data, Skins, LookAndFeel, XtraEditors, XtraLayout, XtraTab, XtraSplashScreen): a small replacement written from the calls of TELTANOR, which cannot have the
' real library on these machines. Only the members the program uses; see the README.
<Assembly: System.Reflection.AssemblyTitle("DevExpress WinForms (Utils, Data, Skins, LookAndFeel, XtraEditors, XtraLayout, XtraTab, XtraSplashScreen) stand-in")>
<Assembly: System.Reflection.AssemblyVersion("1.0.0.0")>
