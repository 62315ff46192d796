Imports System.Data.SqlClient
''' <summary>
''' Adds one risk row of a 2.8.3.x paper to JAP_2_8_3_x_Inhalt_AH. The summary values (G_* and
''' Risiko_PH_nicht_ausreichend), which frm2831 keeps equal in all rows of the paper, are taken
''' over from the rows already there, or -1 for the first row.
''' </summary>
Public Class frmRisikoHinzufügen
    ''' <summary>
    ''' Id of the paper that the new risk row belongs to. The insert-select also uses it to find the
    ''' paper's existing rows.
    ''' </summary>
    Private _ID_AH As Integer
    Private _ID_Mandant As Integer
    ''' <summary>
    ''' Written to Abschlussjahr as text. Nothing is stored as "".
    ''' </summary>
    Private _AbschlussJahr As String

    Public Sub New(ID_AH As Integer, ID_Mandant As Integer, AbschlussJahr As String)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        _ID_AH = ID_AH
        _ID_Mandant = ID_Mandant
        _AbschlussJahr = AbschlussJahr
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub frmRisikoHinzufügen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The same list as the Nachweis/Bewertung/Ausweis columns of the frm2831 grid.
        For Each LookUp In {LookUpEditN, LookUpEditB, LookUpEditA}
            ' All three lookups share one data source. Each starts at -1, the same value the save
            ' falls back to.
            LookUp.Properties.DataSource = Bewertung283xgmb.GetSampleData
            LookUp.Properties.DisplayMember = "FullName"
            LookUp.Properties.ValueMember = "ID"
            LookUp.EditValue = -1
        Next
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' check controls
        If MemoEditBeschreibung.Text.Trim.Length = 0 Then
            MemoEditBeschreibung.ErrorText = "Falsche Länge!"
            MsgBox("Bitte das Risiko beschreiben.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The aggregate select returns exactly one row even when the paper has no rows yet. Max
        ' then yields NULL, and isnull turns it into -1. G_KR has no isnull and stays NULL in that
        ' case. For example, existing rows with G_RB_MK_N 2 give the new row 2.
        Dim sql As String = "insert into [JAP_2_8_3_x_Inhalt_AH]([ID_AH],[ID_MANDANT],[Beschreibung],[Abschlussjahr],[RB_MK_N],[RB_MK_B],[RB_MK_A],
[Risiko_PH_nicht_ausreichend],[G_RB_MK_N],[G_RB_MK_B],[G_RB_MK_A],[G_KR])
select @1,@2,@3,@4,@5,@6,@7,isnull(max([Risiko_PH_nicht_ausreichend]),-1),isnull(max([G_RB_MK_N]),-1),isnull(max([G_RB_MK_B]),-1),isnull(max([G_RB_MK_A]),-1),max([G_KR])
from [JAP_2_8_3_x_Inhalt_AH] where ID_AH = @1"
        Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            Using cmd As New SqlCommand(sql, conn)
                Try
                    cmd.Parameters.Add("@1", SqlDbType.Int).Value = _ID_AH
                    cmd.Parameters.Add("@2", SqlDbType.Int).Value = _ID_Mandant
                    cmd.Parameters.Add("@3", SqlDbType.NVarChar).Value = MemoEditBeschreibung.Text
                    cmd.Parameters.Add("@4", SqlDbType.NVarChar).Value = If(_AbschlussJahr, "")
                    ' A lookup whose EditValue is Nothing is saved as -1.
                    cmd.Parameters.Add("@5", SqlDbType.Int).Value = If(LookUpEditN.EditValue, -1)
                    cmd.Parameters.Add("@6", SqlDbType.Int).Value = If(LookUpEditB.EditValue, -1)
                    cmd.Parameters.Add("@7", SqlDbType.Int).Value = If(LookUpEditA.EditValue, -1)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern des Risikos.")
                    My.Application.Log.WriteEntry("Fehler beim Speichern des Risikos. " & ex.Message, TraceEventType.Error)
                    Exit Sub
                End Try
            End Using
        End Using
        ' This is reached only after the insert succeeded. A failure exits in the Catch without a
        ' result.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
