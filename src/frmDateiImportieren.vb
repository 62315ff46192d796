' Replaces the stored file content of one document record. The constructor fills the display
' fields from the selected tree node's Icon, Modus and name. The user then picks a file by passing
' a path or dropping one anywhere on the form. The save button reads that file's bytes and writes
' them, with a mode-dependent version number, into the table named after the node's mode. The path
' in TextEditDateiname is the only state linking drop handling and saving.
Imports System.Data.SqlClient
Public Class frmDateiImportieren
    Private _SelectedTreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode
  Private _orgOrdnername As String = String.Empty
  Dim _NeuAnlegen As Boolean = False
  Dim _DokID As Integer = 0
  Dim _Icon As Integer
  Private _Modus As String
  Friend newNodeText As String = String.Empty
  Friend newNodeTextID As String = CStr(0)

    Public Sub New(selectedNode As DevExpress.XtraTreeList.Nodes.TreeListNode, DokID As Integer, NeuAnlegen As Boolean, Dateipfadname As String)

        _SelectedTreeListNode = selectedNode
        _NeuAnlegen = NeuAnlegen
        _DokID = DokID
        ' The node must carry Icon and Modus values. _Modus later decides both the target table
        ' and the version number written.
        _Icon = _SelectedTreeListNode.GetValue("Icon")
        _Modus = _SelectedTreeListNode.GetValue("Modus")
        InitializeComponent()
        TextEditAHID.Text = _DokID.ToString
        TextEditDateiname.Text = Dateipfadname
        ' Icons 2 and 4 show "Arbeitshilfe"; every other icon value shows "Regelung".
        If _Icon = 2 Or _Icon = 4 Then
            TextEditArt.Text = "Arbeitshilfe"
        Else
            TextEditArt.Text = "Regelung"
        End If
    ' Strips the suffixes from the display name, so "Steuern (AH)" becomes "Steuern".
    TextEditOrdner.Text = Replace(Replace(_SelectedTreeListNode.GetDisplayText("TreeListName").ToString, " (RE)", ""), " (AH)", "")
    If NeuAnlegen = False Then
      Me.Text = "ORDNER BEARBEITEN"
    End If
    Me.AllowDrop = True
    ' Only direct children of the form are wired, because Me.Controls is not walked recursively.
    For Each c As Control In Me.Controls
      c.AllowDrop = True
      AddHandler c.DragEnter, AddressOf frmDateiImportieren_DragEnter
      AddHandler c.DragDrop, AddressOf frmDateiImportieren_DragDrop
    Next
    End Sub

    Private Sub frmDateiImportieren_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        Dim s() As String = CType(e.Data.GetData(DataFormats.FileDrop), String())
        Dim CurrentDirectory = System.IO.Directory.GetCurrentDirectory()

        ' Only the first dropped file is used when several are dropped at once.
        Dim DateipfadDateinameMitEndung = s(0)
        Dim DateinameMitEndung = DateipfadDateinameMitEndung.Split("\")
        Dim Dateiname = DateinameMitEndung(DateinameMitEndung.Count - 1).Split(".")
        TextEditDateiname.Text = s(0)
    End Sub
    Public Function GetFile(filePath As String) As Byte()
        Dim fs As New System.IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read)
        Dim br As New System.IO.BinaryReader(fs)
        Dim rawData As Byte()

        ' Reads the whole file in one call; Convert.ToInt32 throws for files larger than
        ' Int32.MaxValue bytes.
        rawData = br.ReadBytes(Convert.ToInt32(fs.Length))
        br.Close()
        fs.Close()
        Return rawData
    End Function
    Private Sub frmDateiImportieren_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim Aktuelle_Version As Integer
        ' The mode is matched case-insensitively, so "mabv" gives 14. An unlisted mode leaves the
        ' version at its default of 0.
        Select Case UCase(_Modus)
            Case "OHB"
                Aktuelle_Version = 18
            Case "BILMOG_JAP"
                Aktuelle_Version = 18
            Case "BILMOG_JAE"
                Aktuelle_Version = 16
            Case "MABV"
                Aktuelle_Version = 14
            Case "BILMOG_KAP"
                Aktuelle_Version = 16
            Case Else

        End Select

        ' A table name cannot be a parameter, so any "]" is doubled to keep the mode inside the
        ' bracketed identifier; mode OHB targets [OHB_Handbuch].
        Dim sSQL As String = "Update [" & Replace(_Modus, "]", "]]") & "_Handbuch] set [VersionUp] = @Aktuelle_Version,  Daten = @myFile where id = @ID"
        Using objConnection As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
            objConnection.Open()
            Using objCmd As New SqlClient.SqlCommand
                objCmd.Connection = objConnection
                objCmd.CommandType = CommandType.Text
                objCmd.CommandText = sSQL
                Try
                    ' The file is read inside the Try, so a missing path ends in the same message
                    ' as a failed update, and the form stays open.
                    objCmd.Parameters.AddWithValue("@myFile", GetFile(TextEditDateiname.Text))
                    objCmd.Parameters.AddWithValue("@Aktuelle_Version", Aktuelle_Version)
                    objCmd.Parameters.AddWithValue("@ID", _DokID)

                    objCmd.ExecuteNonQuery()
                    Me.Close()
                Catch ex As Exception
                    MsgBox("Fehler beim Speichern (Code AH3205).")
                End Try
            End Using
        End Using
    End Sub
End Class
