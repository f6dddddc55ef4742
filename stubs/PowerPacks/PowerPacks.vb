' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): only the members that
' Synora calls. A ShapeContainer is a control that draws its rectangle shapes itself.
Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public Class ShapeContainer
        Inherits Control

        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Public Sub New()
            Dock = DockStyle.Fill
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each shape In Shapes.Items
                If shape.Visible Then shape.Draw(e.Graphics)
            Next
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
            If _parent IsNot Nothing Then _parent.Invalidate()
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
