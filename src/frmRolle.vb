' Edits one role record in the UserProfile table together with its user memberships in
' UserProfilMembers. One constructor opens the form for a new role. The other copies an existing
' role's name and permission flags from a clicked grid row into the editor controls. On load the
' user table is filled and, for an existing role, loadBenutzer checks the users already assigned
' to it in ComboBoxEditBenutzer. Saving reads the controls back, then either inserts the role and
' its members or updates the role and rewrites its member rows, and the form closes after any save
' attempt that passed validation.
Imports System.Data.SqlClient
Imports TELTANOR.modFunction
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

''' <summary>
''' The mode flag _istRolleNeuErstellt is set only by the constructors. It decides whether
''' frmRolle_Load looks up existing members and which SQL path the save takes, insert or update.
''' </summary>
Public Class frmRolle
    Private _istRolleNeuErstellt As Boolean
    ''' <summary>
    ''' The grid view and row handle the edit constructor reads from; the shown code uses them only
    ''' inside that constructor.
    ''' </summary>
    Private _myBandedGridView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Private _myClickedHandle As Integer
    ''' <summary>
    ''' Key of the role being edited. It stays 0 for a new role, whose key is read back from the
    ''' database into a local variable during the save instead.
    ''' </summary>
    Private _profil_id As Integer
    Private _name As String
    ''' <summary>
    ''' These permission flags hold the values loaded from the grid row and only seed the check
    ''' boxes. Saving reads the check boxes, not these fields, so changing the fields after
    ''' construction has no effect on the database.
    ''' </summary>
    Private _V_Benutzer As Boolean
    Private _V_Mandanten As Boolean
    Private _V_Rollen As Boolean
    Private _V_Handbücher As Boolean
    Private _K_Fertig As Boolean
    Private _K_Durchgesehen As Boolean
    Private _K_Qualitaetssicherung As Boolean
    Private _K_DatumswerteAendern As Boolean
    Private _AH_sperren As Boolean
    Private _Zugang_Eigene_Praxis As Boolean
    Private _Zugang_Einstellungen As Boolean
    Private _AH_Uebernahme_altSystem As Boolean
    ''' <summary>
    ''' Opens the form for a new role: the flag set here makes load skip the member lookup and makes
    ''' the save insert a new row.
    ''' </summary>
    Public Sub New()
        ' dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _istRolleNeuErstellt = True
        Me.Text += " - NEU ANLEGEN"
    End Sub
    ''' <summary>
    ''' Opens the form for an existing role, taking every value from the grid row at myClickedHandle
    ''' so the editor starts with what the grid shows.
    ''' </summary>
    Public Sub New(ByVal myClickedHandle As Integer, ByRef GridView1 As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
        ' dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        _istRolleNeuErstellt = False
        _myBandedGridView = GridView1
        _myClickedHandle = myClickedHandle
        ' Each cell is read by column name from the row at the clicked handle, so these names must
        ' match the grid's field names exactly. CInt throws on a DBNull cell, so every column read
        ' here needs a value.
        _profil_id = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "profil_id"))
        _name = CStr(_myBandedGridView.GetRowCellValue(_myClickedHandle, "name"))
        ' CInt followed by the implicit conversion to Boolean maps 0 to False and any other number
        ' to True; a cell value of 1 becomes True.
        _V_Benutzer = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "V_Benutzer"))
        _V_Mandanten = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "V_Mandanten"))
        _V_Rollen = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "V_Rollen"))
        _V_Handbücher = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "V_Handbücher"))
        _K_Fertig = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "K_Fertig"))
        _K_Durchgesehen = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "K_Durchgesehen"))
        _K_Qualitaetssicherung = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "K_Qualitaetssicherung"))
        _K_DatumswerteAendern = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "K_DatumswerteAendern"))
        _AH_sperren = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "AH_sperren"))
        _Zugang_Eigene_Praxis = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "Zugang_Eigene_Praxis"))
        _Zugang_Einstellungen = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "Zugang_Einstellungen"))
        _AH_Uebernahme_altSystem = CInt(_myBandedGridView.GetRowCellValue(_myClickedHandle, "AH_Uebernahme_altSystem"))
        ' The controls are filled only after all cells are read, so the check boxes show the row's
        ' state when the form appears; the member users are checked later, in frmRolle_Load.
        TextEdit1.Text = _name
        CheckEditBenutzer.Checked = _V_Benutzer
        CheckEditMandant.Checked = _V_Mandanten
        CheckEditRolle.Checked = _V_Rollen
        CheckEditHandbücher.Checked = _V_Handbücher
        CheckEditF.Checked = _K_Fertig
        CheckEditD.Checked = _K_Durchgesehen
        CheckEditQS.Checked = _K_Qualitaetssicherung
        CheckEditDW.Checked = _K_DatumswerteAendern
        CheckEditSperren.Checked = _AH_sperren
        CheckEditEP.Checked = _Zugang_Eigene_Praxis
        CheckEditE.Checked = _Zugang_Einstellungen
        CheckEditAusTELTANORAlt.Checked = _AH_Uebernahme_altSystem
        Me.Text += " - ÄNDERN"
    End Sub
    ''' <summary>
    ''' Collects the IDs of all users linked to _profil_id and hands them to ComboBoxEditBenutzer as
    ''' one comma-separated edit value, which is how the matching items get checked. It is called
    ''' only from frmRolle_Load, after the user table is filled and only in edit mode.
    ''' </summary>
    Private Sub loadBenutzer()
        ' Members are read using this connection string, but saving uses
        ' My.Settings.TELTANOR_ConnectionString. Both must point to the same database, or the checked
        ' members will not match what gets saved.
        Dim strConnString As String = frmStart.TELTANORServer.ConnectionStringServer
        ' The join keeps only users that have a membership row for this role; the role key goes in
        ' as parameter @1 instead of being spliced into the text.
        Dim strSelect As String = "Select [Id] From [dbo].[User] a, [dbo].[UserProfilMembers] b Where a.Id = b.user_id And b.profil_id =@1"
        ' mit der Zuordnung muss vorsichtig umgegangen werden kann Mehrfachzuordnungen geben
        Dim allIDs As String = ""
        Dim table As New DataTable
        Using sqlConnection1 As New System.Data.SqlClient.SqlConnection(strConnString)
            Using sqlCommand1 As New System.Data.SqlClient.SqlCommand(strSelect, sqlConnection1)
                sqlCommand1.Connection = sqlConnection1
                sqlCommand1.CommandType = CommandType.Text
                sqlCommand1.CommandText = strSelect
                sqlCommand1.Parameters.AddWithValue("@1", _profil_id)
                Try
                    sqlConnection1.Open()
                    Dim reader As SqlDataReader = sqlCommand1.ExecuteReader
                    If reader.HasRows Then
                        Do While reader.Read
                            ' The first ID is written without a leading comma and later ones with
                            ' one, so IDs 3 and 7 give 3 and then 3,7.
                            If allIDs.Length = 0 Then
                                allIDs += Convert.ToString(reader.GetInt32(0))
                            Else
                                allIDs += "," & reader.GetInt32(0)
                            End If
                        Loop
                    End If
                    sqlConnection1.Close()
                Catch ex As Exception
                    ' On a read error only the message is shown; IDs gathered before the failure
                    ' are still applied below.
                    MsgBox("Fehler beim Auslesen (Code FEBN64).")
                Finally
                    If sqlConnection1.State = ConnectionState.Open Then
                        sqlConnection1.Close()
                    End If
                End Try
            End Using
        End Using
        ' With no members found, the edit value is left as it is, so no item gets checked.
        If allIDs.Length > 0 Then
            ComboBoxEditBenutzer.SetEditValue(allIDs)
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without writing anything.
    ''' </summary>
    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs the same validation and save sequence as BtnAnmelden_Click, step for step; the comments
    ''' there apply here as well.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs)
        If Not ValidateChildren() Then Exit Sub
        ' check controls
        If TextEdit1.Text.Length = 0 Then
            TextEdit1.ErrorText = "Falsche Länge!"
            Exit Sub
        End If
        Dim allStatements As New List(Of String)
        Dim allUserIds As New List(Of Object)
        Dim profil_id As Integer = 0
        Dim name As String = TextEdit1.Text
        Dim V_Benutzer As Boolean = CheckEditBenutzer.Checked
        Dim V_Mandanten As Boolean = CheckEditMandant.Checked
        Dim V_Rollen As Boolean = CheckEditRolle.Checked
        Dim V_Handbücher As Boolean = CheckEditHandbücher.Checked
        Dim K_Fertig As Boolean = CheckEditF.Checked
        Dim K_Durchgesehen As Boolean = CheckEditD.Checked
        Dim K_Qualitaetssicherung As Boolean = CheckEditQS.Checked
        Dim K_DatumswerteAendern As Boolean = CheckEditDW.Checked
        Dim AH_sperren As Boolean = CheckEditSperren.Checked
        Dim Zugang_Eigene_Praxis As Boolean = CheckEditEP.Checked
        Dim Zugang_Einstellungen As Boolean = CheckEditE.Checked
        Dim AH_Uebernahme_altSystem As Boolean = CheckEditAusTELTANORAlt.Checked
        Dim con As New SqlClient.SqlConnection(My.Settings.TELTANOR_ConnectionString)
        Dim strDelete As String = "Delete from [UserProfilMembers] where profil_id=@ID"
            Dim strInsert As String = "Insert into [UserProfile](
        [name]
      ,[V_Benutzer]
      ,[V_Mandanten]
      ,[V_Rollen]
      ,[V_Handbücher]
      ,[K_Fertig]
      ,[K_Durchgesehen]
      ,[K_Qualitaetssicherung]
      ,[K_DatumswerteAendern]
      ,[AH_sperren]
      ,[Zugang_Eigene_Praxis]
      ,[Zugang_Einstellungen]
      ,[AH_Uebernahme_altSystem])
