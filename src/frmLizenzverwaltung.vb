''' <summary>
''' Shows the current licence state and lets the user enter an activation code. On load it reads the
''' shared licence object from frmStart, applies the standard font to the controls, and fills the
''' seat, checkout, login and serial-number fields. It also ticks one check box per module,
''' depending on whether that module is unlocked. SimpleButton1 checks the code length and hands off
''' to lizenzSpeichern. That method either resets the licence table or passes the code to
''' modLizenzverwaltung.softwareRegistrieren, and closes the form on success. Load and Resize share
''' the same button-placement arithmetic.
''' </summary>
Public Class frmLizenzverwaltung
    Private Sub frmLizenzverwaltung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every field below is read from this licence object.
        Dim myLizenzverwaltung As Lizenzverwaltung = frmStart.TELTANORLizenz
        TextBoxClientCode.Text = modFunction.getpubClientCode

        CheckEditOHB.Font = modFunction.stdFont
        CheckEditBILMOG_JAP.Font = modFunction.stdFont
        CheckEditBILMOG_KAP.Font = modFunction.stdFont
        CheckEditBILMOG_JAE.Font = modFunction.stdFont
        CheckEditMABV.Font = modFunction.stdFont

        TextBoxSeriennummer.Font = modFunction.stdFont
        TextBoxAnzahlBenutzer.Font = modFunction.stdFont
        TextBoxCheckout.Font = modFunction.stdFont
        TextBoxEingelogt.Font = modFunction.stdFont
        TextBoxClientCode.Font = modFunction.stdFont
        Label1.Font = modFunction.stdFont

        LayoutControlItem1.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem3.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem4.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem5.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem7.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem8.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem9.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem10.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem11.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem12.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem13.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem14.AppearanceItemCaption.Font = modFunction.stdFont
        LayoutControlItem15.AppearanceItemCaption.Font = modFunction.stdFont
        SimpleLabelItem1.AppearanceItemCaption.Font = modFunction.stdFont
        SimpleButton1.Font = modFunction.stdFont
        lblInfoInhalt.Font = modFunction.stdFont

        ' When versionCheck(True) returns False, the normally hidden registration-code row is made
        ' visible and filled from modLizenzverwaltung.getRegKey, so the user has a code to quote
        ' when requesting activation.
        If Not myLizenzverwaltung.versionCheck(True) Then
            LayoutControlItemRegistrierungscode.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            TextEditRegKey.Text = modLizenzverwaltung.getRegKey()
            TextEditRegKey.Text = modLizenzverwaltung.getRegKey()
        End If

        TextBoxAnzahlBenutzer.Text = myLizenzverwaltung.Benutzer.ToString
        TextBoxCheckout.Text = myLizenzverwaltung.UserAusgecheckt.ToString
        TextBoxEingelogt.Text = myLizenzverwaltung.getEingelogteUserAnzahl.ToString
        TextBoxClientCode.Text = modFunction.getpubClientCode
        TextBoxSeriennummer.Text = myLizenzverwaltung.RegNumber

        CheckEditOHB.Text = "Organisationshandbuch " & myLizenzverwaltung.leseVersionModul("OHB")
        ' IIf returns Object, so the chosen CheckState is converted on assignment. Both branches
        ' are constants, so evaluating both has no side effect. Each module's caption combines a
        ' fixed German name with the version string that leseVersionModul returns for its key.
        CheckEditOHB.CheckState = IIf(myLizenzverwaltung.istFreigeschaltet(Lizenzverwaltung.eModule.OHB), CheckState.Checked, CheckState.Unchecked)

        CheckEditBILMOG_JAP.Text = "Jahresabschlussprüfung " & myLizenzverwaltung.leseVersionModul("BILMOG_JAP")
        CheckEditBILMOG_JAP.CheckState = IIf(myLizenzverwaltung.istFreigeschaltet(Lizenzverwaltung.eModule.JAP), CheckState.Checked, CheckState.Unchecked)

        CheckEditBILMOG_JAE.Text = "Jahresabschlusserstellung " & myLizenzverwaltung.leseVersionModul("BILMOG_JAE")
        CheckEditBILMOG_JAE.CheckState = IIf(myLizenzverwaltung.istFreigeschaltet(Lizenzverwaltung.eModule.JAE), CheckState.Checked, CheckState.Unchecked)

        CheckEditBILMOG_KAP.Text = "Konzernabschlussprüfung " & myLizenzverwaltung.leseVersionModul("BILMOG_KAP")
        CheckEditBILMOG_KAP.CheckState = IIf(myLizenzverwaltung.istFreigeschaltet(Lizenzverwaltung.eModule.KAP), CheckState.Checked, CheckState.Unchecked)

        CheckEditMABV.Text = "Makler- und Bauträgerverordnung " & myLizenzverwaltung.leseVersionModul("MABV")
        CheckEditMABV.CheckState = IIf(myLizenzverwaltung.istFreigeschaltet(Lizenzverwaltung.eModule.MABV), CheckState.Checked, CheckState.Unchecked)


        BtnAnmelden.Appearance.BackColor = modFunction.btnOkColor
        BtnAbbrechen.Appearance.BackColor = modFunction.btnCancelColor
        ' Right-aligns the buttons with a 10-pixel margin and a 20-pixel gap. For example, a
        ' 400-wide panel with two 80-wide buttons gives Abbrechen.Left = 310 and Anmelden.Left =
        ' 210. The "/" yields a Double that is rounded to an Integer on assignment: a 45-high
        ' panel and a 30-high button give 7.5, which becomes 8.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top
        BtnAbbrechen.Font = modFunction.btndFontCancel
        BtnAbbrechen.Appearance.BackColor = modFunction.btnOkColor
        BtnAbbrechen.Appearance.ForeColor = modFunction.btnOKForeColor
        BtnAbbrechen.Appearance.Font = modFunction.btndFontOK
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        ' Replaces the default DevExpress border painting with MyFormPainter for this form.
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    Private Sub BtnAbbrechen_Click_1(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works from txtFreischaltcode.Text. Ten zeros take the reset path, and any other code goes to
    ''' registration.
    ''' </summary>
    Public Sub lizenzSpeichern(ByVal myFreischaltcode As String)
        Dim rückverrechnen As Boolean = False
        Dim strcn = Global.TELTANOR.My.Settings.TELTANOR_ConnectionString
        Dim strCMD As String

        If txtFreischaltcode.Text = "0000000000" Then
            ' A reset needs two confirmations. Declining either one returns with the form still
            ' open and nothing changed.
            If MsgBox("Möchten Sie die Lizenz wirklich zurücksetzen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                If MsgBox("Danach ist eine erneute Freischaltung notwendig!", MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical) = MsgBoxResult.Ok Then
                    ' Removes every row of LicVersion, with no WHERE clause. The connection and
                    ' command are disposed by the Using blocks even if ExecuteNonQuery throws.
                    strCMD = "delete from LicVersion"
                    Using cn As New SqlClient.SqlConnection(strcn)
                        cn.Open()
                        Using cmd As New SqlClient.SqlCommand(strCMD, cn)
                            cmd.ExecuteNonQuery()
                        End Using
                        cn.Close()
                    End Using
                    MsgBox("Die Lizenz wurde zurückgesetzt. Bitte registrieren Sie Ihr Produkt erneut.", MsgBoxStyle.Information)
                    ' If the shared licence has a registration number shorter than two characters,
                    ' getRegKey is called again.
                    If modLizenzverwaltung.meineLizenz.regNumber.Length < 2 Then
                        modLizenzverwaltung.getRegKey()
                    End If


                    ' Re-runs the version check after the reset, passing False rather than the
                    ' True used on load.
                    modLizenzverwaltung.versionCheck(False)

                    Me.Close()
                Else
                    Exit Sub
                End If
            End If
            Exit Sub
        End If
        ' The form closes only when softwareRegistrieren returns True. On False it stays open so
        ' the code can be corrected, and this method shows no message of its own.
        If modLizenzverwaltung.softwareRegistrieren(txtFreischaltcode.Text) Then
            MsgBox("Registrierung abgeschlossen. Bitte TELTANOR neu starten.")
            Me.Close()
        End If
    End Sub

    Private Sub frmLizenzverwaltung_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Repeats the placement from Load, so the buttons stay right-aligned and vertically
        ' centred whenever the form size changes.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' Codes shorter than five characters are rejected before anything is saved. The ten-zero
        ' reset code passes this check.
        If txtFreischaltcode.Text.Length < 5 Then
            MsgBox("Bitte Prüfen alle Felder auf korrekte Eingaben.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        Call lizenzSpeichern(txtFreischaltcode.Text)
    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click

    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles btnLoggedUser.Click
        Dim myLayout As New frmLizenzverwaltungUserliste
        ' Opens the logged-in user list as a modal dialog, so this form waits until that list is
        ' closed.
        myLayout.ShowDialog()
    End Sub
End Class
