' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): only the members that
' Synora calls. A ShapeContainer is a control that draws its rectangle shapes on its parent.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New ShapeCollection(Me)
        Private host As Control

        ' The shapes are drawn on the parent's own surface, beneath its child controls, as Power
        ' Packs shows them. The container itself takes no room: a window over the whole parent
        ' hides the parent's controls under Mono, whatever its z-order.
        Public Sub New()
            Size = Size.Empty
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If host IsNot Nothing Then
                RemoveHandler host.Paint, AddressOf PaintShapes
                host.Invalidate()
            End If
            host = Parent
            If host IsNot Nothing Then
                AddHandler host.Paint, AddressOf PaintShapes
                host.Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            Redraw()
        End Sub

        Private Sub PaintShapes(sender As Object, e As PaintEventArgs)
            If Not Visible Then Return
            e.Graphics.TranslateTransform(Left, Top)
            For Each shape In Shapes.Items
                If shape.Visible Then shape.Draw(e.Graphics)
            Next
            e.Graphics.ResetTransform()
        End Sub

        Friend Sub Redraw()
            If host IsNot Nothing Then host.Invalidate()
        End Sub
    End Class

    Public Class ShapeCollection
        Friend ReadOnly Items As New List(Of RectangleShape)
        Private ReadOnly owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            Me.owner = owner
        End Sub

        Public Sub Add(shape As RectangleShape)
            If Items.Contains(shape) Then Return
            Items.Add(shape)
            shape.Parent = owner
        End Sub
    End Class

    Public Class RectangleShape
        Private _parent As ShapeContainer
        Private _size As Size
        Private _location As Point
        Private _cornerRadius As Integer
        Private _backStyle As BackStyle = BackStyle.Transparent
        Private _backColor As Color = SystemColors.Control
        Private _visible As Boolean = True

        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                _parent = value
                If value IsNot Nothing Then value.Shapes.Add(Me)
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(value As Size)
                _size = value
                Changed()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(value As Point)
                _location = value
                Changed()
            End Set
        End Property

        Public Property CornerRadius As Integer
            Get
                Return _cornerRadius
            End Get
            Set(value As Integer)
                _cornerRadius = value
                Changed()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return _backStyle
            End Get
            Set(value As BackStyle)
                _backStyle = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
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

        Private Sub Changed()
            If _parent IsNot Nothing Then _parent.Redraw()
        End Sub

        Friend Sub Draw(g As Graphics)
            Dim r As New Rectangle(_location, New Size(_size.Width - 1, _size.Height - 1))
            Dim d = Math.Min(_cornerRadius * 2, Math.Min(r.Width, r.Height))
            Using path As New Drawing2D.GraphicsPath()
                If d > 0 Then
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Else
                    path.AddRectangle(r)
                End If
                If _backStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(_backColor)
                        g.FillPath(b, path)
                    End Using
                End If
                g.DrawPath(SystemPens.WindowText, path)
            End Using
        End Sub
    End Class
End Namespace
