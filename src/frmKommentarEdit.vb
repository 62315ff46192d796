' Dialog that shows one Arbeitshilfen comment for editing and writes the edited text back to that
' row. The constructor stores the text and row id before InitializeComponent, the Load handler
' copies the text into the memo and lays out the buttons, and the OK button saves and then closes
' the form.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Public Class frmKommentarEdit
    Private _Kommentar As String
    Private _ID As Integer

    Sub New(ByVal Kommentar As String, ByVal ID As Integer)
        _Kommentar = Kommentar
        _ID = ID
        InitializeComponent()

    End Sub
    Private Sub frmKommentarEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        memoKommentar.Text = _Kommentar
        memoKommentar.Font = stdFont
        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        'Formatierung Bearbeitug Knöpfe
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        ' Both buttons are centred vertically in the panel; for example, a panel height of 40 and
        ' a button height of 24 give Top 8.
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        Dim ConS As String = My.Settings.TELTANOR_ConnectionString
        Dim sql1 As String
        sql1 = "Update [Arbeitshilfen] set Kommentar=@Kommentar where id=@ID"
        Using conn As New SqlConnection(ConS)
            conn.Open()

            Using cmd As New SqlCommand(sql1, conn)
                cmd.Parameters.Clear()
                cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _ID
                ' Only the first 255 characters of the memo are saved, so longer text is shortened
                ' without notice; an empty memo is saved as an empty string.
                cmd.Parameters.Add("@Kommentar", SqlDbType.NVarChar).Value = Strings.Left(memoKommentar.Text, 255)
                ' A failed update is shown to the user and logged, but the form still closes
                ' afterwards, so the edited text is discarded.
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Bearbeiten des Kommentars (Code 42).")
                    My.Application.Log.WriteEntry("Fehler beim Bearbeiten des Kommentars  (Code 42, " & ex.Message & ")", TraceEventType.Error)
                End Try

            End Using
            conn.Close()
        End Using
        Me.Close()
    End Sub
End Class
