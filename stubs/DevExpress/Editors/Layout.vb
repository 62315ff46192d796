' Stand-in for DevExpress.XtraLayout: a LayoutControl is a Panel (the designer already places its controls);
' its items keep what the designer sets, scale with the form as its controls do, hide their control when made
' invisible, and their captions are painted.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
    End Enum
    Public Structure Padding
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
    End Structure
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        SupportVertAlignment
        Custom
    End Enum
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum
    Public Enum SimpleLabelAutoSizeMode
        [Default]
        None
        Vertical
        Horizontal
    End Enum

    Public Class OptionsPrintItem
        Public Property AppearanceItemText As New AppearanceObject
    End Class
    Public Class OptionsToolTip
        Public Property AllowHtmlString As DefaultBoolean = DefaultBoolean.Default
    End Class

    Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public Property CustomizationFormText As String = ""
        Public Property Location As Point
        Public Property Size As Size
        ''' <summary>
        ''' MinSize, MaxSize and SizeConstraintsType are only stored in this stub and never limit an
        ''' item's size, while in DevExpress Custom constraints bound how far the layout may shrink
        ''' or grow the item.
        ''' </summary>
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        Public Property TextLocation As Locations
        Public Property TextAlignMode As TextAlignModeItem
        Public Property Padding As Utils.Padding
        Public Property Spacing As Utils.Padding
        Public Property AllowHotTrack As Boolean = True
        Public Property StartNewLine As Boolean
        Public Property AllowHtmlStringInCaption As Boolean
        Public Property AppearanceItemCaption As New AppearanceObject
        Public Property AppearanceItemCaptionDisabled As New AppearanceObject
        Public Property OptionsPrint As New OptionsPrintItem
        Public Property OptionsToolTip As New OptionsToolTip
        Public ReadOnly Property Width As Integer
            Get
                Return Size.Width
            End Get
        End Property
        Private _visibility As Utils.LayoutVisibility
        Public Property Visibility As Utils.LayoutVisibility
            Get
                Return _visibility
            End Get
            Set(value As Utils.LayoutVisibility)
                _visibility = value
                OnVisibilityChanged()
            End Set
        End Property
        Protected Overridable Sub OnVisibilityChanged()
        End Sub
        ''' <summary>
        ''' This stub never raises Click, while DevExpress raises it when the user clicks the item.
        ''' </summary>
        Public Event Click As EventHandler
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' Holds one control; Visibility Never hides it.
    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private _control As Control
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                OnVisibilityChanged()
            End Set
        End Property
        Public ReadOnly Property ControlName As String
            Get
                Return _control?.Name
            End Get
        End Property
        Public Property ControlAlignment As ContentAlignment
        Protected Overrides Sub OnVisibilityChanged()
            If _control Is Nothing Then Return
            _control.Visible = Visibility <> Utils.LayoutVisibility.Never
            _control.Parent?.Invalidate()
        End Sub
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
    End Class
    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
        Public Property AutoSizeMode As SimpleLabelAutoSizeMode
    End Class

    Public Class LayoutItemCollection
        Inherits Collection(Of BaseLayoutItem)
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Public ReadOnly Property Items As New LayoutItemCollection
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean = DefaultBoolean.Default
        Friend Iterator Function AllItems() As IEnumerable(Of BaseLayoutItem)
            For Each i In Items
                Yield i
                If TypeOf i Is LayoutControlGroup Then
                    For Each j In DirectCast(i, LayoutControlGroup).AllItems()
                        Yield j
                    Next
                End If
            Next
        End Function
    End Class

    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class

    ' A Panel holding the controls where the designer placed them; it paints the captions of its items.
    Public Class LayoutControl
        Inherits Panel
        Implements IStyleController, ISupportInitialize
        Public Shared Property AllowCustomizationDefaultValue As Boolean = True
        Public Sub New()
            DoubleBuffered = True
        End Sub
        Public Property Root As New LayoutControlGroup
        ''' <summary>
        ''' Only stored in this stub, so no customization menu or form opens at run time, unlike
        ''' DevExpress, where it lets the user rearrange the layout.
        ''' </summary>
        Public Property AllowCustomization As Boolean = AllowCustomizationDefaultValue
        Public Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property Items As List(Of BaseLayoutItem)
            Get
                Return Root.AllItems().ToList()
            End Get
        End Property
        ' A form shown at another font or DPI than its designer's scales its controls; the items scale with them,
        ' and so do the minimum and maximum sizes of the controls they hold (which Mono's scaling leaves as designed).
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            MyBase.ScaleControl(factor, specified)
            For Each c As Control In Controls
                c.MinimumSize = New Size(CInt(c.MinimumSize.Width * factor.Width), CInt(c.MinimumSize.Height * factor.Height))
                c.MaximumSize = New Size(CInt(c.MaximumSize.Width * factor.Width), CInt(c.MaximumSize.Height * factor.Height))
            Next
            For Each item In Items
                item.Location = New Point(CInt(item.Location.X * factor.Width), CInt(item.Location.Y * factor.Height))
                item.Size = New Size(CInt(item.Size.Width * factor.Width), CInt(item.Size.Height * factor.Height))
                item.TextSize = New Size(CInt(item.TextSize.Width * factor.Width), CInt(item.TextSize.Height * factor.Height))
            Next
        End Sub
        Public Function GetItemByControl(c As Control) As LayoutControlItem
            Return Items.OfType(Of LayoutControlItem)().FirstOrDefault(Function(i) i.Control Is c)
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each item In Items
                If Not item.TextVisible OrElse item.Visibility = Utils.LayoutVisibility.Never OrElse String.IsNullOrEmpty(item.Text) Then Continue For
                If TypeOf item Is LayoutControlGroup OrElse TypeOf item Is EmptySpaceItem OrElse TypeOf item Is SplitterItem Then Continue For
                Dim f = If(item.AppearanceItemCaption.Options.UseFont, item.AppearanceItemCaption.Font, Font)
                Dim r As Rectangle
                Dim ci = TryCast(item, LayoutControlItem)
                If ci IsNot Nothing AndAlso ci.Control IsNot Nothing Then
                    If Not ci.Control.Visible Then Continue For
                    Dim c = ci.Control.Bounds
                    If item.TextLocation = Locations.Top Then
                        r = New Rectangle(c.Left, c.Top - f.Height - 2, c.Width, f.Height + 2)
                    Else
                        Dim w = Math.Max(item.TextSize.Width, TextRenderer.MeasureText(item.Text, f).Width)
                        r = New Rectangle(Math.Max(0, c.Left - w - 4), c.Top, Math.Min(w, c.Left), c.Height)
                    End If
                Else
                    r = New Rectangle(item.Location + New Size(2, 2), item.Size - New Size(4, 4))
                End If
                TextRenderer.DrawText(e.Graphics, item.Text, f, r, ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
        ''' <summary>
        ''' Empty in this stub, while in DevExpress the BeginInit and EndInit pair holds back layout
        ''' updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
