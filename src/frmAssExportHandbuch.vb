' Exports a year's handbook tree from the Baum table into folders on disk. On load, the form fills
' the handbook list from the licensed modules read from the registry, and the year list from the
' years stored in Baum. On confirm, Ordner_erstellen walks the tree recursively from parent 0. It
' creates folders for folder entries and writes every other entry as a file through
' ArbeitspapierModul. The module list field is filled during load and read again during export, so
' the load step must run first.
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports System.IO
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors.Controls

Public Class frmAssExportHandbuch
    '-----------------------
    ' Variablendefinitionen
    '-----------------------
    Dim meineFreigeschalteteModule As List(Of TELTANORModul)


    ''' <summary>
    ''' Replaces the default window border painting with MyFormPainter.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    Private Sub frmAssExportHandbuch_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Beschriftung des Forms und der Buttons etc.
        ' *******************************************

        LayoutControlItem1.AppearanceItemCaption.Font = stdFont
        LayoutControlItem2.AppearanceItemCaption.Font = stdFont
        LayoutControlItem3.AppearanceItemCaption.Font = stdFont
        LayoutControlItem4.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem1.AppearanceItemCaption.Font = stdFont

        BtnAnmelden.Font = btndFontOK
        BtnAbbrechen.Font = btndFontCancel
        btnFolderPath.Font = btndFontCancel

        btnFolderPath.Appearance.BackColor = btnCancelColor
        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor

        ' Right-aligns the buttons inside PanelControl1: cancel sits 10 px from the right edge and
        ' OK sits 20 px to its left.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        ' Centres the buttons vertically; for example, a 50 px panel and a 30 px button give Top =
        ' 10.
        BtnAbbrechen.Top = (PanelControl1.Height - BtnAbbrechen.Height) / 2
        BtnAnmelden.Top = BtnAbbrechen.Top


        ' Module
        '----------------------

        ' Achtung hier laden wir die module aus der registry auf denen er angemeldet ist
        meineFreigeschalteteModule = frmStart.TELTANORLizenz.getModuleFromReg()
        ' Must run after the module list is loaded, because it iterates that list.
        load_Handbuecher()
        ' Jahresliste laden
        '----------------------
        load_Jahre()

    End Sub

    ''' <summary>
    ''' Adds descriptions in module list order; the export relies on that order to map the selected
    ''' index back to a module.
    ''' </summary>
    Private Sub load_Handbuecher()

        For Each modul As TELTANORModul In meineFreigeschalteteModule

            ComboBoxEditHandbuch.Properties.Items.Add(modul.Beschreibung)

        Next

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles btnFolderPath.Click

        Dim selectedFolder As String = String.Empty
        Dim newFolder As String = String.Empty
        Using folderBrowser As New FolderBrowserDialog
            If (folderBrowser.ShowDialog = Windows.Forms.DialogResult.OK) Then
                TextEditFolderPath.Text = folderBrowser.SelectedPath
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Fills the year list with distinct years, newest first, so index 0 preselects the latest
    ''' year. The column is read as Int16, matching the smallint parameter used in the export.
    ''' </summary>
    Public Sub load_Jahre()
        ComboBoxEditJahr.Properties.Items.Clear()
        Dim connString As String = Settings.Default.TELTANOR_ConnectionString
        Dim queryString As String = " select Distinct Jahr from Baum order by Jahr DESC"
        Try
            Using conn As New SqlConnection(connString)
                conn.Open()
                Using command As New SqlCommand(queryString, conn)
                    Dim reader As SqlDataReader
                    reader = command.ExecuteReader
                    If reader.HasRows Then
                        While reader.Read
                            ComboBoxEditJahr.Properties.Items.Add(reader.GetInt16(0).ToString)
                        End While
                    End If
                    reader.Close()
                End Using
                conn.Close()
            End Using
        Catch ex As Exception
            MsgBox("Fehler beim Auslesen der Baumstruktur")
        End Try
        ComboBoxEditJahr.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Recursively exports the children of ID_Parent into Path. When CheckEdit1 is checked, Level
    ''' grows by one per call and folders are only created below level 4. Trace: the root call is
    ''' level 1, a subfolder is level 2 and its subfolder is level 3; deeper folder entries reuse
    ''' the level-3 path. When unchecked, Level stays 0 and every document lands in the root folder.
    ''' </summary>
    Private Sub Ordner_erstellen(ID_Parent As Integer, Path As String, Level As Integer)

        If CheckEdit1.Checked = True Then
            Level += 1
        End If
        If Level < 4 Then
            If Not System.IO.Directory.Exists(Path) Then
                System.IO.Directory.CreateDirectory(Path)
            End If
        End If


        Dim Dokumente As New List(Of String)
        Dim Namen As New List(Of String)
        Dim IDs As New List(Of Integer)
        Dim istSTD As New List(Of Boolean)
        ' Relies on the handbook list having been filled in the order of
        ' meineFreigeschalteteModule, so that index + 1 equals OrderID. With no handbook selected
        ' the index is -1 and no module matches.
        Dim myMOdul As TELTANORModul = meineFreigeschalteteModule.Find(Function(p) p.OrderID = ComboBoxEditHandbuch.SelectedIndex + 1)
        Dim Modus As String = myMOdul.Kuerzel.ToUpper
        Dim Jahr As Integer = CInt(ComboBoxEditJahr.EditValue)

        Dim Filename As String = System.IO.Path.GetDirectoryName(Path)
        Dokumente.Clear()
        Namen.Clear()
        IDs.Clear()
        istSTD.Clear()

        '---------------------------------------------------
        ' Alle Items mit der frei übergebene ID_Parent laden
        '---------------------------------------------------
        Dim connString As String = Settings.Default.TELTANOR_ConnectionString
        ' A Dokumente value of "0" marks a folder entry; any other value is a document ID. The
        ' label combines Nummer and Name.
        Dim queryString As String = "select Dokumente, Nummer + ' ' + Name, ID_Index, istSTD from [Baum] where ID_Parent = @ID_Parent and Jahr = @Jahr and Modus=@Modus order By Sortindex, dokumente"

        Using conn As New SqlConnection(connString)
            conn.Open()
            Using command As New SqlCommand(queryString, conn)
                Dim reader As SqlDataReader
                command.Parameters.Clear()
                command.Parameters.Add("@ID_Parent", SqlDbType.Int).Value = ID_Parent
                command.Parameters.Add("@Jahr", SqlDbType.SmallInt).Value = Jahr
                command.Parameters.Add("@Modus", SqlDbType.NVarChar).Value = Modus
                reader = command.ExecuteReader
                ' On a read error, a message is shown and the error is logged; rows read before
                ' the error stay in the lists and are still exported below.
                Try
                    If reader.HasRows Then
                        While reader.Read
                            Dokumente.Add(reader.GetString(0))
                            Namen.Add(reader.GetString(1).Trim)
                            IDs.Add(reader.GetInt32(2))
                            istSTD.Add(reader.GetBoolean(3))
                        End While
                    End If
                    reader.Close()
                Catch ex As Exception
                    MsgBox("Fehler beim Lesen der Baumstruktur")
                    My.Application.Log.WriteEntry("Fehler beim Lesen der Baumstruktur ( " + ex.Message + ")", TraceEventType.Error)

                End Try
            End Using

            conn.Close()
        End Using
        ' Zahler keeps the four parallel lists aligned with the current Dokumente entry.
        Dim Zahler As Integer = 0

        For Each db As String In Dokumente

            ' For folder entries, the method recurses using the entry's own ID as the new parent.
            If db = "0" Then
                If CheckEdit1.Checked Then
                    ' At depth three or more, no further subfolder is added to the path, which
                    ' caps nesting as traced above.
                    If Level > 2 Then
                        Ordner_erstellen(IDs(Zahler), Path, Level)

                    Else
                        ' Invalid characters are stripped from the entry label so it can serve as
                        ' a folder name.
                        Ordner_erstellen(IDs(Zahler), Path & "\" & modFunction.RemoveInvalidChars(Namen(Zahler)), Level)
                    End If

                Else
                    Ordner_erstellen(IDs(Zahler), Path, Level)

                End If

            Else


                ' The entry value is converted to the document ID, and the file is written into
                ' the folder for the current level, tagged with the logged-in user, the year and
                ' the istSTD flag.
                Dim dok As New ArbeitspapierModul(Modus, CInt(db), frmStart.angemeldeterBenutzer, Jahr.ToString, istSTD(Zahler))
                dok.schreibeDateiAufFestplatte(Path)
            End If
            Zahler += 1
        Next

    End Sub

    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        '----------------------------------------------------------
        ' Prüfung ob der Speicherpfad existiert
        '----------------------------------------------------------
        If System.IO.Directory.Exists(TextEditFolderPath.Text) AndAlso ComboBoxEditHandbuch.SelectedIndex >= 0 Then
            ' Setting the wait cursor and pumping messages makes the cursor appear before the
            ' synchronous export blocks the UI thread.
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            ' The first part of the handbook text names the export root folder under the chosen
            ' path. If the path does not exist or no handbook is selected, nothing happens and no
            ' message is shown.
            Ordner_erstellen(0, TextEditFolderPath.Text + "\" + CStr(ComboBoxEditHandbuch.EditValue).Split(New String() {" - "}, StringSplitOptions.None)(0), 0)

            ' Reached only after the whole recursion returns; the form then closes.
            MsgBox("Export erfolgreich durchgeführt.")
            Me.Cursor = Cursors.Default
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without exporting anything.
    ''' </summary>
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub


End Class
