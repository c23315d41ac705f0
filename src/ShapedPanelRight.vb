' Panel whose outline and window shape have only the two right corners cut off, with a default
' corner size of 4 pixels. Each paint lets the base panel draw, then ExtendedDraw rebuilds a path
' from Width, Height and Edge, makes it the Region and strokes it with the pen field. Setting
' BorderColor or Edge invalidates the panel so the next paint rebuilds both.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D


Public Class ShapedPanelRight
    Inherits Panel

#Region "Variables"
    Private Shared ReadOnly penWidth As Single = 2.0F
    Private pen As Pen = New Pen(_borderColor, penWidth)
    Private _borderColor As Color = Color.Transparent
    ''' <summary>
    ''' Corner size in pixels, 4 by default; every path step reads it through Edge.
    ''' </summary>
    Private _edge As Integer = 4

#End Region

#Region "Functions"
    <Browsable(True)> _
    Public Property BorderColor() As Color
        Get
            Return _borderColor
        End Get
        Set(ByVal value As Color)
            _borderColor = value
            pen.Dispose()
            pen = New Pen(_borderColor, penWidth)
            ' Invalidate repaints the panel so the border shows in the new colour.
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The panel's own background painting runs before the outline is stroked over it.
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

    Private Function GetLeftUpper(ByVal e As Integer) As Rectangle
        Dim rect As New Rectangle(0, 0, e, e)
        Return rect
    End Function

    Private Function GetRightUpper(ByVal e As Integer) As Rectangle
        Dim rect As New Rectangle(Width - e, 0, e, e)
        Return rect
    End Function

    ''' <summary>
    ''' For Width 200, Height 60 and e 4, GetRightLower gives (196, 56, 4, 4).
    ''' </summary>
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

        grafPath.AddLine(0, 0, Width - Edge, 0)

        'กำหนดรูปทรง path ให้มุมขวาบน
        grafPath.AddArc(GetRightUpper(Edge), 270, 0)

        ' At the default Edge the right side runs from (Width, 4) to (Width, Height - 4), so both
        ' right corners are cut where it meets the top and bottom sides.
        grafPath.AddLine(Width, Edge, Width, Height - Edge)

        'กำหนดรูปทรง path ให้มุมขวาล่าง
        grafPath.AddArc(GetRightLower(Edge), 0, 0)

        grafPath.AddLine(Width - Edge, Height, Edge, Height)

        'กำหนดรูปทรง path ให้มุมซ้ายล่าง
        grafPath.AddArc(GetLeftLower(Edge), 90, 0)

        ' The left side spans the full height from (0, Height) up to (0, Edge), so the left
        ' corners stay square.
        grafPath.AddLine(0, Height, 0, Edge)

        grafPath.CloseFigure()

        ' Assigning Region on every paint keeps the clipping in line with the Width, Height and
        ' Edge used for the outline.
        Region = New Region(grafPath)
        e.Graphics.DrawPath(pen, grafPath)
        grafPath.Dispose()
    End Sub
#End Region
End Class
