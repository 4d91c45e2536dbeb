' Stand-in for the Visual Basic PowerPacks shapes (Microsoft.VisualBasic.PowerPacks), which can't be
' had here: only the members that Peggotty calls. A ShapeContainer draws its shapes; a solid oval is
' drawn filled.
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' There are only two values here, while the PowerPacks FillStyle also has hatch patterns.
    ''' </summary>
    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    Public MustInherit Class Shape
        Friend Container As ShapeContainer
        Private _location As Point
        Private _size As Size
        Private _visible As Boolean = True

        Public Property Name As String

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(ByVal value As Point)
                _location = value
                Redraw()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(ByVal value As Size)
                _size = value
                Redraw()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                Redraw()
            End Set
        End Property

        Public Sub SetBounds(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer)
            _location = New Point(x, y)
            _size = New Size(width, height)
            Redraw()
        End Sub

        Private Sub Redraw()
            If Container IsNot Nothing Then Container.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class OvalShape
        Inherits Shape

        Public Property FillStyle As FillStyle

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Dim bounds As New Rectangle(Location, Size)
            ' The oval is always black here, while the PowerPacks OvalShape fills with its
            ' FillColor and outlines with its BorderColor, neither of which this stub has.
            If FillStyle = FillStyle.Solid Then g.FillEllipse(Brushes.Black, bounds)
            g.DrawEllipse(Pens.Black, bounds)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(ByVal owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Overloads Sub AddRange(ByVal shapes() As Shape)
            For Each s As Shape In shapes
                s.Container = _owner
            Next
            MyBase.AddRange(shapes)
            _owner.Invalidate()
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.AntiAlias
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
