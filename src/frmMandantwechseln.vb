' Lets the current user choose a client and a year entry, then loads that choice into the shared
' user object. The constructor picks one of two modes from EigenePraxisAngemeldet. In one mode,
' clients are filled by the user's Kuerzel and the last client is preselected. In the other,
' clients are filled for the own practice and listed by name only. Each change of client refills
' the year list with the query that matches the mode. Confirming loads the chosen year row's ID
' into the user, sets MandantenModusAngemeldet and updates tree data before the form closes.
Imports DevExpress.XtraEditors.Controls
Public Class frmMandantwechseln

    Private _aktuellerBenutzer As Benutzer


    Public Sub New(ByVal aktuellerBenutzer As Benutzer)

        ' Stored before InitializeComponent because setting EditValue further down raises
        ' EditValueChanged, whose handler reads this field.
        _aktuellerBenutzer = aktuellerBenutzer

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        InitializeComponent()

        If aktuellerBenutzer.EigenePraxisAngemeldet = False Then
            ' Individuellen Mandant auswählen

            Me.Mandant_WechselTableAdapter.FillbyKuerzel(TELTANORDataSet.Mandant_Wechsel, aktuellerBenutzer.Kuerzel)

            If aktuellerBenutzer.lastMandant IsNot Nothing Then
                ' The value is built as name plus number in brackets, so name "Muster" and Nr "12"
                ' give "Muster (12)". Setting it also fires the change handler, which refills the
                ' year list.
                Me.ComboBoxEditMandantenName.EditValue = aktuellerBenutzer.lastMandant.Name + " (" + aktuellerBenutzer.lastMandant.Nr + ")"
                Me.Mandant_Wechseln_JahrTableAdapter.FillByUSERID_MName_MNr(Me.TELTANORDataSet1.Mandant_Wechseln_Jahr, _aktuellerBenutzer.BenutzerID, aktuellerBenutzer.lastMandant.Name, aktuellerBenutzer.lastMandant.Nr)
                ' Preselects the previously used year row by its ID.
                Me.CheckedComboBoxEdit1.EditValue = aktuellerBenutzer.lastMandantID
            End If
            Me.Text = "MANDANT AUSWÄHLEN"
            Me.LayoutControlItem1.Text = "Mandant:"
            Me.LayoutControlItem2.Text = "Abschlussjahr:"
        Else
            ' Eigene Praxis auswählen
            Me.Text = "EIGENE PRAXIS AUSWÄHLEN"
            Me.LayoutControlItem1.Text = "Praxis:"
            Me.LayoutControlItem2.Text = "Jahr:"
            ' Hides the first column and shows the third. Display and value both become
            ' MandantName, so EditValue here is the plain name.
            ComboBoxEditMandantenName.Properties.Columns.Item(0).Visible = False
            ComboBoxEditMandantenName.Properties.Columns.Item(2).Visible = True
            ComboBoxEditMandantenName.Properties.DisplayMember = "MandantName"
            ComboBoxEditMandantenName.Properties.ValueMember = "MandantName"
            Me.Mandant_WechselTableAdapter.FillByKanzlei(TELTANORDataSet.Mandant_Wechsel)

        End If
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub ComboBoxEditMandantenName_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxEditMandantenName.EditValueChanged

        Dim lookup As DevExpress.XtraEditors.LookUpEdit
        Dim MandantNr As Integer
        Dim Mandant As String = ""
        lookup = sender

        ' If no row matches, drv is Nothing, so MandantNr stays 0 and Mandant stays empty. The
        ' year list is still refilled with those values.
        Dim drv As System.Data.DataRowView = lookup.GetSelectedDataRow

        If drv IsNot Nothing Then
            MandantNr = CInt(drv.Item("Nr"))
            Mandant = drv.Item("MandantName")
        End If

        ' Uses the same mode switch as the constructor so the year rows come from the same source
        ' as the client rows.
        If _aktuellerBenutzer.EigenePraxisAngemeldet = False Then
            Mandant_Wechseln_JahrTableAdapter.FillByUSERID_MName_MNr(Me.TELTANORDataSet1.Mandant_Wechseln_Jahr, _aktuellerBenutzer.BenutzerID, Mandant, MandantNr)
        Else
            Mandant_Wechseln_JahrTableAdapter.FillByKanzlei(Me.TELTANORDataSet1.Mandant_Wechseln_Jahr, Mandant, MandantNr)
        End If
    End Sub

    Private Sub frmMandantwechseln_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ComboBoxEditMandantenName.Font = stdFont
        Me.CheckedComboBoxEdit1.Font = stdFont

        Me.ComboBoxEditMandantenName.Properties.AppearanceDropDown.Font = stdFont
        Me.ComboBoxEditMandantenName.Properties.AppearanceDropDownHeader.Font = stdFont
        Me.CheckedComboBoxEdit1.Properties.AppearanceDropDown.Font = stdFont
        Me.CheckedComboBoxEdit1.Properties.AppearanceDropDownHeader.Font = stdFont
        Me.LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem3.AppearanceItemCaption.Font = stdFont

        Me.BtnAnmelden.Appearance.BackColor = btnOkColor
        Me.BtnAbbrechen.Appearance.BackColor = btnCancelColor

        If _aktuellerBenutzer.EigenePraxisAngemeldet Then
            ' Selecting the first practice raises EditValueChanged, which fills the year list
            ' without any user action.
            ComboBoxEditMandantenName.ItemIndex = 0
        End If
        BtnAnmelden.Appearance.BackColor = modFunction.btnOkColor
        BtnAbbrechen.Appearance.BackColor = modFunction.btnCancelColor

        ' Right-aligns the buttons with a 10-pixel margin and a 20-pixel gap. With a panel width
        ' of 400 and 80-pixel buttons, Abbrechen gets Left 310 and Anmelden gets Left 210.
        BtnAbbrechen.Left = Me.PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        BtnAbbrechen.Top = (Me.PanelControl1.Height - BtnAbbrechen.Height) / 2

        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click


        ' Or evaluates both sides. If either box is empty, the click does nothing and the form
        ' stays open.
        If ComboBoxEditMandantenName.Text = "" Or CheckedComboBoxEdit1.Text = "" Then
            Exit Sub
        End If
        Dim drv As System.Data.DataRowView = CheckedComboBoxEdit1.GetSelectedDataRow

        Dim ID As Integer
        ' Without a selected row, ID keeps its default of 0, and that value is passed to
        ' lade_Mandant.
        If drv IsNot Nothing Then

            ID = CInt(drv.Item("ID"))
        End If

        _aktuellerBenutzer.lade_Mandant(ID)

        ' A Nothing name after loading means no client was loaded, so client mode is switched off.
        If _aktuellerBenutzer.lastMandant.Name Is Nothing Then
            _aktuellerBenutzer.MandantenModusAngemeldet = False
            Me.Close()
        Else
            _aktuellerBenutzer.MandantenModusAngemeldet = True
            'Baum updaten
            Dim updateDB As New DBBaumUpdate
            ' Relies on lastMandantID and Abschlussstichtag having just been set by lade_Mandant.
            updateDB.setGROUPCAPTION_Name(_aktuellerBenutzer.lastMandantID, _aktuellerBenutzer.lastMandant.Abschlussstichtag)
            updateDB.setSortIndexArbeitspapiere(_aktuellerBenutzer.lastMandantID)
            Me.Close()
        End If
    End Sub

End Class
