' Stand-in for Microsoft.VisualBasic.PowerPacks (Visual Basic Power Packs line and rectangle shapes),
' with the members the forms' designers use. The ShapeContainer is a transparent control filling its
' parent, kept at the back of the other controls, that paints its lines and (rounded) rectangles.
Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    ''' <summary>
    ''' Shapes here raise no mouse or click events, unlike Power Packs shapes, which do.
    ''' </summary>
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private _parent As ShapeContainer
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Property BorderWidth As Integer = 1
        ''' <summary>
        ''' Only stored: nothing in this stub reads Enabled, so a disabled shape draws and acts like
        ''' an enabled one, whereas in Power Packs a disabled shape stops responding to the user.
        ''' </summary>
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Anchor As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left

        Public Property Parent As ShapeContainer
            Get
                Return _parent
            End Get
            Set(value As ShapeContainer)
                If _parent Is value Then Return
                If _parent IsNot Nothing Then _parent.Shapes.Remove(Me)
                If value IsNot Nothing Then value.Shapes.Add(Me)
            End Set
        End Property

        Friend Sub SetParent(value As ShapeContainer)
            _parent = value
            Invalidate()
        End Sub

        Protected Sub Invalidate()
            If _parent IsNot Nothing Then _parent.Invalidate()
        End Sub

        Friend MustOverride Sub Draw(g As Graphics)

        ' Moves (lines) or also stretches (rectangles) the shape as its Anchor asks when the container grows by dw, dh.
        Friend MustOverride Sub Follow(dw As Integer, dh As Integer)

        ' Scales the shape with the form's automatic scaling, as the controls around it are.
        Friend MustOverride Sub Scale(f As SizeF)

        ''' <summary>
        ''' The border is always a solid pen of BorderColor and BorderWidth; Power Packs shapes also
        ''' take a BorderStyle for dashed or dotted borders, which this stub lacks.
        ''' </summary>
        Protected Function Pen() As Pen
            Return New Pen(BorderColor, BorderWidth)
        End Function
    End Class

    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(g As Graphics)
            Using p = Pen()
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub

        Friend Overrides Sub Follow(dw As Integer, dh As Integer)
            If (Anchor And (AnchorStyles.Left Or AnchorStyles.Right)) = AnchorStyles.Right Then X1 += dw : X2 += dw
            If (Anchor And (AnchorStyles.Top Or AnchorStyles.Bottom)) = AnchorStyles.Bottom Then Y1 += dh : Y2 += dh
        End Sub

        Friend Overrides Sub Scale(f As SizeF)
            X1 = CInt(X1 * f.Width) : X2 = CInt(X2 * f.Width)
            Y1 = CInt(Y1 * f.Height) : Y2 = CInt(Y2 * f.Height)
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape

        Public Property Location As Point
        Public Property Size As Size
        Public Property BackColor As Color = SystemColors.Control
        Public Property BackStyle As BackStyle = BackStyle.Transparent
        Public Property CornerRadius As Integer

        ''' <summary>
        ''' The fill is only a solid BackColor when BackStyle is Opaque; the Power Packs
        ''' RectangleShape also has FillStyle, FillColor and FillGradientColor for patterned and
        ''' gradient fills, which this stub does not draw.
        ''' </summary>
        Friend Overrides Sub Draw(g As Graphics)
            Dim r As New Rectangle(Location, Size)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using path As New GraphicsPath()
                Dim d = Math.Min(CornerRadius * 2, Math.Min(r.Width, r.Height))
                If d > 0 Then
                    path.AddArc(r.X, r.Y, d, d, 180, 90)
                    path.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                    path.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                    path.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                    path.CloseFigure()
                Else
                    path.AddRectangle(r)
                End If
                If BackStyle = BackStyle.Opaque Then
                    Using b As New SolidBrush(BackColor)
                        g.FillPath(b, path)
                    End Using
                End If
                Using p = Pen()
                    g.DrawPath(p, path)
                End Using
            End Using
        End Sub

        Friend Overrides Sub Follow(dw As Integer, dh As Integer)
            Dim h = Anchor And (AnchorStyles.Left Or AnchorStyles.Right), v = Anchor And (AnchorStyles.Top Or AnchorStyles.Bottom)
            If h = AnchorStyles.Right Then Location += New Size(dw, 0)
            If h = (AnchorStyles.Left Or AnchorStyles.Right) Then Size += New Size(dw, 0)
            If v = AnchorStyles.Bottom Then Location += New Size(0, dh)
            If v = (AnchorStyles.Top Or AnchorStyles.Bottom) Then Size += New Size(0, dh)
        End Sub

        Friend Overrides Sub Scale(f As SizeF)
            Location = New Point(CInt(Location.X * f.Width), CInt(Location.Y * f.Height))
            Size = New Size(CInt(Size.Width * f.Width), CInt(Size.Height * f.Height))
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits Collection(Of Shape)

        Private ReadOnly _owner As ShapeContainer

        Friend Sub New(owner As ShapeContainer)
            _owner = owner
        End Sub

        Public Sub AddRange(shapes As Shape())
            For Each s In shapes
                Add(s)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Shape)
            If item.Parent IsNot Nothing Then item.Parent.Shapes.Remove(item)
            MyBase.InsertItem(index, item)
            item.SetParent(_owner)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Dim item = Me(index)
            MyBase.RemoveItem(index)
            item.SetParent(Nothing)
        End Sub
    End Class

    Public Class ShapeContainer
        Inherits Control

        Private _lastSize As Size
        Private _host As Control
        Private _scaling As Boolean

        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.Transparent
            Dock = DockStyle.Fill
        End Sub

        ' Kept behind the parent's other controls, also those added after it.
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If _host IsNot Nothing Then RemoveHandler _host.ControlAdded, AddressOf KeepBehind
            _host = Parent
            If _host IsNot Nothing Then AddHandler _host.ControlAdded, AddressOf KeepBehind
            KeepBehind(Me, e)
        End Sub

        Private Sub KeepBehind(sender As Object, e As EventArgs)
            If Parent IsNot Nothing Then SendToBack()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            ' Shapes are placed for the container's first size; later growth moves the anchored ones.
            If Not _lastSize.IsEmpty AndAlso Not _scaling Then
                For Each s In Shapes
                    s.Follow(Width - _lastSize.Width, Height - _lastSize.Height)
                Next
            End If
            _lastSize = Size
        End Sub

        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            _scaling = True
            MyBase.ScaleControl(factor, specified)
            _scaling = False
            For Each s In Shapes
                s.Scale(factor)
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            For Each s In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class

End Namespace
