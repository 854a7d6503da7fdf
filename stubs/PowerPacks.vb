' Stand-in for Microsoft.VisualBasic.PowerPacks (the line and shape controls), which can't be had here.
' Only what the designers use: a ShapeContainer added with Controls.Add, holding LineShapes and
' RectangleShapes. The container never shows itself: it draws its shapes on its parent's surface
' from the parent's Paint event, so it neither covers nor takes the clicks of the controls beside it.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks

    Public Class ShapeContainer
        Inherits Control
        Private Host As Control
        Public ReadOnly Property Shapes As ShapeCollection

        Public Sub New()
            Shapes = New ShapeCollection(Me)
            ' Held hidden for good, unlike the library's ShapeContainer, which is a visible
            ' control that paints its shapes itself and takes their mouse input.
            Visible = False
        End Sub

        ' The container stays hidden whatever the code asks; its shapes are drawn on the parent.
        Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
            MyBase.SetVisibleCore(False)
        End Sub

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            If Host IsNot Nothing Then
                RemoveHandler Host.Paint, AddressOf Host_Paint
                Host.Invalidate()
            End If
            Host = Parent
            If Host IsNot Nothing Then
                AddHandler Host.Paint, AddressOf Host_Paint
                Host.Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnLocationChanged(ByVal e As EventArgs)
            MyBase.OnLocationChanged(e)
            Redraw()
        End Sub

        Friend Sub Redraw()
            If Host IsNot Nothing Then Host.Invalidate()
        End Sub

        ' Shape coordinates are relative to the container, which sits at its Location in the parent.
        Private Sub Host_Paint(ByVal sender As Object, ByVal e As PaintEventArgs)
            Dim oState As GraphicsState = e.Graphics.Save()
            e.Graphics.TranslateTransform(Left, Top)
            For Each oShape As Shape In Shapes
                oShape.Draw(e.Graphics)
            Next
            e.Graphics.Restore(oState)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso Host IsNot Nothing Then RemoveHandler Host.Paint, AddressOf Host_Paint
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits List(Of Shape)
        Private ReadOnly Owner As ShapeContainer

        Friend Sub New(ByVal oOwner As ShapeContainer)
            Owner = oOwner
        End Sub

        ''' <summary>
        ''' Only this AddRange sets each shape's Parent and repaints. A shape put in with the Add
        ''' inherited from List gets no Parent, so it shows only at the next repaint and its later
        ''' changes repaint nothing. The library's ShapeCollection.Add also attaches the shape to
        ''' its container.
        ''' </summary>
        Public Overloads Sub AddRange(ByVal Shapes As Shape())
            For Each oShape As Shape In Shapes
                oShape.Parent = Owner
                Add(oShape)
            Next
            Owner.Redraw()
        End Sub
    End Class

    Public MustInherit Class Shape
        Private _BorderColor As Color = SystemColors.WindowText
        Private _BorderWidth As Integer = 1

        ''' <summary>
        ''' Setting Parent only stores it and doesn't add the shape to that container's Shapes,
        ''' unlike the library, where setting a shape's Parent places it in that container.
        ''' </summary>
        Public Property Parent As ShapeContainer

        Public Property Name As String = ""

        Public Property BorderColor As Color
            Get
                Return _BorderColor
            End Get
            Set(ByVal value As Color)
                _BorderColor = value
                Changed()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return _BorderWidth
            End Get
            Set(ByVal value As Integer)
                _BorderWidth = value
                Changed()
            End Set
        End Property

        Protected Sub Changed()
            If Parent IsNot Nothing Then Parent.Redraw()
        End Sub

        Protected Function NewPen() As Pen
            Return New Pen(BorderColor, Math.Max(1, BorderWidth))
        End Function

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Private _X1, _X2, _Y1, _Y2 As Integer

        Public Property X1 As Integer
            Get
                Return _X1
            End Get
            Set(ByVal value As Integer)
                _X1 = value
                Changed()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _X2
            End Get
            Set(ByVal value As Integer)
                _X2 = value
                Changed()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _Y1
            End Get
            Set(ByVal value As Integer)
                _Y1 = value
                Changed()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _Y2
            End Get
            Set(ByVal value As Integer)
                _Y2 = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using oPen As Pen = NewPen()
                g.DrawLine(oPen, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    ' An outline only: its inside stays transparent, as the designers leave it.
    Public Class RectangleShape
        Inherits Shape
        Private _Location As Point
        Private _Size As New Size(75, 23)
        Private _CornerRadius As Integer

        Public Property Location As Point
            Get
                Return _Location
            End Get
            Set(ByVal value As Point)
                _Location = value
                Changed()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _Size
            End Get
            Set(ByVal value As Size)
                _Size = value
                Changed()
            End Set
        End Property

        Public Property CornerRadius As Integer
            Get
                Return _CornerRadius
            End Get
            Set(ByVal value As Integer)
                _CornerRadius = value
                Changed()
            End Set
        End Property

        Friend Overrides Sub Draw(ByVal g As Graphics)
            ' The border lies inside the bounds, as a control's frame does.
            Dim w As Integer = Math.Max(1, BorderWidth)
            Dim r As New RectangleF(Location.X + w / 2.0F, Location.Y + w / 2.0F, Size.Width - w, Size.Height - w)
            If r.Width <= 0 OrElse r.Height <= 0 Then Exit Sub
            Using oPen As Pen = NewPen()
                If CornerRadius <= 0 Then
                    g.DrawRectangle(oPen, r.X, r.Y, r.Width, r.Height)
                Else
                    Dim d As Single = Math.Min(2 * CornerRadius, Math.Min(r.Width, r.Height))
                    Using oPath As New GraphicsPath()
                        oPath.AddArc(r.X, r.Y, d, d, 180, 90)
                        oPath.AddArc(r.Right - d, r.Y, d, d, 270, 90)
                        oPath.AddArc(r.Right - d, r.Bottom - d, d, d, 0, 90)
                        oPath.AddArc(r.X, r.Bottom - d, d, d, 90, 90)
                        oPath.CloseFigure()
                        Dim oOldMode As SmoothingMode = g.SmoothingMode
                        g.SmoothingMode = SmoothingMode.AntiAlias
                        g.DrawPath(oPen, oPath)
                        g.SmoothingMode = oOldMode
                    End Using
                End If
            End Using
        End Sub
    End Class

End Namespace
