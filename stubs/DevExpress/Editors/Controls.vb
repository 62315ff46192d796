' Stand-in for DevExpress.XtraEditors.Controls: editor buttons, lookup columns, list items, event arguments and option enums.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Delete
        Glyph
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum StyleIndeterminate
        [Default]
        Inactive
        Grayed
        Unchecked
    End Enum
    Public Enum CheckBoxStyle
        [Default]
        SvgCheckBox1
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        Squeeze
    End Enum
    Public Enum CameraMenuItemVisibility
        Auto
        Always
        Never
    End Enum
    Public Enum ProgressViewStyle
        [Default]
        Broken
        Solid
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        Public Property Kind As ButtonPredefines
    End Class
    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName
            Me.Caption = caption
        End Sub
        ''' <summary>
        ''' allowSort is accepted but dropped, since this stub has no AllowSort property; the
        ''' DevExpress LookUpColumnInfo keeps it and uses it to decide whether the user may sort the
        ''' drop-down by that column.
        ''' </summary>
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment, sortOrder As Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption)
            Me.Width = width
            Me.FormatType = formatType
            Me.FormatString = formatString
            Me.Visible = visible
            Me.Alignment = alignment
            Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As Data.ColumnSortOrder
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
    End Class
    Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)
        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ' Items of a ComboBoxEdit; the owner's list follows every change.
    Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)
        Private ReadOnly owner As Repository.RepositoryItemComboBox
        Friend Sub New(owner As Repository.RepositoryItemComboBox)
            Me.owner = owner
        End Sub
        Public Sub AddRange(items As Object())
            For Each i In items
                MyBase.InsertItem(Count, i)
            Next
            owner.ItemsChanged()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            owner.ItemsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            owner.ItemsChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            owner.ItemsChanged()
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As Object)
            MyBase.SetItem(index, item)
            owner.ItemsChanged()
        End Sub
    End Class

    ' An entry of an ImageComboBoxEdit: shows Description, stands for Value.
    Public Class ImageComboBoxItem
        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
    Public Class ImageComboBoxItemCollection
        Inherits ComboBoxItemCollection
        Friend Sub New(owner As Repository.RepositoryItemComboBox)
            MyBase.New(owner)
        End Sub
        Public Overloads Sub AddRange(items As ImageComboBoxItem())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class CheckedListBoxItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property CheckState As CheckState
        Public Overrides Function ToString() As String
            Return If(Description, If(Value, "").ToString())
        End Function
    End Class
    Public Class CheckedListBoxItemCollection
        Inherits Collection(Of CheckedListBoxItem)
        Public Sub AddRange(items As CheckedListBoxItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)
    Public Class ChangingEventArgs
        Inherits ComponentModel.CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)
    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, displayText As String)
            Me.Value = value
            Me.DisplayText = displayText
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
End Namespace
