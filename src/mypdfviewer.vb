' Declares an empty class, with the AxPDFXCviewAxLib namespace imported.
Imports AxPDFXCviewAxLib
Public Class mypdfviewer

End Class
