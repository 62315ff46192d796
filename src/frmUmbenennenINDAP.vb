' Renames a document entry: the dialog opens with the current name, and the OK handler cleans and
' checks the edited name, then writes it to the handbook table and to the matching tree nodes over
' one SQL connection. The ID and module passed to the constructor select the rows in both updates.
' The constructor stores these values before InitializeComponent, so they are set when the Load
' handler fills the text box. Cancel closes the dialog without writing anything.
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraEditors

Public Class frmUmbenennenINDAP

    ''' <summary>
    ''' Starting name shown in the text box on load; it is never written back.
    ''' </summary>
    Private _Dateiname As String
    ''' <summary>
    ''' ID and module select the rows in both updates: id and Modul in the handbook table, and
    ''' Dokumente and Modus in the tree table.
    ''' </summary>
    Private _ID As Integer
    Private _meinModul As String

    Sub New(Dateiname As String, ID As Integer, meinModul As String)


        _Dateiname = Dateiname
        _ID = ID
        _meinModul = meinModul

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Checks the file-name part against invalid file-name characters and the directory part
    ''' against invalid path characters; a hit in either makes the result False.
    ''' </summary>
    Private Function FilenameIsOK(ByVal fileName As String) As Boolean
        Return Not Path.GetFileName(fileName).Intersect(Path.GetInvalidFileNameChars()).Any() AndAlso
               Not Path.GetDirectoryName(fileName).Intersect(Path.GetInvalidPathChars()).Any()
    End Function

    ''' <summary>
    ''' Hands border drawing to MyFormPainter, using the form's look-and-feel.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click

        ' Invalid characters are removed first, so the check below sees the cleaned text, and the
        ' box shows it to the user.
        texteditDateiname.Text = modFunction.RemoveInvalidChars(texteditDateiname.Text)

        ' Rejects empty names and names longer than 218 characters; the dialog stays open so the
        ' user can correct the name.
        If FilenameIsOK(texteditDateiname.Text) = False Or texteditDateiname.Text.Length = 0 Or texteditDateiname.Text.Length > 218 Then
            MsgBox("Kein regulärer Dateiname. Bitte überprüfen Sie die verwendeten Zeichen.")
            Exit Sub
        End If

        Dim connStr As String = My.Settings.TELTANOR_ConnectionString
        Dim strsql As String = "Update [IND_Handbuch] set Dateiname=@Dateiname where id=@ID and Modul=@Modul"
        ' Only tree rows with istSTD = 0 are renamed.
        Dim strsql2 As String = " Update [TELTANOR].[dbo].[Baum] set [Name] = @Dateiname Where Dokumente = @ID And istSTD = 0  and Modus=@Modul"

        Using conn As New SqlConnection(connStr)
            conn.Open()
            Using cmd As New SqlCommand(strsql, conn)
                With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    .Parameters.Add("@Dateiname", SqlDbType.NVarChar).Value = texteditDateiname.Text
                    .Parameters.Add("@Modul", SqlDbType.NVarChar).Value = _meinModul
                End With

                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Umbenbennen der Datei (Code 42).")
                    My.Application.Log.WriteEntry("Fehler beim Umbenennen der Datei  (Code 42, " & ex.Message & ")", TraceEventType.Error)
                    Exit Sub
                End Try

            End Using

            Using cmd As New SqlCommand(strsql2, conn)
                With cmd
                    .Parameters.Clear()
                    .Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                    .Parameters.Add("@Dateiname", SqlDbType.NVarChar).Value = texteditDateiname.Text
                    .Parameters.Add("@Modul", SqlDbType.NVarChar).Value = _meinModul
                End With

                ' Each update has its own Try; a failure in the first is reported and logged
                ' and ends the rename before this tree update runs.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Umbenbennen der Datei (Code 42).")
                    My.Application.Log.WriteEntry("Fehler beim Umbenennen der Datei  (Code 42, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using

            conn.Close()
        End Using

        ' The dialog closes after both updates, even if the tree update failed.
        Me.Close()

    End Sub

    Private Sub frmUmbenennenINDAP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        texteditDateiname.Font = modFunction.stdFont

        texteditDateiname.Text = _Dateiname

        LayoutControlItem1.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = modFunction.stdFont

        BtnAnmelden.Appearance.BackColor = modFunction.btnOkColor
        BtnAbbrechen.Appearance.BackColor = modFunction.btnCancelColor

        'Manuelle Platzierung der Schaltflächen:
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        ' Right-aligns the buttons: with a panel width of 400 and buttons 100 wide, Cancel starts
        ' at 290 and OK at 170.
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        ' The division gives a Double that is rounded to an Integer, e.g. a panel height of 50 and
        ' a button height of 25 give 12.5, rounded to 12.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top

    End Sub

    ''' <summary>
    ''' Closes without touching the database.
    ''' </summary>
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub
End Class
