Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.Skins.XtraForm
Public Class frmLogin
    ''' <summary>
    ''' Holds the user loaded by ladeBenutzer during login; on success it is handed to frmStart as
    ''' the logged-in user.
    ''' </summary>
    Private myBenutzer As Benutzer
    Private _ErfolgreichAngemeldet As Boolean = False
    ''' <summary>
    ''' Starts as True so closing the form any way other than a successful login counts as
    ''' cancelled; only anmeldung sets it to False.
    ''' </summary>
    Private _abgebrochen As Boolean = True
    Private _aktuellerBenutzer As Benutzer
    ''' <summary>
    ''' Decides which users the Load handler lists when no current user was passed, and its negation
    ''' becomes EigenePraxisAngemeldet on a successful login.
    ''' </summary>
    Private _MandantenModus As Boolean = True

    ''' <summary>
    ''' The mode is stored before InitializeComponent, so it is already set when Load runs.
    ''' </summary>
    Public Sub New(Mandantenmodus As Boolean)
        ' This call is required by the designer.
        _MandantenModus = Mandantenmodus
        InitializeComponent()
        myBenutzer = New Benutzer()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Public Sub New()
        InitializeComponent()
        myBenutzer = New Benutzer()
    End Sub

    ''' <summary>
    ''' When a logged-in user is passed, Load lists only that user's row; the mode keeps its default
    ''' of True.
    ''' </summary>
    Public Sub New(angemeldeterBenutzer As Benutzer)
        ' This call is required by the designer.
        InitializeComponent()
        myBenutzer = New Benutzer()
        _aktuellerBenutzer = angemeldeterBenutzer
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Callers read this after the dialog closes to tell a cancelled login from a successful one.
    ''' </summary>
    Public Property abgebrochen() As Boolean
        Get
            Return _abgebrochen
        End Get
        Set(ByVal value As Boolean)
            _abgebrochen = value
        End Set
    End Property

    Private Sub BtnAbbrechen_Click(sender As System.Object, e As System.EventArgs) Handles BtnAbbrechen.Click
        _abgebrochen = True
        Me.Close()
    End Sub

    Private Sub frmLogin_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Me.BenutzerTableAdapter.Fill(Me.TELTANORDataSet.User)


        ' With a current user, the list holds only that user; otherwise it holds all users in
        ' client mode, or the FillByKanzleiBerechtigung rows when not.
        If _aktuellerBenutzer Is Nothing Then
            If _MandantenModus Then
                Me.BenutzerTableAdapter.Fill(Me.TELTANORDataSet.User)
            Else
                Me.BenutzerTableAdapter.FillByKanzleiBerechtigung(Me.TELTANORDataSet.User)
            End If

        Else
            Me.BenutzerTableAdapter.FillByBenutzerID(Me.TELTANORDataSet.User, _aktuellerBenutzer.BenutzerID)
        End If
        Me.TextEditPasswort.Font = modFunction.stdFont
        Me.ComboBoxEditBenutzername.Font = modFunction.stdFont
        'Font am Inhalt bei LookupEdit
        Me.ComboBoxEditBenutzername.Properties.AppearanceDropDown.Font = modFunction.stdFont
        'Font am Header bei LookupEdit
        Me.ComboBoxEditBenutzername.Properties.AppearanceDropDownHeader.Font = modFunction.stdFont

        Me.LayoutControlItem1.AppearanceItemCaption.Font = modFunction.stdFont
        Me.LayoutControlItem2.AppearanceItemCaption.Font = modFunction.stdFont
        Me.LayoutControlItem3.AppearanceItemCaption.Font = modFunction.stdFont


        Me.BtnAnmelden.Appearance.BackColor = modFunction.btnOkColor
        Me.BtnAbbrechen.Appearance.BackColor = modFunction.btnCancelColor

        ' Cancel is right-aligned 10 px from the panel edge and Anmelden sits 20 px to its left,
        ' both centred vertically; e.g. panel 400×50, buttons 80×24 give Cancel Left 310, Anmelden
        ' Left 210, both Top 13.
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = CInt((Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2)
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top


    End Sub


    ''' <summary>
    ''' Loads the selected user with the typed password; ladeBenutzer returns an empty string on
    ''' success and error text otherwise.
    ''' </summary>
    Private Sub anmeldung()
        Dim datarowV As DataRowView
        datarowV = DirectCast(Me.ComboBoxEditBenutzername.GetSelectedDataRow, DataRowView)
        If IsNothing(datarowV) Then Exit Sub
        Dim BenutzerIdSelected As Integer
        BenutzerIdSelected = CInt(datarowV("Id"))

        Dim passwort As String
        passwort = TextEditPasswort.Text

        Dim errorText As String
        errorText = myBenutzer.ladeBenutzer(BenutzerIdSelected, passwort)
        ' On an error the message is shown and the form stays open so the user can retry.
        If errorText.Length > 0 Then
            MsgBox(errorText)
        Else
            myBenutzer.EigenePraxisAngemeldet = Not (_MandantenModus)
            ' frmStart is given its flags and user before Close, so they are set by the time the
            ' dialog returns.
            My.Forms.frmStart.MandantWechselStarten = True
            frmStart.angemeldeterBenutzer = Me.myBenutzer
            _abgebrochen = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Anmeldung von ausgewähltem Benutzer durchführen wenn keine anderen Anmeldungen mehr bestehen
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub BtnAnlegen_Click(sender As System.Object, e As System.EventArgs) Handles BtnAnmelden.Click

        'Zuerst alle Benutzer in der Tabelle Benutzeranmeldungen löschen, die nicht mehr aktiv sind. Kann durch z.B. 
        'ein Absturz passieren
        Benutzer.loescheInaktiveBenutzer()
        Dim datarowV As DataRowView
        datarowV = DirectCast(Me.ComboBoxEditBenutzername.GetSelectedDataRow, DataRowView)
        If IsNothing(datarowV) Then Exit Sub
        Dim BenutzerIdSelected As Integer
        BenutzerIdSelected = CInt(datarowV("Id"))

        ' Prüfung ob Benutzer bereits angemeldet ist und ggf. Zwangslogin
        If Benutzer.bereitsAngemeldet(BenutzerIdSelected) Then
            ' Answering No leaves the existing login untouched and aborts; Yes removes the user's
            ' login entry before logging in again.
            If MsgBox("Benutzer bereits angemeldet. Zwangslogin?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' direkt anmelden und Benutzeranmeldung neu eintragen
                Benutzer.checkBenutzer_Login_delete(BenutzerIdSelected)
            Else
                Exit Sub
            End If
        End If

        'anmeldung durchführen
        Call anmeldung()

    End Sub

    Private Sub TextEditPasswort_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextEditPasswort.KeyPress
        ' Character 13 is Enter, so pressing it in the password box runs the same checks as the
        ' login button.
        If e.KeyChar = Convert.ToChar(13) Then
            BtnAnlegen_Click(BtnAnmelden, EventArgs.Empty)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the default border painter with MyFormPainter for this form's title bar and border.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As FormPainter
        Return New MyFormPainter(Me, LookAndFeel)
    End Function

    ''' <summary>
    ''' Repeats the layout from Load so the buttons keep their position when the panel size changes.
    ''' </summary>
    Private Sub frmLogin_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = CInt((Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2)
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top
    End Sub
End Class
