' Stand-in for the DevExpress.XtraEditors controls: each derives from the nearest WinForms control and keeps
' EditValue, Properties and the events the program handles in step with the real control.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ' Marks a component that may be given to an editor as StyleController (the LayoutControl).
    Public Interface IStyleController
    End Interface

    Public Enum PopupFilterMode
        [Default]
        StartsWith
        Contains
    End Enum
    Public Enum ImageLocation
        [Default]
        MiddleLeft
    End Enum

    Friend Module EditHelper
        Friend Function IsEmpty(value As Object) As Boolean
            Return value Is Nothing OrElse IsDBNull(value)
        End Function
        ' True where value stands for checkedValue (True, -1, 1, "True" all mean checked for a Boolean).
        Friend Function SameValue(value As Object, checkedValue As Object) As Boolean
            If IsEmpty(value) OrElse IsEmpty(checkedValue) Then Return False
            If Object.Equals(value, checkedValue) Then Return True
            Try
                If TypeOf checkedValue Is Boolean Then Return CBool(value) = CBool(checkedValue)
                Return CStr(value) = CStr(checkedValue)
            Catch ex As InvalidCastException
                Return False
            End Try
        End Function
        Friend Sub ApplyAppearance(c As Control, a As AppearanceObject)
            If a.Options.UseFont Then c.Font = a.Font
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then c.BackColor = a.BackColor
            If a.Options.UseForeColor Then c.ForeColor = a.ForeColor
        End Sub
    End Module

    Public Class FormIconOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property SvgImage As Svg.SvgImage
    End Class

    Public Class XtraForm
        Inherits Form
        Public Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property IconOptions As New FormIconOptions
        Private BorderPainter As Skins.XtraForm.FormPainter
        Protected Overridable Function CreateFormBorderPainter() As Skins.XtraForm.FormPainter
            Return New Skins.XtraForm.FormPainter(Me, LookAndFeel)
        End Function
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If BorderPainter Is Nothing Then BorderPainter = CreateFormBorderPainter()
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
    End Class

    Public Class SimpleButtonImageOptions
        Public Property Image As Image
        Public Property SvgImage As Svg.SvgImage
        Public Property Location As ImageLocation
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Sub New()
            AddHandler Appearance.Changed, Sub() ApplyAppearance(Me, Appearance)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property ImageOptions As New SimpleButtonImageOptions
        ''' <summary>
        ''' StyleController is only stored, here and in the other editors of this stub; in
        ''' DevExpress an editor takes its appearance from the assigned controller.
        ''' </summary>
        Public Property StyleController As IStyleController
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyAppearance(Me, Appearance)
            ' Only ImageOptions.Image is used, and only once, when the handle is created; SvgImage
            ' and Location are ignored, while DevExpress also shows an SVG image and places the
            ' image by Location.
            If ImageOptions.Image IsNot Nothing Then
                Image = ImageOptions.Image
                ImageAlign = ContentAlignment.MiddleLeft
                TextImageRelation = TextImageRelation.ImageBeforeText
            End If
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            AddHandler Appearance.Changed, Sub() ApplyAppearance(Me, Appearance)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As IStyleController
        ''' <summary>
        ''' Shadows the WinForms property and is only stored, so no border is drawn; DevExpress
        ''' draws the chosen border style.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyAppearance(Me, Appearance)
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            AddHandler Appearance.Changed, Sub() ApplyAppearance(Me, Appearance)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' Only stored, so the panel draws no border from it, whereas a DevExpress PanelControl
        ''' draws a border by default.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ApplyAppearance(Me, Appearance)
        End Sub
    End Class

    ' A one-line text box; EditValue is its Text.
    Public Class TextEdit
        Inherits TextBox
        Implements IPropertiesOwner
        Private ReadOnly _properties As RepositoryItemTextEdit
        Public Sub New()
            _properties = CreateProperties()
            _properties.Owner = Me
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property ErrorText As String
        ''' <summary>
        ''' Reads back Text as a string, so a number set here returns its text and Nothing returns
        ''' an empty string; DevExpress returns the object that was set until the user edits it.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(IsEmpty(value), "", value.ToString())
            End Set
        End Property
        Public Event EditValueChanged As EventHandler
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            _properties.RaiseEditValueChanged(Me, e)
        End Sub
        Protected Overridable Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            PasswordChar = _properties.PasswordChar
            ' A MaxLength of 0 means no limit in DevExpress; here it falls back to 32767, the
            ' TextBox default.
            MaxLength = If(_properties.MaxLength > 0, _properties.MaxLength, 32767)
            [ReadOnly] = _properties.ReadOnly
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ' A check box; EditValue is Properties.ValueChecked or ValueUnchecked. A click asks EditValueChanging first.
    Public Class CheckEdit
        Inherits CheckBox
        Implements IPropertiesOwner
        Public Sub New()
            Properties.Owner = Me
            AutoCheck = False
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property EditValue As Object
            Get
                If CheckState = CheckState.Indeterminate Then Return Properties.ValueGrayed
                Return If(Checked, Properties.ValueChecked, Properties.ValueUnchecked)
            End Get
            Set(value As Object)
                If IsEmpty(value) AndAlso Properties.NullStyle = StyleIndeterminate.Grayed Then
                    CheckState = CheckState.Indeterminate
                Else
                    Checked = SameValue(value, Properties.ValueChecked)
                End If
            End Set
        End Property
        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Protected Overrides Sub OnClick(e As EventArgs)
            If Not Properties.ReadOnly Then
                Dim args As New ChangingEventArgs(EditValue, If(Checked, Properties.ValueUnchecked, Properties.ValueChecked))
                RaiseEvent EditValueChanging(Me, args)
                Properties.RaiseEditValueChanging(Me, args)
                If Not args.Cancel Then Checked = Not Checked
            End If
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            RaiseEvent EditValueChanged(Me, e)
            Properties.RaiseEditValueChanged(Me, e)
        End Sub
        Private Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            Text = Properties.Caption
        End Sub
    End Class

    ' A toggle button; buttons of one parent with the same GroupIndex (>= 0) act as a radio group.
    Public Class CheckButton
        Inherits CheckBox
        Public Sub New()
            Appearance = System.Windows.Forms.Appearance.Button
            TextAlign = ContentAlignment.MiddleCenter
        End Sub
        Public Property GroupIndex As Integer = -1
        Public Property StyleController As IStyleController
        Protected Overrides Sub OnClick(e As EventArgs)
            If GroupIndex >= 0 AndAlso Checked Then Return
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            If Checked AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                For Each other In Parent.Controls.OfType(Of CheckButton)()
                    If other IsNot Me AndAlso other.GroupIndex = GroupIndex Then other.Checked = False
                Next
            End If
        End Sub
    End Class

    ' Drop-down list of the items of Properties.Items; EditValue is the chosen item or the typed text.
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements IPropertiesOwner
        Private _lastValue As Object
        Private _readOnly As Boolean
        Private _properties As RepositoryItemComboBox
        Public Sub New()
            _properties = CreateProperties()
            _properties.Owner = Me
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemComboBox
            Return New RepositoryItemComboBox
        End Function
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _properties
            End Get
        End Property
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Overridable Property EditValue As Object
            Get
                If SelectedIndex >= 0 Then Return SelectedItem
                Return If(Text = "", Nothing, Text)
            End Get
            Set(value As Object)
                Dim i = If(IsEmpty(value), -1, Items.IndexOf(value))
                If i < 0 AndAlso Not IsEmpty(value) Then
                    For j = 0 To Items.Count - 1
                        If SameValue(Items(j), value) Then i = j
                    Next
                End If
                SelectedIndex = i
                If i < 0 AndAlso DropDownStyle <> ComboBoxStyle.DropDownList Then Text = If(IsEmpty(value), "", value.ToString())
                CheckValue()
            End Set
        End Property
        Public Event EditValueChanged As EventHandler
        Public Event BeforePopup As EventHandler
        Protected Sub CheckValue()
            ' Refilling the list (Properties.Items) leaves the value as it is and raises nothing.
            If _itemsSyncing Then Return
            Dim v = EditValue
            If Object.Equals(v, _lastValue) Then Return
            _lastValue = v
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _properties.RaiseEditValueChanged(Me, EventArgs.Empty)
        End Sub
        Private _itemsSyncing As Boolean
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            CheckValue()
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            CheckValue()
        End Sub
        Protected Overrides Sub OnDropDown(e As EventArgs)
            RaiseEvent BeforePopup(Me, e)
            MyBase.OnDropDown(e)
        End Sub
        Protected Overridable Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            Dim style = If(_properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            If DropDownStyle <> style Then DropDownStyle = style
            ' ReadOnly disables the control here, in this editor and in LookUpEdit, so it greys
            ' out and can't take focus; a read-only DevExpress editor stays enabled and lets the
            ' user select and copy its text.
            If _readOnly <> _properties.ReadOnly Then
                _readOnly = _properties.ReadOnly
                Enabled = Not _readOnly
            End If
            If Not Items.Cast(Of Object).SequenceEqual(_properties.Items) Then
                Dim v = EditValue
                _itemsSyncing = True
                Items.Clear()
                Items.AddRange(_properties.Items.ToArray())
                If v IsNot Nothing Then EditValue = v
                _itemsSyncing = False
            End If
        End Sub
    End Class

    ' Lists Properties.DisplayMember of the rows of Properties.DataSource; EditValue is ValueMember of the chosen row.
    Public Class LookUpEdit
        Inherits ComboBox
        Implements IPropertiesOwner
        Private Class Entry
            Public Row As Object
            Public Display As String
            Public Value As Object
            Public Overrides Function ToString() As String
                Return Display
            End Function
        End Class
        Private _boundList As IBindingList
        Private _pending As Object
        Private _lastValue As Object
        Private _readOnly As Boolean
        Private ReadOnly _properties As RepositoryItemLookUpEditBase
        Public Sub New()
            _properties = CreateProperties()
            _properties.Owner = Me
            DropDownStyle = ComboBoxStyle.DropDownList
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemLookUpEditBase
            Return New RepositoryItemLookUpEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return TryCast(_properties, RepositoryItemLookUpEdit)
            End Get
        End Property
        Protected ReadOnly Property PropertiesBase As RepositoryItemLookUpEditBase
            Get
                Return _properties
            End Get
        End Property
        Public Property StyleController As IStyleController
        Public Property MenuManager As Object
        Public Property ItemIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = If(value < Items.Count, value, -1)
            End Set
        End Property
        Public Property EditValue As Object
            Get
                If SelectedIndex < 0 Then Return _pending
                Return DirectCast(SelectedItem, Entry).Value
            End Get
            Set(value As Object)
                Dim i = -1
                For j = 0 To Items.Count - 1
                    If SameValue(DirectCast(Items(j), Entry).Value, value) Then i = j : Exit For
                Next
                _pending = If(i < 0, value, Nothing)
                SelectedIndex = i
                CheckValue()
            End Set
        End Property
        Public Function GetSelectedDataRow() As Object
            If SelectedIndex < 0 Then Return Nothing
            Return DirectCast(SelectedItem, Entry).Row
        End Function
        Public Event EditValueChanged As EventHandler
        Public Event BeforePopup As EventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        Private Sub CheckValue()
            Dim v = EditValue
            If Object.Equals(v, _lastValue) Then Return
            _lastValue = v
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            _properties.RaiseEditValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If SelectedIndex >= 0 Then _pending = Nothing
            CheckValue()
        End Sub
        Protected Overrides Sub OnDropDown(e As EventArgs)
            RaiseEvent BeforePopup(Me, e)
            MyBase.OnDropDown(e)
        End Sub
        Private Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            If _readOnly <> _properties.ReadOnly Then
                _readOnly = _properties.ReadOnly
                Enabled = Not _readOnly
            End If
            Dim list = If(_properties.DataSource Is Nothing, Nothing, ListBindingHelper.GetList(_properties.DataSource))
            If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf ListChanged
            _boundList = TryCast(list, IBindingList)
            If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf ListChanged
            Fill()
        End Sub
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            Fill()
        End Sub
        Private Sub Fill()
            Dim v = EditValue
            BeginUpdate()
            Items.Clear()
            Dim list = TryCast(If(_properties.DataSource Is Nothing, Nothing, ListBindingHelper.GetList(_properties.DataSource)), IList)
            If list IsNot Nothing Then
                Dim props = ListBindingHelper.GetListItemProperties(list)
                Dim dp = If(_properties.DisplayMember = "", Nothing, props.Find(_properties.DisplayMember, True))
                Dim vp = If(_properties.ValueMember = "", Nothing, props.Find(_properties.ValueMember, True))
                For Each row In list
                    Dim d = If(dp Is Nothing, row, dp.GetValue(row))
                    ' CustomDisplayText is raised once for each row while the list is filled, and
                    ' its DisplayText becomes that row's entry; DevExpress raises it for the value
                    ' shown in the edit box, each time that text is drawn.
                    Dim e As New CustomDisplayTextEventArgs(If(vp Is Nothing, row, vp.GetValue(row)), If(IsEmpty(d), "", d.ToString()))
                    RaiseEvent CustomDisplayText(Me, e)
                    Items.Add(New Entry With {.Row = row, .Display = e.DisplayText, .Value = e.Value})
                Next
            End If
            EndUpdate()
            If v IsNot Nothing Then EditValue = v Else CheckValue()
        End Sub
    End Class

    ' A LookUpEdit whose drop-down is a tree in DX; here it lists the rows of its data source like a LookUpEdit.
    Public Class TreeListLookUpEdit
        Inherits LookUpEdit
        Protected Overrides Function CreateProperties() As RepositoryItemLookUpEditBase
            Return New RepositoryItemTreeListLookUpEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTreeListLookUpEdit
            Get
                Return DirectCast(MyBase.PropertiesBase, RepositoryItemTreeListLookUpEdit)
            End Get
        End Property
    End Class

    ' Bound to Properties.DataSource, Properties.Items holds one item a row (Value = ValueMember, Description =
    ' DisplayMember); EditValue is the ticked items' values joined by ", ". Picking an item in the drop-down ticks
    ' or unticks it.
    Public Class CheckedComboBoxEdit
        Inherits ComboBox
        Implements IPropertiesOwner
        Private _boundList As IBindingList
        Private _editValue As Object
        Public Sub New()
            Properties.Owner = Me
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemCheckedComboBoxEdit
        Public Property StyleController As IStyleController
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                _editValue = value
                Dim werte = If(IsEmpty(value), {}, value.ToString().Split(","c).Select(Function(t) t.Trim()).ToArray())
                For Each item In Properties.Items
                    item.CheckState = If(werte.Any(Function(w) SameValue(item.Value, w)), CheckState.Checked, CheckState.Unchecked)
                Next
                Text = String.Join(", ", Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked))
            End Set
        End Property
        Public Sub SetEditValue(value As Object)
            EditValue = value
        End Sub
        ' The edit value made from the items' ticks.
        Private Sub RefreshEditValue()
            EditValue = String.Join(", ", Properties.Items.Where(Function(i) i.CheckState = CheckState.Checked).Select(Function(i) i.Value))
        End Sub
        Protected Overrides Sub OnSelectionChangeCommitted(e As EventArgs)
            MyBase.OnSelectionChangeCommitted(e)
            Dim item = TryCast(SelectedItem, CheckedListBoxItem)
            If item Is Nothing Then Return
            item.CheckState = If(item.CheckState = CheckState.Checked, CheckState.Unchecked, CheckState.Checked)
            BeginInvoke(New Action(AddressOf RefreshEditValue))
        End Sub
        ' Each item of the drop-down with its tick.
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            Dim item = If(e.Index < 0, Nothing, TryCast(Items(e.Index), CheckedListBoxItem))
            If item Is Nothing Then Return
            ControlPaint.DrawCheckBox(e.Graphics, e.Bounds.X + 2, e.Bounds.Y + 2, e.Bounds.Height - 4, e.Bounds.Height - 4, If(item.CheckState = CheckState.Checked, ButtonState.Checked, ButtonState.Normal))
            TextRenderer.DrawText(e.Graphics, item.Description, e.Font, New Point(e.Bounds.X + e.Bounds.Height + 2, e.Bounds.Y), e.ForeColor)
        End Sub
        Private Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            Dim list = If(Properties.DataSource Is Nothing, Nothing, ListBindingHelper.GetList(Properties.DataSource))
            If _boundList IsNot list Then
                If _boundList IsNot Nothing Then RemoveHandler _boundList.ListChanged, AddressOf ListChanged
                _boundList = TryCast(list, IBindingList)
                If _boundList IsNot Nothing Then AddHandler _boundList.ListChanged, AddressOf ListChanged
            End If
            Fill()
        End Sub
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            Fill()
        End Sub
        Private Sub Fill()
            Dim list = TryCast(If(Properties.DataSource Is Nothing, Nothing, ListBindingHelper.GetList(Properties.DataSource)), IList)
            If list Is Nothing Then Return
            Dim props = ListBindingHelper.GetListItemProperties(list)
            Dim dp = If(Properties.DisplayMember = "", Nothing, props.Find(Properties.DisplayMember, True))
            Dim vp = If(Properties.ValueMember = "", Nothing, props.Find(Properties.ValueMember, True))
            Properties.Items.Clear()
            For Each row In list
                Properties.Items.Add(New CheckedListBoxItem(If(vp Is Nothing, row, vp.GetValue(row)), Convert.ToString(If(dp Is Nothing, row, dp.GetValue(row)))))
            Next
            Items.Clear()
            Items.AddRange(Properties.Items.ToArray())
            EditValue = _editValue
        End Sub
    End Class

    ' A date picker; EditValue is Nothing (shown blank) or the chosen date.
    Public Class DateEdit
        Inherits DateTimePicker
        Private _empty As Boolean = True
        Public Sub New()
            Format = DateTimePickerFormat.Custom
            CustomFormat = " "
        End Sub
        ''' <summary>
        ''' The picker never registers as owner of these properties, so nothing changed in them
        ''' reaches it; in DevExpress the repository settings, such as the display format and
        ''' read-only state, apply to the editor.
        ''' </summary>
        Public ReadOnly Property Properties As New RepositoryItemDateEdit
        Public Property StyleController As IStyleController
        Public Property EditValue As Object
            Get
                Return If(_empty, Nothing, CType(Value, Object))
            End Get
            Set(v As Object)
                If IsEmpty(v) Then
                    _empty = True
                    CustomFormat = " "
                    RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                Else
                    DateTime = CDate(v)
                End If
            End Set
        End Property
        ''' <summary>
        ''' While the edit is empty, this still returns the picker's Value, which DateTimePicker
        ''' starts at the current date; DevExpress returns DateTime.MinValue for an empty DateEdit.
        ''' </summary>
        Public Property DateTime As Date
            Get
                Return Value
            End Get
            Set(v As Date)
                Dim wasEmpty = _empty
                _empty = False
                CustomFormat = Nothing
                Format = DateTimePickerFormat.Short
                If Value = v AndAlso wasEmpty Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
                Value = v
            End Set
        End Property
        Public Event EditValueChanged As EventHandler
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If _empty Then
                _empty = False
                Format = DateTimePickerFormat.Short
            End If
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, e)
        End Sub
    End Class

    ' Shows an image; EditValue is the image as bytes.
    Public Class PictureEdit
        Inherits PictureBox
        Implements IPropertiesOwner
        Public Sub New()
            Properties.Owner = Me
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemPictureEdit
        ''' <summary>
        ''' Reads back the image re-encoded as PNG bytes whatever was set, so an Image set here also
        ''' comes back as bytes; DevExpress returns the object that was set, so a byte array in
        ''' another format keeps its bytes.
        ''' </summary>
        Public Property EditValue As Object
            Get
                If Image Is Nothing Then Return Nothing
                Using ms As New IO.MemoryStream()
                    Image.Save(ms, Imaging.ImageFormat.Png)
                    Return ms.ToArray()
                End Using
            End Get
            Set(value As Object)
                If TypeOf value Is Byte() AndAlso DirectCast(value, Byte()).Length > 0 Then
                    Image = Image.FromStream(New IO.MemoryStream(DirectCast(value, Byte())))
                Else
                    Image = TryCast(value, Image)
                End If
            End Set
        End Property
        Private Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            ' Zoom and Squeeze both become Zoom, which also enlarges a small image; in DevExpress,
            ' Squeeze shows an image at its own size when it fits and only shrinks a larger one.
            SizeMode = If(Properties.SizeMode = PictureSizeMode.Stretch, PictureBoxSizeMode.StretchImage,
                          If(Properties.SizeMode = PictureSizeMode.Clip, PictureBoxSizeMode.Normal, PictureBoxSizeMode.Zoom))
        End Sub
    End Class

    ' A progress bar; Position (= EditValue) stays within Properties.Minimum..Maximum.
    Public Class ProgressBarControl
        Inherits ProgressBar
        Implements IPropertiesOwner
        Public Sub New()
            Properties.Owner = Me
        End Sub
        Public ReadOnly Property Properties As New RepositoryItemProgressBar
        Public Property StyleController As IStyleController
        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                Value = Math.Max(Minimum, Math.Min(Maximum, v))
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return Position
            End Get
            Set(v As Object)
                Position = If(IsEmpty(v), 0, CInt(v))
            End Set
        End Property
        Private Sub PropertiesChanged() Implements IPropertiesOwner.PropertiesChanged
            Minimum = Properties.Minimum
            Maximum = Math.Max(Properties.Minimum, Properties.Maximum)
        End Sub
    End Class

    ' File and folder dialogs: the WinForms dialogs behind a component.
    Public Class XtraOpenFileDialog
        Inherits Component
        Private ReadOnly dlg As New OpenFileDialog
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property FileName As String
            Get
                Return dlg.FileName
            End Get
            Set(value As String)
                dlg.FileName = value
            End Set
        End Property
        Public Property Filter As String
            Get
                Return dlg.Filter
            End Get
            Set(value As String)
                dlg.Filter = value
            End Set
        End Property
        Public Property InitialDirectory As String
            Get
                Return dlg.InitialDirectory
            End Get
            Set(value As String)
                dlg.InitialDirectory = value
            End Set
        End Property
        Public Function ShowDialog() As DialogResult
            Return dlg.ShowDialog()
        End Function
        Public Function OpenFile() As IO.Stream
            Return dlg.OpenFile()
        End Function
    End Class

    Public Class XtraSaveFileDialog
        Inherits Component
        Private ReadOnly dlg As New SaveFileDialog
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Function OpenFile() As IO.Stream
            Return dlg.OpenFile()
        End Function
        Public Property FileName As String
            Get
                Return dlg.FileName
            End Get
            Set(value As String)
                dlg.FileName = value
            End Set
        End Property
        Public Property Filter As String
            Get
                Return dlg.Filter
            End Get
            Set(value As String)
                dlg.Filter = value
            End Set
        End Property
        Public Function ShowDialog() As DialogResult
            Return dlg.ShowDialog()
        End Function
    End Class

    Public Class XtraFolderBrowserDialog
        Inherits Component
        Private ReadOnly dlg As New FolderBrowserDialog
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property SelectedPath As String
            Get
                Return dlg.SelectedPath
            End Get
            Set(value As String)
                dlg.SelectedPath = value
            End Set
        End Property
        Public Function ShowDialog() As DialogResult
            Return dlg.ShowDialog()
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraEditors.ViewInfo
    ' How a grid cell's editor is drawn; the grid hands it to its CustomDrawCell handlers.
    Public Class BaseEditViewInfo
    End Class
    Public Class ProgressBarObjectInfoArgs
        Public Property StartColor As Color
        Public Property EndColor As Color
    End Class
    Public Class ProgressBarViewInfo
        Inherits BaseEditViewInfo
        Public ReadOnly Property ProgressInfo As New ProgressBarObjectInfoArgs
    End Class
End Namespace

Namespace DevExpress.XtraDataLayout
    ''' <summary>
    ''' Only a LayoutControl here, with no DataSource; the DevExpress DataLayoutControl can generate
    ''' its layout items from the fields of a bound data source.
    ''' </summary>
    Public Class DataLayoutControl
        Inherits XtraLayout.LayoutControl
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public NotInheritable Class DXSkinColors
        Private Sub New()
        End Sub
        Public NotInheritable Class FillColors
            Private Sub New()
            End Sub
            ''' <summary>
            ''' A fixed colour in this stub; in DevExpress, the fill colours come from the active
            ''' skin.
            ''' </summary>
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(247, 200, 76)
        End Class
    End Class
    Public Class UserLookAndFeel
        Implements Skins.ISkinProvider
    End Class
End Namespace
