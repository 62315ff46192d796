' Imports one Word, Excel or PDF file as a new row of the Arbeitshilfen table, filed under the
' tree node the form was opened for. The constructor copies that node's columns into fields. The
' load and resize handlers style the controls and place the buttons, and the browse button fills
' the path and name boxes through a file dialog. On confirm, DateiImportWI makes a randomly
' prefixed copy of the file, checks its extension, reads its bytes and inserts them with metadata.
' The copy is then deleted, and only a successful insert sets frmStart.AHAnzeigeRefresh.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList.Nodes
Public Class frmImportAH

    ''' <summary>
    ''' Both are filled from node columns 5 and 3 in the constructor, not from the constructor
    ''' parameters of the same names.
    ''' </summary>
    Private _ModulName, _Jahr As String
    Private _Node As TreeListNode
    Private _Icon As Integer
    ''' <summary>
    ''' These initial values are overwritten by the constructor, which takes them from node columns
    ''' 10 and 8.
    ''' </summary>
    Private _Document_ID As Integer = 0
    Private _Root_Name As String = ""
    Private _Sortindex As String
    Private _DokId As Integer
    Private _Document_IndexDB As String

    ''' <summary>
    ''' All state comes from mynode, so the node must carry at least eleven columns. Columns 4 and
    ''' 10 are converted to Integer implicitly, so they must hold numeric values. The fields are set
    ''' before InitializeComponent runs.
    ''' </summary>
    Sub New(ModulName As String, Jahr As String, mynode As TreeListNode)
        _ModulName = mynode(5).ToString
        _Jahr = mynode(3).ToString
        _Node = mynode
        _Icon = mynode(4)
        _Root_Name = mynode(8).ToString
        _Sortindex = mynode(7).ToString
        _DokId = mynode(10)
        Dim tmpIndex As String = mynode(1).ToString
        ' Trim removes dots only at the ends, so "1.2.3." becomes "1.2.3", and Replace then gives
        ' "1_2_3".
        _Document_IndexDB = tmpIndex.Trim(".").Replace(".", "_")
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' The DevExpress form calls this to get the painter for its border, so every border is drawn
    ''' by MyFormPainter.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, MyBase.LookAndFeel)
    End Function
    Private Sub frmImportAH_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The caption joins node columns 0 and 2, so column values "A" and "B" show as "A - B".
        SimpleLabelItemOrdner.Text = _Node(0).ToString & " - " & _Node(2).ToString

        SimpleLabelItem2.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem1.AppearanceItemCaption.Font = stdFont
        TextEditPath.Font = stdFont
        TextEditFileName.Font = stdFont

        SimpleLabelItemOrdner.AppearanceItemCaption.Font = stdFontInfo

        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        LayoutControlItem5.AppearanceItemCaption.Font = stdFont

        BtnAnmelden.Font = btndFontOK
        BtnAbbrechen.Font = btndFontCancel

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Right-aligns Cancel with a 10-pixel margin and puts OK 20 pixels to its left. With a
        ' 400-wide panel and 80-wide buttons, Cancel sits at 310 and OK at 210.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20
        ' The division yields a Double that is converted back to Integer with banker's rounding. A
        ' 45-high panel and a 30-high button give 7.5, which is set as 8.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top

    End Sub
    ''' <summary>
    ''' Puts the full path in TextEditPath and the bare name in TextEditFileName. The user may edit
    ''' the name box afterwards, and its text, not the real file name, becomes the stored Dateiname.
    ''' Cancelling the dialog leaves both boxes unchanged.
    ''' </summary>
    Private Sub openDiag()

        Dim originalNameOfFile As String = String.Empty
        Dim selectedFileName As String = String.Empty
        Using theDialog As New OpenFileDialog()
            theDialog.InitialDirectory = "c:\\"


            ' The first entry combines all supported types. FilterIndex is 1-based, so that
            ' combined entry is preselected.
            theDialog.Filter = "Word,Excel oder PDF Dateien|*.doc;*.docx;*.xls;*.xlsx;*.pdf"
            theDialog.Filter += "|Word Dateien (*.doc,*.docx)|*.doc;*.docx"
            theDialog.Filter += "|Excel Dateien (*.xls,*.xlsx)|*.xls;*.xlsx"
            theDialog.Filter += "|PDF Dateien (*.pdf)|*.pdf"

            theDialog.FilterIndex = 1
            ' Restores the process's current directory after the dialog closes, so browsing does
            ' not change relative paths elsewhere.
            theDialog.RestoreDirectory = True
            If theDialog.ShowDialog() = DialogResult.OK Then
                selectedFileName = theDialog.FileName
                TextEditPath.Text = selectedFileName
                TextEditFileName.Text = IO.Path.GetFileNameWithoutExtension(selectedFileName)
            End If
        End Using
    End Sub


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub
    ''' <summary>Reads the whole file into one array.</summary>
    Public Function GetFile(ByVal filePath As String) As Byte()
        Return modFunction.GetFile(filePath)
    End Function

    Private Sub SimpleButton3_Click_1(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        openDiag()
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works on a temporary copy so the chosen file itself is never read or deleted. Modul,
    ''' RootName and Dateipfadname feed the insert. The document and sort index come from
    ''' _Document_IndexDB and the name box instead.
    ''' </summary>
    Private Sub DateiImportWI(myNode As TreeListNode, DokID As Integer, Modul As String, RootName As String, SortIndex As String, mitSchreibschutz As Boolean, Dateipfadname As String)

        Dim sourceNode As TreeListNode = myNode
        Dim sourcePath As String = ""
        ' The logged-in user's Kuerzel is stored as both Erstelltvon and letzteAenderungVon.
        Dim username As String = frmStart.angemeldeterBenutzer.Kuerzel
        Dim username1 As String = frmStart.angemeldeterBenutzer.Kuerzel
        Dim saveFileName As String
        Dim myDate As DateTime = DateTime.Now

        Dim modulName As String = Modul


        sourcePath = Dateipfadname
        ' An empty path returns silently, with no message, and the caller still closes the form.
        If Dateipfadname.Length < 1 Then
            Exit Sub
        End If
        Dim tmpExtension As String = Path.GetExtension(sourcePath)
        Dim tmpFile0 As String = Path.GetFileName(sourcePath)
        ' GetRandomFileName returns an 8.3-style name, so "report.pdf" becomes
        ' "<random>.<ext>_report.pdf". ChangeExtension then restores ".pdf" as the final
        ' extension.
        Dim tmpFile As String = Path.GetRandomFileName() & "_" & tmpFile0
        Dim tmpNamefile As String = Path.ChangeExtension(tmpFile, tmpExtension)
        ' Swapping the file name in the full path places the copy in the same folder as the
        ' original.
        sourcePath = sourcePath.Replace(tmpFile0, tmpNamefile)
        ' CopyFile without the overwrite flag throws if the target exists. The random prefix keeps
        ' the target name new.
        My.Computer.FileSystem.CopyFile(Dateipfadname, sourcePath)

        ' Continues only when the copy is actually on disk.
        If Not System.IO.File.Exists(sourcePath) Or Dateipfadname.Length < 1 Then
            Exit Sub
        End If


        Dim r As Byte()
        Dim endung As String
        r = GetFile(sourcePath)
        endung = IO.Path.GetExtension(sourcePath)
        endung = endung.TrimStart(".").ToUpper
        ' The extension is upper-cased, so "Report.Pdf" passes as "PDF". For anything else, such
        ' as ".txt", the copy is deleted and a message shown before any database work.
        If Not (endung = "DOCX" Or endung = "DOC" Or (endung = "XLS" Or endung = "XLSX") Or endung = "PDF") Then
            File.Delete(sourcePath)
            MsgBox("Dateiformat wird nicht unterstützt.")
            Exit Sub
        End If
        saveFileName = tmpNamefile
        username = username1

        myDate = DateTime.Now
        Dim user As String = "TELTANOR"
        Dim art As Integer = 2  '1= PDF,  2=WI
        Dim sqlstr As String = String.Empty
        Using cn As New SqlConnection(Settings.Default.TELTANOR_ConnectionString)
            cn.Open()

            ' The column list and the VALUES list are in the same order. Each column added here
            ' needs a matching @ parameter in the same position and a value set below.
            sqlstr = " insert into [Arbeitshilfen](   [Daten]," & vbNewLine &
         "         [Dateiname]" & vbNewLine &
              "              ,[Modul]" & vbNewLine &
              "              ,[Art]" & vbNewLine &
              "              ,[Document_Index]" & vbNewLine &
              "              ,[Endung]" & vbNewLine &
              "              ,[GueltigAb]" & vbNewLine &
              "              ,[GueltigBis]" & vbNewLine &
              "              ,[Eingespielt]" & vbNewLine &
              "              ,[VersionUp]" & vbNewLine &
              "              ,[VersionLo]" & vbNewLine &
              "              ,[ID_User]" & vbNewLine &
              "              ,[ID_Mandant]" & vbNewLine &
              "              ,[AbschlussJahr]" & vbNewLine &
              "              ,[letzteAenderung]" & vbNewLine &
              "              ,[DurchgesehenAm]" & vbNewLine &
              "              ,[DurchgesehenVon]" & vbNewLine &
              "              ,[QSAm]" & vbNewLine &
              "              ,[QSVon]" & vbNewLine &
              "              ,[Logo]" & vbNewLine &
              "              ,[Erstelltvon]" & vbNewLine &
              "              ,[ErstelltAm]" & vbNewLine &
              "              ,[gesperrt]" & vbNewLine &
              "              ,[gesperrtVon]" & vbNewLine &
              "              ,[gesperrtAm]" & vbNewLine &
              "              ,[Kommentar]" & vbNewLine &
              "              ,[inPapierkorb]" & vbNewLine &
              "              ,[letzteAenderungVon]" & vbNewLine &
              "              ,[ausHandbuch]" & vbNewLine &
              "              ,[aktiv]" & vbNewLine &
              "              ,[Zusatz]" & vbNewLine &
              "              ,[CheckSumme]" & vbNewLine &
              "              ,[AHgesperrtAm]" & vbNewLine &
              "              ,[AHgesperrtVon]" & vbNewLine &
              "              ,[letzteAenderung_AH]" & vbNewLine &
              "              ,[prozent]" & vbNewLine &
              "              ,[GroupCaptionName]" & vbNewLine &
              "              ,[SortIndex]" & vbNewLine &
                "                )VALUES(@Daten" & vbNewLine &
              "              ,@Dateiname" & vbNewLine &
              "              ,@Modul" & vbNewLine &
              "              ,@Art" & vbNewLine &
              "              ,@Document_Index" & vbNewLine &
              "              ,@Endung" & vbNewLine &
              "              ,@GueltigAb" & vbNewLine &
              "              ,@GueltigBis" & vbNewLine &
              "              ,@Eingespielt" & vbNewLine &
              "              ,@VersionUp" & vbNewLine &
              "              ,@VersionLo" & vbNewLine &
              "              ,@ID_User" & vbNewLine &
              "              ,@ID_Mandant" & vbNewLine &
              "              ,@AbschlussJahr" & vbNewLine &
              "              ,@letzteAenderung" & vbNewLine &
              "              ,@DurchgesehenAm" & vbNewLine &
              "              ,@DurchgesehenVon" & vbNewLine &
              "              ,@QSAm" & vbNewLine &
              "              ,@QSVon" & vbNewLine &
              "              ,@Logo" & vbNewLine &
              "              ,@Erstelltvon" & vbNewLine &
              "              ,@ErstelltAm" & vbNewLine &
              "              ,@gesperrt" & vbNewLine &
              "              ,@gesperrtVon" & vbNewLine &
              "              ,@gesperrtAm" & vbNewLine &
              "              ,@Kommentar" & vbNewLine &
              "              ,@inPapierkorb" & vbNewLine &
              "              ,@letzteAenderungVon" & vbNewLine &
              "              ,@ausHandbuch" & vbNewLine &
              "              ,@aktiv" & vbNewLine &
              "              ,@Zusatz" & vbNewLine &
              "              ,@CheckSumme" & vbNewLine &
              "              ,@AHgesperrtAm" & vbNewLine &
              "              ,@AHgesperrtVon" & vbNewLine &
              "              ,@letzteAenderung_AH" & vbNewLine &
              "              ,@prozent" & vbNewLine &
              "              ,@GroupCaptionName" & vbNewLine &
              "              ,@SortIndex" & vbNewLine &
        "        )"

            Using cmd As New SqlCommand()
                With cmd
                    .Connection = cn
                    .CommandType = CommandType.Text
                    .CommandText = sqlstr
                    ' Sized to the byte count so the whole file content is sent as one binary
                    ' value.
                    .Parameters.Add("@Daten", SqlDbType.Image, r.Length).Value = r
                    ' The stored file name is whatever the name box holds at confirm time, without
                    ' extension; the extension goes separately into @Endung.
                    .Parameters.AddWithValue("@Dateiname", TextEditFileName.Text)
                    .Parameters.AddWithValue("@Modul", Modul)

                    .Parameters.AddWithValue("@Art", "WI")
                    .Parameters.AddWithValue("@Document_Index", _Document_IndexDB)
                    .Parameters.AddWithValue("@Endung", endung)
                    .Parameters.AddWithValue("@GueltigAb", Date.Now)
                    ' New rows are valid from now until one hundred years later.
                    .Parameters.AddWithValue("@GueltigBis", Date.Now.AddYears(100))
                    .Parameters.AddWithValue("@Eingespielt", Date.Now)
                    .Parameters.AddWithValue("@VersionUp", 0)
                    .Parameters.AddWithValue("@VersionLo", 0)
                    .Parameters.AddWithValue("@ID_User", frmStart.angemeldeterBenutzer.BenutzerID)
                    .Parameters.AddWithValue("@ID_Mandant", frmStart.angemeldeterBenutzer.lastMandantID)
                    .Parameters.AddWithValue("@AbschlussJahr", frmStart.angemeldeterBenutzer.lastMandant.Abschlussstichtag)
                    .Parameters.AddWithValue("@letzteAenderung", Date.Now)
                    ' Review, QA, lock and check columns start empty. Date columns get DBNull,
                    ' while the matching name columns get empty strings.
                    .Parameters.AddWithValue("@DurchgesehenAm", DBNull.Value)
                    .Parameters.AddWithValue("@DurchgesehenVon", "")
                    .Parameters.AddWithValue("@QSAm", DBNull.Value)
                    .Parameters.AddWithValue("@QSVon", "")
                    .Parameters.AddWithValue("@Logo", 0)
                    .Parameters.AddWithValue("@Erstelltvon", username1)
                    .Parameters.AddWithValue("@Erstelltam", Date.Now)
                    .Parameters.AddWithValue("@gesperrt", 0)
                    .Parameters.AddWithValue("@gesperrtVon", "")
                    .Parameters.AddWithValue("@gesperrtAm", DBNull.Value)

                    .Parameters.AddWithValue("@Kommentar", "")

                    .Parameters.AddWithValue("@inPapierkorb", 0) '0 = nicht im Papierkorb
                    .Parameters.AddWithValue("@letzteAenderungvon", username1)
                    .Parameters.AddWithValue("@ausHandbuch", "")
                    .Parameters.AddWithValue("@aktiv", DBNull.Value)
                    .Parameters.AddWithValue("@Zusatz", DBNull.Value)
                    .Parameters.AddWithValue("@CheckSumme", DBNull.Value)
                    .Parameters.AddWithValue("@AHgesperrtAm", DBNull.Value)
                    .Parameters.AddWithValue("@AHgesperrtVon", "")
                    .Parameters.AddWithValue("@letzteAenderung_AH", Date.Now)
                    .Parameters.AddWithValue("@prozent", 100)
                    .Parameters.AddWithValue("@GroupCaptionName", RootName)
                    ' The sort key is derived from the converted node index and the entered file
                    ' name.
                    .Parameters.AddWithValue("@SortIndex", modFunction.FormatReihenfolge(_Document_IndexDB, TextEditFileName.Text))


                    ' The refresh flag is set only after the insert succeeds; the copy is deleted
                    ' in either case, and on failure the code AH3205 is shown.
                    Try
                        ' The command runs inside the Try, so a failing insert shows code AH3205
                        ' instead of propagating.
                        .ExecuteNonQuery()
                        frmStart.AHAnzeigeRefresh = True
                        File.Delete(sourcePath)
                        MsgBox("Datei erfolgreich importiert!")
                    Catch ex As Exception
                        MsgBox("Fehler beim Speichern (Code AH3205).")
                        File.Delete(sourcePath)
                    End Try

                End With
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Passes the constructor-filled fields and the current path box. The form closes after the
    ''' call whatever the outcome, including an empty path or an unsupported file.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        DateiImportWI(_Node, _DokId, _ModulName, _Root_Name, _Sortindex, False, TextEditPath.Text)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Repeats the load-time layout so the buttons stay right-aligned and vertically centred in
    ''' PanelControl1 whenever the form is resized.
    ''' </summary>
    Private Sub frmHandbuchAPNeu_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub
End Class
