' Stand-in for the Visual Basic PowerPacks shapes, which no package registry serves: only the
' members that the dashboard calls. A ShapeContainer is a control that covers its parent and
' paints the rectangles put in it; a RectangleShape is drawn by its container, outlined, and
' filled with FillColor when its FillStyle is Solid.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' This stub has only two fill styles, while the PowerPacks FillStyle enum also offers hatch
    ''' patterns such as Horizontal, Vertical and Cross.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    Public Class ShapeContainer
        Inherits Control

        Friend ReadOnly Shapes As New List(Of RectangleShape)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.Transparent
            Dock = DockStyle.Fill
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each shape In Shapes
                If shape.Visible Then
                    Dim box As New Rectangle(shape.Left, shape.Top, Math.Max(shape.Width, 0), Math.Max(shape.Height, 0))
                    If shape.FillStyle = FillStyle.Solid Then
                        Using brush As New SolidBrush(shape.FillColor)
                            e.Graphics.FillRectangle(brush, box)
                        End Using
                    End If
                    ' The border is always a one-pixel black line here, whereas PowerPacks takes
                    ' it from the shape's BorderColor, BorderWidth and BorderStyle.
                    e.Graphics.DrawRectangle(Pens.Black, box)
                End If
            Next
        End Sub
    End Class

    Public Class RectangleShape
        Private _parent As ShapeContainer
        Private _left, _top, _width, _height As Integer
        Private _visible As Boolean = True
        Private _backColor As Color = Color.Transparent
        Private _fillColor As Color = Color.Black
        Private _fillStyle As FillStyle = FillStyle.Transparent

        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                If _parent IsNot Nothing Then
                    _parent.Shapes.Remove(Me)
                    _parent.Invalidate()
                End If
                _parent = value
                If _parent IsNot Nothing Then _parent.Shapes.Add(Me)
                Changed()
            End Set
        End Property

        Public Property Left As Integer
            Get
                Return _left
            End Get
            Set(value As Integer)
                _left = value
                Changed()
            End Set
        End Property

        Public Property Top As Integer
            Get
                Return _top
            End Get
            Set(value As Integer)
                _top = value
                Changed()
            End Set
        End Property

        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value
                Changed()
            End Set
        End Property

        Public Property Height As Integer
            Get
                Return _height
            End Get
            Set(value As Integer)
                _height = value
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                ' BackColor only triggers a repaint in this stub and is never drawn, unlike
                ' PowerPacks, which paints it when BackStyle is Opaque.
                _backColor = value
                Changed()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return _fillColor
            End Get
            Set(value As Color)
                _fillColor = value
                Changed()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return _fillStyle
            End Get
            Set(value As FillStyle)
                _fillStyle = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If _parent IsNot Nothing Then _parent.Invalidate()
        End Sub
    End Class

End Namespace
