''' <summary>
''' Panel with the same outline as ShapedLabelLeft: left corners cut, right corners square.
''' </summary>
Public Class ShapedPanelLeft
    Inherits Panel

#Region "Variables"
    Private Shared ReadOnly penWidth As Single = 2.0F
    ''' <summary>
    ''' Replaced by the BorderColor setter and used by ExtendedDraw to stroke the outline at
    ''' penWidth.
    ''' </summary>
    Private pen As Pen = New Pen(_borderColor, penWidth)
    Private _borderColor As Color = Color.Transparent
    ''' <summary>
    ''' Size in pixels of the cut at each left corner, read through Edge.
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
            ' Disposing the old pen first matters because every colour change creates a new one.
            pen.Dispose()
            pen = New Pen(_borderColor, penWidth)
            Invalidate()
        End Set
    End Property

    ''' <summary>
    ''' The base panel paints its background before the outline is drawn on top.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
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
            ' Repaints so that the outline and the Region take the new cut size.
            Invalidate()
        End Set
    End Property
#End Region


#Region "Code to do the rounded corners"

    ''' <summary>
    ''' Each of these returns the square, Edge pixels on a side, in one corner; only the start point
    ''' of the zero-sweep arc on it enters the path.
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

        ' A sweep of zero degrees adds just the arc's start point, so the corners are straight
        ' cuts rather than curves.
        grafPath.AddArc(GetLeftUpper(Edge), 180, 0)

        ' The top stops Edge pixels short of the left side, which leaves room for the upper-left
        ' cut.
        grafPath.AddLine(Edge, 0, Width - Edge, 0)

        grafPath.AddArc(GetRightUpper(Edge), 270, 0)

        ' The right side runs the full height, so both right corners stay square.
        grafPath.AddLine(Width, 0, Width, Height)

        grafPath.AddArc(GetRightLower(Edge), 0, 0)

        grafPath.AddLine(Width, Height, Edge, Height)

        grafPath.AddArc(GetLeftLower(Edge), 90, 0)

        ' With Edge 4 and a height of 50, the left side runs from y 46 up to y 4 and the top
        ' starts at x 4, so each left corner is closed by a short diagonal.
        grafPath.AddLine(0, Height - Edge, 0, Edge)

        grafPath.CloseFigure()

        ' The control is clipped to the outline, so the area outside the left cuts is not part of
        ' the panel; it is rebuilt on every paint.
        Region = New Region(grafPath)
        e.Graphics.DrawPath(pen, grafPath)
        grafPath.Dispose()
    End Sub
#End Region
End Class
