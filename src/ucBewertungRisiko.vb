' Drives a data-entry panel built from DevExpress editors: six lookup editors, check boxes in
' exclusive groups, two memo fields and a banded grid. The constructor styles the controls and
' fills the grid table with fixed arguments. Load then binds the lookups. loadAH refills the grid
' through the table adapter and the other controls from one SQL query, then snapshots the control
' values. Callers read the results through the read-only properties, which undo the storage
' offsets. istgeandert compares the current state with the snapshot and the grid-change flag, and
' clear takes the current state as the new baseline.
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices.Marshal
Imports DevExpress.Utils.Base
Imports DevExpress.Utils.GalleryImages
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraSpreadsheet.Commands
Imports Microsoft.VisualBasic.ApplicationServices
Imports TELTANOR.Settings
Public Class ucBewertungRisiko
    ''' <summary>
    ''' Undoes the +1 offset loadAH adds when reading RB_OK_N. A stored 2 becomes ItemIndex 3 and
    ''' reads back as 2. Load sets ItemIndex 0, so an untouched editor reports -1, and no selection
    ''' (ItemIndex -1) reports -2.
    ''' </summary>
    ReadOnly Property RB_oK_N As Integer
        Get
            Return LookUpEdit1.ItemIndex - 1
        End Get
    End Property
    ''' <summary>
    ''' Same offset as RB_oK_N, applied to LookUpEdit2 and the stored RB_OK_B column; RB_oK_A does
    ''' the same for LookUpEdit3.
    ''' </summary>
    ReadOnly Property RB_oK_B As Integer
        Get
            Return LookUpEdit2.ItemIndex - 1
        End Get
    End Property
    ReadOnly Property RB_oK_A As Integer
        Get
            Return LookUpEdit3.ItemIndex - 1
        End Get
    End Property

    ''' <summary>
    ''' The three mK properties read LookUpEdit4 to 6, which loadAH fills from RB_MK_N, RB_MK_B and
    ''' RB_MK_A with the same +1 offset.
    ''' </summary>
    ReadOnly Property RB_mK_N As Integer
        Get
            Return LookUpEdit4.ItemIndex - 1
        End Get
    End Property
    ReadOnly Property RB_mK_B As Integer
        Get
            Return LookUpEdit5.ItemIndex - 1
        End Get
    End Property
    ReadOnly Property RB_mK_A As Integer
        Get
            Return LookUpEdit6.ItemIndex - 1
        End Get
    End Property

    ''' <summary>
    ''' Mirrors column Risiko_PH_nicht_ausreichend: loadAH checks CheckEdit11 when that column holds
    ''' 1.
    ''' </summary>
    ReadOnly Property Nichtausreichend As Boolean
        Get
            Return CheckEdit11.Checked

        End Get
    End Property

    ''' <summary>
    ''' True only when CheckEdit1 is checked; the other two branches both give False, so a checked
    ''' CheckEdit2 and an unchecked pair look the same here.
    ''' </summary>
    ReadOnly Property _283xerstellen As Boolean
        Get
            If CheckEdit1.Checked Then
                Return True
            ElseIf CheckEdit2.Checked Then
                Return False
            Else
                Return False
            End If
        End Get
    End Property
    ''' <summary>
    ''' Counterpart of _283xerstellen: True only when CheckEdit2 is checked and CheckEdit1 is not.
    ''' With neither box checked, both properties return False.
    ''' </summary>
    ReadOnly Property KannIn342 As Boolean
        Get
            If CheckEdit1.Checked Then
                Return False
            ElseIf CheckEdit2.Checked Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Maps the exclusive group CheckEdit3/4/5 to 0, 1 or 2, the same codes loadAH reads from
    ''' column KR; -1 means no box is checked. CheckEdit3 is tested first, so it wins if several are
    ''' checked.
    ''' </summary>
    ReadOnly Property KontrollRisiko As Integer
        Get
            If CheckEdit3.Checked Then
                Return 0
            ElseIf CheckEdit4.Checked Then
                Return 1
            ElseIf CheckEdit5.Checked Then
                Return 2
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Text of MemoEdit1, which loadAH fills from column Relativ_R_falscher_Darstellungen.
    ''' </summary>
    ReadOnly Property Relevante_qual_Risiken_falscher_Darstellungen As String
        Get
            Return MemoEdit1.Text
        End Get
    End Property

    ''' <summary>
    ''' Text of MemoEdit4, which loadAH fills from Risiko_PH_nicht_ausreichend_Begruendung.
    ''' </summary>
    ReadOnly Property Risiko_nichtausreichend_Begruendung As String
        Get
            Return MemoEdit4.Text
        End Get
    End Property

    ''' <summary>
    ''' Uses the same boxes as _283xerstellen and KannIn342, encoded as in column Weitere_Risiken: 0
    ''' for CheckEdit1, 1 for CheckEdit2, -1 for neither. An indeterminate state also yields -1
    ''' because only Checked is tested.
    ''' </summary>
    ReadOnly Property Weitere_Risiken As Integer
        Get
            If CheckEdit1.CheckState = CheckState.Checked Then
                Return 0
            ElseIf CheckEdit2.CheckState = CheckState.Checked Then
                Return 1
            Else

                Return -1
            End If

        End Get
    End Property

    ''' <summary>
    ''' Shared font instances, assigned to many controls in the constructor; Load builds its own
    ''' local copies for the grid band headers.
    ''' </summary>
    Private myFontFamily As New FontFamily("Verdana")
    Private myFontBold As New Font(myFontFamily, 10, FontStyle.Bold)
    Private myFontRegular As New Font(myFontFamily, 10, FontStyle.Regular)
    ''' <summary>
    ''' Row handles of edited grid rows, added by BandedGridView1_CellValueChanging without
    ''' duplicates and handed out through listHandle.
    ''' </summary>
    Private _listHandle As New List(Of Integer)


    ''' <summary>
    ''' Returns the list object itself, so callers see later additions and can change its contents.
    ''' </summary>
    ReadOnly Property listHandle As List(Of Integer)
        Get
            Return _listHandle
        End Get
    End Property


    ''' <summary>
    ''' Closes the active cell editor first, so a value still being typed is posted to its row
    ''' before the caller reads the view.
    ''' </summary>
    ReadOnly Property view As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
        Get
            Me.BandedGridView1.CloseEditor()

            Return Me.BandedGridView1
        End Get
    End Property

    ''' <summary>
    ''' Fills JAP_282x with the fixed arguments 0 and 2024, so the grid has a table before loadAH
    ''' refills it. It then configures the grid's lookup repository item and assigns fonts.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()


        Me.JAP_282xTableAdapter.FillbyJahrIDAH(Me.TELTANORDataSet.JAP_282x, 0, 2024)
        ' Add any initialization after the InitializeComponent() call.


        RepositoryItemLookUpEdit1.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit1.DropDownRows = 4
        RepositoryItemLookUpEdit1.NullText = ""


        ' Binds the grid lookup to Bewertung282xgmh data, showing FullName and storing ID.
        ' PopulateColumns must run before the first two columns can be hidden by position.
        RepositoryItemLookUpEdit1.DataSource = Bewertung282xgmh.GetSampleData()
        RepositoryItemLookUpEdit1.DisplayMember = "FullName"
        RepositoryItemLookUpEdit1.ValueMember = "ID"
        RepositoryItemLookUpEdit1.PopulateColumns()
        RepositoryItemLookUpEdit1.Columns(0).Visible = False
        RepositoryItemLookUpEdit1.Columns(1).Visible = False
        RepositoryItemLookUpEdit1.ShowHeader = False
        RepositoryItemLookUpEdit1.PopupFormMinSize = New Size(80, 60)
        RepositoryItemLookUpEdit1.DropDownRows = 4
        RepositoryItemLookUpEdit1.NullText = ""


        'Schrift
        SimpleLabelItem1.AppearanceItemCaption.Font = myFontBold
        LayoutControlItem1.AppearanceItemCaption.Font = myFontBold


        SimpleLabelItem2.AppearanceItemCaption.Font = myFontBold
        SimpleLabelItem7.AppearanceItemCaption.Font = myFontBold
        SimpleLabelItem3.AppearanceItemCaption.Font = myFontBold
        SimpleLabelItem5.AppearanceItemCaption.Font = myFontBold


        'Text

        MemoEdit1.Font = myFontRegular

        'Überschriften
        LayoutControlItem1.AppearanceItemCaption.Font = myFontBold

        'LOOKUPedit
        LayoutControlItem2.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem3.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem4.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem5.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem6.AppearanceItemCaption.Font = myFontRegular
        LayoutControlItem7.AppearanceItemCaption.Font = myFontRegular

        ' Memos:
        LayoutControlItem20.AppearanceItemCaption.Font = myFontBold
        ' MemoEdit1 ends up bold, because this assignment replaces the regular font set above.
        MemoEdit1.Font = myFontBold
        MemoEdit4.Font = myFontRegular


        'Checkedits
        CheckEdit1.Font = myFontRegular
        CheckEdit2.Font = myFontRegular
        CheckEdit3.Font = myFontRegular
        CheckEdit4.Font = myFontRegular
        CheckEdit5.Font = myFontRegular
        CheckEdit7.Font = myFontRegular

        CheckEdit11.Font = myFontRegular

        LookUpEdit1.Font = myFontRegular
        LookUpEdit2.Font = myFontRegular
        LookUpEdit3.Font = myFontRegular
        LookUpEdit4.Font = myFontRegular
        LookUpEdit5.Font = myFontRegular
        LookUpEdit6.Font = myFontRegular

    End Sub

    ''' <summary>
    ''' Reloads the panel for one IDAH. The grid table comes through the table adapter, filtered by
    ''' IDAH and Jahr. The other controls come from JAP_2_8_2_x_Inhalt_AH, filtered only by ID_AH.
    ''' </summary>
    Public Sub loadAH(ByVal IDAH As Integer, ByVal Jahr As Integer)

        Me.JAP_282xTableAdapter.FillbyJahrIDAH(Me.TELTANORDataSet.JAP_282x, IDAH, Jahr)

        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        ' The reader below reads by ordinal, so column order matters: 4 to 9 are the RB columns,
        ' 10 is KR, 11 and 12 are the nicht_ausreichend pair, 20 is
        ' Relativ_R_falscher_Darstellungen and 21 is Weitere_Risiken. Inserting a column shifts
        ' every later ordinal.
        Dim sql As String = " Select 
[ID]
,[ID_AH]
,[ID_MANDANT]
,[Abschlussjahr]
,[RB_OK_N]
,[RB_OK_B]
,[RB_OK_A]
,[RB_MK_N]
,[RB_MK_B]
,[RB_MK_A]
,[KR]
,[Risiko_PH_nicht_ausreichend]
,[Risiko_PH_nicht_ausreichend_Begruendung]
,[BRB_Vollstaendigkeit],[BRB_Eintritt],[BRB_Periodenabgrenzung],[BRB_Genauigkeit],[BRB_Kontentzuordnung],[BRB_Darstellung],[BRB_Begruendung_des_Kontrollrisikos]
,[Relativ_R_falscher_Darstellungen]
,[Weitere_Risiken]
  FROM [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH] where ID_AH = @ID_AH"
        Try
            Using connection As SqlConnection = New SqlConnection(connectionString)
                connection.Open()
                Using cmd As SqlCommand = New SqlCommand(sql, connection)
                    cmd.Parameters.AddWithValue("@ID_AH", IDAH)
                    ' A NULL text column is shown as empty. GetInt32 throws on a NULL column; the
                    ' catch then shows the message, and any controls not yet assigned keep their
                    ' previous values.
                    Dim reader As SqlDataReader = cmd.ExecuteReader()
                    If reader.HasRows Then
                        ' Every matching row overwrites the same controls, so with several rows
                        ' for one ID_AH the last row read wins. With no rows, the controls keep
                        ' their current values.
                        While reader.Read()

                            MemoEdit1.Text = If(reader.IsDBNull(20), "", reader.GetString(20))
                            ' Stored codes are shifted by one into list positions, the inverse of
                            ' the RB_ properties: a stored -1 selects the first entry (ItemIndex
                            ' 0), a stored 1 selects ItemIndex 2.
                            LookUpEdit1.ItemIndex = reader.GetInt32(4) + 1
                            LookUpEdit2.ItemIndex = reader.GetInt32(5) + 1
                            LookUpEdit3.ItemIndex = reader.GetInt32(6) + 1
                            LookUpEdit4.ItemIndex = reader.GetInt32(7) + 1
                            LookUpEdit5.ItemIndex = reader.GetInt32(8) + 1
                            LookUpEdit6.ItemIndex = reader.GetInt32(9) + 1

                            ' All five boxes are cleared before the Select blocks so a value from
                            ' an earlier load cannot stay checked. A KR or Weitere_Risiken code
                            ' outside the handled cases leaves its group empty.
                            CheckEdit1.CheckState = CheckState.Unchecked
                            CheckEdit2.CheckState = CheckState.Unchecked
                            CheckEdit3.CheckState = CheckState.Unchecked
                            CheckEdit4.CheckState = CheckState.Unchecked
                            CheckEdit5.CheckState = CheckState.Unchecked

                            Select Case reader.GetInt32(10)
                                Case 0

                                    CheckEdit3.CheckState = CheckState.Checked
                                Case 1

                                    CheckEdit4.CheckState = CheckState.Checked
                                Case 2

                                    CheckEdit5.CheckState = CheckState.Checked
                            End Select


                            ' Code 0 checks CheckEdit7 and clears CheckEdit11, code 1 checks
                            ' CheckEdit11, and any other value only clears CheckEdit11.
                            Select Case reader.GetInt32(11)
                                Case 0
                                    CheckEdit11.CheckState = CheckState.Unchecked
                                    CheckEdit7.CheckState = CheckState.Checked
                                Case 1

                                    CheckEdit11.CheckState = CheckState.Checked

                                Case Else
                                    CheckEdit11.CheckState = CheckState.Unchecked
                            End Select


                            MemoEdit4.Text = If(reader.IsDBNull(12), "", reader.GetString(12))

                            ' Restores the CheckEdit1/CheckEdit2 pair from the same 0/1 encoding
                            ' that Weitere_Risiken returns.
                            Select Case reader.GetInt32(21)
                                Case 0
                                    CheckEdit1.CheckState = CheckState.Checked
                                Case 1

                                    CheckEdit2.CheckState = CheckState.Checked
                            End Select

                        End While
                    End If
                    reader.Close()

                End Using
                connection.Close()

            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen.")
        End Try


        ' The baseline is taken after the try block, so it reflects the controls exactly as
        ' loading left them, even when the catch branch ran partway through a row.
        _orginhaltMemoEdit = get_Begruendung_Liste
        _orginhaltCheckEdit = get_checkEdit_Liste
        _orginhaltLookUpEdit = get_LookUpEdit_Liste

    End Sub

    ''' <summary>
    ''' Holds raw ItemIndex values, without the -1 shift of the RB_ properties, in the order
    ''' LookUpEdit1 to 6 that istgeandert indexes.
    ''' </summary>
    Function get_LookUpEdit_Liste() As List(Of Integer)
        Dim erg As New List(Of Integer)

        erg.Add(LookUpEdit1.ItemIndex)
        erg.Add(LookUpEdit2.ItemIndex)
        erg.Add(LookUpEdit3.ItemIndex)
        erg.Add(LookUpEdit4.ItemIndex)
        erg.Add(LookUpEdit5.ItemIndex)
        erg.Add(LookUpEdit6.ItemIndex)


        Return erg
    End Function


    ''' <summary>
    ''' Index 0 is MemoEdit1 and index 1 is MemoEdit4, matching the first comparison in istgeandert.
    ''' </summary>
    Function get_Begruendung_Liste() As List(Of String)
        Dim erg As New List(Of String)

        erg.Add(MemoEdit1.Text)
        erg.Add(MemoEdit4.Text)

        Return erg
    End Function

    ''' <summary>
    ''' Makes the current control values the new baseline and resets the grid flag, so istgeandert
    ''' returns False until the next edit; no control is emptied. Each snapshot list must already
    ''' exist, since Clear is called on it before it is replaced.
    ''' </summary>
    Public Sub clear()
        _orginhaltCheckEdit.Clear()
        _orginhaltCheckEdit = get_checkEdit_Liste()

        _orginhaltMemoEdit.Clear()
        _orginhaltMemoEdit = get_Begruendung_Liste()

        _orginhaltLookUpEdit.Clear()
        _orginhaltLookUpEdit = get_LookUpEdit_Liste()

        _CellChanged = False


    End Sub

    ''' <summary>
    ''' EditValue is converted to Boolean. CheckEdit11 is the last entry of this snapshot.
    ''' </summary>
    Function get_checkEdit_Liste() As List(Of Boolean)
        Dim erg As New List(Of Boolean)

        erg.Add(CheckEdit1.EditValue)
        erg.Add(CheckEdit2.EditValue)
        erg.Add(CheckEdit3.EditValue)
        erg.Add(CheckEdit4.EditValue)
        erg.Add(CheckEdit5.EditValue)
        erg.Add(CheckEdit7.EditValue)
        erg.Add(CheckEdit11.EditValue)
        Return erg

    End Function

    ''' <summary>
    ''' Baselines compared by istgeandert; they are assigned only in loadAH and clear.
    ''' </summary>
    Dim _orginhaltMemoEdit As List(Of String)
    Dim _orginhaltCheckEdit As List(Of Boolean)
    Dim _orginhaltLookUpEdit As List(Of Integer)
    ''' <summary>
    ''' Grid edits are not part of the snapshots, so they are tracked only through this flag, set on
    ''' any committed cell change and reset by clear and Load.
    ''' </summary>
    Dim _CellChanged As Boolean

    ''' <summary>
    ''' Commits open grid edits first, so pending cell changes raise CellValueChanged and reach
    ''' _CellChanged before it is read. Each later stage starts with erg = False, so once a stage
    ''' sets True it stays True. For example, an edited MemoEdit4 makes the first stage True and
    ''' every later stage keeps it.
    ''' </summary>
    Public Function istgeandert() As Boolean
        BandedGridView1.CloseEditor()
        Me.BandedGridView1.CloseEditForm()

        Dim erg As Boolean = False


        If MemoEdit1.Text = _orginhaltMemoEdit(0) And MemoEdit4.Text = _orginhaltMemoEdit(1) Then
            erg = False
        Else
            erg = True
        End If


        ' Indexes 0 to 6 follow the order of get_checkEdit_Liste: CheckEdit1, 2, 3, 4, 5, 7 and 11.
        ' Changing that order silently compares the wrong boxes.
        If erg = False And _orginhaltCheckEdit(0) = CheckEdit1.EditValue And _orginhaltCheckEdit(1) = CheckEdit2.EditValue And _orginhaltCheckEdit(2) = CheckEdit3.EditValue And _orginhaltCheckEdit(3) = CheckEdit4.EditValue And _orginhaltCheckEdit(4) = CheckEdit5.EditValue And _orginhaltCheckEdit(5) = CheckEdit7.EditValue And _orginhaltCheckEdit(6) = CheckEdit11.EditValue Then
            erg = False
        Else
            erg = True
        End If
        ' Compares raw ItemIndex values, so choosing another entry and then the original again
        ' counts as unchanged.
        If erg = False And
            _orginhaltLookUpEdit(0) = LookUpEdit1.ItemIndex And
            _orginhaltLookUpEdit(1) = LookUpEdit2.ItemIndex And
            _orginhaltLookUpEdit(2) = LookUpEdit3.ItemIndex And
            _orginhaltLookUpEdit(3) = LookUpEdit4.ItemIndex And
            _orginhaltLookUpEdit(4) = LookUpEdit5.ItemIndex And
            _orginhaltLookUpEdit(5) = LookUpEdit6.ItemIndex Then
            erg = False
        Else
            erg = True
        End If


        ' A grid cell edited back to its old value still counts as a change, since only the flag
        ' is checked.
        If erg = False And _CellChanged = False Then
            erg = False
        Else
            erg = True
        End If

        Return erg
    End Function
    ''' <summary>
    ''' Sizes layout items from the control width minus 30 pixels. At a width of 930 the base is
    ''' 900, so thirds are 300, quarters 225 and fifths 180. CInt rounds halves to the nearest even
    ''' number.
    ''' </summary>
    Private Sub ucBewertungRisiko_Resize(sender As Object, e As EventArgs) Handles Me.Resize

        LayoutControlItem1.MaxSize = New Size(Me.Width - 30, 60)
        LayoutControlItem1.MinSize = New Size(Me.Width - 30, 60)

        LayoutControlItem9.MinSize = New Size(CInt((Me.Width - 30) / 4), 40)

        SimpleLabelItem2.MaxSize = New Size(500, 0)
        SimpleLabelItem2.MinSize = New Size(500, 0)

        SimpleLabelItem3.MaxSize = New Size(500, 0)
        SimpleLabelItem3.MinSize = New Size(500, 0)

        LayoutControlItem2.MinSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem2.MaxSize = New Size(CInt((Me.Width - 30) / 3), 40)

        LayoutControlItem3.MinSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem3.MaxSize = New Size(CInt((Me.Width - 30) / 3), 40)

        LayoutControlItem4.MinSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem4.MaxSize = New Size(CInt((Me.Width - 30) / 3), 40)

        LayoutControlItem5.MinSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem6.MinSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem7.MinSize = New Size(CInt((Me.Width - 30) / 3), 40)

        LayoutControlItem5.MaxSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem6.MaxSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem7.MaxSize = New Size(CInt((Me.Width - 30) / 3), 40)
        LayoutControlItem9.MaxSize = New Size(CInt((Me.Width - 30) / 2), 40)

        LayoutControlItem20.MaxSize = New Size(Me.Width - 30, 60)
        LayoutControlItem20.MinSize = New Size(Me.Width - 30, 60)


        LayoutControlItem21.MaxSize = New Size(Me.Width - 30, 260)
        LayoutControlItem21.MinSize = New Size(Me.Width - 30, 260)

        LayoutControlItem13.MinSize = New Size(CInt((Me.Width - 30) / 3), 30)
        LayoutControlItem14.MinSize = New Size(CInt((Me.Width - 30) / 3), 30)
        LayoutControlItem22.MinSize = New Size(CInt((Me.Width - 30) / 3), 30)
        LayoutControlItem13.MaxSize = New Size(CInt((Me.Width - 30) / 3), 30)
        LayoutControlItem14.MaxSize = New Size(CInt((Me.Width - 30) / 3), 30)
        LayoutControlItem22.MaxSize = New Size(CInt((Me.Width - 30) / 3), 30)

        ' These width-based sizes for LayoutControlItem8, like the earlier ones for
        ' LayoutControlItem9, are replaced by the fixed 50-pixel sizes at the end of this handler,
        ' which are the values that remain.
        LayoutControlItem8.MaxSize = New Size(CInt((Me.Width - 30) / 5), 0)
        LayoutControlItem8.MinSize = New Size(CInt((Me.Width - 30) / 5), 0)

        LayoutControlItem9.MaxSize = New Size(50, 0)
        LayoutControlItem9.MinSize = New Size(50, 0)
        LayoutControlItem8.MaxSize = New Size(50, 0)
        LayoutControlItem8.MinSize = New Size(50, 0)

    End Sub
    ''' <summary>
    ''' Binds the six lookup editors to Bewertung282xgmb data and selects the first entry in each,
    ''' so unloaded RB_ properties read -1. It then sets the grid band fonts and makes only the
    ''' colRisikofaktoren column read-only. Because ItemIndex is reset here, loadAH has to run after
    ''' Load for loaded selections to remain.
    ''' </summary>
    Private Sub ucBewertungRisiko_Load(sender As Object, e As EventArgs) Handles Me.Load
        _CellChanged = False
        Dim myFontFamily As New FontFamily("Verdana")
        Dim myFontBold As New Font(myFontFamily, 10, FontStyle.Bold)
        Dim myFontRegular As New Font(myFontFamily, 10, FontStyle.Regular)


        LookUpEdit1.Properties.DataSource = Bewertung282xgmb.GetSampleData()
        LookUpEdit1.Properties.DisplayMember = "FullName"
        LookUpEdit1.Properties.ValueMember = "ID"
        LookUpEdit1.Properties.PopulateColumns()

        ' Columns exist only after PopulateColumns; the first two are hidden by position, leaving
        ' the others for the popup.
        LookUpEdit1.Properties.Columns(0).Visible = False
        LookUpEdit1.Properties.Columns(1).Visible = False

        LookUpEdit1.Properties.ShowHeader = False

        LookUpEdit1.Properties.PopupFormMinSize = New Size(80, 60)
        LookUpEdit1.Properties.DropDownRows = 4
        LookUpEdit1.Properties.NullText = ""
        LookUpEdit1.ItemIndex = 0

        LookUpEdit2.Properties.DataSource = Bewertung282xgmb.GetSampleData()
        LookUpEdit2.Properties.DisplayMember = "FullName"
        LookUpEdit2.Properties.ValueMember = "ID"
        LookUpEdit2.Properties.PopulateColumns()

        LookUpEdit2.Properties.Columns(0).Visible = False
        LookUpEdit2.Properties.Columns(1).Visible = False

        LookUpEdit2.Properties.ShowHeader = False

        LookUpEdit2.Properties.PopupFormMinSize = New Size(80, 60)
        LookUpEdit2.Properties.DropDownRows = 4
        LookUpEdit2.Properties.NullText = ""
        LookUpEdit2.ItemIndex = 0


        LookUpEdit3.Properties.DataSource = Bewertung282xgmb.GetSampleData()
        LookUpEdit3.Properties.DisplayMember = "FullName"
        LookUpEdit3.Properties.ValueMember = "ID"
        LookUpEdit3.Properties.PopulateColumns()

        LookUpEdit3.Properties.Columns(0).Visible = False
        LookUpEdit3.Properties.Columns(1).Visible = False

        LookUpEdit3.Properties.ShowHeader = False
        LookUpEdit3.Properties.PopupFormMinSize = New Size(80, 60)
        LookUpEdit3.Properties.DropDownRows = 4
        LookUpEdit3.Properties.NullText = ""
        LookUpEdit3.ItemIndex = 0


        LookUpEdit4.Properties.DataSource = Bewertung282xgmb.GetSampleData()
        LookUpEdit4.Properties.DisplayMember = "FullName"
        LookUpEdit4.Properties.ValueMember = "ID"
        LookUpEdit4.Properties.PopulateColumns()

        LookUpEdit4.Properties.Columns(0).Visible = False
        LookUpEdit4.Properties.Columns(1).Visible = False

        LookUpEdit4.Properties.ShowHeader = False
        LookUpEdit4.Properties.PopupFormMinSize = New Size(80, 60)
        LookUpEdit4.Properties.DropDownRows = 4
        LookUpEdit4.Properties.NullText = ""
        ' The Text assignment is followed by ItemIndex = 0, which sets the selection that remains.
        LookUpEdit4.Text = -1
        LookUpEdit4.ItemIndex = 0

        LookUpEdit5.Properties.DataSource = Bewertung282xgmb.GetSampleData()
        LookUpEdit5.Properties.DisplayMember = "FullName"
        LookUpEdit5.Properties.ValueMember = "ID"
        LookUpEdit5.Properties.PopulateColumns()

        LookUpEdit5.Properties.Columns(0).Visible = False
        LookUpEdit5.Properties.Columns(1).Visible = False

        LookUpEdit5.Properties.ShowHeader = False
        LookUpEdit5.Properties.PopupFormMinSize = New Size(80, 60)
        LookUpEdit5.Properties.DropDownRows = 4
        LookUpEdit5.Properties.NullText = ""
        LookUpEdit5.ItemIndex = 0

        LookUpEdit6.Properties.DataSource = Bewertung282xgmb.GetSampleData()
        LookUpEdit6.Properties.DisplayMember = "FullName"
        LookUpEdit6.Properties.ValueMember = "ID"
        LookUpEdit6.Properties.PopulateColumns()

        LookUpEdit6.Properties.Columns(0).Visible = False
        LookUpEdit6.Properties.Columns(1).Visible = False

        LookUpEdit6.Properties.ShowHeader = False
        LookUpEdit6.Properties.PopupFormMinSize = New Size(80, 60)
        LookUpEdit6.Properties.DropDownRows = 4
        LookUpEdit6.Properties.NullText = ""
        LookUpEdit6.ItemIndex = 0
        BandedGridView1.BandPanelRowHeight = 60
        GridBand1.AppearanceHeader.Font = myFontBold
        gridBand2.AppearanceHeader.Font = myFontBold
        gridBand3.AppearanceHeader.Font = myFontBold
        gridBand4.AppearanceHeader.Font = myFontBold
        gridBand5.AppearanceHeader.Font = myFontBold
        BandedGridView1.OptionsBehavior.Editable = True
        BandedGridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        BandedGridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus


        ' BeginUpdate and EndUpdate batch the per-column option changes into one update of the
        ' view.
        Me.BandedGridView1.BeginUpdate()
        ' Only visible columns are visited, so a hidden column keeps whatever editing options it
        ' already has.
        For Each column As DevExpress.XtraGrid.Columns.GridColumn In Me.BandedGridView1.VisibleColumns
            If column.FieldName = colRisikofaktoren.FieldName Then
                column.OptionsColumn.ReadOnly = True
                column.OptionsColumn.AllowEdit = False
            Else
                column.OptionsColumn.ReadOnly = False
                column.OptionsColumn.AllowEdit = True
            End If
        Next

        Me.BandedGridView1.EndUpdate()


    End Sub

    Private Sub BandedGridView1_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles BandedGridView1.CustomRowCellEdit
        If e.Column.FieldName = colRisikofaktoren.FieldName Then

        End If
    End Sub
    ''' <summary>
    ''' CheckEdit3, 4 and 5 act as one exclusive group: checking one clears the other two, while
    ''' unchecking needs no action. The handlers below apply the same pattern to the pairs
    ''' CheckEdit7/CheckEdit11 and CheckEdit1/CheckEdit2.
    ''' </summary>
    Private Sub CheckEdit3_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit3.EditValueChanging
        If e.NewValue Then
            CheckEdit4.CheckState = CheckState.Unchecked
            CheckEdit5.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub CheckEdit4_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit4.EditValueChanging
        If e.NewValue = True Then
            CheckEdit3.CheckState = CheckState.Unchecked
            CheckEdit5.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub CheckEdit5_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit5.EditValueChanging
        If e.NewValue = True Then
            CheckEdit3.CheckState = CheckState.Unchecked
            CheckEdit4.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub CheckEdit11_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit11.EditValueChanging
        If e.NewValue Then
            CheckEdit7.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub CheckEdit7_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit7.EditValueChanging
        If e.NewValue Then
            CheckEdit11.CheckState = CheckState.Unchecked
        End If

    End Sub
    Private Sub CheckEdit1_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit1.EditValueChanging
        If e.NewValue Then
            CheckEdit2.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub CheckEdit2_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles CheckEdit2.EditValueChanging
        If e.NewValue Then
            CheckEdit1.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Runs on each edit in a cell, before the value is committed; the Contains check keeps each
    ''' row handle in the list only once.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanging(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanging
        If Not (_listHandle.Contains(e.RowHandle)) Then
            _listHandle.Add(e.RowHandle)
        End If
    End Sub

    ''' <summary>
    ''' Shows LayoutControlItem20 only while CheckEdit7 is checked and hides it in every other
    ''' state.
    ''' </summary>
    Private Sub CheckEdit7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEdit7.CheckedChanged
        If CheckEdit7.CheckState = CheckState.Checked Then
            LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItem20.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Feeds istgeandert: any committed cell change marks the panel as changed until clear or Load
    ''' resets the flag.
    ''' </summary>
    Private Sub BandedGridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles BandedGridView1.CellValueChanged
        _CellChanged = True

    End Sub

    ''' <summary>
    ''' Debug.Print writes only in a debug build; the printed width can be compared with the fixed
    ''' 500-pixel size the Resize handler sets for this label.
    ''' </summary>
    Private Sub SimpleLabelItem2_Click(sender As Object, e As EventArgs) Handles SimpleLabelItem2.Click
        Debug.Print(SimpleLabelItem2.Width.ToString)
    End Sub

    Private Sub SimpleLabelItem3_Click(sender As Object, e As EventArgs) Handles SimpleLabelItem3.Click
        Debug.Print(SimpleLabelItem3.Width.ToString)
    End Sub
End Class
