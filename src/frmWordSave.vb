' Presents a save dialog for one working paper, which is an Arbeitspapier, ArbeitspapierModul,
' ArbeitspapierModulIND or ArbeitspapierModulHandbuchIND. Each constructor stores exactly one of
' these. The Load handler and the save button then test the four fields in turn, so only the
' stored kind is shown and saved. For plain and module papers the user drags the progress bar to
' set the percentage done, and that value is written back before saving. A module paper with Art
' "AH", index "1.7.8" and module "BILMOG_JAP" switches to a save-under mode: the user picks a
' folder from a tree, the paper takes that index, the open Word document is updated, and the paper
' is saved under the new index.
Imports Microsoft.Office.Core
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word

Public Class frmWordSave

    ''' <summary>
    ''' True only for an ArbeitspapierModul matching all three special values. It makes Load fill
    ''' the folder tree and makes the save button take the save-under path instead of a plain save.
    ''' </summary>
    Dim modusSpeichernUnterNewIndex As Boolean = False

    ''' <summary>
    ''' Each constructor sets exactly one of these four references and leaves the others Nothing.
    ''' Load and BtnSpeichern_Click rely on that to pick the kind of paper to show and save.
    ''' </summary>
    Private _aktuellesArbeitspapier As Arbeitspapier
    Private _aktuellesArbeitspapierAusModul As ArbeitspapierModul
    Private _aktuellesArbeitspapierAusModulIND As ArbeitspapierModulIND
    Private _aktuellesArbeitspapierAusModulHandbuchIND As ArbeitspapierModulHandbuchIND

    ''' <summary>
    ''' Set only by the constructor that takes a Word document. With the other constructors it stays
    ''' Nothing, so ChangeIndexAktennotiz leaves Word untouched.
    ''' </summary>
    Private _oDocument As Document


    ''' <summary>
    ''' Module constructor used when a Word document is open. In the special case it shows both the
    ''' index picker and LayoutControlItem4; otherwise both are hidden.
    ''' </summary>
    Public Sub New(aktuellesArbeitspapier As ArbeitspapierModul, ByVal oword As Document)
        _aktuellesArbeitspapierAusModul = aktuellesArbeitspapier
        _oDocument = oword

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        If _aktuellesArbeitspapierAusModul.Art = "AH" And _aktuellesArbeitspapierAusModul.Document_Index = "1.7.8" And _aktuellesArbeitspapierAusModul.Modul = "BILMOG_JAP" Then
            LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            modusSpeichernUnterNewIndex = True
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            modusSpeichernUnterNewIndex = False
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Handbook-IND constructor. Save-under is never possible for this kind, so the mode is off and
    ''' both picker items are hidden.
    ''' </summary>
    Public Sub New(aktuellesArbeitspapierAusModulHandbuchIND As ArbeitspapierModulHandbuchIND)
        _aktuellesArbeitspapierAusModulHandbuchIND = aktuellesArbeitspapierAusModulHandbuchIND

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        modusSpeichernUnterNewIndex = False
        LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' IND constructor. It behaves like the handbook-IND one: there is no save-under mode and both
    ''' picker items stay hidden.
    ''' </summary>
    Public Sub New(aktuellesArbeitspapierIND As ArbeitspapierModulIND)
        _aktuellesArbeitspapierAusModulIND = aktuellesArbeitspapierIND

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        modusSpeichernUnterNewIndex = False
        LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' Module constructor without a Word document. It leaves LayoutControlItem4 hidden even in the
    ''' special case, but Load re-evaluates the condition and shows it anyway.
    ''' </summary>
    Public Sub New(aktuellesArbeitspapier As ArbeitspapierModul)
        _aktuellesArbeitspapierAusModul = aktuellesArbeitspapier

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        If _aktuellesArbeitspapierAusModul.Art = "AH" And _aktuellesArbeitspapierAusModul.Document_Index = "1.7.8" And _aktuellesArbeitspapierAusModul.Modul = "BILMOG_JAP" Then
            LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            modusSpeichernUnterNewIndex = True
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            modusSpeichernUnterNewIndex = False
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Constructor for a plain Arbeitspapier. It hides the save-under label and index picker and
    ''' leaves LayoutControlItem4 as the designer set it.
    ''' </summary>
    Public Sub New(aktuellesArbeitspapier As Arbeitspapier)
        _aktuellesArbeitspapier = aktuellesArbeitspapier

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        modusSpeichernUnterNewIndex = False
        LabelSpeichernUnter.Visible = False
        LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    Private Sub frmWordSave_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim liste_clsUser_Arbeitspapier_uebernehmen As String = ""
        Dim listderBenutzer As New List(Of String)

        ' For a plain paper, index, file name and progress are copied into the controls so the
        ' user sees the current state before saving.
        If _aktuellesArbeitspapier Is Nothing = False Then

            TextEditIndex.Text = _aktuellesArbeitspapier.Document_Index

            TextEditDateiname.Text = _aktuellesArbeitspapier.Dateiname
            ProgressBarControlBearbeitungsstand.Position = _aktuellesArbeitspapier.ProzentBearbeitet
            listderBenutzer.Add(frmStart.angemeldeterBenutzer.BenutzerName + ", " + frmStart.angemeldeterBenutzer.BenutzerVorName + " (" + frmStart.angemeldeterBenutzer.Kuerzel + ")")

        End If

        If _aktuellesArbeitspapierAusModul Is Nothing = False Then

            If modusSpeichernUnterNewIndex = True Then
                ' Loads the tree only in the special mode, with folder rows for the paper's
                ' module and handbook year. ClearBeforeFill replaces any rows already in
                ' TELTANORDataSet.Baum.
                BaumTableAdapter.FillByModulJahrNurOrdner(TELTANORDataSet.Baum, _aktuellesArbeitspapierAusModul.Modul, _aktuellesArbeitspapierAusModul.ausHandbuchJahr)
                TreeListLookUpEdit1.Refresh()
            End If

            TextEditIndex.Text = _aktuellesArbeitspapierAusModul.Document_Index

            TextEditDateiname.Text = _aktuellesArbeitspapierAusModul.Dateiname
            ProgressBarControlBearbeitungsstand.Position = _aktuellesArbeitspapierAusModul.ProzentBearbeitet

            listderBenutzer.Add(frmStart.angemeldeterBenutzer.BenutzerName + ", " + frmStart.angemeldeterBenutzer.BenutzerVorName + " (" + frmStart.angemeldeterBenutzer.Kuerzel + ")")

        End If

        ' IND papers carry no progress here, so the bar, its label and the related layout items
        ' are hidden. This matches the save button, which writes no percentage for this kind.
        If _aktuellesArbeitspapierAusModulIND Is Nothing = False Then

            TextEditIndex.Text = _aktuellesArbeitspapierAusModulIND.Document_Index
            TextEditDateiname.Text = _aktuellesArbeitspapierAusModulIND.Dateiname

            ProgressBarControlBearbeitungsstand.Visible = False
            Label1.Visible = False

            listderBenutzer.Add(frmStart.angemeldeterBenutzer.BenutzerName + ", " + frmStart.angemeldeterBenutzer.BenutzerVorName + " (" + frmStart.angemeldeterBenutzer.Kuerzel + ")")
            LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If

        ' Same handling as IND papers: the progress bar and the index-related layout items are
        ' hidden.
        If _aktuellesArbeitspapierAusModulHandbuchIND Is Nothing = False Then

            TextEditIndex.Text = _aktuellesArbeitspapierAusModulHandbuchIND.Document_Index
            TextEditDateiname.Text = _aktuellesArbeitspapierAusModulHandbuchIND.Dateiname

            ProgressBarControlBearbeitungsstand.Visible = False
            Label1.Visible = False

            listderBenutzer.Add(frmStart.angemeldeterBenutzer.BenutzerName + ", " + frmStart.angemeldeterBenutzer.BenutzerVorName + " (" + frmStart.angemeldeterBenutzer.Kuerzel + ")")
            LayoutControlItem7.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        End If


        listderBenutzer.Add("alle Benutzer")

        ' The special-case check is repeated after the per-kind blocks, so for module papers
        ' Load's result wins over what the constructor set. This is why the document-less
        ' constructor still ends up showing LayoutControlItem4 in the special case.
        If _aktuellesArbeitspapierAusModul Is Nothing = False Then
            If _aktuellesArbeitspapierAusModul.Art = "AH" And _aktuellesArbeitspapierAusModul.Document_Index = "1.7.8" And _aktuellesArbeitspapierAusModul.Modul = "BILMOG_JAP" Then
                LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                modusSpeichernUnterNewIndex = True
            Else

                modusSpeichernUnterNewIndex = False
                LayoutControlItem4.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                LayoutControlItemSpeichernUnterIndex.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If

    End Sub

    ' Get value of the progress bar
    Private Function GetValue(progressBar As DevExpress.XtraEditors.ProgressBarControl, x As Integer) As Double
        ' Converts a mouse X pixel into a bar value by linear scaling. For example, width 200, x
        ' 50, minimum 0 and maximum 100 give 50/200 = 0.25, so the value is 0 + 0.25 × 100 = 25.
        Dim relativeValue As Double = x / 1.0 / progressBar.Width
        Dim maximum As Integer = progressBar.Properties.Maximum
        Dim minimum As Integer = progressBar.Properties.Minimum
        Return minimum + relativeValue * (maximum - minimum)
    End Function

    ' Handle MouseMove event of the progress bar
    Private Sub OnProgressBarMouseMove(sender As Object, e As MouseEventArgs) Handles ProgressBarControlBearbeitungsstand.MouseMove
        Dim progressBar As DevExpress.XtraEditors.ProgressBarControl = TryCast(sender, DevExpress.XtraEditors.ProgressBarControl)
        ' The value follows the pointer only between MouseDown and MouseUp, so simply hovering
        ' over the bar changes nothing.
        If mousePressed Then
            progressBar.EditValue = GetValue(progressBar, e.X)
        End If
    End Sub

    ' Handle MouseUp event of the progress bar
    Dim mousePressed As Boolean 'flag
    ''' <summary>
    ''' Ends the drag so that later MouseMove events stop updating the bar.
    ''' </summary>
    Private Sub OnProgressBarMouseUp(sender As Object, e As MouseEventArgs) Handles ProgressBarControlBearbeitungsstand.MouseUp
        mousePressed = False
    End Sub

    ' Handle MouseDown event of the progress bar
    Private Sub OnProgressBarMouseDown(sender As Object, e As MouseEventArgs) Handles ProgressBarControlBearbeitungsstand.MouseDown
        Dim progressBar As DevExpress.XtraEditors.ProgressBarControl = TryCast(sender, DevExpress.XtraEditors.ProgressBarControl)
        ' The value is set on the press itself, so a single click without moving already places
        ' the bar.
        progressBar.EditValue = GetValue(progressBar, e.X)
        mousePressed = True
    End Sub

    Private Sub BtnSpeichern_Click(sender As Object, e As EventArgs) Handles BtnSpeichern.Click

        If _aktuellesArbeitspapier Is Nothing = False Then

            ' The percentage the user dragged to is copied into the paper before saving, so the
            ' save includes it.
            _aktuellesArbeitspapier.ProzentBearbeitet = ProgressBarControlBearbeitungsstand.Position

            _aktuellesArbeitspapier.Arbeitshilfe_speichern()
            frmStart.AHAnzeigeRefresh = True

        End If


        If _aktuellesArbeitspapierAusModul Is Nothing = False Then

            ' The percentage is written into the object even if the save-under check below aborts,
            ' but it is not saved in that case.
            _aktuellesArbeitspapierAusModul.ProzentBearbeitet = ProgressBarControlBearbeitungsstand.Position

            If modusSpeichernUnterNewIndex = True Then

                ' Nothing selected, or the placeholder entry still selected, stops the save
                ' without closing the form, so the user can choose a folder and press save again.
                If TreeListLookUpEdit1.EditValue Is Nothing OrElse TreeListLookUpEdit1.EditValue.ToString = "Bitte Index auswählen" Then
                    MessageBox.Show("Bitte einen Ordner auswählen.")
                    Exit Sub
                End If

                _aktuellesArbeitspapierAusModul.Document_Index = TreeListLookUpEdit1.EditValue.ToString
                ' The database form of the index replaces each dot with an underscore and drops
                ' the last character. For example, "1.7.9." becomes "1_7_9_" and is then cut to
                ' "1_7_9".
                _aktuellesArbeitspapierAusModul.Document_IndexDB = Strings.Left(TreeListLookUpEdit1.EditValue.ToString.Replace(".", "_"), TreeListLookUpEdit1.EditValue.ToString.Length - 1)
                ' Document_Index must be set first, because ChangeIndexAktennotiz writes that
                ' property into the Word document.
                ChangeIndexAktennotiz(_aktuellesArbeitspapierAusModul, _oDocument)
                _aktuellesArbeitspapierAusModul.Arbeitshilfe_speichern_unter()

            Else
                ' Outside the special mode the module paper is saved in place under its existing
                ' index.
                _aktuellesArbeitspapierAusModul.Arbeitshilfe_speichern()
            End If
            ' Each kind of paper sets its own refresh flag on frmStart: module and plain papers
            ' share AHAnzeigeRefresh, and the two IND kinds each have a separate flag.
            frmStart.AHAnzeigeRefresh = True
        End If

        If _aktuellesArbeitspapierAusModulIND Is Nothing = False Then

            _aktuellesArbeitspapierAusModulIND.Arbeitshilfe_speichern()
            frmStart.AHAnzeigeINDRefresh = True

        End If

        If _aktuellesArbeitspapierAusModulHandbuchIND Is Nothing = False Then

            _aktuellesArbeitspapierAusModulHandbuchIND.Arbeitshilfe_speichern()
            frmStart.AHAnzeigeModulINDRefresh = True

        End If


        ' The form is reached only after a save, since the only early exit is the missing-folder
        ' check above.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the newly chosen index into the Aktennotiz and saves the file, which
    ''' Arbeitshilfe_speichern_unter then stores.
    ''' </summary>
    Private Sub ChangeIndexAktennotiz(aktuellesArbeitspapier As ArbeitspapierModul, oDocument As Document)
        ' Without a document, the index is not written into Word and nothing is saved there, but
        ' the caller still goes on to Arbeitshilfe_speichern_unter.
        If oDocument Is Nothing Then Exit Sub
        Arbeitspapier.ChangeIndexAP(aktuellesArbeitspapier.Document_Index, oDocument)
        oDocument.Save()
    End Sub

    ''' <summary>
    ''' DevExpress asks the form for its border painter; here border drawing is handed to
    ''' MyFormPainter, which gets this form and its LookAndFeel.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, LookAndFeel)

    End Function

End Class
