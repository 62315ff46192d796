Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' The program's images. The original art is not part of the sources: each is a blank
    ''' placeholder of its size.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function Leer(breite As Integer, hoehe As Integer) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(breite, hoehe)
        End Function

        Friend ReadOnly Property bocustomer_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Leer(16, 16)
            End Get
        End Property
        Friend ReadOnly Property bocustomer_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property usergroup_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Leer(16, 16)
            End Get
        End Property
        Friend ReadOnly Property usergroup_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property team_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Leer(16, 16)
            End Get
        End Property
        Friend ReadOnly Property team_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property bolocalization_16x16() As Global.System.Drawing.Bitmap
            Get
                Return Leer(16, 16)
            End Get
        End Property
        Friend ReadOnly Property bolocalization_32x32() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Book_Blue_32_h_p() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Close_File_or_Folder_32_n_p() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Open_File_or_Folder_32_n_p() As Global.System.Drawing.Bitmap
            Get
                Return Leer(32, 32)
            End Get
        End Property
        Friend ReadOnly Property Logo_Synorix_Ralretec_GmbH() As Global.System.Drawing.Bitmap
            Get
                Return Leer(200, 60)
            End Get
        End Property
        Friend ReadOnly Property security_key() As Global.DevExpress.Utils.Svg.SvgImage
            Get
                Return New Global.DevExpress.Utils.Svg.SvgImage()
            End Get
        End Property
    End Module
End Namespace
