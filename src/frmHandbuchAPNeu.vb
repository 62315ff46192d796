' Lets the user pick a Word, Excel or PDF file and stores its bytes in the database as a handbook
' document tied to a node of a tree. The constructor captures the module name, the year and the
' selected tree node, whose columns, read by position, supply the folder label, the parent, the
' sort prefix, the root name and, for import nodes, an existing document ID. The file picker fills
' the path and name fields, which must be set before confirming, because both save paths read the
' file from that path. One save path copies an existing module handbook row as a new version and
' repoints matching Baum rows to the copy. The other inserts a new IND_Handbuch row and then a
' Baum row that links to it.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors

Public Class frmHandbuchAPNeu
    Private _ModulName As String
    Private _Jahr As String
    Private _Node As DevExpress.XtraTreeList.Nodes.TreeListNode
    Private _Icon As Integer
    ''' <summary>
    ''' Stays 0 unless the node's icon column is non-zero. The update save path uses it both as the
    ''' source row to copy and as the predecessor of the new row.
    ''' </summary>
    Private _Document_ID As Integer = 0
    Private _Root_Name As String = ""
    Private _Sortindex As String

    ''' <summary>
    ''' Node columns are read before InitializeComponent: column 4 is the icon, 7 the sort prefix
    ''' and 8 the root name.
    ''' </summary>
    Sub New(ModulName As String, Jahr As String, mynode As DevExpress.XtraTreeList.Nodes.TreeListNode)
        _ModulName = ModulName
        _Jahr = Jahr
        _Node = mynode
        _Icon = mynode(4)
        _Root_Name = mynode(8).ToString
        _Sortindex = mynode(7).ToString
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' With late binding the integer is compared with "0" as a number. Any node whose icon
        ' column is non-zero is treated as an import: the caption is extended and column 6
        ' supplies the document ID.
        If Not _Icon = "0" Then
            Me.Text = Me.Text & " IMPORT HANDBUCH"
            _Document_ID = mynode(6)
        End If

    End Sub

    ''' <summary>
    ''' DevExpress asks the form for its border painter, so the frame is drawn by MyFormPainter
    ''' using the form's look and feel.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, MyBase.LookAndFeel)
    End Function
    ''' <summary>
    ''' Fills the category list, shows the target folder and applies the shared fonts and colors
    ''' before the buttons are positioned.
    ''' </summary>
    Private Sub frmHandbuchAPNeu_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.ComboBoxEditArt.Properties.Items.Clear()
        Me.ComboBoxEditArt.Properties.Items.Add("Arbeitshilfe")
        Me.ComboBoxEditArt.Properties.Items.Add("Regelung")
        Me.ComboBoxEditArt.Properties.Items.Add("Weitere Info")

        ' The form opens with index 0 selected, which the insert path stores as Art "AH".
        Me.ComboBoxEditArt.SelectedIndex = 0

        ' Column 0 and column 2 of the node are joined, so the values "3" and "Berichte" show as
        ' "3 - Berichte".
        Me.SimpleLabelItemOrdner.Text = _Node(0).ToString & " - " & _Node(2).ToString

        Me.ComboBoxEditArt.Font = stdFont
        Me.SimpleLabelItem2.AppearanceItemCaption.Font = stdFont
        Me.SimpleLabelItem3.AppearanceItemCaption.Font = stdFont
        Me.SimpleLabelItem1.AppearanceItemCaption.Font = stdFont
        Me.ComboBoxEditArt.Properties.AppearanceDropDown.Font = stdFont

        Me.TextEditPath.Font = stdFont
        Me.TextEditFileName.Font = stdFont

        Me.SimpleLabelItemOrdner.AppearanceItemCaption.Font = stdFontInfo

        Me.LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem3.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem5.AppearanceItemCaption.Font = stdFont
        Me.LayoutControlItem7.AppearanceItemCaption.Font = stdFont

        Me.BtnAnmelden.Font = btndFontOK
        Me.BtnAbbrechen.Font = btndFontCancel

        Me.BtnAnmelden.Appearance.BackColor = btnOkColor
        Me.BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Places the buttons at the right edge of the panel and centres them vertically. Example:
        ' with a panel 400 wide and 40 high and buttons 100 by 24, Abbrechen.Left is 290,
        ' Anmelden.Left is 170, and both get Top 8.
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = (Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top
    End Sub
    Private Sub openDiag()
        Dim strfile As String = String.Empty
        Dim sFullFileName As String = String.Empty


        ' The Using block disposes the dialog after it closes, whether or not a file was chosen.
        Using FileDialog As New OpenFileDialog()
            FileDialog.InitialDirectory = "c:\\"
            FileDialog.Filter =
               "Word,Excel oder PDF Dateien|*.doc;*.docx;*.xls;*.xlsx;*.pdf"
            FileDialog.Filter &=
               "|Word Dateien (*.doc,*.docx)|*.doc;*.docx"
            FileDialog.Filter &=
               "|Excel Dateien (*.xls,*.xlsx)|*.xls;*.xlsx"
            FileDialog.Filter &=
               "|PDF Dateien (*.pdf)|*.pdf"
            ' FilterIndex counts from 1, so the combined Word/Excel/PDF entry is preselected.
            FileDialog.FilterIndex = 1
            FileDialog.RestoreDirectory = True
            ' On Cancel the path and name fields keep their previous values.
            If FileDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
                sFullFileName = FileDialog.FileName
                Me.TextEditPath.Text = sFullFileName
                ' Only the name without its extension is shown. Example: "C:\Akten\Plan.docx"
                ' gives "Plan", which both save paths store as the document name.
                Me.TextEditFileName.Text = System.IO.Path.GetFileNameWithoutExtension(sFullFileName)
            End If
        End Using

    End Sub
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Creates a new version of the document _Document_ID by copying its row in the module's own
    ''' handbook table, storing the chosen file in the copy, and pointing this year's Baum entries
    ''' at the new row.
    ''' </summary>
    Private Sub speichereArbeitshilfeUpdate()
        Dim File As Byte()
        Dim filename As String = Me.TextEditPath.Text
        ' Example: "Plan.docx" yields "DOCX"; a path without an extension yields an empty string.
        Dim endung As String = System.IO.Path.GetExtension(filename).TrimStart("."c).ToUpper()
        Dim Dateiname As String = Me.TextEditFileName.Text
        Dim Ident As String
        Dim Versionsnummer As Integer = 0
        ' The version number depends only on the module. Example: "KAP" gets 16, "OHB" gets 18,
        ' and any module not listed, such as "IND", gets 14.
        Select Case _ModulName
            Case "OHB", "BILMOG_JAP"
                Versionsnummer = 18
            Case "BILMOG_JAE", "KAP"
                Versionsnummer = 16
            Case Else
                Versionsnummer = 14
        End Select

        ' Source and target are the same table, named after the module. File name and extension
        ' come from parameters, and both timestamps come from GETDATE(). VersionUp and Vorgaenger
        ' are formatted into the text, while all other columns are copied from the row with ID
        ' _Document_ID. The trailing SELECT @@IDENTITY returns the new row's ID to ExecuteScalar.
        Ident = String.Format("INSERT INTO [dbo].[{0}_Handbuch]
           ([Dateiname]
           ,[Modul]
           ,[Art]
           ,[STD]
           ,[Document_Index]
           ,[Endung]
           ,[GueltigAb]
           ,[GueltigBis]
           ,[Eingespielt]
           ,[VersionUp]
           ,[VersionLo]
           ,[name]
           ,[letzteAenderung]
           ,[Logo]
           ,[Vorgaenger])
   select   @Dateiname
           ,[Modul]
           ,[Art]
           ,[STD]
           ,[Document_Index]
           ,@Endung
           ,[GueltigAb]
           ,[GueltigBis]
           ,GETDATE()
           ,{3}
           ,0
           ,[name]
           ,GETDATE()
           ,[Logo]
           ,{4}
		   from [{5}_Handbuch] where ID ={6} ;Select @@IDENTITY", _ModulName, Dateiname, endung, Versionsnummer, _Document_ID, _ModulName, _Document_ID)
        Dim ID As Integer
        Using MyConn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            MyConn.Open()
            Using MyComm As New SqlCommand()
                MyComm.Connection = MyConn
                MyComm.CommandType = CommandType.Text
                MyComm.CommandText = Ident
                MyComm.Parameters.AddWithValue("@Dateiname", Dateiname)
                MyComm.Parameters.AddWithValue("@Endung", endung)
                ' The file is read before any statement runs, so an unreadable path stops the
                ' method before a row is written.
                File = GetFile(Me.TextEditPath.Text)
                ID = MyComm.ExecuteScalar
                ' The command object is reused, so parameters added for earlier statements stay
                ' attached. Each statement only refers to the names it uses.
                MyComm.CommandText = String.Format("Update [{0}_Handbuch] set Daten = @Daten where ID =@ID", _ModulName)
                ' The blob is written in a second statement, keyed by the identity value just
                ' returned.
                MyComm.Parameters.Add("@Daten", SqlDbType.Image, File.Length).Value = File
                MyComm.Parameters.AddWithValue("@ID", ID)
                MyComm.ExecuteNonQuery()

                ' Only Baum rows of this year and module that referenced the old document ID are
                ' switched to the new one.
                MyComm.CommandText = "Update [BAUM] set Dokumente = @IDNEU where Dokumente=@IDALT AND Jahr = @Jahr AND Modus = @MODUL"
                MyComm.Parameters.AddWithValue("@IDNEU", ID)
                MyComm.Parameters.AddWithValue("@IDALT", _Document_ID)
                MyComm.Parameters.AddWithValue("@Jahr", _Jahr)
                MyComm.Parameters.AddWithValue("@MODUL", _ModulName)
                MyComm.ExecuteNonQuery()
            End Using
            MyConn.Close()

        End Using


    End Sub

    ''' <summary>
    ''' Adds a brand-new document: one row goes into IND_Handbuch, then one Baum row linking to it,
    ''' placed under the parent given by node column 13.
    ''' </summary>
    Private Sub speichereINDArbeitshilfe()
        Dim Ident As String
        Dim Art As String

        Dim filename As String = Me.TextEditPath.Text

        Dim DocumentId As Integer

        ' Further node columns by position: 0 SuchIndex, 1 Nummer, 13 ID_Index (the new row's parent).
        Dim id_index As String = _Node(1).ToString
        Dim nummer As String = _Node(0).ToString
        Dim rootName As String = _Node(8).ToString
        Dim idParent As String = _Node(13).ToString
        Dim sortindex As String = _Node(7).ToString

        Dim Ident_ID_Index As Integer
        Dim endung As String = System.IO.Path.GetExtension(filename).TrimStart("."c).ToUpper()
        ' Outer dots are trimmed and inner dots become underscores. Example: ".1.3.4." becomes
        ' "1_3_4".
        Dim SuchIndex As String = id_index.Trim(".".ToCharArray()).Replace(".", "_")
        Dim Icon As Integer
        ' The icon depends on the category and the extension. Example: category 0 with "XLSX"
        ' contains "xls" and gets 10. Category 1 with "PDF" gets 11. An extension matching none of
        ' the three gets 14.
        Select Case ComboBoxEditArt.SelectedIndex
            Case 0
                Art = "AH"
                If endung.ToLower.Contains("doc") Then
                    Icon = 8
                ElseIf endung.ToLower.Contains("xls") Then
                    Icon = 10
                ElseIf endung.ToLower.Contains("pdf") Then
                    Icon = 12
                Else
                    Icon = 14
                End If

            Case 1
                Art = "RE"
                If endung.ToLower.Contains("doc") Then
                    Icon = 7
                ElseIf endung.ToLower.Contains("xls") Then
                    Icon = 9
                ElseIf endung.ToLower.Contains("pdf") Then
                    Icon = 11
                Else
                    Icon = 14
                End If

            ' For category "WI" the icon is 12 regardless of the extension.
            Case 2
                Art = "WI"
                Icon = 12
        End Select


        Dim File As Byte()
        ' The file is read before the connection opens, so a failed read leaves the database
        ' untouched.
        File = GetFile(Me.TextEditPath.Text)

        Ident = " INSERT INTO [dbo].[IND_Handbuch]
           ([Dateiname]
           ,[Daten]
           ,[Modul]
           ,[Jahr]
           ,[Art]
           ,[Document_Index]
           ,[Endung]
           ,[Eingespielt]
           ,[Eingespielt von]
           ,[VersionUp]
           ,[VersionLo]
           ,[Name]
           ,[Vorgaenger]
           ,[GroupCaptionName])
     VALUES
           (@Dateiname
           ,@Daten
           ,@Modul
           ,@Jahr
           ,@Art
           ,@Document_Index
           ,@Endung
           ,@Eingespielt
           ,@Eingespieltvon
           ,@VersionUp
           ,@VersionLo
           ,@Name
           ,@Vorgaenger
           ,@GroupCaptionName);Select @@IDENTITY"
        Using MyConn As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
            MyConn.Open()
            Using MyComm As New SqlCommand
                MyComm.Connection = MyConn
                MyComm.CommandType = CommandType.Text
                MyComm.CommandText = Ident
                MyComm.Parameters.Add("@Daten", SqlDbType.Image, File.Length).Value = File
                MyComm.Parameters.AddWithValue("@Dateiname", Me.TextEditFileName.Text)
                MyComm.Parameters.AddWithValue("@Modul", _ModulName)
                MyComm.Parameters.AddWithValue("@Jahr", _Jahr)
                MyComm.Parameters.AddWithValue("@Art", Art)
                MyComm.Parameters.AddWithValue("@Document_Index", SuchIndex)
                MyComm.Parameters.AddWithValue("@Endung", endung)
                ' Eingespielt is taken from the client clock, unlike the update path, which uses
                ' the server's GETDATE().
                MyComm.Parameters.AddWithValue("@Eingespielt", Date.Now)
                MyComm.Parameters.AddWithValue("@Eingespieltvon", frmStart.angemeldeterBenutzer.Kuerzel)
                MyComm.Parameters.AddWithValue("@VersionUp", 0)
                MyComm.Parameters.AddWithValue("@VersionLo", 0)
                MyComm.Parameters.AddWithValue("@Name", Me.TextEditFileName.Text)
                MyComm.Parameters.AddWithValue("@Vorgaenger", 0)
                ' The root name from node column 8 is stored as the group caption and, below, as
                ' the Baum ROOT_Name.
                MyComm.Parameters.AddWithValue("@GroupCaptionName", rootName)

                ' If this insert fails, the error is shown and logged and no Baum row is inserted.
                Try
                    DocumentId = MyComm.ExecuteScalar

                Catch MyException As System.Exception
                    MsgBox("Fehler beim Speichern von 2.8.5 (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern von 2.8.5 (Code AH285, " & MyException.Message & ")",
                            TraceEventType.Error)
                    Return
                End Try
            End Using

            Dim sql_insert2 As String
            ' The new Baum row's ID_Index is one more than the largest ID_Index of the same year
            ' and module.
            sql_insert2 = "select max(ID_Index)+1 from Baum where Jahr = @Jahr and Modus=@Modul"
            Using MyComm2 As New SqlCommand()
                MyComm2.Connection = MyConn
                MyComm2.CommandType = CommandType.Text
                MyComm2.CommandText = sql_insert2
                MyComm2.Parameters.AddWithValue("@Jahr", _Jahr)
                MyComm2.Parameters.AddWithValue("@Modul", _ModulName)
                Ident_ID_Index = Convert.ToInt32(MyComm2.ExecuteScalar)
            End Using
            Dim sql_insert As String
            sql_insert = " INSERT INTO [dbo].[Baum]
           ([ID_Index]
           ,[SuchIndex]
           ,[Nummer]
           ,[Name]
           ,[Jahr]
           ,[Icon]
           ,[Modus]
           ,[Dokumente]
           ,[ID_Parent]
           ,[Sortindex]
           ,[ROOT_Name]
           ,[AktualisiertAm]
           ,[istSTD]
           ,[istSichtbar])
     VALUES
           (@ID_Index
           ,@SuchIndex
           ,@Nummer
           ,@Name
           ,@Jahr
           ,@Icon
           ,@Modus
           ,@Dokumente
           ,@ID_Parent
           ,@Sortindex
           ,@ROOT_Name
           ,@AktualisiertAm
           ,@istSTD
           ,@istSichtbar)"
            Using MyComm1 As New SqlCommand()
                MyComm1.Connection = MyConn
                MyComm1.CommandType = CommandType.Text
                MyComm1.CommandText = sql_insert
                MyComm1.Parameters.AddWithValue("@ID_Index", Ident_ID_Index)
                MyComm1.Parameters.AddWithValue("@SuchIndex", nummer)
                MyComm1.Parameters.AddWithValue("@Nummer", nummer)
                MyComm1.Parameters.AddWithValue("@Name", Me.TextEditFileName.Text)
                MyComm1.Parameters.AddWithValue("@Jahr", _Jahr)
                MyComm1.Parameters.AddWithValue("@Icon", Icon)
                MyComm1.Parameters.AddWithValue("@Modus", _ModulName)
                ' Links the tree entry to the IND_Handbuch row via the identity value returned by
                ' the first insert.
                MyComm1.Parameters.AddWithValue("@Dokumente", DocumentId)
                MyComm1.Parameters.AddWithValue("@ID_Parent", idParent)
                ' The sort key appends the document name to the node's prefix. Example: prefix
                ' "0305" and name "Plan" give "0305Plan".
                MyComm1.Parameters.AddWithValue("@Sortindex", sortindex & Me.TextEditFileName.Text)
                MyComm1.Parameters.AddWithValue("@ROOT_Name", rootName)
                MyComm1.Parameters.AddWithValue("@AktualisiertAm", Date.Now)
                MyComm1.Parameters.AddWithValue("@istSTD", 0)
                MyComm1.Parameters.AddWithValue("@istSichtbar", 1)
                ' A failure here is shown and logged, but the IND_Handbuch row inserted above is
                ' kept.
                Try
                    MyComm1.ExecuteNonQuery()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern von 2.8.5 (Code AH285).")
                    My.Application.Log.WriteEntry("Fehler beim Speichern von 2.8.5 (Code AH285, " & ex.Message & ")",
                     TraceEventType.Error)
                End Try


            End Using

            MyConn.Close()
        End Using

    End Sub
    ''' <summary>Reads the whole file into one array.</summary>
    Public Function GetFile(filePath As String) As Byte()
        Return modFunction.GetFile(filePath)
    End Function

    Private Sub SimpleButton3_Click_1(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        openDiag()
    End Sub

    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Under an attached debugger the versioning update path runs; otherwise the new-document
    ''' insert path runs.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        If Debugger.IsAttached Then
            speichereArbeitshilfeUpdate()
        Else
            speichereINDArbeitshilfe()

        End If


        ' The form closes after either save returns, including after a save error that was caught.
        ' An exception escaping a save method skips this line.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Repeats the layout from Load so the buttons stay at the panel's right edge and centred at
    ''' any form size.
    ''' </summary>
    Private Sub frmHandbuchAPNeu_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        Me.BtnAbbrechen.Left = Me.PanelControl1.Width - Me.BtnAbbrechen.Width - 10
        Me.BtnAnmelden.Left = Me.BtnAbbrechen.Left - Me.BtnAnmelden.Width - 20
        Me.BtnAbbrechen.Top = (Me.PanelControl1.Height - Me.BtnAbbrechen.Height) / 2
        Me.BtnAnmelden.Top = Me.BtnAbbrechen.Top
    End Sub
End Class
