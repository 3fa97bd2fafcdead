' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): the shape controls the
' designers place. A ShapeContainer is a transparent panel that draws its shapes; each shape
' draws itself with its fill, back and border colours.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public Enum BackStyle
        Transparent = 0
        Opaque = 1
    End Enum

    Public Enum FillStyle
        Transparent = 0
        Solid = 1
    End Enum

    Public Class ShapeContainer
        Inherits UserControl

        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Public Sub New()
            Dock = DockStyle.Fill
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides ReadOnly Property CreateParams As CreateParams
            Get
                Dim cp = MyBase.CreateParams
                cp.ExStyle = cp.ExStyle Or &H20 ' WS_EX_TRANSPARENT
                Return cp
            End Get
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub

        ' Clicks that hit no shape reach the control under the container.
        Protected Overrides Sub WndProc(ByRef m As Message)
            Const WM_NCHITTEST = &H84
            If m.Msg = WM_NCHITTEST Then
                Dim p = PointToClient(New Point(m.LParam.ToInt32 And &HFFFF, m.LParam.ToInt32 >> 16))
                If Not Shapes.Cast(Of Shape).Any(Function(s) s.Visible AndAlso s.Bounds.Contains(p)) Then
                    m.Result = New IntPtr(-1) ' HTTRANSPARENT
                    Return
                End If
            End If
            MyBase.WndProc(m)
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.CollectionBase
        Private ReadOnly owner As ShapeContainer

        Public Sub New(container As ShapeContainer)
            owner = container
        End Sub

        Public Sub Add(s As Shape)
            s.Parent = owner
        End Sub

        Public Sub AddRange(items As Shape())
            For Each s In items
                Add(s)
            Next
        End Sub

        Friend Sub Attach(s As Shape)
            If Not List.Contains(s) Then List.Add(s)
        End Sub

        Friend Sub Detach(s As Shape)
            List.Remove(s)
        End Sub
    End Class

    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        Private container As ShapeContainer
        Private fVisible As Boolean = True
        Private fBackColor As Color = SystemColors.Control
        Private fFillColor As Color = Color.Black
        Private fBorderColor As Color = SystemColors.WindowText
        Private fBackStyle As BackStyle = BackStyle.Transparent
        Private fFillStyle As FillStyle = FillStyle.Transparent
        Private fBorderWidth As Integer = 1
        Private fBounds As Rectangle

        Public Property Name As String

        Public Property Parent As ShapeContainer
            Get
                Return container
            End Get
            Set(value As ShapeContainer)
                If container IsNot Nothing Then container.Shapes.Detach(Me)
                container = value
                If container IsNot Nothing Then container.Shapes.Attach(Me)
                Refresh()
            End Set
        End Property

        Public Property Location As Point
            Get
                Return fBounds.Location
            End Get
            Set(value As Point)
                fBounds.Location = value
                Refresh()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return fBounds.Size
            End Get
            Set(value As Size)
                fBounds.Size = value
                Refresh()
            End Set
        End Property

        Public ReadOnly Property Bounds As Rectangle
            Get
                Return fBounds
            End Get
        End Property

        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                Refresh()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return fBackColor
            End Get
            Set(value As Color)
                fBackColor = value
                Refresh()
            End Set
        End Property

        Public Property FillColor As Color
            Get
                Return fFillColor
            End Get
            Set(value As Color)
                fFillColor = value
                Refresh()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return fBorderColor
            End Get
            Set(value As Color)
                fBorderColor = value
                Refresh()
            End Set
        End Property

        Public Property BackStyle As BackStyle
            Get
                Return fBackStyle
            End Get
            Set(value As BackStyle)
                fBackStyle = value
                Refresh()
            End Set
        End Property

        Public Property FillStyle As FillStyle
            Get
                Return fFillStyle
            End Get
            Set(value As FillStyle)
                fFillStyle = value
                Refresh()
            End Set
        End Property

        Public Property BorderWidth As Integer
            Get
                Return fBorderWidth
            End Get
            Set(value As Integer)
                fBorderWidth = value
                Refresh()
            End Set
        End Property

        ''' <summary>
        ''' In this stub Refresh only invalidates the whole container, so the shape is redrawn at
        ''' the container's next paint. In PowerPacks, Refresh also forces an immediate redraw.
        ''' </summary>
        Public Sub Refresh()
            If container IsNot Nothing Then container.Invalidate()
        End Sub

        Friend Sub Draw(g As Graphics)
            Dim r = New Rectangle(fBounds.X, fBounds.Y, Math.Max(fBounds.Width - 1, 0), Math.Max(fBounds.Height - 1, 0))
            If fBackStyle = BackStyle.Opaque Then
                Using b As New SolidBrush(fBackColor)
                    FillShape(g, b, r)
                End Using
            End If
            If fFillStyle = FillStyle.Solid Then
                Using b As New SolidBrush(fFillColor)
                    FillShape(g, b, r)
                End Using
            End If
            If fBorderWidth > 0 Then
                Using p As New Pen(fBorderColor, fBorderWidth)
                    DrawShape(g, p, r)
                End Using
            End If
        End Sub

        Protected MustOverride Sub FillShape(g As Graphics, b As Brush, r As Rectangle)
        Protected MustOverride Sub DrawShape(g As Graphics, p As Pen, r As Rectangle)
    End Class

    Public Class RectangleShape
        Inherits Shape

        Protected Overrides Sub FillShape(g As Graphics, b As Brush, r As Rectangle)
            g.FillRectangle(b, r)
        End Sub

        Protected Overrides Sub DrawShape(g As Graphics, p As Pen, r As Rectangle)
            g.DrawRectangle(p, r)
        End Sub
    End Class

    Public Class OvalShape
        Inherits Shape

        Protected Overrides Sub FillShape(g As Graphics, b As Brush, r As Rectangle)
            g.FillEllipse(b, r)
        End Sub

        Protected Overrides Sub DrawShape(g As Graphics, p As Pen, r As Rectangle)
            g.DrawEllipse(p, r)
        End Sub
    End Class
End Namespace
