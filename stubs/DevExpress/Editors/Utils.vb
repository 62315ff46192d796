' Stand-in for DevExpress.Utils (appearance, alignment, images, SVG images, drawing cache, behaviours): plain values the designers set.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x
            Me.Y = y
        End Sub
    End Structure

    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        ''' <summary>
        ''' FormatString is applied whenever it is set, and FormatType is ignored, whereas
        ''' DevExpress applies the format only when FormatType is not None. For example, 42 with
        ''' FormatString "D4" gives "0042" here even when FormatType is None.
        ''' </summary>
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then Return DirectCast(value, IFormattable).ToString(FormatString, Nothing)
            Return value.ToString()
        End Function
    End Class

    ' Mouse data of a click or double click on a DevExpress control.
    Public Class DXMouseEventArgs
        Inherits MouseEventArgs
        Public Sub New(button As MouseButtons, clicks As Integer, x As Integer, y As Integer, delta As Integer)
            MyBase.New(button, clicks, x, y, delta)
        End Sub
        Public Property Handled As Boolean
    End Class

    Public Class HyperlinkClickEventArgs
        Inherits EventArgs
        Public Property Link As String
        Public Property Text As String
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        ''' <summary>
        ''' Only Character and EllipsisCharacter trimming reach the StringFormat, while Word,
        ''' EllipsisWord and EllipsisPath keep the StringFormat default; DevExpress maps each of
        ''' them. Default alignments become Near horizontally and Center vertically.
        ''' </summary>
        Public Function GetStringFormat() As StringFormat
            Dim f As New StringFormat()
            f.Alignment = If(HAlignment = HorzAlignment.Center, StringAlignment.Center, If(HAlignment = HorzAlignment.Far, StringAlignment.Far, StringAlignment.Near))
            f.LineAlignment = If(VAlignment = VertAlignment.Top, StringAlignment.Near, If(VAlignment = VertAlignment.Bottom, StringAlignment.Far, StringAlignment.Center))
            If WordWrap = WordWrap.NoWrap Then f.FormatFlags = f.FormatFlags Or StringFormatFlags.NoWrap
            If Trimming = Trimming.EllipsisCharacter Then f.Trimming = StringTrimming.EllipsisCharacter
            If Trimming = Trimming.Character Then f.Trimming = StringTrimming.Character
            Return f
        End Function
    End Class

    Public Class AppearanceObject
        Public Sub New()
        End Sub
        Public Sub New(source As AppearanceObject)
            If source Is Nothing Then Return
            _font = source.Font
            _foreColor = source.ForeColor
            _backColor = source.BackColor
            BorderColor = source.BorderColor
        End Sub
        ' Setting a value switches its Use option on and tells the control that shows it.
        Public Event Changed As EventHandler
        Private _font As Font = Control.DefaultFont
        Private _foreColor As Color = Color.Black
        Private _backColor As Color = Color.Empty
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                Options.UseFont = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value
                Options.UseForeColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                Options.UseBackColor = True
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property BackColor2 As Color = Color.Empty
        ''' <summary>
        ''' Setting BorderColor here neither turns on UseBorderColor nor raises Changed, while
        ''' DevExpress does both.
        ''' </summary>
        Public Property BorderColor As Color = Color.Empty
        Public Property Options As New AppearanceOptions
        Public Property TextOptions As New TextOptions
        Public Function GetStringFormat() As StringFormat
            Return TextOptions.GetStringFormat()
        End Function
        ''' <summary>
        ''' The cache argument is unused, and a new SolidBrush is made on each call. DevExpress
        ''' hands out a brush kept by the GraphicsCache.
        ''' </summary>
        Public Function GetForeBrush(cache As Drawing.GraphicsCache) As Brush
            Return New SolidBrush(ForeColor)
        End Function
        Public Function CalcDefaultTextSize(g As Graphics) As Size
            Return Size.Ceiling(g.MeasureString("Wg", Font))
        End Function
        Public Sub DrawBackground(cache As Drawing.GraphicsCache, bounds As Rectangle)
            If Not BackColor.IsEmpty Then cache.FillRectangle(BackColor, bounds)
        End Sub
        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle)
            DrawString(cache, text, bounds, Font, GetStringFormat())
        End Sub
        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle, font As Font, format As StringFormat)
            cache.DrawString(text, font, GetForeBrush(cache), bounds, format)
        End Sub
    End Class

    ' Holds images by index; the designers fill it from a resource stream of blank placeholders.
    Public Class ImageCollection
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property Images As New Images(Me)
        Public Property ImageSize As New Size(16, 16)
        Public Property ImageStream As ImageCollectionStreamer
    End Class
    ' The images of an ImageCollection; naming an index the collection has not got yet adds a blank image there.
    Public Class Images
        Inherits List(Of Image)
        Private ReadOnly owner As ImageCollection
        Private ReadOnly keys As New Dictionary(Of Integer, String)
        Friend Sub New(owner As ImageCollection)
            Me.owner = owner
        End Sub
        Public Sub SetKeyName(index As Integer, name As String)
            While Count <= index
                Add(New Bitmap(owner.ImageSize.Width, owner.ImageSize.Height))
            End While
            keys(index) = name
        End Sub
    End Class
    <Serializable>
    Public Class ImageCollectionStreamer
    End Class
