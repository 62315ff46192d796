' Collects a company's name, seat and address plus an unlock code and, once softwareRegistrieren
' accepts the code, seeds the TELTANOR database. On load the form shows the key from getRegKey,
' applies the shared fonts and colours, and places the two buttons at the right of PanelControl1.
' The resize handler repeats that placement. The register button checks the inputs, then on one
' SqlConnection inserts the company as a Mandant linked to user 1, writes a Datenbank row, adds a
' test Mandant and points the users at it. It then asks for a restart and closes the form.
Imports DevExpress.Skins
Imports DevExpress.Skins.XtraForm
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraReports
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.Data.SqlClient
Public Class frmRegistrierung

    ''' <summary>
    ''' Fills the key field and styles the form before it is shown, so the user sees the key and the
    ''' final layout straight away.
    ''' </summary>
    Private Sub frmRegistrierung_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.TextEditRegKey.Text = getRegKey()

        TextEditRegKey.Text = getRegKey()
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = stdFontInfo
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = stdFontInfo
        Me.SimpleLabelItem3.AppearanceItemCaption.Font = stdFont

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        ' Places the cancel button 10 px from the panel's right edge, with the register button 20
        ' px to its left, both centred vertically. Example: a panel 400 wide and 50 high with
        ' 80×30 buttons gives cancel Left 310, register Left 210 and Top 10.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top

        Me.LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem3.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem4.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem5.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem6.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem7.AppearanceItemCaption.Font = stdFont

    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click

        Dim sqlstr2 As String
        Dim neuID As Integer

        ' Each check shows its own message and leaves without touching the database.
        If TextEditFirmaName.Text.Length < 2 Then MsgBox("Bitte gültigen Namen eintragen!") : Exit Sub
        If TextEditAdresse_Str.Text.Length < 2 Then MsgBox("Bitte gültige Strasse eintragen!") : Exit Sub
        If TextEditAdresse_Ort.Text.Length < 2 Then MsgBox("Bitte gültigen Ort eintragen!") : Exit Sub
        ' The unlock code must contain at least one hyphen: "AB-CD" splits into 2 parts and
        ' passes, while "ABCD" gives 1 part and is rejected.
        If TextEditFreischaltcode.Text.Split("-"c).Count < 2 Then MsgBox("Bitte gültigen Freischaltcode eintragen!") : Exit Sub

        Dim myConn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)

        ' A code such as "A-B" passes the hyphen check but has length 3, so it stops here with no
        ' message.
        If TextEditFreischaltcode.Text.Length > 3 Then
            ' Nothing is written unless softwareRegistrieren returns True for the code and company
            ' name.
            If softwareRegistrieren(TextEditFreischaltcode.Text, TextEditFirmaName.Text) Then
                Try
                    sqlstr2 = "Insert into [Mandant]([Nr]
      ,[Name]
      ,[Sitz]
      ,[Adresse_str]
      ,[Adresse_plz_ort]
      ,[Abschlussstichtag]
      ,[Siegel]
,[ausgelagert]
      ,[Notizen]
      ,[Kanzlei]
      ,[Kommentar]
