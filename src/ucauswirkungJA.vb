''' <summary>
''' A user control that lists the strategies of one Prüffeld as check boxes and records which ones
''' are ticked for an AH entry. Setting Prüffeld or Prüffeld283x first finds the Prüffeld ID and
''' name. It then fills the designer boxes CheckEdit1 onward with that group's strategies, renames
''' each box to its strategy ID and hides the unused layout items up to 19. loadAH or loadAH283x
''' must run after that, because they find boxes by those ID names, tick the stored ones and take
''' the baseline in _orgStatus. istgeandert compares against that baseline, Prüffeld_Liste returns
''' the ticked IDs, and löscheDeaktivierte deletes rows for unticked ones.
''' </summary>
Public Class ucauswirkungJA
    ''' <summary>
    ''' Verdana 10 pt; the bold font is used for the two header labels and the regular font for
    ''' every filled check box.
    ''' </summary>
    Dim myFontFamily As FontFamily = New FontFamily("Verdana")
    Dim myFontBold As Font = New Font(myFontFamily, 10, FontStyle.Bold)
    Dim myFontRegular As Font = New Font(myFontFamily, 10, FontStyle.Regular)
    ''' <summary>
    ''' Baseline of the visible boxes' checked states, one entry per visible CheckEdit in
    ''' child-control order. istgeandert compares the current states against it by position.
    ''' </summary>
    Private _orgStatus As New List(Of Boolean)
    ''' <summary>
    ''' Strategy IDs in the order the boxes were filled by the last Prüffeld or Prüffeld283x call.
    ''' löscheDeaktivierte walks this list to find the boxes again by name.
    ''' </summary>
    Dim _PrüfungsID As New List(Of Integer)
    ''' <summary>
    ''' Starts empty, so the header reads "Prüffeld: " with no name until a lookup returns a row.
    ''' </summary>
    Dim _Prueffeld_Name As String = ""
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The header label items exist only after InitializeComponent has run, so their fonts can
        ' only be set here.
        SimpleLabelItem1.AppearanceItemCaption.Font = myFontBold
        SimpleLabelItem2.AppearanceItemCaption.Font = myFontBold
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Resets the baseline to the boxes' current states, so istgeandert returns False until the
    ''' user changes a box again.
    ''' </summary>
    Public Sub clear()
        _orgStatus.Clear()
        _orgStatus = get_Prüffeld_Liste_Ist()
    End Sub

    Public Property Prueffeld_Name As String
        Get
            Return _Prueffeld_Name
        End Get
        Set(value As String)
            _Prueffeld_Name = value
        End Set
    End Property

    ''' <summary>
    ''' For each strategy box that is unticked, deletes the JAP_Pruefungsstrategie_Tabelle_AH rows
    ''' whose Id_Bilanz equals that strategy ID. An empty _PrüfungsID opens the connection and
    ''' deletes nothing.
    ''' </summary>
    Public Sub löscheDeaktivierte()
        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        Dim sql As String = "delete from  JAP_Pruefungsstrategie_Tabelle_AH where Id_Bilanz = @Id_Bilanz"


        Using conn = New SqlClient.SqlConnection(connectionString)
            conn.Open()
            ' One command is reused for every ID, so its parameter list is cleared before each
            ' execution.
            Using cmd = New SqlClient.SqlCommand
                cmd.Connection = conn
                With cmd
                    .CommandType = CommandType.Text
                    .CommandText = sql
                    For Each item In _PrüfungsID
                        ' The box is found by its name, which the Prüffeld setters set to the
                        ' strategy ID; before that renaming no box carries such a name.
                        Dim ce = TryCast(Me.Controls.Find(item.ToString, True).FirstOrDefault, DevExpress.XtraEditors.CheckEdit)
                        Dim lci As DevExpress.XtraLayout.LayoutControlItem = LayoutControl1.GetItemByControl(ce)
                        If ce.CheckState = CheckState.Unchecked Then
                            .Parameters.Clear()
                            ' The value bound is the box name string, e.g. "12" for strategy 12.
                            .Parameters.AddWithValue("@Id_Bilanz", ce.Name)
                            Try
                                ' A failed delete is shown and logged, and the loop carries on
                                ' with the next ID.
                                .ExecuteNonQuery()
                            Catch ex As Exception
                                MsgBox("Fehler (Code 58ucA).")
                                My.Application.Log.WriteEntry("Fehler beim Speichern (Code 58ucA, " & ex.Message & ")", TraceEventType.Error)
                            End Try


                        End If
                    Next

                End With
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' The assigned value is a dotted index whose last segment is taken as the Prüffeld ID. The
    ''' setter loads that field's name and then fills the boxes with its strategies.
    ''' </summary>
    Public WriteOnly Property Prüffeld283x(ByVal ID_AH As String) As String
        Set(ByVal Document_Index As String)
        Dim nodFix As Boolean = False
        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        Dim last As String = Document_Index.Split(".").Last

        Dim sql = "Select [ID],Name as PName  From  [TELTANOR].[dbo].Prueffeld  where ID = @1"
        Dim Prueffeld_ID As Integer = 1
        Using connection = New SqlClient.SqlConnection(connectionString)
            connection.Open()

            Using command = New SqlClient.SqlCommand(String.Format(sql, last), connection)
                command.Parameters.Clear()
                ' CInt fails on a non-numeric last segment, and nothing in this setter catches
                ' that.
                command.Parameters.AddWithValue("@1", CInt(last))
                Dim sitz = 0

                Dim reader = command.ExecuteReader
                If reader.HasRows Then
                    Do While reader.Read
                        ' The ID column is read as a decimal here and converted. If several rows
                        ' came back, the last one read wins.
                        Prueffeld_ID = Convert.ToInt32(reader.GetDecimal(0))
                        _Prueffeld_Name = reader.GetString(1)
                    Loop
                Else
                    ' With no match, a second lookup by the same ID runs below. If that also finds
                    ' nothing, the name from a previous call stays in _Prueffeld_Name.
                    nodFix = True
                    Prueffeld_ID = CInt(Document_Index.Split(".").Last)
                End If
                reader.Close()
            End Using

            If nodFix Then
                sql = "Select [ID],[Name] From [TELTANOR].[dbo].Prueffeld where ID = {0}"

                Using command = New SqlClient.SqlCommand(String.Format(sql, Prueffeld_ID.ToString), connection)
                    Dim sitz = 0

                    Dim reader = command.ExecuteReader
                    If reader.HasRows Then
                        Do While reader.Read
                            Prueffeld_ID = CInt(reader.GetSqlValue(0).ToString)
                            _Prueffeld_Name = reader.GetSqlValue(1).ToString()

                        Loop

                    End If
                    reader.Close()
                End Using
            End If



            ' Shows whatever name the lookups left, which can be the previous field's name when
            ' neither query returned a row.
            SimpleLabelItem1.Text = "Prüffeld: " & _Prueffeld_Name

            ' Strategies linked to the group equal to Prueffeld_ID, in the order the database
            ' returns them. Row n goes into box CheckEdit n.
            sql = "Select Name, ID_Pruefungsstrategie From JAP_Pruefungsstrategie a, JAP_Pruefungsstrategie_Gruppe b Where a.ID = b.ID_Pruefungsstrategie And ID_Gruppe = {0}"
            ' Cleared before filling, so löscheDeaktivierte only sees the IDs of this load.
            _PrüfungsID.Clear()
            Try
                Using command1 = New SqlClient.SqlCommand(String.Format(sql, Prueffeld_ID), connection)
                    Dim sitz = 0

                    Dim reader = command1.ExecuteReader
                    If reader.HasRows Then
                        SimpleLabelItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        Do While reader.Read
                            ' Boxes are looked up by their designer names CheckEdit1, CheckEdit2
                            ' and so on. If there are more rows than boxes, no box is found and
                            ' the resulting exception lands in the Catch below.
                            Dim ce = TryCast(Me.Controls.Find("CheckEdit" & (sitz + 1).ToString, True).FirstOrDefault, DevExpress.XtraEditors.CheckEdit)
                            Dim lci As DevExpress.XtraLayout.LayoutControlItem = LayoutControl1.GetItemByControl(ce)
                            With lci
                                ' Each filled item gets a fixed 483 by 30 pixel layout slot, and
                                ' the box itself is limited to 479 by 30 pixels inside it.
                                .MaxSize = New Size(483, 30)
                                .MinSize = New Size(483, 30)
                                .AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
                            End With

                            With ce
                                .Font = myFontRegular
                                .MinimumSize = New Size(0, 30)
                                .MaximumSize = New Size(479, 30)
                                .Text = reader.GetString(0).Trim(" "c)
                                ' Renaming the box to its strategy ID is what later lets loadAH,
                                ' Prüffeld_Liste and löscheDeaktivierte map boxes to IDs.
                                .Name = reader.GetInt32(1).ToString
                                _PrüfungsID.Add(reader.GetInt32(1))
                                .Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True
                                .Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Properties.Appearance.Options.UseTextOptions = True
                                .Visible = True
                            End With
                            sitz += 1
                        Loop
                        Dim lc = LayoutControl1.Items

                        ' Hides the layout items of the unfilled boxes. With three rows, sitz is 3
                        ' and items CHECKEDIT4 through CHECKEDIT19 are set to Never. Exit For
                        ' stops at the first matching item for each number.
                        For i = sitz + 1 To 19
                            For Each item In lc
                                Dim li = TryCast(item, DevExpress.XtraLayout.LayoutControlItem)
                                If Not li Is Nothing Then
                                    If Not li.ControlName Is Nothing Then
                                        If li.ControlName.ToUpper = "CHECKEDIT" & i Then
                                            li.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    Else
                        ' With no strategies the second header is hidden too. Because sitz is
                        ' still 0, items 1 through 19 are all hidden.
                        SimpleLabelItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        'Auflösen
                        Dim lc = LayoutControl1.Items

                        For i = sitz + 1 To 19
                            For Each item In lc
                                Dim li = TryCast(item, DevExpress.XtraLayout.LayoutControlItem)
                                If Not li Is Nothing Then
                                    If Not li.ControlName Is Nothing Then
                                        If li.ControlName.ToUpper = "CHECKEDIT" & i Then
                                            li.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next
                    End If
                    reader.Close()
                End Using
            Catch ex As Exception
                ' Any failure while filling shows this message, and boxes filled before the
                ' failure keep their new names and texts.
                MsgBox("Fehler beim Lesen des AP (CAP514)")
            End Try
            connection.Close()
        End Using
        End Set
    End Property
    ''' <summary>
    ''' Works like Prüffeld283x, except that the field is first looked up through
    ''' JAP_2_8_2_x_Inhalt_AH by the ID_AH index argument. The dotted Document_Index is only a
    ''' fallback when that finds no row.
    ''' </summary>
    Public WriteOnly Property Prüffeld(ByVal ID_AH As String) As String
        Set(ByVal Document_Index As String)
        Dim nodFix As Boolean = False
        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        Dim sql = "Select [ID_Prueffeld],b.Name as PName  From [TELTANOR].[dbo].[JAP_2_8_2_x_Inhalt_AH] a, [TELTANOR].[dbo].Prueffeld  b  where a.[ID_AH] = @ID_AH and a.ID_Prueffeld = b.ID"
        Dim Prueffeld_ID As Integer = 1
        Using connection = New SqlClient.SqlConnection(connectionString)
            connection.Open()

            Using command = New SqlClient.SqlCommand(sql, connection)
                command.Parameters.AddWithValue("@ID_AH", ID_AH)
                Dim sitz = 0

                Dim reader = command.ExecuteReader
                If reader.HasRows Then
                    Do While reader.Read
                        ' ID_Prueffeld is read as a 32-bit integer here. With several matching
                        ' rows, the last one read decides the field.
                        Prueffeld_ID = reader.GetInt32(0)
                        _Prueffeld_Name = reader.GetString(1)
                    Loop
                Else
                    nodFix = True
                    Prueffeld_ID = CInt(Document_Index.Split(".").Last)
                End If
                reader.Close()
            End Using

            If nodFix Then
                sql = "Select [ID],[Name] From [TELTANOR].[dbo].Prueffeld where ID = {0}"

                Using command = New SqlClient.SqlCommand(String.Format(sql, Prueffeld_ID.ToString), connection)
                    Dim sitz = 0

                    Dim reader = command.ExecuteReader
                    If reader.HasRows Then
                        Do While reader.Read
                            Prueffeld_ID = CInt(reader.GetSqlValue(0).ToString)
                            _Prueffeld_Name = reader.GetSqlValue(1).ToString()

                        Loop

                    End If
                    reader.Close()
                End Using
            End If



            ' When neither lookup returns a row, the header keeps the name left by an earlier
            ' call.
            SimpleLabelItem1.Text = "Prüffeld: " & _Prueffeld_Name

            sql = "Select Name, ID_Pruefungsstrategie From JAP_Pruefungsstrategie a, JAP_Pruefungsstrategie_Gruppe b Where a.ID = b.ID_Pruefungsstrategie And ID_Gruppe = {0}"
            _PrüfungsID.Clear()
            Try
                Using command1 = New SqlClient.SqlCommand(String.Format(sql, Prueffeld_ID), connection)
                    Dim sitz = 0

                    Dim reader = command1.ExecuteReader
                    If reader.HasRows Then
                        SimpleLabelItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                        Do While reader.Read
                            ' Row n fills box CheckEdit n. A row beyond the last existing box
                            ' raises an exception that the Catch below reports.
                            Dim ce = TryCast(Me.Controls.Find("CheckEdit" & (sitz + 1).ToString, True).FirstOrDefault, DevExpress.XtraEditors.CheckEdit)
                            Dim lci As DevExpress.XtraLayout.LayoutControlItem = LayoutControl1.GetItemByControl(ce)
                            With lci
                                .MaxSize = New Size(483, 30)
                                .MinSize = New Size(483, 30)
                                .AppearanceItemCaption.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
                            End With

                            With ce
                                .Font = myFontRegular
                                .MinimumSize = New Size(0, 30)
                                .MaximumSize = New Size(479, 30)
                                .Text = reader.GetString(0).Trim(" "c)
                                ' From here on, the box name is the strategy ID rather than its
                                ' designer name.
                                .Name = reader.GetInt32(1).ToString
                                _PrüfungsID.Add(reader.GetInt32(1))
                                .Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.True
                                .Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
                                .Properties.Appearance.Options.UseTextOptions = True
                                .Visible = True
                            End With
                            sitz += 1
                        Loop
                        Dim lc = LayoutControl1.Items

                        ' Example: two strategies leave sitz at 2, so items CHECKEDIT3 through
                        ' CHECKEDIT19 are hidden.
                        For i = sitz + 1 To 19
                            For Each item In lc
                                Dim li = TryCast(item, DevExpress.XtraLayout.LayoutControlItem)
                                If Not li Is Nothing Then
                                    If Not li.ControlName Is Nothing Then
                                        If li.ControlName.ToUpper = "CHECKEDIT" & i Then
                                            li.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next

                    Else
                        SimpleLabelItem2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                        'Auflösen
                        Dim lc = LayoutControl1.Items

                        ' The empty case hides every item from 1 through 19, because sitz is 0.
                        For i = sitz + 1 To 19
                            For Each item In lc
                                Dim li = TryCast(item, DevExpress.XtraLayout.LayoutControlItem)
                                If Not li Is Nothing Then
                                    If Not li.ControlName Is Nothing Then
                                        If li.ControlName.ToUpper = "CHECKEDIT" & i Then
                                            li.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next
                        Next
                    End If
                    reader.Close()
                End Using
            Catch ex As Exception
                MsgBox("Fehler beim Lesen des AP (CAP514)")
            End Try
            connection.Close()
        End Using
        End Set
    End Property

    ''' <summary>
    ''' Returns True as soon as one visible box differs from its baseline entry, and False when all
    ''' match or no boxes are visible.
    ''' </summary>
    Public Function istgeandert() As Boolean
        Dim i As Integer = 0
        ' Only the direct children of the first child control are scanned, in their child order.
        For Each c As Control In Controls(0).Controls

            If TypeOf c Is DevExpress.XtraEditors.CheckEdit Then
                Dim ce = TryCast(c, DevExpress.XtraEditors.CheckEdit)
                If ce.Visible Then
                    ' i counts every CheckEdit, visible or not, while the baseline holds only
                    ' visible ones. The positions therefore line up when all visible boxes precede
                    ' the hidden ones in child order.
                    If _orgStatus.Item(i) <> ce.EditValue Then Return True
                End If
                i += 1
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Builds the baseline list: one entry per visible CheckEdit, in child-control order. CBool
    ''' turns an EditValue of Nothing into False.
    ''' </summary>
    Public Function get_Prüffeld_Liste_Ist() As List(Of Boolean)
        Dim Result As New List(Of Boolean)
        For Each c As Control In Controls(0).Controls
            If TypeOf c Is DevExpress.XtraEditors.CheckEdit Then
                Dim ce = TryCast(c, DevExpress.XtraEditors.CheckEdit)
                If ce.Visible Then
                    Result.Add(CBool(ce.EditValue))
                End If
            End If
        Next
        Return Result
    End Function
    ''' <summary>
    ''' Returns the strategy IDs of the visible, checked boxes. CInt(c.Name) only works after
    ''' Prüffeld or Prüffeld283x has renamed the boxes to IDs.
    ''' </summary>
    Public ReadOnly Property Prüffeld_Liste() As List(Of Integer)
        Get
        Dim Result As New List(Of Integer)

        ' Result order follows child-control order, not the order the strategies were loaded.
        For Each c As Control In Controls(0).Controls
            If TypeOf c Is DevExpress.XtraEditors.CheckEdit Then
                Dim ce = TryCast(c, DevExpress.XtraEditors.CheckEdit)
                If ce.Visible Then
                    If ce.CheckState = CheckState.Checked Then
                        ' Example: visible ticked boxes named "7" and "12" give the list {7, 12}.
                        Result.Add(CInt(c.Name))
                    End If
                End If
            End If
        Next
        Return Result
        End Get
    End Property
    ''' <summary>
    ''' Same as loadAH, but reads from the 2_8_3_x table. Call it after Prüffeld283x.
    ''' </summary>
    Public Sub loadAH283x(ByVal IDAH As Integer)
        ' The old baseline is dropped first and rebuilt after ticking, so istgeandert compares
        ' against the loaded state.
        _orgStatus.Clear()
        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        Dim sql = "Select [ID_Pruefungsstrategie],[ID_AH]
        From [TELTANOR].[dbo].[JAP_2_8_3_x_Auswirkungen_auf_AH] where ID_AH = {0}"
        Using connection = New SqlClient.SqlConnection(connectionString)
            connection.Open()
            Using command = New SqlClient.SqlCommand(String.Format(sql, IDAH), connection)

                Dim reader = command.ExecuteReader
                If reader.HasRows Then
                    Do While reader.Read
                        ' A stored ID that matches no box name is skipped silently.
                        Dim ce = TryCast(Me.Controls.Find(reader.GetInt32(0).ToString, True).FirstOrDefault, DevExpress.XtraEditors.CheckEdit)
                        If Not ce Is Nothing Then
                            ' Boxes are only ever ticked here. A box ticked before this call and
                            ' not listed for IDAH stays ticked and enters the baseline as ticked.
                            ce.CheckState = CheckState.Checked
                        End If
                    Loop
                End If
            End Using
        End Using
        ' Snapshot taken after ticking, so the stored selection counts as unchanged.
        _orgStatus = get_Prüffeld_Liste_Ist()
    End Sub

    ''' <summary>
    ''' Ticks the boxes of the strategies stored for IDAH, then takes the baseline snapshot. Call it
    ''' after Prüffeld so the box names are strategy IDs.
    ''' </summary>
    Public Sub loadAH(ByVal IDAH As Integer)
        _orgStatus.Clear()
        Dim connectionString As String = Settings.Default.TELTANOR_ConnectionString
        Dim sql = "Select [ID_Pruefungsstrategie],[ID_AH]
        From [TELTANOR].[dbo].[JAP_2_8_2_x_Auswirkungen_auf_AH] where ID_AH = {0}"
        Using connection = New SqlClient.SqlConnection(connectionString)
            connection.Open()
            Using command = New SqlClient.SqlCommand(String.Format(sql, IDAH), connection)

                Dim reader = command.ExecuteReader
                If reader.HasRows Then
                    Do While reader.Read
                        ' Finds the box by the strategy ID as its name. IDs without a matching box
                        ' are ignored.
                        Dim ce = TryCast(Me.Controls.Find(reader.GetInt32(0).ToString, True).FirstOrDefault, DevExpress.XtraEditors.CheckEdit)
                        If Not ce Is Nothing Then
                            ' Nothing is unticked here, so leftover ticks from earlier remain and
                            ' become part of the baseline.
                            ce.CheckState = CheckState.Checked
                        End If
                    Loop
                End If
            End Using
        End Using
        ' The baseline reflects the boxes after the stored strategies were ticked.
        _orgStatus = get_Prüffeld_Liste_Ist()
    End Sub


End Class
