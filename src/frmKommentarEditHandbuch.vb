' Dialog that edits the comment of one IND_Handbuch row. The caller passes the current text and
' the row ID, and the Load handler shows the text and styles and positions the two buttons. The
' confirm button writes the edited text back to that row and closes the form; the cancel button
' closes without writing.
Imports System.Windows.Forms
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Drawing
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors.ViewInfo
Imports System
Imports System.Data.SqlClient
Public Class frmKommentarEditHandbuch

    Private _Kommentar As String
    Private _ID As Integer

    ''' <summary>
    ''' The values are kept in fields because memoKommentar is filled only in the Load handler,
    ''' after InitializeComponent has created it.
    ''' </summary>
    Public Sub New(Kommentar As String, ID As Integer)

        _Kommentar = Kommentar
        _ID = ID

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

    End Sub


    Private Sub frmKommentarEdit_Load(sender As Object, e As EventArgs) Handles Me.Load
        memoKommentar.Text = _Kommentar


        memoKommentar.Font = stdFont

        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' The cancel button sits 10 pixels from the panel's right edge and the confirm button 20
        ' pixels to its left; for a panel width of 400 and buttons 90 wide, the lefts are 300 and
        ' 190.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        ' The halved value is converted to Integer with banker's rounding, so a panel height of 40
        ' with a 23-high button gives 8.5, which becomes 8.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top

    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Close()
    End Sub

    ''' <summary>
    ''' Replaces the default border painter with MyFormPainter, built from this form and its
    ''' LookAndFeel.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        Dim Connection = My.Settings.TELTANOR_ConnectionString
        Dim sql = "Update [IND_Handbuch] set Kommentar=@Kommentar where id=@ID"

        Using conSQL As New SqlConnection(Connection)
            conSQL.Open()
            Using cmdSQL As New SqlCommand(sql, conSQL)
                cmdSQL.Parameters.Clear()
                cmdSQL.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                ' Strings.Left cuts the text to at most 255 characters, and a shorter text passes
                ' unchanged.
                cmdSQL.Parameters.Add("@Kommentar", SqlDbType.NVarChar).Value = Strings.Left(memoKommentar.Text, 255)
                ' Only the update is guarded; an error there is shown and logged with its message,
                ' and the form still closes afterwards, while an exception from Open leaves this
                ' handler.
                Try
                    cmdSQL.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Bearbeiten des Kommentars (Code 42).")
                    My.Application.Log.WriteEntry("Fehler beim Bearbeiten des Kommentars  (Code 42, " & ex.Message & ")", TraceEventType.Error)
                End Try
            End Using
            conSQL.Close()
        End Using
        Close()


    End Sub

End Class
