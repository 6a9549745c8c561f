' Stand-in for the Visual Basic PowerPacks shapes, which no package registry serves. It holds only
' what MadFoton2 uses: the LED, an OvalShape painted in its FillColor inside a ShapeContainer.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum FillStyle
        Transparent
        Solid
    End Enum

    Public Enum FillGradientStyle
        None
        ForwardDiagonal
    End Enum

    Public MustInherit Class Shape
        Private FillColorValue As Color = Color.Transparent

        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property BackColor As Color
        Public Property BorderWidth As Integer = 1
        Public Property FillStyle As FillStyle
        Public Property FillGradientStyle As FillGradientStyle
        Public Property Parent As ShapeContainer

        ''' <summary>
        ''' A new colour repaints the container, so the LED changes as soon as the form paints.
        ''' </summary>
        Public Property FillColor As Color
            Get
                Return FillColorValue
            End Get
            Set(value As Color)
                FillColorValue = value
                If Parent IsNot Nothing Then Parent.Invalidate()
            End Set
        End Property

        Protected Friend MustOverride Sub Paint(g As Graphics)
    End Class

    Public Class OvalShape
        Inherits Shape

        Protected Friend Overrides Sub Paint(g As Graphics)
            Using Brush As New SolidBrush(FillColor)
                g.FillEllipse(Brush, New Rectangle(Location, Size))
            End Using
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)

        Private ReadOnly Owner As ShapeContainer

        Public Sub New(Owner As ShapeContainer)
            Me.Owner = Owner
        End Sub

        Public Overloads Sub AddRange(Shapes() As Shape)
            For Each NewShape In Shapes
                NewShape.Parent = Owner
                Add(NewShape)
            Next
            Owner.Invalidate()
        End Sub
    End Class

    ''' <summary>
    ''' A see-through control that paints its shapes over its parent's background.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each Drawn In Shapes
                Drawn.Paint(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