,[Abgeschlossen]
,[Kapitalorientiert])
VALUES(@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12,@13)"

                    Try
                        myConn.Open()
                        Using sqlcom As New SqlCommand(sqlstr2, myConn)
                            sqlcom.Parameters.Clear()
                            ' The registered company gets Nr 0 and the test Mandant inserted
                            ' further down gets Nr 1.
                            sqlcom.Parameters.Add("@1", SqlDbType.Int).Value = 0
                            sqlcom.Parameters.Add("@2", SqlDbType.NVarChar).Value = TextEditFirmaName.Text
                            sqlcom.Parameters.Add("@3", SqlDbType.NVarChar).Value = TextEditFirmaSitz.Text
                            sqlcom.Parameters.Add("@4", SqlDbType.NVarChar).Value = TextEditAdresse_Str.Text
                            sqlcom.Parameters.Add("@5", SqlDbType.NVarChar).Value = TextEditAdresse_Ort.Text
                            ' The closing date is 31 December of the current year, built as a
                            ' day-month-year string for that year.
                            sqlcom.Parameters.Add("@6", SqlDbType.DateTime).Value = CDate("31.12." & Now.Year.ToString)
                            sqlcom.Parameters.Add("@7", SqlDbType.Bit).Value = 1
                            sqlcom.Parameters.Add("@8", SqlDbType.Bit).Value = 0
                            sqlcom.Parameters.Add("@9", SqlDbType.NVarChar).Value = ""
                            sqlcom.Parameters.Add("@10", SqlDbType.Bit).Value = 1
                            sqlcom.Parameters.Add("@11", SqlDbType.NVarChar).Value = ""
                            sqlcom.Parameters.Add("@12", SqlDbType.Bit).Value = 0
                            sqlcom.Parameters.Add("@13", SqlDbType.Bit).Value = 1
                            sqlcom.ExecuteNonQuery()

                            ' Reads the identity value just created on this open connection, so
                            ' the new Mandant's Id can be linked to user 1 in UserMdt.
                            sqlcom.CommandText = "Select @@IDENTITY"
                            neuID = CInt(sqlcom.ExecuteScalar)
                            sqlcom.Parameters.Clear()
                            sqlcom.CommandText = "Insert into UserMdt (id_Mandant,id_User) Values(@IDNEU,1)"
                            sqlcom.Parameters.Add("@IDNEU", SqlDbType.Int).Value = neuID
                            sqlcom.ExecuteNonQuery()

                            sqlcom.Parameters.Clear()
                            ' Adds one Datenbank row holding fixed starting values and the
                            ' server's current time.
                            sqlcom.CommandText = "INSERT INTO Datenbank([Version], [Eingespieltam], [EingespieltVon], [Lizenzanzahl], [ClientCode], [Server]) Values ('0',GETDATE(),'updater',1,'-1',1 )"
                            sqlcom.ExecuteNonQuery()

                            ' There is no WHERE clause, so every row in Datenbank gets the
                            ' creation date of the database named TELTANOR.
                            sqlcom.CommandText = "Update [Datenbank] set [Erstellt_am] = (SELECT create_date FROM sys.databases where Name = 'TELTANOR')"
                            sqlcom.ExecuteNonQuery()

                        End Using
                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code FEBN244).")
                    Finally

                    End Try

                    ' Inserts the fixed test Mandant on the same connection, using parameters only
                    ' for its two dates.
                    sqlstr2 = "INSERT INTO [dbo].[Mandant]
    ([Nr], [Name], [Rechtsform], [Kapitalorientiert], [Branche], [Sitz], [GegruendetAm]
               , [Adresse_str], [Adresse_plz_ort], [Abschlussstichtag], [Groesse], [Siegel]
              , [Notizen], [Auftragserweiterung], [Rechnungslegungsnorm], [Ausgelagert], [Kanzlei], [Abgeschlossen])
         Values(1,'Testmandant','GmbH',0,'Pharma','Berlin',@gruendung,'Musterstrasse','10000 Berlin',@abschlussstichtag,'groß',0,'Installationsmandant','Risikofrüh','IAS / IFRS',0,0,0)"
                    Using sqlcom As New SqlCommand(sqlstr2, myConn)
                        sqlcom.Parameters.Clear()
                        ' The founding date is three years before the current date and time.
                        sqlcom.Parameters.Add("@gruendung", SqlDbType.Date).Value = Now.AddYears(-3)
                        sqlcom.Parameters.Add("@abschlussstichtag", SqlDbType.Date).Value = CDate("2023-12-31")
                        sqlcom.ExecuteNonQuery()

                        ' Overwrites neuID with the test Mandant's Id, so the UserMdt link and the
                        ' User update below refer to the test Mandant, not to the company.
                        sqlcom.CommandText = "Select @@IDENTITY"
                        neuID = CInt(sqlcom.ExecuteScalar)

                        sqlcom.CommandText = "INSERT INTO [dbo].[UserMdt] ([Id_Mandant],[Id_User]) VALUES (@Mandant,1)"
                        sqlcom.Parameters.Clear()
                        sqlcom.Parameters.Add("@Mandant", SqlDbType.Int).Value = neuID
                        sqlcom.ExecuteNonQuery()

                        sqlcom.Parameters.Clear()
                        ' Every row in User gets the test Mandant as its last Mandant, module
                        ' BILMOG_JAP, and the highest Jahr found in Baum.
                        sqlcom.CommandText = "Update [User] Set [lastMandantID]=@Mandant,[lastBAUMModul]=@lastBAUMModul,[lastBAUMJahr]=(select max(Jahr) from Baum)"
                        sqlcom.Parameters.Add("@Mandant", SqlDbType.Int).Value = neuID
                        sqlcom.Parameters.Add("@lastBAUMModul", SqlDbType.NVarChar).Value = "BILMOG_JAP"
                        sqlcom.ExecuteNonQuery()

                    End Using
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code FEBN244).")
                Finally
                    ' Closes the connection only if it is still open, whichever path led here.
                    If myConn.State = ConnectionState.Open Then myConn.Close()
                End Try


                ' The restart notice names the initial login, after which the form closes.
                MsgBox("Produkt wurde erfolgreich lizensiert. Bitte Anwendung neu starten und mit admin und Passwort init anmelden.", vbInformation)
                Me.Close()
            Else
                Exit Sub
            End If
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Returns MyFormPainter in place of the default, so the DevExpress form draws its border with
    ''' it.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Repeats the load-time placement so the buttons stay right-aligned and vertically centred as
    ''' the panel's size changes.
    ''' </summary>
    Private Sub frmRegistrierung_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top

    End Sub

End Class
