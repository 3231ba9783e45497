' Paints solid side-panel shapes onto a paint surface, choosing one of six fixed layouts from the
' shared selection value selSidePanels. Each layout reuses one GraphicsPath, resetting it before
' each shape, and fills or strokes that shape with a solid brush built from c16's red, green and
' blue. All positions are fixed pixel coordinates, so the shapes do not follow the surface's size
' unless the caller transforms the Graphics. Values outside 1 to 6 paint nothing.
Imports System.Drawing.Drawing2D, System.Drawing.Imaging, System.Globalization, System.Threading, System.Runtime.InteropServices, System.ComponentModel, System.IO, System.Text, System.Xml

Partial Module Jersey

#Region "Side Panels"
    ''' <summary>
    ''' Draws straight onto e.Graphics and changes no shared state, so c16 and selSidePanels must
    ''' already hold the wanted colour and layout when the paint handler calls it.
    ''' </summary>
    Public Sub DrawSidePanels(ByVal e As PaintEventArgs)
        ' There is no Case Else, so 0 or any other unlisted value leaves the surface unchanged.
        Select Case selSidePanels
            'Typ 1
            Case 1
                Dim pfad0 As New GraphicsPath
                ' FromArgb with three components leaves out c16's alpha, so even a translucent c16
                ' paints fully opaque.
                Dim brush0 As Brush = New SolidBrush(Color.FromArgb(c16.R, c16.G, c16.B))
                pfad0.Reset()
                pfad0.AddLines(New Point() {New Point(7, 366), New Point(58, 366), New Point(62, 497), New Point(7, 497), New Point(7, 366)})
                e.Graphics.FillPath(brush0, pfad0)
                ' Reset clears the previous figure; without it the next FillPath would fill the
                ' earlier shape again along with the new one.
                pfad0.Reset()
                pfad0.AddLines(New Point() {New Point(206, 366), New Point(278, 369), New Point(289, 508), New Point(186, 508), New Point(206, 366)})
                e.Graphics.FillPath(brush0, pfad0)
                pfad0.Reset()
                pfad0.AddLines(New Point() {New Point(431, 364), New Point(481, 364), New Point(481, 488), New Point(422, 488), New Point(431, 364)})
                e.Graphics.FillPath(brush0, pfad0)
                ' These GDI+ objects are released by hand, not in Using blocks, so an exception in
                ' a FillPath call would skip these Dispose calls.
                pfad0.Dispose()
                brush0.Dispose()
                'Typ 2
            Case 2
                Dim pfad1 As New GraphicsPath
                Dim brush1 As Brush = New SolidBrush(Color.FromArgb(c16.R, c16.G, c16.B))
                pfad1.Reset()
                ' AddBeziers takes 3n+1 points; these 7 give two cubic segments that share the end
                ' point (309,460). The curve runs down to there and back up to (276,377), and the
                ' AddLine then returns to the start, giving a narrow crescent.
                pfad1.AddBeziers(New Point() {New Point(276, 349), New Point(296, 381), New Point(308, 420), New Point(309, 460), New Point(304, 427), New Point(294, 398), New Point(276, 377)})
                pfad1.AddLine(276, 377, 276, 349)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                ' Mirror image of the left crescent about x = 354.5 (276+433 = 296+413 = 709),
                ' with the point order reversed.
                pfad1.AddBeziers(New Point() {New Point(433, 376), New Point(415, 397), New Point(405, 426), New Point(400, 459), New Point(401, 419), New Point(413, 380), New Point(433, 348)})
                pfad1.AddLine(433, 348, 433, 376)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Dispose()
                brush1.Dispose()
                'Typ 3
            Case 3
                Dim pfad1 As New GraphicsPath
                Dim brush1 As Brush = New SolidBrush(Color.FromArgb(c16.R, c16.G, c16.B))
                pfad1.Reset()
                ' Two cubic segments rise to the tip (280,341) and come back down, and the AddLine
                ' closes the shape with a flat base along y = 477.
                pfad1.AddBeziers(New Point() {New Point(315, 477), New Point(317, 435), New Point(311, 387), New Point(280, 341), New Point(309, 372), New Point(330, 427), New Point(333, 477)})
                pfad1.AddLine(333, 477, 315, 477)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                ' Mirror of the previous shape about x = 354 (315+393 = 280+428 = 708).
                pfad1.AddBeziers(New Point() {New Point(375, 477), New Point(378, 427), New Point(399, 372), New Point(428, 341), New Point(397, 387), New Point(391, 435), New Point(393, 477)})
                pfad1.AddLine(393, 477, 375, 477)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Dispose()
                brush1.Dispose()
                'Typ 4
            Case 4
                Dim pfad1 As New GraphicsPath
                Dim brush1 As Brush = New SolidBrush(Color.FromArgb(c16.R, c16.G, c16.B))
                pfad1.Reset()
                ' Case 4 repeats the shapes of cases 2 and 3 with identical coordinates, so a
                ' change to either of those cases must also be copied here.
                pfad1.AddBeziers(New Point() {New Point(276, 349), New Point(296, 381), New Point(308, 420), New Point(309, 460), New Point(304, 427), New Point(294, 398), New Point(276, 377)})
                pfad1.AddLine(276, 377, 276, 349)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                pfad1.AddBeziers(New Point() {New Point(433, 376), New Point(415, 397), New Point(405, 426), New Point(400, 459), New Point(401, 419), New Point(413, 380), New Point(433, 348)})
                pfad1.AddLine(433, 348, 433, 376)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                pfad1.AddBeziers(New Point() {New Point(315, 477), New Point(317, 435), New Point(311, 387), New Point(280, 341), New Point(309, 372), New Point(330, 427), New Point(333, 477)})
                pfad1.AddLine(333, 477, 315, 477)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                pfad1.AddBeziers(New Point() {New Point(375, 477), New Point(378, 427), New Point(399, 372), New Point(428, 341), New Point(397, 387), New Point(391, 435), New Point(393, 477)})
                pfad1.AddLine(393, 477, 375, 477)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Dispose()
                brush1.Dispose()
                'Typ 5
            Case 5
                Dim pfad1 As New GraphicsPath
                Dim brush1 As Brush = New SolidBrush(Color.FromArgb(c16.R, c16.G, c16.B))
                pfad1.Reset()
                ' Ten points give three cubic segments. The straight line that follows takes the
                ' outline back to the start.
                pfad1.AddBeziers(New Point() {New Point(50, 279), New Point(73, 283), New Point(99, 312), New Point(66, 342), New Point(114, 320), New Point(148, 323), New Point(192, 350), New Point(172, 309), New Point(199, 289), New Point(219, 286)})
                pfad1.AddLine(218, 286, 50, 279)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                ' Thirteen points give four segments. The last point equals the first, so this
                ' outline closes with no extra line.
                pfad1.AddBeziers(New Point() {New Point(286, 299), New Point(333, 271), New Point(378, 269), New Point(421, 298), New Point(409, 294), New Point(407, 305), New Point(422, 328), New Point(395, 289), New Point(308, 295), New Point(286, 328), New Point(292, 316), New Point(299, 298), New Point(286, 299)})
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                ' Straight-edged outline whose last point repeats the first; it is filled as one
                ' polygon.
                pfad1.AddLines(New Point() {New Point(222, 356), New Point(281, 356), New Point(294, 394), New Point(295, 481), New Point(416, 481), New Point(416, 394), New Point(426, 355), New Point(476, 355), New Point(484, 494), New Point(236, 486), New Point(222, 356)})
                e.Graphics.FillPath(brush1, pfad1)
                ' The pen takes its colour from the fill brush, so the outlines match the filled
                ' areas.
                Dim pen123 As Pen = New Pen(brush1, 1)
                pfad1.Reset()
                pfad1.AddBezier(New Point(294, 314), New Point(285, 329), New Point(277, 344), New Point(282, 362))
                ' DrawPath strokes this open curve as a 1-pixel line; filling one open curve would
                ' only fill the thin area between the curve and its chord.
                e.Graphics.DrawPath(pen123, pfad1)
                pfad1.Reset()
                pfad1.AddBezier(New Point(414, 314), New Point(422, 329), New Point(431, 344), New Point(425, 362))
                e.Graphics.DrawPath(pen123, pfad1)
                pfad1.Reset()
                pfad1.AddBezier(New Point(31, 207), New Point(17, 196), New Point(8, 186), New Point(3, 167))
                ' A single curve plus two lines forms a small wedge that the fill closes.
                pfad1.AddLine(3, 167, 45, 195)
                pfad1.AddLine(45, 195, 31, 207)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                ' The line and the curves share the end points (222,228) and (274,239), so the
                ' fill covers the area between the straight edge and the lower curve.
                pfad1.AddLine(222, 228, 274, 239)
                pfad1.AddBeziers(New Point() {New Point(222, 228), New Point(222, 234), New Point(222, 240), New Point(223, 246), New Point(242, 247), New Point(259, 246), New Point(274, 239)})
                e.Graphics.FillPath(brush1, pfad1)
                pen123.Dispose()
                ' The 1-pixel pen is disposed first, then the variable gets a 4-pixel pen for the
                ' two thicker strokes below.
                pen123 = New Pen(brush1, 4)
                pfad1.Reset()
                pfad1.AddBezier(New Point(27, 207), New Point(64, 181), New Point(86, 142), New Point(89, 97))
                e.Graphics.DrawPath(pen123, pfad1)
                pfad1.Reset()
                pfad1.AddBezier(New Point(223, 247), New Point(221, 200), New Point(236, 157), New Point(274, 124))
                e.Graphics.DrawPath(pen123, pfad1)
                pen123.Dispose()
                pfad1.Dispose()
                brush1.Dispose()
            Case 6
                Dim pfad1 As New GraphicsPath
                Dim brush1 As Brush = New SolidBrush(Color.FromArgb(c16.R, c16.G, c16.B))
                pfad1.Reset()
                ' Two straight edges followed by one curve that ends back at (3,174) make a closed
                ' wedge.
                pfad1.AddLines(New Point() {New Point(3, 174), New Point(39, 194), New Point(25, 205)})
                pfad1.AddBeziers(New Point() {New Point(25, 205), New Point(8, 193), New Point(12, 192), New Point(3, 174)})
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                pfad1.AddLine(226, 232, 265, 243)
                ' The curve runs back to x = 226 and the next line returns to (226,232), giving a
                ' region with a straight top and a curved lower edge.
                pfad1.AddBezier(New Point(265, 243), New Point(249, 248), New Point(241, 248), New Point(226, 249))
                pfad1.AddLine(226, 249, 226, 232)
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                pfad1.AddBezier(New Point(277, 358), New Point(299, 383), New Point(288, 429), New Point(242, 435))
                ' The lines run back to the curve's start (277,358), closing the shape.
                pfad1.AddLines(New Point() {New Point(242, 435), New Point(235, 413), New Point(277, 358)})
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Reset()
                pfad1.AddLines(New Point() {New Point(436, 354), New Point(477, 403), New Point(472, 427)})
                ' The curve ends at (436,354), the first point of the lines, so the shape closes
                ' where it began.
                pfad1.AddBezier(New Point(472, 427), New Point(420, 437), New Point(407, 378), New Point(436, 354))
                e.Graphics.FillPath(brush1, pfad1)
                pfad1.Dispose()
                brush1.Dispose()
        End Select
    End Sub
#End Region
End Module