VALUES(@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12,@13)"
            Dim strUpdate As String = "Update [UserProfile] 
SET [name] = @1
      ,[V_Benutzer] = @2
      ,[V_Mandanten] = @3
      ,[V_Rollen] = @4
      ,[V_Handbücher] = @5
      ,[K_Fertig] = @6
      ,[K_Durchgesehen] = @7
      ,[K_Qualitaetssicherung] = @8
      ,[K_DatumswerteAendern] = @9
      ,[AH_sperren] = @10
      ,[Zugang_Eigene_Praxis] = @11
      ,[Zugang_Einstellungen] = @12
      ,[AH_Uebernahme_altSystem] = @13
       where profil_id=@ID"
        ' Same split as in BtnAnmelden_Click: insert path for a new role, update path for an
        ' existing one.
        If _istRolleNeuErstellt Then
            Try
                con.Open()
                Using cmd As New SqlCommand(strInsert, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = name
                    cmd.Parameters.Add("@2", SqlDbType.Bit).Value = V_Benutzer
                    cmd.Parameters.Add("@3", SqlDbType.Bit).Value = V_Mandanten
                    cmd.Parameters.Add("@4", SqlDbType.Bit).Value = V_Rollen
                    cmd.Parameters.Add("@5", SqlDbType.Bit).Value = V_Handbücher
                    cmd.Parameters.Add("@6", SqlDbType.Bit).Value = K_Fertig
                    cmd.Parameters.Add("@7", SqlDbType.Bit).Value = K_Durchgesehen
                    cmd.Parameters.Add("@8", SqlDbType.Bit).Value = K_Qualitaetssicherung
                    cmd.Parameters.Add("@9", SqlDbType.Bit).Value = K_DatumswerteAendern
                    cmd.Parameters.Add("@10", SqlDbType.Bit).Value = AH_sperren
                    cmd.Parameters.Add("@11", SqlDbType.Bit).Value = Zugang_Eigene_Praxis
                    cmd.Parameters.Add("@12", SqlDbType.Bit).Value = Zugang_Einstellungen
                    cmd.Parameters.Add("@13", SqlDbType.Bit).Value = AH_Uebernahme_altSystem
                    cmd.ExecuteNonQuery()
                    cmd.CommandText = "Select @@IDENTITY"
                    profil_id = CInt(cmd.ExecuteScalar())
                    cmd.Parameters.Clear()
                    allStatements.Clear()
                    allUserIds.Clear()
                    For ix As Integer = 0 To Me.ComboBoxEditBenutzer.Properties.Items.Count - 1
                        Dim item = CType(Me.ComboBoxEditBenutzer.Properties.Items(ix), DevExpress.XtraEditors.Controls.CheckedListBoxItem)
                        If item.CheckState = CheckState.Checked Then
                            allStatements.Add("insert into [UserProfilMembers]([profil_id],[user_id]) VALUES( @ID,@UID)")
                            allUserIds.Add(item.Value)
                        End If
                    Next
                    For ix As Integer = 0 To allStatements.Count - 1
                        cmd.Parameters.Clear() ' wegen user_id
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = profil_id
                        If allUserIds(ix) IsNot Nothing Then cmd.Parameters.AddWithValue("@UID", allUserIds(ix))
                        cmd.CommandText = allStatements(ix)
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                con.Close()
            Catch ex As Exception
                MsgBox("Fehler beim Speichern (Code FEBN244).")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
        Else
            ' Update path: role row first, then the delete and the reinserts of its member rows.
            Try
                con.Open()
                allStatements.Clear()
                allUserIds.Clear()
                allStatements.Add("Delete from [UserProfilMembers] where profil_id=@ID")
                allUserIds.Add(Nothing)
                For ix As Integer = 0 To Me.ComboBoxEditBenutzer.Properties.Items.Count - 1
                    Dim item = CType(Me.ComboBoxEditBenutzer.Properties.Items(ix), DevExpress.XtraEditors.Controls.CheckedListBoxItem)
                    If item.CheckState = CheckState.Checked Then
                        allStatements.Add("insert into [UserProfilMembers]([profil_id],[user_id]) VALUES( @ID,@UID)")
                        allUserIds.Add(item.Value)
                    End If
                Next
                Using cmd As New SqlCommand(strUpdate, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = name
                    cmd.Parameters.Add("@2", SqlDbType.Bit).Value = V_Benutzer
                    cmd.Parameters.Add("@3", SqlDbType.Bit).Value = V_Mandanten
                    cmd.Parameters.Add("@4", SqlDbType.Bit).Value = V_Rollen
                    cmd.Parameters.Add("@5", SqlDbType.Bit).Value = V_Handbücher
                    cmd.Parameters.Add("@6", SqlDbType.Bit).Value = K_Fertig
                    cmd.Parameters.Add("@7", SqlDbType.Bit).Value = K_Durchgesehen
                    cmd.Parameters.Add("@8", SqlDbType.Bit).Value = K_Qualitaetssicherung
                    cmd.Parameters.Add("@9", SqlDbType.Bit).Value = K_DatumswerteAendern
                    cmd.Parameters.Add("@10", SqlDbType.Bit).Value = AH_sperren
                    cmd.Parameters.Add("@11", SqlDbType.Bit).Value = Zugang_Eigene_Praxis
                    cmd.Parameters.Add("@12", SqlDbType.Bit).Value = Zugang_Einstellungen
                    cmd.Parameters.Add("@13", SqlDbType.Bit).Value = AH_Uebernahme_altSystem
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = _profil_id
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    For ix As Integer = 0 To allStatements.Count - 1
                        cmd.Parameters.Clear() ' wegen user_id
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _profil_id
                        If allUserIds(ix) IsNot Nothing Then cmd.Parameters.AddWithValue("@UID", allUserIds(ix))
                        cmd.CommandText = allStatements(ix)
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                con.Close()
            Catch ex As Exception
                MsgBox("Fehler beim Speichern (Code FEBN286).")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
        End If
        ' Reached after success and after a caught failure alike.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Filling the user table before loadBenutzer keeps the order the stored IDs need: they are
    ''' applied to the combo only after the user data is loaded. For a new role no members exist
    ''' yet, so the lookup is skipped.
    ''' </summary>
    Private Sub frmRolle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' mit Profildaten alle Benutzer auslesen da mehrere

        ' userBinding muss gefüllt werden (auch für alle)
        Me.UserTableAdapter.Fill(Me.TELTANORDataSet.User)
        If Not _istRolleNeuErstellt Then
            ' hier nun denn Bezug zw userprofil und userProfilMembers
            loadBenutzer()
        End If
        ' The captions, check boxes and editors all take stdFont, and the two buttons take
        ' btnOkColor and btnCancelColor, so this form matches the shared look.
        SimpleLabelItem1.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem2.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem3.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem4.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem5.AppearanceItemCaption.Font = stdFont
        SimpleLabelItem6.AppearanceItemCaption.Font = stdFont
        CheckEditBenutzer.Font = stdFont
        CheckEditD.Font = stdFont
        CheckEditDW.Font = stdFont
        CheckEditE.Font = stdFont
        CheckEditEP.Font = stdFont
        CheckEditF.Font = stdFont
        CheckEditHandbücher.Font = stdFont
        CheckEditMandant.Font = stdFont
        CheckEditAusTELTANORAlt.Font = stdFont
        CheckEditQS.Font = stdFont
        CheckEditRolle.Font = stdFont
        CheckEditSperren.Font = stdFont
        TextEdit1.Font = stdFont
        ComboBoxEditBenutzer.Font = stdFont

        BtnAnmelden.Appearance.BackColor = btnOkColor
        BtnAbbrechen.Appearance.BackColor = btnCancelColor
        ' The cancel button sits 10 pixels from the panel's right edge, and the OK button sits 20
        ' pixels to its left. For a 400-wide panel and 80-wide buttons, cancel gets Left 310 and
        ' OK gets Left 210.
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        ' Vertical centering in the panel: height 50 and button height 24 give 13. An odd
        ' difference such as 25 gives 12.5, which CInt rounds to the even value 12.
        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub

    ''' <summary>
    ''' DevExpress calls this to obtain the painter for the form's border and title bar; returning
    ''' MyFormPainter replaces the default painter for this form.
    ''' </summary>
    Protected Overrides Function CreateFormBorderPainter() As DevExpress.Skins.XtraForm.FormPainter
        Return New MyFormPainter(Me, Me.LookAndFeel)
    End Function

    ''' <summary>
    ''' Closes the form without saving; nothing has been written to the database before this point.
    ''' </summary>
    Private Sub BtnAbbrechen_Click(sender As Object, e As EventArgs) Handles BtnAbbrechen.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the role and its memberships, then closes the form.
    ''' </summary>
    Private Sub BtnAnmelden_Click(sender As Object, e As EventArgs) Handles BtnAnmelden.Click
        ' ValidateChildren runs the validation of every child control; if any of them fails, the
        ' save stops and the form stays open.
        If Not ValidateChildren() Then Exit Sub

        ' check controls
        If TextEdit1.Text.Length = 0 Then
            TextEdit1.ErrorText = "Falsche Länge!"
            Exit Sub
        End If
        ' allStatements and allUserIds are parallel lists: entry ix of one belongs to entry ix of
        ' the other, and Nothing in allUserIds marks a statement that takes no @UID parameter.
        Dim allStatements As New List(Of String)
        Dim allUserIds As New List(Of Object)
        ' Receives the key the database assigns on insert; the update path uses the field
        ' _profil_id instead.
        Dim profil_id As Integer = 0
        Dim name As String = TextEdit1.Text
        Dim V_Benutzer As Boolean = CheckEditBenutzer.Checked
        Dim V_Mandanten As Boolean = CheckEditMandant.Checked
        Dim V_Rollen As Boolean = CheckEditRolle.Checked
        Dim V_Handbücher As Boolean = CheckEditHandbücher.Checked
        Dim K_Fertig As Boolean = CheckEditF.Checked
        Dim K_Durchgesehen As Boolean = CheckEditD.Checked
        Dim K_Qualitaetssicherung As Boolean = CheckEditQS.Checked
        Dim K_DatumswerteAendern As Boolean = CheckEditDW.Checked
        Dim AH_sperren As Boolean = CheckEditSperren.Checked
        Dim Zugang_Eigene_Praxis As Boolean = CheckEditEP.Checked
        Dim Zugang_Einstellungen As Boolean = CheckEditE.Checked
        Dim AH_Uebernahme_altSystem As Boolean = CheckEditAusTELTANORAlt.Checked
        ' The connection is opened inside each branch and closed again in Finally, so a failed
        ' save does not leave it open.
        Dim con As New SqlConnection(My.Settings.TELTANOR_ConnectionString)
        Dim strDelete As String = "Delete from [UserProfilMembers] where profil_id=@ID"
        Dim strInsert As String = "Insert into [UserProfile](
        [name]
      ,[V_Benutzer]
      ,[V_Mandanten]
      ,[V_Rollen]
      ,[V_Handbücher]
      ,[K_Fertig]
      ,[K_Durchgesehen]
      ,[K_Qualitaetssicherung]
      ,[K_DatumswerteAendern]
      ,[AH_sperren]
      ,[Zugang_Eigene_Praxis]
      ,[Zugang_Einstellungen]
      ,[AH_Uebernahme_altSystem])
VALUES(@1,@2,@3,@4,@5,@6,@7,@8,@9,@10,@11,@12,@13)"
        Dim strUpdate As String = "Update [UserProfile] 
SET [name] = @1
      ,[V_Benutzer] = @2
      ,[V_Mandanten] = @3
      ,[V_Rollen] = @4
      ,[V_Handbücher] = @5
      ,[K_Fertig] = @6
      ,[K_Durchgesehen] = @7
      ,[K_Qualitaetssicherung] = @8
      ,[K_DatumswerteAendern] = @9
      ,[AH_sperren] = @10
      ,[Zugang_Eigene_Praxis] = @11
      ,[Zugang_Einstellungen] = @12
      ,[AH_Uebernahme_altSystem] = @13
       where profil_id=@ID"
        ' New role: insert the role row, read back its key, then add one membership row for each
        ' checked user.
        If _istRolleNeuErstellt Then
            Try
                con.Open()
                Using cmd As New SqlCommand(strInsert, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = name
                    cmd.Parameters.Add("@2", SqlDbType.Bit).Value = V_Benutzer
                    cmd.Parameters.Add("@3", SqlDbType.Bit).Value = V_Mandanten
                    cmd.Parameters.Add("@4", SqlDbType.Bit).Value = V_Rollen
                    cmd.Parameters.Add("@5", SqlDbType.Bit).Value = V_Handbücher
                    cmd.Parameters.Add("@6", SqlDbType.Bit).Value = K_Fertig
                    cmd.Parameters.Add("@7", SqlDbType.Bit).Value = K_Durchgesehen
                    cmd.Parameters.Add("@8", SqlDbType.Bit).Value = K_Qualitaetssicherung
                    cmd.Parameters.Add("@9", SqlDbType.Bit).Value = K_DatumswerteAendern
                    cmd.Parameters.Add("@10", SqlDbType.Bit).Value = AH_sperren
                    cmd.Parameters.Add("@11", SqlDbType.Bit).Value = Zugang_Eigene_Praxis
                    cmd.Parameters.Add("@12", SqlDbType.Bit).Value = Zugang_Einstellungen
                    cmd.Parameters.Add("@13", SqlDbType.Bit).Value = AH_Uebernahme_altSystem
                    cmd.ExecuteNonQuery()
                    ' The same command and the still-open connection are reused, so @@IDENTITY
                    ' returns the last identity value produced in this session, here the one from
                    ' the insert just run. If that value is 42, every member row below is written
                    ' with profil_id 42.
                    cmd.CommandText = "Select @@IDENTITY"
                    profil_id = CInt(cmd.ExecuteScalar())
                    cmd.Parameters.Clear()
                    allStatements.Clear()
                    allUserIds.Clear()
                    ' Only items in the Checked state count. Each one adds an insert statement and
                    ' its user value at the same index of the two lists.
                    For ix As Integer = 0 To Me.ComboBoxEditBenutzer.Properties.Items.Count - 1
                        Dim item = CType(Me.ComboBoxEditBenutzer.Properties.Items(ix), DevExpress.XtraEditors.Controls.CheckedListBoxItem)
                        If item.CheckState = CheckState.Checked Then
                            allStatements.Add("insert into [UserProfilMembers]([profil_id],[user_id]) VALUES( @ID,@UID)")
                            allUserIds.Add(item.Value)
                        End If
                    Next
                    For ix As Integer = 0 To allStatements.Count - 1
                        ' Clearing the parameters each round means every statement is sent with
                        ' only its own @ID and @UID.
                        cmd.Parameters.Clear() ' wegen user_id
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = profil_id
                        If allUserIds(ix) IsNot Nothing Then cmd.Parameters.AddWithValue("@UID", allUserIds(ix))
                        cmd.CommandText = allStatements(ix)
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                con.Close()
            Catch ex As Exception
                MsgBox("Fehler beim Speichern (Code FEBN244).")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
        Else
            ' Existing role: update the role row, then replace its memberships by deleting them
            ' all and inserting one row for each checked user.
            Try
                con.Open()
                allStatements.Clear()
                allUserIds.Clear()
                ' The delete is queued first with a Nothing user value, so it runs before the
                ' inserts and gets no @UID. Two checked users give three statements: delete,
                ' insert, insert.
                allStatements.Add("Delete from [UserProfilMembers] where profil_id=@ID")
                allUserIds.Add(Nothing)
                For ix As Integer = 0 To Me.ComboBoxEditBenutzer.Properties.Items.Count - 1
                    Dim item = CType(Me.ComboBoxEditBenutzer.Properties.Items(ix), DevExpress.XtraEditors.Controls.CheckedListBoxItem)
                    If item.CheckState = CheckState.Checked Then
                        allStatements.Add("insert into [UserProfilMembers]([profil_id],[user_id]) VALUES( @ID,@UID)")
                        allUserIds.Add(item.Value)
                    End If
                Next
                ' The update and the queued statements share one command; CommandText and the
                ' parameters are swapped between executions.
                Using cmd As New SqlCommand(strUpdate, con)
                    cmd.Parameters.Clear()
                    cmd.Parameters.Add("@1", SqlDbType.NVarChar).Value = name
                    cmd.Parameters.Add("@2", SqlDbType.Bit).Value = V_Benutzer
                    cmd.Parameters.Add("@3", SqlDbType.Bit).Value = V_Mandanten
                    cmd.Parameters.Add("@4", SqlDbType.Bit).Value = V_Rollen
                    cmd.Parameters.Add("@5", SqlDbType.Bit).Value = V_Handbücher
                    cmd.Parameters.Add("@6", SqlDbType.Bit).Value = K_Fertig
                    cmd.Parameters.Add("@7", SqlDbType.Bit).Value = K_Durchgesehen
                    cmd.Parameters.Add("@8", SqlDbType.Bit).Value = K_Qualitaetssicherung
                    cmd.Parameters.Add("@9", SqlDbType.Bit).Value = K_DatumswerteAendern
                    cmd.Parameters.Add("@10", SqlDbType.Bit).Value = AH_sperren
                    cmd.Parameters.Add("@11", SqlDbType.Bit).Value = Zugang_Eigene_Praxis
                    cmd.Parameters.Add("@12", SqlDbType.Bit).Value = Zugang_Einstellungen
                    cmd.Parameters.Add("@13", SqlDbType.Bit).Value = AH_Uebernahme_altSystem
                    ' @ID carries the key taken from the grid row in the edit constructor, so the
                    ' update touches only that role's row.
                    cmd.Parameters.Add("@ID", SqlDbType.NVarChar).Value = _profil_id
                    cmd.ExecuteNonQuery()
                    cmd.Parameters.Clear()
                    ' The statements run in list order, so the old memberships are gone before the
                    ' new ones are inserted.
                    For ix As Integer = 0 To allStatements.Count - 1
                        cmd.Parameters.Clear() ' wegen user_id
                        cmd.Parameters.Add("@ID", SqlDbType.Int).Value = _profil_id
                        ' For the leading delete, allUserIds holds Nothing, so only @ID is bound,
                        ' and that is all the delete text uses.
                        If allUserIds(ix) IsNot Nothing Then cmd.Parameters.AddWithValue("@UID", allUserIds(ix))
                        cmd.CommandText = allStatements(ix)
                        cmd.ExecuteNonQuery()
                    Next
                End Using
                con.Close()
            Catch ex As Exception
                MsgBox("Fehler beim Speichern (Code FEBN286).")
            Finally
                If con.State = ConnectionState.Open Then
                    con.Close()
                End If
            End Try
        End If
        ' Reached after a successful save and after a caught failure alike, so the form always
        ' closes once validation has passed.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reapplies the button layout from frmRolle_Load with the same offsets whenever the form's
    ''' size changes, so the buttons stay right-aligned and vertically centered in the panel.
    ''' </summary>
    Private Sub frmRolle_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        BtnAbbrechen.Left = PanelControl1.Width - BtnAbbrechen.Width - 10
        BtnAnmelden.Left = BtnAbbrechen.Left - BtnAnmelden.Width - 20

        BtnAbbrechen.Top = CInt((PanelControl1.Height - BtnAbbrechen.Height) / 2)
        BtnAnmelden.Top = BtnAbbrechen.Top
    End Sub
End Class