End Namespace

Namespace DevExpress.Utils.Svg
    ' An SVG image as the designers and resources hand it over; it keeps its bytes.
    <Serializable>
    Public Class SvgImage
        Public Sub New()
        End Sub
        Public Sub New(stream As IO.Stream)
            Using ms As New IO.MemoryStream()
                stream.CopyTo(ms)
                Data = ms.ToArray()
            End Using
        End Sub
        Public Property Data As Byte() = New Byte() {}
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Public Enum ImageLayoutMode
        [Default]
        MiddleLeft
        ZoomInside
        Stretch
    End Enum

    ' Wraps the Graphics a paint event hands over.
    Public Class GraphicsCache
        Implements IDisposable
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public Sub FillRectangle(color As Color, r As Rectangle)
            Using b As New SolidBrush(color)
                Graphics.FillRectangle(b, r)
            End Using
        End Sub
        Public ReadOnly Property Paint As New Paint.XPaint
        Public Sub DrawImage(image As Image, x As Integer, y As Integer)
            Graphics.DrawImage(image, x, y)
        End Sub
        Public Sub DrawImageUnscaled(image As Image, x As Integer, y As Integer)
            Graphics.DrawImageUnscaled(image, x, y)
        End Sub
        Public Sub DrawString(text As String, font As Font, brush As Brush, r As Rectangle, format As StringFormat)
            Graphics.DrawString(text, font, brush, r, format)
        End Sub
        ''' <summary>
        ''' Does nothing in this stub. The real GraphicsCache frees the brushes and pens it has
        ''' cached.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Paint
    Public Class XPaint
        Public Sub FillRectangle(g As Graphics, brush As Brush, r As Rectangle)
            g.FillRectangle(brush, r)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.DragDrop
    Public Class DragDropEventArgs
        Inherits EventArgs
        Public Sub New(data As IDataObject)
            Me.Data = data
        End Sub
        Public ReadOnly Property Data As IDataObject
    End Class

    Public Class DragDropEvents
        Inherits Component
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Event DragDrop As EventHandler(Of DragDropEventArgs)
        Friend Sub RaiseDragDrop(sender As Object, e As DragDropEventArgs)
            RaiseEvent DragDrop(sender, e)
        End Sub
    End Class

    Public Class DragDropBehavior
        Inherits Behaviors.Behavior
        Friend Events As DragDropEvents
        ''' <summary>
        ''' Only events is kept. sourceType, allowDrag, allowDrop and the indicator and preview
        ''' flags are ignored, whereas DevExpress sets up dragging and dropping from them.
        ''' </summary>
        Public Shared Function Create(sourceType As Type, allowDrag As Boolean, allowDrop As Boolean, insertIndicatorVisible As Boolean, previewVisible As Boolean, events As DragDropEvents) As DragDropBehavior
            Return New DragDropBehavior With {.Events = events}
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Behaviors
    Public Class Behavior
    End Class
    ' Attaches behaviours (drag and drop) to controls; here it only keeps them.
    Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly list As New Dictionary(Of Object, Behavior())
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ' A drag-and-drop behaviour lets its target take drops and passes them to its DragDropEvents.
        Public Sub SetBehaviors(target As Object, behaviors As Behavior())
            list(target) = behaviors
            Dim c = TryCast(target, Control)
            If c Is Nothing Then Return
            For Each b In behaviors.OfType(Of DragDrop.DragDropBehavior)()
                Dim events = b.Events
                c.AllowDrop = True
                AddHandler c.DragDrop, Sub(s, e) events.RaiseDragDrop(s, New DragDrop.DragDropEventArgs(e.Data))
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
