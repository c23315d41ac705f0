' Label whose outline and window shape have only the two top corners cut off. The bottom side
' starts at the bottom-right corner and the left side at the bottom-left corner, so both bottom
' corners stay square. Each paint draws the base label and then ExtendedDraw, which rebuilds the
' path from Width, Height and Edge, sets it as Region and strokes it with the pen field.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D


Public Class ShapedLabelTop
    Inherits Label

#Region "Variables"
    Private Shared ReadOnly penWidth As Single = 2.0F
    Private pen As Pen = New Pen(_borderColor, penWidth)
    Private _borderColor As Color = Color.Transparent
    ''' <summary>
    ''' Corner size in pixels; it is also how far the top side stays clear of each top corner.
    ''' </summary>
    Private _edge As Integer = 2

#End Region

#Region "Functions"
    <Browsable(True)> _
    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
            ' The replaced pen is released here, before the new one is created.
            pen.Dispose()
            pen = New Pen(_borderColor, penWidth)
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Base label drawing runs first, so the outline is painted over it.
        MyBase.OnPaint(e)
        ExtendedDraw(e)
    End Sub

    <Browsable(True)> _
    Public Property Edge() As Integer
        Get
            Return _edge
        End Get
        Set(ByVal value As Integer)
            _edge = value
            Invalidate()
        End Set
    End Property
#End Region

#Region "Code to do the rounded corners"

    ''' <summary>
    ''' The upper-left square is always anchored at the origin, whatever the control size.
    ''' </summary>
    Private Function GetLeftUpper(ByVal e As Integer) As Rectangle
        Dim rect As New Rectangle(0, 0, e, e)
        Return rect
    End Function

    Private Function GetRightUpper(ByVal e As Integer) As Rectangle
        Dim rect As New Rectangle(Width - e, 0, e, e)
        Return rect
    End Function

    Private Function GetRightLower(ByVal e As Integer) As Rectangle
        Dim rect As Rectangle = New Rectangle(Width - e, Height - e, e, e)
        Return rect
    End Function

    Private Function GetLeftLower(ByVal e As Integer) As Rectangle
        Dim rect As New Rectangle(0, Height - e, e, e)
        Return rect
    End Function

    Private Sub ExtendedDraw(ByVal e As PaintEventArgs)
        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias

        Dim grafPath As New GraphicsPath()
        grafPath.StartFigure()

        'กำหนดรูปทรง path ให้มุมซ้ายบน
        grafPath.AddArc(GetLeftUpper(Edge), 180, 0)

        ' With Edge 2 and Width 50 the top side spans x 2 to x 48; the arcs sweep 0 degrees, so
        ' straight joins cut each top corner.
        grafPath.AddLine(Edge, 0, Width - Edge, 0)

        'กำหนดรูปทรง path ให้มุมขวาบน
        grafPath.AddArc(GetRightUpper(Edge), 270, 0)

        grafPath.AddLine(Width, Edge, Width, Height - Edge)

        'กำหนดรูปทรง path ให้มุมขวาล่าง
        grafPath.AddArc(GetRightLower(Edge), 0, 0)

        ' Starting the bottom side at (Width, Height) makes its join with the right side square.
        grafPath.AddLine(Width, Height, Edge, Height)

        'กำหนดรูปทรง path ให้มุมซ้ายล่าง
        grafPath.AddArc(GetLeftLower(Edge), 90, 0)

        grafPath.AddLine(0, Height, 0, Edge)

        grafPath.CloseFigure()

        ' The Region clips the control to the path, hiding the cut top corners.
        Region = New Region(grafPath)
        e.Graphics.DrawPath(pen, grafPath)
        grafPath.Dispose()
    End Sub
#End Region
End Class
