' Creates a new Mandant row by copying an existing one, identified by the ID given to the
' constructor, with only the closing date (Abschlussstichtag) replaced by the date picked in the
' editor. Load sets that date to one year after the previous date. On confirmation, rows with the
' same name and date are counted first, and any match stops the process. Otherwise the copy is
' inserted. Its new identity is read, and the source row's UserMdt assignments are duplicated for
' it, all in one transaction.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports System.Math
Public Class frmNeuAuftrag
    ''' <summary>
    ''' Previous closing date. Load preselects one year later, e.g. 31.12.2022 becomes 31.12.2023.
    ''' </summary>
    Private _oldDateValue As Date
    ''' <summary>
    ''' ID of the source Mandant row that is copied and whose UserMdt rows are duplicated.
    ''' </summary>
    Private _Mandant_ID As Integer
    ''' <summary>
    ''' Compared together with the chosen date in the duplicate check.
    ''' </summary>
    Private _MandantName As String
    ''' <summary>
    ''' When true, Load replaces the form caption.
    ''' </summary>
    Private _istEigenePraxis As Boolean

    ''' <summary>
    ''' The fields are assigned before InitializeComponent, so they are already set when Load reads
    ''' them.
    ''' </summary>
    Public Sub New(oldDateValue As Date, Mandant_ID As Integer, MandantName As String, istEigenePraxis As Boolean)
        _oldDateValue = oldDateValue
        _Mandant_ID = Mandant_ID
        _MandantName = MandantName
        _istEigenePraxis = istEigenePraxis
        InitializeComponent()
    End Sub
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function
    ''' <summary>
    ''' Runs the same duplicate check and copy as BtnAnmelden_Click, but without a transaction and
    ''' without copying UserMdt rows. The form closes even after an error message.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        Dim cs As String = My.Settings.TELTANOR_ConnectionString
        ' INSERT ... SELECT copies every listed column of the source row; only Abschlussstichtag
        ' comes from @2.
        Dim CommandString As String = "INSERT INTO [dbo].[Mandant]
           ([Nr]
           ,[Name]
           ,[Rechtsform]
           ,[Kapitalorientiert]
           ,[Branche]
           ,[Sitz]
           ,[GegruendetAm]
           ,[Adresse_str]
           ,[Adresse_plz_ort]
           ,[Abschlussstichtag]
           ,[Groesse]
           ,[Siegel]
           ,[Notizen]
           ,[Auftragserweiterung]
           ,[Rechnungslegungsnorm]
           ,[Ausgelagert]
           ,[Kanzlei]
           ,[Logo]
           ,[Abgeschlossen]
           ,[AusgelagertAm]
           ,[AbgeschlossenAm]
           ,[AbgeschlossenVon]
           ,[AusgelagertVon]
           ,[Kommentar])
	 Select [Nr]
           ,[Name]
           ,[Rechtsform]
           ,[Kapitalorientiert]
           ,[Branche]
           ,[Sitz]
           ,[GegruendetAm]
           ,[Adresse_str]
           ,[Adresse_plz_ort]
           ,@2
           ,[Groesse]
           ,[Siegel]
           ,[Notizen]
           ,[Auftragserweiterung]
           ,[Rechnungslegungsnorm]
           ,[Ausgelagert]
           ,[Kanzlei]
           ,[Logo]
           ,[Abgeschlossen]
           ,[AusgelagertAm]
           ,[AbgeschlossenAm]
           ,[AbgeschlossenVon]
           ,[AusgelagertVon]
           ,[Kommentar]
		   From Mandant
           Where ID = @1"

        ' A count above zero means a row with this name already has the chosen closing date.
        Dim checkString As String = "Select count(Id) FROM [TELTANOR].[dbo].[Mandant] where Abschlussstichtag = @AB and name=@name"
        Dim AuftragAnzahl As Integer = 0

        Using conn As New SqlConnection(cs)
            conn.Open()
            Using comm As New SqlCommand(checkString, conn)
                Try
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@AB", SqlDbType.Date).Value = DateEditNewMission.EditValue
                    comm.Parameters.Add("@name", SqlDbType.NVarChar).Value = _MandantName

                    ' ExecuteScalar returns Object, which is implicitly converted to Integer.
                    AuftragAnzahl = comm.ExecuteScalar
                Catch ex As Exception
                    MsgBox("Fehler beim Auslesen der Aufträge")
                End Try
            End Using
            conn.Close()
        End Using

        ' Stops before any insert, so no second row with the same name and date is created.
        If AuftragAnzahl > 0 Then
            MsgBox("Der Auftrag ist bereits angelegt.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Using conn As New SqlConnection(cs)
            conn.Open()
            Using comm As New SqlCommand(CommandString, conn)
                Try
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@1", SqlDbType.Int).Value = _Mandant_ID
                    comm.Parameters.Add("@2", SqlDbType.DateTime).Value = DateEditNewMission.EditValue

                    comm.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Anlegen des Auftrags")
                End Try
            End Using
            conn.Close()
        End Using
        Me.Close()

    End Sub
    Private Sub frmNeuAuftrag_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' AddYears keeps day and month; a 29 February becomes 28 February in a non-leap year.
        DateEditNewMission.EditValue = _oldDateValue.AddYears(1)

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Aligns the buttons to the right: Abbrechen sits 10 px from the panel edge and Anmelden
        ' 20 px left of it. With a panel 400 wide and buttons 100 wide, Abbrechen.Left is 290 and
        ' Anmelden.Left is 170.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        ' Centers the button vertically. With a panel 50 high and a button 25 high, 12.5 is
        ' converted to the Integer 12.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top

        'Font einstellung
        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        DateEditNewMission.Font = stdFont
        ' Only the caption changes; the saving logic is the same for both cases.
        If _istEigenePraxis Then
            Text = "NEUES JAHR ANLEGEN"
        End If
    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        Dim cs As String = My.Settings.TELTANOR_ConnectionString
        Dim NewID As Integer
        ' Same copy statement as above: every column of row @1 is taken over, and only the closing
        ' date becomes @2.
        Dim CommandString As String = "INSERT INTO [dbo].[Mandant]
           ([Nr]
           ,[Name]
           ,[Rechtsform]
           ,[Kapitalorientiert]
           ,[Branche]
           ,[Sitz]
           ,[GegruendetAm]
           ,[Adresse_str]
           ,[Adresse_plz_ort]
           ,[Abschlussstichtag]
           ,[Groesse]
           ,[Siegel]
           ,[Notizen]
           ,[Auftragserweiterung]
           ,[Rechnungslegungsnorm]
           ,[Ausgelagert]
           ,[Kanzlei]
           ,[Logo]
           ,[Abgeschlossen]
           ,[AusgelagertAm]
           ,[AbgeschlossenAm]
           ,[AbgeschlossenVon]
           ,[AusgelagertVon]
           ,[Kommentar])
	 Select [Nr]
           ,[Name]
           ,[Rechtsform]
           ,[Kapitalorientiert]
           ,[Branche]
           ,[Sitz]
           ,[GegruendetAm]
           ,[Adresse_str]
           ,[Adresse_plz_ort]
           ,@2
           ,[Groesse]
           ,[Siegel]
           ,[Notizen]
           ,[Auftragserweiterung]
           ,[Rechnungslegungsnorm]
           ,[Ausgelagert]
           ,[Kanzlei]
           ,[Logo]
           ,[Abgeschlossen]
           ,[AusgelagertAm]
           ,[AbgeschlossenAm]
           ,[AbgeschlossenVon]
           ,[AusgelagertVon]
           ,[Kommentar]
		   From Mandant
           Where ID = @1"

        Dim checkString As String = "Select count(Id) FROM [TELTANOR].[dbo].[Mandant] where Abschlussstichtag = @AB and name=@name"
        Dim AuftragAnzahl As Integer = 0

        Using conn As New SqlConnection(cs)
            conn.Open()
            Using comm As New SqlCommand(checkString, conn)
                Try
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@AB", SqlDbType.Date).Value = DateEditNewMission.EditValue
                    comm.Parameters.Add("@name", SqlDbType.NVarChar).Value = _MandantName

                    ' The count runs on its own connection, before the transaction is opened.
                    AuftragAnzahl = comm.ExecuteScalar
                Catch ex As Exception
                    MsgBox("Fehler beim Auslesen der Aufträge")
                    ' After a failed check nothing is inserted, and the dialog stays open.
                    Exit Sub
                End Try
            End Using
            conn.Close()
        End Using

        If AuftragAnzahl > 0 Then
            MsgBox("Der Auftrag ist bereits angelegt.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Using conn As New SqlConnection(cs)
            conn.Open()
            Using comm As New SqlCommand(CommandString, conn)
                ' The insert and the permission copy are committed together, so a failure in
                ' either leaves neither in place.
                Dim tran As SqlTransaction = conn.BeginTransaction()
                comm.Transaction = tran
                Try
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@1", SqlDbType.Int).Value = _Mandant_ID
                    comm.Parameters.Add("@2", SqlDbType.DateTime).Value = DateEditNewMission.EditValue

                    comm.ExecuteNonQuery()

                    'neue mandant id für berechtigungen ermitteln.

                    comm.CommandText = "Select @@IDENTITY"
                    ' @@IDENTITY returns the last identity value created in this session, here the
                    ' ID of the copied row.
                    NewID = comm.ExecuteScalar

                    'berechtigungen an neuen mandanten anfügen für existierende user
                    comm.CommandText = "insert into UserMdt(Id_Mandant, Id_User) select @NewID,ID_User from UserMdt where ID_Mandant = @1"
                    ' The parameters are rebuilt because the permission statement uses @NewID. @1
                    ' is added again with the source ID.
                    comm.Parameters.Clear()
                    comm.Parameters.Add("@1", SqlDbType.Int).Value = _Mandant_ID
                    comm.Parameters.Add("@NewID", SqlDbType.Int).Value = NewID
                    ' ExecuteScalar only executes the insert; its result is ignored.
                    comm.ExecuteScalar()
                    tran.Commit()

                Catch ex As Exception
                    ' The rollback has its own Try so that an error while rolling back does not
                    ' suppress the message below.
                    Try
                        tran.Rollback()
                    Catch
                    End Try
                    MsgBox("Fehler beim Anlegen des Auftrags")
                    ' Leaving here skips Me.Close, so the user can change the date and try again.
                    Exit Sub
                End Try
            End Using
            conn.Close()
        End Using
        ' The dialog closes after a successful insert; after an error message it stays open.
        Me.Close()
    End Sub

End Class
