Imports System.Drawing.Drawing2D

''' <summary>
''' Where the text sits along the path. The callers only centre it.
''' </summary>
Public Enum PathAlign
    Center
End Enum

''' <summary>
''' Where the text sits across the path. The callers only centre the letters on it.
''' </summary>
Public Enum TextPosition
    CenterPath
End Enum

''' <summary>
''' Lays TextTOP letter by letter along the path in PathDataTOP (a line or a curve), each letter
''' turned to the path's direction at its centre.
''' </summary>
Public Class TextOnPath
    Public PathDataTOP As PathData
    Public FontTOP As Font
    Public FillColorTOP, ColorTOP1, ColorTOP2 As Color
    Public TextTOP As String
    Public ShowPath As Boolean
    Public PathAlignTOP As PathAlign
    ''' <summary>Each letter's advance in percent of its own width: 100 sets letters side by side.</summary>
    Public LetterSpacePercentage As Integer
    Public TextPathPosition As TextPosition
    ''' <summary>Pen widths of the two outlines; the wider one is drawn first, 0 draws none.</summary>
    Public OutlineSize1, OutlineSize2 As Integer

    ''' <summary>
    ''' Returns a transparent bitmap just large enough for the letters and their outlines: outline 2
    ''' in ColorTOP2, outline 1 in ColorTOP1, then the fill in FillColorTOP.
    ''' </summary>
    Public Function TextOnPathBitmap() As Bitmap
        Dim path As New GraphicsPath(PathDataTOP.Points, PathDataTOP.Types)
        path.Flatten()
        Dim pts() As PointF = path.PathPoints
        Dim text As String = If(TextTOP, "")
        Dim letters As New GraphicsPath(FillMode.Winding)

        Using scratch As New Bitmap(1, 1), measure As Graphics = Graphics.FromImage(scratch)
            Dim fmt As StringFormat = New StringFormat(StringFormat.GenericTypographic)
            fmt.FormatFlags = fmt.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
            Dim emSize As Single = FontTOP.SizeInPoints * measure.DpiY / 72
            Dim lineHeight As Single = FontTOP.GetHeight(measure)

            ' Letter widths, and the distance along the path where each one starts.
            Dim widths(text.Length - 1) As Single
            Dim textLength As Single = 0
            For i As Integer = 0 To text.Length - 1
                widths(i) = measure.MeasureString(text(i), FontTOP, PointF.Empty, fmt).Width
                If i < text.Length - 1 Then textLength += widths(i) * LetterSpacePercentage / 100 Else textLength += widths(i)
            Next
            Dim pathLength As Single = 0
            For i As Integer = 1 To pts.Length - 1
                pathLength += distance(pts(i - 1), pts(i))
            Next
            Dim along As Single = (pathLength - textLength) / 2

            For i As Integer = 0 To text.Length - 1
                Dim letter As New GraphicsPath()
                letter.AddString(text(i), FontTOP.FontFamily, FontTOP.Style, emSize, New PointF(-widths(i) / 2, -lineHeight / 2), fmt)
                Dim turn As New Matrix()
                placeOnPath(pts, along + widths(i) / 2, turn)
                letter.Transform(turn)
                letters.AddPath(letter, False)
                along += widths(i) * LetterSpacePercentage / 100
            Next
        End Using

        ' The letters are moved to the bitmap's corner, leaving room for half the widest pen.
        Dim pad As Single = Math.Max(OutlineSize1, OutlineSize2) / 2 + 2
        Dim bounds As RectangleF = letters.GetBounds()
        Dim shift As New Matrix()
        shift.Translate(pad - bounds.X, pad - bounds.Y)
        letters.Transform(shift)
        path.Transform(shift)

        Dim bmp As New Bitmap(Math.Max(1, CInt(Math.Ceiling(bounds.Width + 2 * pad))), Math.Max(1, CInt(Math.Ceiling(bounds.Height + 2 * pad))))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.SmoothingMode = SmoothingMode.AntiAlias
            If ShowPath Then g.DrawPath(Pens.Gray, path)
            Using pen2 As New Pen(ColorTOP2, OutlineSize2), pen1 As New Pen(ColorTOP1, OutlineSize1), fill As New SolidBrush(FillColorTOP)
                pen2.LineJoin = LineJoin.Round
                pen1.LineJoin = LineJoin.Round
                If OutlineSize2 > 0 Then g.DrawPath(pen2, letters)
                If OutlineSize1 > 0 Then g.DrawPath(pen1, letters)
                g.FillPath(fill, letters)
            End Using
        End Using
        path.Dispose()
        letters.Dispose()
        Return bmp
    End Function

    ''' <summary>
    ''' Sets m to move a letter's centre to the point at distance d along the flattened path and
    ''' turn it to that segment's direction. Before the start or past the end, the first or last
    ''' segment is carried on.
    ''' </summary>
    Private Sub placeOnPath(ByVal pts() As PointF, ByVal d As Single, ByVal m As Matrix)
        Dim i As Integer = 1
        Do While i < pts.Length - 1 AndAlso d > distance(pts(i - 1), pts(i))
            d -= distance(pts(i - 1), pts(i))
            i += 1
        Loop
        Dim a As PointF = pts(i - 1), b As PointF = pts(i)
        Dim length As Single = Math.Max(distance(a, b), 0.0001F)
        m.Translate(a.X + (b.X - a.X) * d / length, a.Y + (b.Y - a.Y) * d / length)
        m.Rotate(CSng(Math.Atan2(b.Y - a.Y, b.X - a.X) * 180 / Math.PI))
    End Sub

    Private Function distance(ByVal a As PointF, ByVal b As PointF) As Single
        Return CSng(Math.Sqrt((b.X - a.X) ^ 2 + (b.Y - a.Y) ^ 2))
    End Function
End Class
