' A rename dialog for one record. The constructor stores the current file name and the record id,
' and Load shows that name and places the buttons. On OK, the entered text is passed through
' RemoveInvalidChars, checked, and written to the Dateiname column of the Arbeitshilfen row with
' that id. A rejected name keeps the form open. After an update attempt, the form closes whether
' the update worked or not.
Imports DevExpress.XtraPrinting.Native.ExportOptionsPropertiesNames

Public Class frmUmbenennen
    Dim _Dateiname As String
    Dim _ID As Integer

    Sub New(Dateiname As String, ID As Integer)

        _Dateiname = Dateiname
        _ID = ID

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click

        texteditDateiname.Text = RemoveInvalidChars(texteditDateiname.Text)

        ' Rejects a name that fails FilenameIsOK, is empty, or is longer than 218 characters, so a
        ' 218-character name passes and a 219-character name does not. Or evaluates all three
        ' checks.
        If FilenameIsOK(texteditDateiname.Text) = False Or texteditDateiname.Text.Length = 0 Or texteditDateiname.Text.Length > 218 = True Then
            MsgBox("Kein regulärer Dateiname. Bitte überprüfen Sie die verwendeten Zeichen.")
            Exit Sub
        End If


        Dim Db As String = My.Settings.TELTANOR_ConnectionString
        Dim SQLString As String

        SQLString = "Update [Arbeitshilfen] set Dateiname=@Dateiname where id=@ID"

        Using SQLConnection As New SqlClient.SqlConnection(Db)
            SQLConnection.Open()
            Using cmdChangeOptions As New SqlClient.SqlCommand(SQLString, SQLConnection)
                cmdChangeOptions.Parameters.Clear()
                cmdChangeOptions.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                cmdChangeOptions.Parameters.Add("@Dateiname", SqlDbType.NVarChar).Value = texteditDateiname.Text
                Try

                    ' A failed update shows a message and writes an error log entry, then the form
                    ' still closes below, so the old name stays.
                    cmdChangeOptions.ExecuteNonQuery()
                Catch err As Exception
                    MsgBox("Fehler beim Umbenbennen der Datei (Code 42).")
                    My.Application.Log.WriteEntry("Fehler beim Umbenennen der Datei  (Code 42, " & err.Message & ")", TraceEventType.Error)
                End Try
            End Using
            SQLConnection.Close()
        End Using
        Me.Close()

    End Sub
    Private Function FilenameIsOK(ByVal fileName As String) As Boolean

        If String.IsNullOrWhiteSpace(fileName) Then
            Return False
        End If

        ' Returns true only if the file-name part contains no invalid file-name character and the
        ' directory part contains no invalid path character. For "bericht.pdf" the directory part
        ' is empty, so only the file-name check matters.
        Return Not System.IO.Path.GetFileName(fileName).Intersect(System.IO.Path.GetInvalidFileNameChars()).Any() _
        AndAlso Not System.IO.Path.GetDirectoryName(fileName).Intersect(System.IO.Path.GetInvalidPathChars()).Any()

    End Function

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter

        Return New MyFormPainter(Me, Me.LookAndFeel)

    End Function

    Private Sub frmUmbenennen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        texteditDateiname.Font = stdFont
        texteditDateiname.Text = _Dateiname
        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Right-aligns Cancel 10 pixels inside the panel's right edge and puts OK 20 pixels to its
        ' left. Both buttons are centred vertically in the panel.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()

    End Sub
End Class
