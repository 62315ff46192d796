' Stand-in for DevExpress.XtraEditors.Repository: the settings ("Properties") an editor or a grid column's editor carries.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    ' An editor this item belongs to re-reads its settings when they change.
    Friend Interface IPropertiesOwner
        Sub PropertiesChanged()
    End Interface

    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>
        ''' Both do nothing in this stub, so setters called between BeginInit and EndInit reach the
        ''' owner at once. In DevExpress, changes made between the two are held back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend Owner As IPropertiesOwner
        Protected Sub Changed()
            If Owner IsNot Nothing Then Owner.PropertiesChanged()
        End Sub
        Public Property Name As String = ""
        ''' <summary>
        ''' AutoHeight, BorderStyle, Appearance and the other auto-properties never call Changed in
        ''' this stub. In DevExpress, changing a repository item's settings updates the editors that
        ''' use it.
        ''' </summary>
        Public Property AutoHeight As Boolean = True
        Public Property AccessibleRole As AccessibleRole
        Public Property AllowFocused As Boolean = True
        Public Property AllowHtmlDraw As DefaultBoolean = DefaultBoolean.Default
        Public Property BorderStyle As BorderStyles = BorderStyles.Default
        Public Property Appearance As New AppearanceObject
        Public Property DisplayFormat As New FormatInfo
        Public Property EditFormat As New FormatInfo
        Private _readOnly As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value
                Changed()
            End Set
        End Property
        Private _nullText As String = ""
        Public Property NullText As String
            Get
                Return _nullText
            End Get
            Set(value As String)
                _nullText = value
                Changed()
            End Set
        End Property

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        ' Called by the editor (or a grid's in-place editor) that shows this item.
        Public Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            RaiseEvent EditValueChanged(sender, e)
        End Sub
        Public Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            RaiseEvent EditValueChanging(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _passwordChar As Char
        Public Property PasswordChar As Char
            Get
                Return _passwordChar
            End Get
            Set(value As Char)
                _passwordChar = value
                Changed()
            End Set
        End Property
        Private _maxLength As Integer
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value
                Changed()
            End Set
        End Property
        ''' <summary>
        ''' This stub only stores the value. In DevExpress, True makes pressing Enter validate the
        ''' editor's value.
        ''' </summary>
        Public Property ValidateOnEnterKey As Boolean
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Private _textEditStyle As TextEditStyles
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As TextEditStyles)
                _textEditStyle = value
                Changed()
            End Set
        End Property
    End Class

    Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        ''' <summary>
        ''' This stub never opens a popup, so these drop-down settings are only stored and have no
        ''' effect. In DevExpress they shape the drop-down.
        ''' </summary>
        Public Property PopupSizeable As Boolean = True
        Public Property PopupFormMinSize As Size
        Public Property ShowPopupCloseButton As Boolean = True
        Public Property ShowSizeGrip As Boolean = True
        Public Property ShowButtons As Boolean = True
        Public Property AppearanceDropDown As New AppearanceObject
        Public Property DropDownRows As Integer = 7
    End Class

    Public Class RepositoryItemMemoExEdit
        Inherits RepositoryItemPopupBase
    End Class
    Public Class RepositoryItemImageEdit
        Inherits RepositoryItemPopupBase
    End Class
    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemPopupBase
    End Class
    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemPopupBase
    End Class

    ' A drop-down gallery editor of the spreadsheet ribbon; the gallery only keeps what the designer sets.
    Public Class RepositoryItemPopupGalleryEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Gallery As New PopupGallery
    End Class
    Public Class PopupGallery
        Public ReadOnly Property Groups As New List(Of Object)
        Public Property AllowFilter As Boolean = True
        Public Property AutoFitColumns As Boolean = True
        Public Property ColumnCount As Integer
        Public Property RowCount As Integer
        Public Property FixedImageSize As Boolean = True
        Public Property ItemImageLayout As Utils.Drawing.ImageLayoutMode
        Public Property ItemImageLocation As Locations
        Public Property ShowGroupCaption As Boolean = True
        Public Property ShowItemText As Boolean
        ' A DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar value.
        Public Property ShowScrollBar As Object
        Public Property StretchItems As Boolean
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection(Me)
        Friend Sub ItemsChanged()
            Changed()
        End Sub
    End Class

    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Public Shadows ReadOnly Property Items As New ImageComboBoxItemCollection(Me)
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Items As New CheckedListBoxItemCollection
    End Class

    ' Lists DisplayMember of DataSource's rows; the editor's value is ValueMember of the chosen row.
    Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Changed()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = value
                Changed()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = value
                Changed()
            End Set
        End Property
        Public Property PopupFilterMode As PopupFilterMode
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Property ShowHeader As Boolean = True
        Public Property AppearanceDropDownHeader As New AppearanceObject
        ' Makes one column per field of the data source.
        Public Sub PopulateColumns()
            Columns.Clear()
            Dim props = ListBindingHelper.GetListItemProperties(DataSource)
            For Each p As PropertyDescriptor In props
                Columns.Add(New LookUpColumnInfo(p.Name, p.Name))
            Next
        End Sub
    End Class

    Public Class RepositoryItemTreeListLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        ' The tree shown as drop-down (a DevExpress.XtraTreeList.TreeList).
        Public Property TreeList As Control
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value
                Changed()
            End Set
        End Property
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property NullStyle As StyleIndeterminate = StyleIndeterminate.Grayed
        Public Property CheckBoxOptions As New CheckBoxOptions
    End Class
    Public Class CheckBoxOptions
        Public Property Style As CheckBoxStyle
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property ShowCameraMenuItem As CameraMenuItemVisibility
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Private _minimum As Integer
        Private _maximum As Integer = 100
        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(value As Integer)
                _minimum = value
                Changed()
            End Set
        End Property
        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                _maximum = value
                Changed()
            End Set
        End Property
        Public Property ShowTitle As Boolean
        Public Property StartColor As Color
        Public Property EndColor As Color
        Public Property ProgressViewStyle As ProgressViewStyle
    End Class
End Namespace
