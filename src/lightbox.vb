Imports System.Drawing.Drawing2D

''' <summary>
''' A panel drawn as a rectangle whose corners are rounded by Curvature, filled with a gradient
''' from BackColor to BackColor2 in GradientMode and outlined in BorderColor.
''' </summary>
Public Class lightbox
    Inherits System.Windows.Forms.Panel

    Private mBackColor2 As Color = Color.White
    Private mBorderColor As Color = Color.Black
    Private mCurvature As Integer = 0
    Private mGradientMode As LinearGradientMode = LinearGradientMode.Vertical

    Public Sub New()
        ' UserPaint hands all drawing to OnPaintBackground and OnPaint, and double buffering with
        ' all painting in WM_PAINT keeps the fill and outline from flickering. ResizeRedraw
        ' repaints the whole control on each resize, because the rounded outline depends on the
        ' control's size.
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
    End Sub

    ''' <summary>
    ''' Each of the four properties stores its value and calls Invalidate, so the next paint uses
    ''' it. None of the setters checks the value it is given.
    ''' </summary>
    Public Property BackColor2() As Color
        Get
            Return mBackColor2
        End Get
        Set(ByVal value As Color)
            mBackColor2 = value
            Me.Invalidate()
        End Set
    End Property

    Public Property BorderColor() As Color
        Get
            Return mBorderColor
        End Get
        Set(ByVal value As Color)
            mBorderColor = value
            Me.Invalidate()
        End Set
    End Property

    Public Property Curvature() As Integer
        Get
            Return mCurvature
        End Get
        Set(ByVal value As Integer)
            mCurvature = value
            Me.Invalidate()
        End Set
    End Property

    Public Property GradientMode() As LinearGradientMode
        Get
            Return mGradientMode
        End Get
        Set(ByVal value As LinearGradientMode)
            mGradientMode = value
            Me.Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The corners outside the rounded shape show the colour of the control's parent.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        ' Without a parent there is no colour to match, so the corners take the default control
        ' colour.
        If Me.Parent Is Nothing Then
            e.Graphics.Clear(SystemColors.Control)
        Else
            e.Graphics.Clear(Me.Parent.BackColor)
        End If
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' One pixel is taken off the width and height so the pen's right and bottom edges stay
        ' inside the client area. A 100x50 control gives a 99x49 outline.
        Dim rect As New Rectangle(0, 0, Me.ClientSize.Width - 1, Me.ClientSize.Height - 1)
        ' A control one pixel wide or high leaves an empty rectangle, which the gradient brush
        ' cannot be built from, so nothing is drawn.
        If rect.Width <= 0 Or rect.Height <= 0 Then Exit Sub

        ' The Using block disposes the path, brush and pen after each paint. The gradient spans
        ' the whole rectangle, from BackColor to BackColor2.
        Using path As GraphicsPath = roundedRectangle(rect, mCurvature), _
              brush As New LinearGradientBrush(rect, Me.BackColor, mBackColor2, mGradientMode), _
              pen As New Pen(mBorderColor)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            e.Graphics.FillPath(brush, path)
            e.Graphics.DrawPath(pen, path)
        End Using
        ' The base call raises Paint after the custom drawing, so handlers draw on top of the box.
        MyBase.OnPaint(e)
    End Sub

    Private Function roundedRectangle(ByVal rect As Rectangle, ByVal radius As Integer) As GraphicsPath
        Dim path As New GraphicsPath()
        ' The diameter is clamped to the shorter side. With radius 30 on a 99x49 rectangle,
        ' min(60, 49) gives 49, so the short sides become full half-circles. A radius of 0 or less
        ' gives square corners.
        Dim diameter As Integer = Math.Min(radius * 2, Math.Min(rect.Width, rect.Height))

        If diameter <= 0 Then
            path.AddRectangle(rect)
        Else
            ' The corners are added clockwise from top-left, starting at 180, 270, 0 and 90
            ' degrees. GraphicsPath joins each arc to the next with a straight edge, and
            ' CloseFigure draws the last edge, on the left.
            path.AddArc(rect.X, rect.Y, diameter, diameter, 180, 90)
            path.AddArc(rect.Right - diameter, rect.Y, diameter, diameter, 270, 90)
            path.AddArc(rect.Right - diameter, rect.Bottom - diameter, diameter, diameter, 0, 90)
            path.AddArc(rect.X, rect.Bottom - diameter, diameter, diameter, 90, 90)
            path.CloseFigure()
        End If
        Return path
    End Function

End Class
