Imports System.Data.SqlClient
''' <summary>
''' Dialog for one Mandant row. New() creates a client; New(row, view, False) edits the client in
''' the row; New(row, view, True) starts a new engagement: the row's data with the next closing date
''' is saved as a new Mandant row, and the users linked to the old row get the new one too.
''' </summary>
Public Class frmMandanten
    ''' <summary>
    ''' True makes the save insert a new Mandant row, and False makes it update row _ID. The
    ''' parameterless constructor and a handle below 0 leave it True. The row constructor sets it to
    ''' neuAuftrag.
    ''' </summary>
    Private _istNeu As Boolean = True
    Private _ID As Integer = 0

    ''' <summary>
    ''' Leaves _istNeu True and _ID 0, so saving inserts a new row and copies UserMdt links from
    ''' Id_Mandant 0 only.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Me.Text += " - NEU ANLEGEN"
    End Sub

    Public Sub New(myClickedHandle As Integer, GridView1 As DevExpress.XtraGrid.Views.Grid.GridView, neuAuftrag As Boolean)
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Without a clicked data row (handle -1) the dialog creates a new client.
        If myClickedHandle < 0 Then
            Me.Text += " - NEU ANLEGEN"
            Exit Sub
        End If
        _ID = CInt(GridView1.GetRowCellValue(myClickedHandle, "Id"))
        _istNeu = neuAuftrag
        ' Concatenating with "" turns Nothing or DBNull cells into empty text, so no text field
        ' receives a null.
        TextEditNr.Text = GridView1.GetRowCellValue(myClickedHandle, "Nr") & ""
        TextEditName.Text = GridView1.GetRowCellValue(myClickedHandle, "Name") & ""
        TextEditRechtsform.Text = GridView1.GetRowCellValue(myClickedHandle, "Rechtsform") & ""
        ' The cell's text is compared with "True". Empty or any other text leaves the box
        ' unchecked.
        CheckEditKapitalorientiert.Checked = (GridView1.GetRowCellValue(myClickedHandle, "Kapitalorientiert") & "") = CStr(True)
        TextEditBranche.Text = GridView1.GetRowCellValue(myClickedHandle, "Branche") & ""
        TextEditSitz.Text = GridView1.GetRowCellValue(myClickedHandle, "Sitz") & ""
        ' The raw cell value is assigned and may be DBNull. The save treats DBNull as no founding
        ' date.
        DateEditGegruendetAm.EditValue = GridView1.GetRowCellValue(myClickedHandle, "GegruendetAm")
        TextEditAdresse_str.Text = GridView1.GetRowCellValue(myClickedHandle, "Adresse_str") & ""
        TextEditAdresse_plz_ort.Text = GridView1.GetRowCellValue(myClickedHandle, "Adresse_plz_ort") & ""
        DateEditAbschlussstichtag.EditValue = GridView1.GetRowCellValue(myClickedHandle, "Abschlussstichtag")
        TextEditGroesse.Text = GridView1.GetRowCellValue(myClickedHandle, "Groesse") & ""
        CheckEditSiegel.Checked = (GridView1.GetRowCellValue(myClickedHandle, "Siegel") & "") = CStr(True)
        TextEditAuftragserweiterung.Text = GridView1.GetRowCellValue(myClickedHandle, "Auftragserweiterung") & ""
        TextEditRechnungslegungsnorm.Text = GridView1.GetRowCellValue(myClickedHandle, "Rechnungslegungsnorm") & ""
        MemoEditNotizen.Text = GridView1.GetRowCellValue(myClickedHandle, "Notizen") & ""
        MemoEditKommentar.Text = GridView1.GetRowCellValue(myClickedHandle, "Kommentar") & ""
        If neuAuftrag Then
            ' As in frmNeuAuftrag, the proposal is the old closing date plus one year.
            If DateEditAbschlussstichtag.EditValue IsNot Nothing AndAlso Not IsDBNull(DateEditAbschlussstichtag.EditValue) Then DateEditAbschlussstichtag.EditValue = CDate(DateEditAbschlussstichtag.EditValue).AddYears(1)
            Me.Text += " - NEUER AUFTRAG"
        Else
            Me.Text += " - ÄNDERN"
        End If
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub frmMandanten_Load(sender As Object, e As EventArgs) Handles Me.Load
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in this order: name, closing date, Nr format, then the duplicate query. Only
    ''' after all of them does the insert or update run.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' check controls
        If TextEditName.Text.Trim.Length = 0 Then
            TextEditName.ErrorText = "Falsche Länge!"
            MsgBox("Bitte einen Namen eingeben.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If DateEditAbschlussstichtag.EditValue Is Nothing OrElse IsDBNull(DateEditAbschlussstichtag.EditValue) Then
            MsgBox("Bitte einen Abschlussstichtag eingeben.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' An empty Nr passes and is saved as NULL. Only non-empty text must be numeric.
        If TextEditNr.Text.Length > 0 And Not IsNumeric(TextEditNr.Text) Then
            MsgBox("Die Mandanten-Nr. muss eine Zahl sein.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Dim strInsert As String = "INSERT INTO [dbo].[Mandant]([Nr],[Name],[Rechtsform],[Kapitalorientiert],[Branche],[Sitz],[GegruendetAm],[Adresse_str],[Adresse_plz_ort],
[Abschlussstichtag],[Groesse],[Siegel],[Auftragserweiterung],[Rechnungslegungsnorm],[Notizen],[Kommentar],[Kanzlei],[Ausgelagert],[Abgeschlossen])
VALUES(@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12,@13,@14,@15,@16,0,0,0)"
        Dim strUpdate As String = "UPDATE [dbo].[Mandant] SET [Nr]=@1,[Name]=@2,[Rechtsform]=@3,[Kapitalorientiert]=@4,[Branche]=@5,[Sitz]=@6,[GegruendetAm]=@7,
[Adresse_str]=@8,[Adresse_plz_ort]=@9,[Abschlussstichtag]=@10,[Groesse]=@11,[Siegel]=@12,[Auftragserweiterung]=@13,[Rechnungslegungsnorm]=@14,[Notizen]=@15,[Kommentar]=@16 WHERE ID=@ID"
        ' One connection and one command serve the duplicate count, the insert or update,
        ' @@IDENTITY and the UserMdt insert.
        Using conn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            conn.Open()
            ' The parameters added below are declared once. After CommandText is swapped,
            ' strInsert or strUpdate reuses them without adding them again.
            Using comm As New SqlCommand("Select count(Id) FROM [dbo].[Mandant] where Abschlussstichtag = @10 and name=@2 and ID<>@ID", conn)
                Try
                    ' For an insert @ID is 0, so the duplicate count skips only a row with ID 0.
                    ' For an update it skips the edited row itself.
                    comm.Parameters.Add("@ID", SqlDbType.Int).Value = If(_istNeu, 0, _ID)
                    ' Numeric text is converted with CInt. For example, "007" is stored as 7, and
                    ' empty text becomes NULL.
                    comm.Parameters.Add("@1", SqlDbType.Int).Value = If(IsNumeric(TextEditNr.Text), CObj(CInt(TextEditNr.Text)), DBNull.Value)
                    comm.Parameters.Add("@2", SqlDbType.NVarChar).Value = TextEditName.Text.Trim
                    comm.Parameters.Add("@3", SqlDbType.NVarChar).Value = TextEditRechtsform.Text
                    comm.Parameters.Add("@4", SqlDbType.Bit).Value = CheckEditKapitalorientiert.Checked
                    comm.Parameters.Add("@5", SqlDbType.NVarChar).Value = TextEditBranche.Text
                    comm.Parameters.Add("@6", SqlDbType.NVarChar).Value = TextEditSitz.Text
                    ' If the date edit holds Nothing, DBNull is sent instead.
                    comm.Parameters.Add("@7", SqlDbType.DateTime).Value = If(DateEditGegruendetAm.EditValue, DBNull.Value)
                    comm.Parameters.Add("@8", SqlDbType.NVarChar).Value = TextEditAdresse_str.Text
                    comm.Parameters.Add("@9", SqlDbType.NVarChar).Value = TextEditAdresse_plz_ort.Text
                    comm.Parameters.Add("@10", SqlDbType.DateTime).Value = DateEditAbschlussstichtag.EditValue
                    comm.Parameters.Add("@11", SqlDbType.NVarChar).Value = TextEditGroesse.Text
                    comm.Parameters.Add("@12", SqlDbType.Bit).Value = CheckEditSiegel.Checked
                    comm.Parameters.Add("@13", SqlDbType.NVarChar).Value = TextEditAuftragserweiterung.Text
                    comm.Parameters.Add("@14", SqlDbType.NVarChar).Value = TextEditRechnungslegungsnorm.Text
                    comm.Parameters.Add("@15", SqlDbType.NVarChar).Value = MemoEditNotizen.Text
                    comm.Parameters.Add("@16", SqlDbType.NVarChar).Value = MemoEditKommentar.Text
                    ' A duplicate is another row with the same name and closing date.
                    If CInt(comm.ExecuteScalar) > 0 Then
                        MsgBox("Der Auftrag ist bereits angelegt.", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                    If _istNeu Then
                        comm.CommandText = strInsert
                        comm.ExecuteNonQuery()
                        ' @@IDENTITY runs on the same connection right after the insert and
                        ' returns the identity value created there.
                        comm.CommandText = "Select @@IDENTITY"
                        Dim NewID As Integer = CInt(comm.ExecuteScalar)
                        'berechtigungen: die Benutzer des alten Auftrags und der anlegende Benutzer
                        comm.Parameters.Clear()
                        ' The union drops a duplicate pair when the creating user is already
                        ' linked to the old row. The creating user is always linked to the new
                        ' row.
                        comm.CommandText = "insert into UserMdt(Id_Mandant, Id_User) select @NewID, Id_User from UserMdt where Id_Mandant = @Alt union select @NewID, @User"
                        comm.Parameters.Add("@NewID", SqlDbType.Int).Value = NewID
                        comm.Parameters.Add("@Alt", SqlDbType.Int).Value = _ID
                        comm.Parameters.Add("@User", SqlDbType.Int).Value = frmStart.angemeldeterBenutzer.BenutzerID
                    Else
                        comm.CommandText = strUpdate
                    End If
                    ' Runs the UserMdt insert after an insert, or strUpdate after an edit.
                    comm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern des Mandanten.")
                    My.Application.Log.WriteEntry("Fehler beim Speichern des Mandanten. " & ex.Message, TraceEventType.Error)
                    Exit Sub
                End Try
            End Using
        End Using
        ' This is reached only when every statement succeeded. Any failure exits earlier without a
        ' result.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
