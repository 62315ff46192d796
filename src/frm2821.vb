' Hosts three user controls for one Arbeitspapier: risk rating, justification and effect. When the
' form loads, each control loads its data by the paper's ID. The save button gathers every value
' from the three controls and passes them in one call to Arbeitshilfe_speichern_282x. It then
' clears the controls, creates a follow-up paper when required, and reloads the workplace control.
' Closing the form asks for confirmation whenever any control reports unsaved changes.
#Region "1) Using Statements"

Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList
Imports System.Net.Mime.MediaTypeNames
Imports DevExpress.XtraRichEdit
Imports DevExpress.Docs

#End Region
Public Class frm2821
#Region "4) Class Variables"

	Private _Arbeitspapier As Arbeitspapier
	Private _uCAP As ucArbeitsplatz

#End Region
#Region "3) Form and Control Events"

#Region "Sub"
	Sub New(AP As Arbeitspapier, uCAP As ucArbeitsplatz)
		_Arbeitspapier = AP
		_uCAP = uCAP

		' Dieser Aufruf ist für den Designer erforderlich.
		InitializeComponent()
		' This registers the paper's Document_Index in the effect control under the paper's ID.
		UcauswirkungJA1.Prüffeld(_Arbeitspapier.ID) = _Arbeitspapier.Document_Index
		' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

	End Sub
	Private _Prueffeld_Name As String
#End Region

	''' <summary>
	''' Closing still goes through the FormClosing prompt about unsaved changes.
	''' </summary>
	Private Sub BarButtonItem2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem2.ItemClick
		Me.Close()
	End Sub

	''' <summary>
	''' Saves the paper. All values are read from the controls first, then saved in one call.
	''' </summary>
	Private Sub BarButtonItem1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItem1.ItemClick
		Dim List_Fragestellung_durchgehen As New List(Of Integer)
		Dim Begründung_Liste As New List(Of String)
		Dim cellhandle As New List(Of Integer)
		Dim view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
		Dim qual_Risiken As String
		Dim RBoKN As Integer
		Dim RBoKB As Integer
		Dim RBoKA As Integer
		Dim RBmKN As Integer
		Dim RBmKB As Integer
		Dim RBmKA As Integer
		Dim KontrollRisiko As Integer
		Dim Nichtausreichend As Boolean
		Dim Nichtausreichend_Begruendung As String
		Dim KannIn342 As Boolean
		Dim _283xerstellen As Boolean
		Dim Prüffeld_Name As String
		Dim Hat_Auswirkung_auf_IT_Pruefung As Boolean
		Dim i As Integer
		Dim weitereRisiken As Integer


		qual_Risiken = UcBewertungRisiko1.Relevante_qual_Risiken_falscher_Darstellungen


		RBoKN = UcBewertungRisiko1.RB_oK_N
		RBoKB = UcBewertungRisiko1.RB_oK_B
		RBoKA = UcBewertungRisiko1.RB_oK_A
		RBmKN = UcBewertungRisiko1.RB_mK_N
		RBmKB = UcBewertungRisiko1.RB_mK_B
		RBmKA = UcBewertungRisiko1.RB_mK_A

		KontrollRisiko = UcBewertungRisiko1.KontrollRisiko
		Nichtausreichend = UcBewertungRisiko1.Nichtausreichend
		Nichtausreichend_Begruendung = UcBewertungRisiko1.Risiko_nichtausreichend_Begruendung

		KannIn342 = UcBewertungRisiko1.KannIn342

		_283xerstellen = UcBewertungRisiko1._283xerstellen
		Prüffeld_Name = UcauswirkungJA1.Prueffeld_Name

		Hat_Auswirkung_auf_IT_Pruefung = UcBegründung1.Hat_Auswirkung_auf_IT_Pruefung
		i = _Arbeitspapier.Document_Index.Split("."c).Last

		weitereRisiken = UcBewertungRisiko1.Weitere_Risiken

		'cellhandle die Liste der gewählten handles aus der Bewertung des Arbeitspapieres
		List_Fragestellung_durchgehen = UcauswirkungJA1.Prüffeld_Liste()
		Begründung_Liste = UcBegründung1.Begruendung_Liste
		cellhandle = UcBewertungRisiko1.listHandle
		view = UcBewertungRisiko1.view

		If _Arbeitspapier IsNot Nothing Then

			_Arbeitspapier.Arbeitshilfe_speichern_282x(List_Fragestellung_durchgehen, Begründung_Liste, cellhandle, view, qual_Risiken, RBoKN, RBoKB, RBoKA, RBmKN, RBmKB, RBmKA, KontrollRisiko, Nichtausreichend, Nichtausreichend_Begruendung, KannIn342, weitereRisiken, Hat_Auswirkung_auf_IT_Pruefung, i)

			' The controls are cleared only after the save call has returned.
			UcBegründung1.clear()
			UcBewertungRisiko1.clear()
			UcauswirkungJA1.clear()

			' A follow-up 283x paper is created only when the risk control requests one and
			' KannIn342 is False.
			If _283xerstellen And Not KannIn342 Then
				_Arbeitspapier.Arbeitshilfe_erstelle_283x(i, Prüffeld_Name, frmStart.angemeldeterBenutzer)
			End If

			_uCAP.anzeigeLaden()
		End If

		' This runs even when no Arbeitspapier is set.
		UcauswirkungJA1.löscheDeaktivierte()

	End Sub

	Private Sub frm2821_Load(sender As Object, e As EventArgs) Handles Me.Load

		' Only the risk control also receives the paper's ausHandbuch flag.
		UcBewertungRisiko1.loadAH(_Arbeitspapier.ID, _Arbeitspapier.ausHandbuch)
		UcBegründung1.loadAH(_Arbeitspapier.ID)
		UcauswirkungJA1.loadAH(_Arbeitspapier.ID)
		Me.Text = _Arbeitspapier.Dateiname


	End Sub

	Private Sub UcBewertungRisiko1_Load(sender As Object, e As EventArgs) Handles UcBewertungRisiko1.Load

	End Sub

	Private Sub frm2821_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
		' With Or, all three change flags are read. Answering No cancels the close, while Yes or
		' having no changes lets the form close without saving.
		If UcBegründung1.istgeandert Or UcauswirkungJA1.istgeandert Or UcBewertungRisiko1.istgeandert Then
			If MsgBox("Formular wurde geändert, ohne Speichern schließen?", MsgBoxStyle.YesNo, "Achtung") = MsgBoxResult.No Then
				e.Cancel = True
			End If
		End If
	End Sub

	Private Sub frm2821_Leave(sender As Object, e As EventArgs) Handles Me.Leave

	End Sub
End Class
#End Region
