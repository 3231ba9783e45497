' Paints one of seven fixed decorative patterns onto a form's Graphics surface. The module-level
' value selShoulders picks the pattern, and the colours come from the module-level c15 and c19.
' DrawShoulders is meant to be called from a Paint handler with that handler's PaintEventArgs. It
' reads only those shared fields and draws at hard-coded pixel coordinates, without setting any
' transform itself. Each pattern builds its own brushes, pens and GraphicsPath, draws in a fixed
' order so that later shapes cover earlier ones, and disposes every object it created before
' leaving its case.
Partial Module Jersey
    ''' <summary>
    ''' Values 1 through 7 each draw something; any other value, such as 0, leaves the surface
    ''' untouched because the Select Case has no Case Else. Colours are rebuilt from only the R, G
    ''' and B of c15 and c19, so any alpha those colours carry is dropped and every fill and stroke
    ''' is opaque.
    ''' </summary>
    Public Sub DrawShoulders(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Each Case declares its own shoulderBrush, shoulderSHD, shoulderPen and path. Visual
        ' Basic scopes a Dim inside a Case block to that block, so the same names can be reused in
        ' every case without clashing.
        Select Case selShoulders
            Case 1
                ' Pattern 1 fills two solid c15 panels and then strokes three c19 curves over
                ' them; the strokes must stay after the fills or the panels would paint over them.
                Dim path As New Drawing2D.GraphicsPath
                Dim shoulderBrush As Brush = New SolidBrush(Color.FromArgb(c15.R, c15.G, c15.B))
                Dim shoulderSHD As Brush = New SolidBrush(Color.FromArgb(c19.R, c19.G, c19.B))
                ' The 2-pixel pen is centred on each curve, so roughly one pixel of the stroke
                ' falls on each side of the path.
                Dim shoulderPen As New Pen(shoulderSHD, 2)
                path.Reset()
                path.AddLines(New Point() {New Point(244, 282), New Point(463, 282), New Point(463, 369), New Point(431, 369)})
                ' This Bezier runs from (380,314) to (431,369), against the direction the outline
                ' is walking. GraphicsPath joins each new segment to the current end point with a
                ' straight line, so a join from (431,369) to (380,314) is added before the curve;
                ' the next curve is handled the same way.
                path.AddBezier(New Point(380, 314), New Point(409, 326), New Point(426, 350), New Point(431, 369))
                path.AddLine(380, 314, 329, 314)
                path.AddBezier(New Point(279, 369), New Point(285, 349), New Point(300, 326), New Point(329, 314))
                path.AddLines(New Point() {New Point(279, 369), New Point(244, 369), New Point(244, 282)})
                ' FillPath treats the open figure as closed, so no explicit closing segment is
                ' needed.
                e.Graphics.FillPath(shoulderBrush, path)
                ' Reset clears the previous figures. Without it, the next FillPath would fill the
                ' earlier panel again as part of the same path, and under the default alternate
                ' fill mode overlapping figures could cancel into holes.
                path.Reset()
                ' The second panel is a tilted quadrilateral from (25,256) to (244,270), with its
                ' lower edge cut by the curve between (205,355) and (54,345).
                path.AddLines(New Point() {New Point(25, 256), New Point(244, 270), New Point(238, 357), New Point(205, 355)})
                path.AddBezier(New Point(54, 345), New Point(96, 301), New Point(175, 307), New Point(205, 355))
                path.AddLines(New Point() {New Point(54, 345), New Point(19, 342), New Point(25, 256)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' These three paths are only stroked. DrawPath does not close an open figure, so
                ' each appears as a single curve rather than a loop.
                path.AddBezier(New Point(276, 377), New Point(303, 287), New Point(405, 290), New Point(434, 374))
                e.Graphics.DrawPath(shoulderPen, path)
                path.Reset()
                path.AddBezier(New Point(86, 282), New Point(102, 322), New Point(160, 328), New Point(182, 290))
                e.Graphics.DrawPath(shoulderPen, path)
                path.Reset()
                ' AddBeziers needs 3n+1 points. These ten points give three joined curves; each
                ' curve after the first starts at the previous curve's end, here (346,342) and
                ' then (356,342).
                path.AddBeziers(New Point() {New Point(305, 290), New Point(313, 320), New Point(333, 332), New Point(346, 342), New Point(350, 345), New Point(352, 345), New Point(356, 342), New Point(367, 332), New Point(389, 320), New Point(398, 290)})
                e.Graphics.DrawPath(shoulderPen, path)
                shoulderPen.Dispose()
                path.Dispose()
                shoulderBrush.Dispose()
                shoulderSHD.Dispose()
            Case 2
                ' Pattern 2 draws six straight 5-pixel c15 stripes. Patterns 3 and 4 reuse exactly
                ' these six segments, so moving a stripe means editing it in every copy.
                Dim shoulderBrush As Brush = New SolidBrush(Color.FromArgb(c15.R, c15.G, c15.B))
                Dim shoulderPen As New Pen(shoulderBrush, 5)
                e.Graphics.DrawLine(shoulderPen, New Point(0, 124), New Point(66, 170))
                e.Graphics.DrawLine(shoulderPen, New Point(227, 196), New Point(312, 212))
                e.Graphics.DrawLine(shoulderPen, New Point(260, 315), New Point(314, 294))
                e.Graphics.DrawLine(shoulderPen, New Point(391, 289), New Point(448, 316))
                e.Graphics.DrawLine(shoulderPen, New Point(42, 304), New Point(98, 288))
                e.Graphics.DrawLine(shoulderPen, New Point(171, 291), New Point(224, 312))
                shoulderPen.Dispose()
                shoulderBrush.Dispose()
            Case 3
                ' Pattern 3 draws the same six segments as pattern 2, but 14 pixels wide and in
                ' c19.
                Dim shoulderSHD As Brush = New SolidBrush(Color.FromArgb(c19.R, c19.G, c19.B))
                Dim shoulderPen As New Pen(shoulderSHD, 14)
                e.Graphics.DrawLine(shoulderPen, New Point(0, 124), New Point(66, 170))
                e.Graphics.DrawLine(shoulderPen, New Point(227, 196), New Point(312, 212))
                e.Graphics.DrawLine(shoulderPen, New Point(260, 315), New Point(314, 294))
                e.Graphics.DrawLine(shoulderPen, New Point(391, 289), New Point(448, 316))
                e.Graphics.DrawLine(shoulderPen, New Point(42, 304), New Point(98, 288))
                e.Graphics.DrawLine(shoulderPen, New Point(171, 291), New Point(224, 312))
                shoulderPen.Dispose()
                shoulderSHD.Dispose()
            Case 4
                ' Pattern 4 layers pattern 3 under pattern 2. Each segment is drawn 14 pixels wide
                ' in c19 and then 5 pixels wide in c15 on the same centre line, leaving a c19 edge
                ' of (14 − 5) / 2 = 4.5 pixels on each side. Swapping the two passes would hide
                ' the c15 stripe entirely.
                Dim shoulderBrush As Brush = New SolidBrush(Color.FromArgb(c15.R, c15.G, c15.B))
                Dim shoulderSHD As Brush = New SolidBrush(Color.FromArgb(c19.R, c19.G, c19.B))
                Dim shoulderPen As New Pen(shoulderSHD, 14)
                e.Graphics.DrawLine(shoulderPen, New Point(0, 124), New Point(66, 170))
                e.Graphics.DrawLine(shoulderPen, New Point(227, 196), New Point(312, 212))
                e.Graphics.DrawLine(shoulderPen, New Point(260, 315), New Point(314, 294))
                e.Graphics.DrawLine(shoulderPen, New Point(391, 289), New Point(448, 316))
                e.Graphics.DrawLine(shoulderPen, New Point(42, 304), New Point(98, 288))
                e.Graphics.DrawLine(shoulderPen, New Point(171, 291), New Point(224, 312))
                ' The wide pen is disposed before the variable is pointed at the narrow one;
                ' otherwise the only reference to it would be lost undisposed.
                shoulderPen.Dispose()
                shoulderPen = New Pen(shoulderBrush, 5)
                e.Graphics.DrawLine(shoulderPen, New Point(0, 124), New Point(66, 170))
                e.Graphics.DrawLine(shoulderPen, New Point(227, 196), New Point(312, 212))
                e.Graphics.DrawLine(shoulderPen, New Point(260, 315), New Point(314, 294))
                e.Graphics.DrawLine(shoulderPen, New Point(391, 289), New Point(448, 316))
                e.Graphics.DrawLine(shoulderPen, New Point(42, 304), New Point(98, 288))
                e.Graphics.DrawLine(shoulderPen, New Point(171, 291), New Point(224, 312))
                shoulderPen.Dispose()
                shoulderBrush.Dispose()
                shoulderSHD.Dispose()
            Case 5
                ' Pattern 5 fills six c19 shapes and then six c15 shapes at nearly the same
                ' coordinates, in matching order. The c15 versions are shifted by a pixel or two,
                ' so a thin c19 rim shows only where a first-pass shape reaches past its partner.
                ' Each pair must keep this order.
                Dim path As New Drawing2D.GraphicsPath
                Dim shoulderBrush As Brush = New SolidBrush(Color.FromArgb(c15.R, c15.G, c15.B))
                Dim shoulderSHD As Brush = New SolidBrush(Color.FromArgb(c19.R, c19.G, c19.B))
                path.Reset()
                ' Each outline alternates a Bezier with a short AddLine that starts where the
                ' curve ended, so no extra joins are inserted. The final AddLine returns to the
                ' first point, for example from (1,126) back to (7,112).
                path.AddBezier(New Point(7, 112), New Point(50, 120), New Point(76, 115), New Point(83, 97))
                path.AddLine(83, 97, 91, 97)
                path.AddBezier(New Point(91, 97), New Point(89, 143), New Point(68, 181), New Point(29, 207))
                path.AddLine(29, 207, 26, 204)
                path.AddBezier(New Point(26, 204), New Point(32, 171), New Point(23, 146), New Point(1, 126))
                path.AddLine(1, 126, 7, 112)
                e.Graphics.FillPath(shoulderSHD, path)
                ' Reset before every shape keeps each FillPath limited to one figure, so the c19
                ' pieces never combine into one alternate-mode fill.
                path.Reset()
                path.AddBezier(New Point(306, 216), New Point(270, 216), New Point(236, 225), New Point(230, 248))
                path.AddLine(230, 248, 222, 248)
                path.AddBezier(New Point(222, 248), New Point(216, 195), New Point(239, 149), New Point(276, 120))
                path.AddLine(276, 120, 281, 124)
                path.AddBezier(New Point(281, 124), New Point(267, 145), New Point(288, 187), New Point(315, 198))
                path.AddLine(315, 198, 306, 216)
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddBezier(New Point(37, 300), New Point(55, 306), New Point(81, 304), New Point(101, 293))
                path.AddLine(101, 293, 109, 303)
                path.AddBezier(New Point(109, 303), New Point(87, 308), New Point(67, 315), New Point(51, 328))
                path.AddLine(51, 328, 37, 300)
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddBezier(New Point(171, 296), New Point(187, 307), New Point(205, 311), New Point(224, 309))
                path.AddLine(224, 309, 214, 332)
                path.AddBezier(New Point(214, 332), New Point(199, 318), New Point(181, 310), New Point(160, 306))
                path.AddLine(160, 306, 171, 296)
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLine(260, 307, 278, 303)
                path.AddBezier(New Point(278, 303), New Point(272, 310), New Point(268, 318), New Point(267, 327))
                ' This edge ends at (260,308), one pixel from the start (260,307); FillPath closes
                ' that remaining gap itself.
                path.AddLine(267, 327, 260, 308)
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                ' The straight edges leave (428,302), and the curve ends back at (428,302), so
                ' this figure closes without a final AddLine.
                path.AddLines(New Point() {New Point(428, 302), New Point(448, 307), New Point(441, 326)})
                path.AddBezier(New Point(441, 326), New Point(441, 317), New Point(437, 309), New Point(428, 302))
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                ' The second pass starts here. This c15 shape is the partner of the first c19
                ' shape, with its ends moved from (7,112) and (83,97) to (6,114) and (85,96).
                path.AddBezier(New Point(6, 114), New Point(46, 121), New Point(78, 120), New Point(85, 96))
                path.AddLine(85, 96, 89, 96)
                ' Seven points form two Beziers sharing (27,206): one runs down from (89,96) and
                ' one runs back up to (2,124).
                path.AddBeziers(New Point() {New Point(89, 96), New Point(86, 148), New Point(63, 181), New Point(27, 206), New Point(34, 176), New Point(28, 148), New Point(2, 124)})
                path.AddLine(2, 124, 6, 114)
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBezier(New Point(310, 214), New Point(277, 214), New Point(235, 220), New Point(228, 249))
                path.AddLine(228, 249, 224, 249)
                path.AddBezier(New Point(224, 249), New Point(218, 197), New Point(239, 152), New Point(277, 122))
                path.AddLine(277, 122, 279, 124)
                path.AddBezier(New Point(279, 124), New Point(265, 146), New Point(286, 189), New Point(317, 201))
                path.AddLine(317, 201, 310, 214)
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBezier(New Point(41, 303), New Point(64, 308), New Point(85, 304), New Point(104, 294))
                path.AddLine(104, 294, 109, 301)
                path.AddBezier(New Point(109, 301), New Point(84, 307), New Point(64, 315), New Point(49, 327))
                path.AddLine(49, 327, 41, 303)
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBezier(New Point(169, 297), New Point(185, 308), New Point(204, 313), New Point(224, 311))
                path.AddLine(224, 311, 216, 331)
                path.AddBezier(New Point(216, 331), New Point(200, 317), New Point(182, 308), New Point(160, 304))
                path.AddLine(160, 304, 169, 297)
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLine(258, 306, 276, 301)
                path.AddBezier(New Point(276, 301), New Point(271, 308), New Point(267, 316), New Point(264, 325))
                path.AddLine(264, 325, 258, 306)
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' This piece lists its points in the opposite winding from its c19 partner. For a
                ' single figure that does not cross itself, winding does not change what FillPath
                ' covers.
                path.AddLine(450, 305, 443, 322)
                path.AddBezier(New Point(443, 322), New Point(441, 313), New Point(437, 307), New Point(431, 302))
                path.AddLine(431, 302, 450, 305)
                e.Graphics.FillPath(shoulderBrush, path)
                path.Dispose()
                shoulderBrush.Dispose()
                shoulderSHD.Dispose()
            Case 6
                ' Pattern 6 first lays six c19 base shapes: four along y ≈ 290–410 and two large
                ' pieces against x = 0 and x = 319. Many narrower c15 shapes are then painted on
                ' top, and the c19 remains visible only where those pieces leave it uncovered.
                Dim path As New Drawing2D.GraphicsPath
                Dim shoulderBrush As Brush = New SolidBrush(Color.FromArgb(c15.R, c15.G, c15.B))
                Dim shoulderSHD As Brush = New SolidBrush(Color.FromArgb(c19.R, c19.G, c19.B))
                path.Reset()
                path.AddLines(New Point() {New Point(40, 301), New Point(94, 281), New Point(101, 292)})
                path.AddBezier(New Point(101, 292), New Point(79, 303), New Point(61, 320), New Point(52, 352))
                path.AddLine(New Point(52, 352), New Point(40, 301))
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLines(New Point() {New Point(176, 288), New Point(227, 311), New Point(211, 353)})
                path.AddBezier(New Point(211, 353), New Point(204, 330), New Point(190, 313), New Point(166, 300))
                path.AddLine(New Point(166, 300), New Point(176, 288))
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLines(New Point() {New Point(259, 305), New Point(313, 290), New Point(321, 314)})
                ' Seven points give two Beziers. The second uses its end points as its own control
                ' points, (283,397),(283,397),(270,409),(270,409), so it draws a straight edge
                ' from (283,397) to (270,409).
                path.AddBeziers(New Point() {New Point(321, 314), New Point(276, 330), New Point(291, 358), New Point(283, 397), New Point(283, 397), New Point(270, 409), New Point(270, 409)})
                path.AddLine(New Point(270, 409), New Point(259, 305))
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLines(New Point() {New Point(392, 289), New Point(449, 307), New Point(439, 406)})
                ' Here the first of the two Beziers repeats its end points as controls, giving a
                ' straight edge from (439,406) to (428,396) before the real curve to (384,312).
                path.AddBeziers(New Point() {New Point(439, 406), New Point(439, 406), New Point(428, 396), New Point(428, 396), New Point(421, 363), New Point(429, 328), New Point(384, 312)})
                path.AddLine(New Point(384, 312), New Point(392, 289))
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                ' This piece is pinned to x = 0. Its top edge runs along y = 70 to x = 91, the
                ' curve drops back to x = 0 at y = 225, and the last line closes it up the left
                ' side.
                path.AddLine(0, 70, 91, 70)
                path.AddBezier(New Point(91, 70), New Point(95, 135), New Point(72, 188), New Point(0, 225))
                path.AddLine(0, 225, 0, 70)
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                ' This piece is anchored on x = 319. It runs down that edge, along y = 261 to x =
                ' 223, and then curves back up to the starting point (319,89), which closes it.
                path.AddLine(319, 89, 319, 261)
                path.AddLine(319, 261, 223, 261)
                path.AddBezier(New Point(223, 261), New Point(212, 177), New Point(254, 128), New Point(319, 89))
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                ' Sixteen points make five joined Beziers tracing a closed band from (58,182)
                ' round to (61,177); the AddLine closes the last few pixels.
                path.AddBeziers(New Point() {New Point(58, 182), New Point(50, 156), New Point(31, 138), New Point(1, 124), New Point(6, 91), New Point(46, 89), New Point(91, 98), New Point(90, 109), New Point(88, 119), New Point(85, 130), New Point(63, 130), New Point(40, 128), New Point(16, 122), New Point(40, 138), New Point(55, 156), New Point(61, 177)})
                path.AddLine(New Point(61, 177), New Point(58, 182))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' The straight left edge at x = 1 comes first, from y = 148 up to 129. The three
                ' curves that follow end back at (1,148).
                path.AddLine(New Point(1, 148), New Point(1, 129))
                path.AddBeziers(New Point() {New Point(1, 129), New Point(29, 144), New Point(44, 156), New Point(54, 186), New Point(49, 191), New Point(46, 195), New Point(41, 199), New Point(31, 178), New Point(26, 165), New Point(1, 148)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBezier(New Point(1, 153), New Point(24, 169), New Point(28, 180), New Point(38, 202))
                path.AddLine(New Point(38, 202), New Point(30, 207))
                path.AddBezier(New Point(30, 207), New Point(2, 182), New Point(5, 175), New Point(1, 162))
                path.AddLine(New Point(1, 162), New Point(1, 153))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' Sixteen points again make five curves, looping from (224,206) out to (310,212)
                ' and back to (223,211); the AddLine spans the final five pixels.
                path.AddBeziers(New Point() {New Point(224, 206), New Point(248, 197), New Point(273, 196), New Point(292, 198), New Point(274, 186), New Point(258, 167), New Point(249, 149), New Point(256, 139), New Point(264, 130), New Point(274, 121), New Point(310, 152), New Point(332, 186), New Point(310, 212), New Point(280, 201), New Point(252, 201), New Point(223, 211)})
                path.AddLine(New Point(223, 211), New Point(224, 206))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBeziers(New Point() {New Point(290, 232), New Point(263, 222), New Point(240, 228), New Point(222, 233), New Point(221, 227), New Point(222, 222), New Point(223, 216), New Point(254, 204), New Point(284, 206), New Point(306, 216)})
                path.AddLine(New Point(306, 216), New Point(290, 232))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBeziers(New Point() {New Point(221, 237), New Point(233, 234), New Point(264, 226), New Point(285, 234), New Point(268, 245), New Point(247, 248), New Point(222, 248)})
                path.AddLine(New Point(222, 248), New Point(221, 237))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLines(New Point() {New Point(41, 302), New Point(96, 287), New Point(97, 290)})
                path.AddBezier(New Point(97, 290), New Point(70, 302), New Point(58, 320), New Point(53, 337))
                path.AddLine(New Point(53, 337), New Point(41, 302))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' An upper curve from (51,346) to (214,349), two straight legs and a lower curve
                ' from (200,408) back to (59,402) bound an arch, so only the band between the
                ' curves is filled.
                path.AddBezier(New Point(51, 346), New Point(86, 251), New Point(199, 288), New Point(214, 349))
                path.AddLines(New Point() {New Point(214, 349), New Point(206, 413), New Point(200, 408)})
                path.AddBezier(New Point(200, 408), New Point(207, 294), New Point(65, 281), New Point(59, 402))
                path.AddLines(New Point() {New Point(59, 402), New Point(48, 411), New Point(51, 346)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLines(New Point() {New Point(175, 290), New Point(225, 311), New Point(212, 336)})
                path.AddBezier(New Point(212, 336), New Point(208, 321), New Point(190, 304), New Point(171, 295))
                path.AddLine(New Point(171, 295), New Point(175, 290))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' AddLines repeats its first point (262,304) at the end, so this quadrilateral is
                ' closed without a separate AddLine; the one further down at (395,289) is built
                ' the same way.
                path.AddLines(New Point() {New Point(262, 304), New Point(314, 291), New Point(314, 296), New Point(263, 316), New Point(262, 304)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLines(New Point() {New Point(264, 319), New Point(314, 299), New Point(315, 304)})
                path.AddBezier(New Point(315, 304), New Point(294, 311), New Point(282, 318), New Point(272, 342))
                path.AddLine(New Point(272, 342), New Point(264, 319))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddBezier(New Point(274, 348), New Point(278, 327), New Point(296, 312), New Point(316, 308))
                path.AddLine(New Point(316, 308), New Point(319, 312))
                path.AddBezier(New Point(319, 312), New Point(275, 329), New Point(289, 355), New Point(282, 396))
                path.AddLines(New Point() {New Point(282, 396), New Point(268, 410), New Point(274, 348)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLines(New Point() {New Point(395, 289), New Point(447, 307), New Point(445, 314), New Point(392, 292), New Point(395, 289)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLines(New Point() {New Point(392, 297), New Point(444, 318), New Point(437, 342)})
                path.AddBezier(New Point(437, 342), New Point(425, 318), New Point(414, 310), New Point(390, 302))
                path.AddLine(New Point(390, 302), New Point(392, 297))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                ' The final c15 piece starts at (441,406) and ends with a line back to the same
                ' point, so it is closed explicitly.
                path.AddLine(New Point(441, 406), New Point(429, 394))
                path.AddBezier(New Point(429, 394), New Point(422, 353), New Point(427, 326), New Point(386, 311))
                path.AddLine(New Point(386, 311), New Point(388, 306))
                path.AddBezier(New Point(388, 306), New Point(419, 313), New Point(432, 336), New Point(435, 349))
                path.AddLine(New Point(435, 349), New Point(441, 406))
                e.Graphics.FillPath(shoulderBrush, path)
                path.Dispose()
                shoulderBrush.Dispose()
                shoulderSHD.Dispose()
            Case 7
                Dim path As New Drawing2D.GraphicsPath
                ' The first four fills paint c19 and the last four paint c15 over them.
                Dim shoulderBrush As Brush = New SolidBrush(Color.FromArgb(c15.R, c15.G, c15.B))
                Dim shoulderSHD As Brush = New SolidBrush(Color.FromArgb(c19.R, c19.G, c19.B))
                ' Each c15 shape in the second group starts a pixel or two inside its c19 partner,
                ' for example (40,303) against (39,302). This leaves a thin c19 edge around it.
                path.Reset()
                path.AddLine(New Point(39, 302), New Point(73, 290))
                ' Seven points make two curves meeting at (82,308). AddLines then steps from
                ' (56,353) to (53,353) and back to the start (39,302).
                path.AddBeziers(New Point() {New Point(73, 290), New Point(75, 296), New Point(77, 302), New Point(82, 308), New Point(69, 316), New Point(60, 329), New Point(56, 353)})
                path.AddLines(New Point() {New Point(56, 353), New Point(53, 353), New Point(39, 302)})
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLines(New Point() {New Point(195, 298), New Point(226, 311), New Point(209, 371)})
                ' The second curve ends at the starting point (195,298), so this figure closes
                ' without a final straight edge.
                path.AddBeziers(New Point() {New Point(209, 371), New Point(204, 337), New Point(197, 324), New Point(184, 314), New Point(188, 310), New Point(192, 304), New Point(195, 298)})
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLine(New Point(262, 307), New Point(292, 298))
                path.AddBeziers(New Point() {New Point(292, 298), New Point(294, 306), New Point(296, 313), New Point(299, 319), New Point(284, 328), New Point(282, 346), New Point(281, 377)})
                path.AddLines(New Point() {New Point(281, 377), New Point(277, 376), New Point(262, 307)})
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLines(New Point() {New Point(412, 296), New Point(448, 308), New Point(433, 372), New Point(429, 373)})
                ' As with the third shape, the figure starts with straight edges and its last
                ' curve returns to (412,296), its first point.
                path.AddBeziers(New Point() {New Point(429, 373), New Point(427, 340), New Point(420, 323), New Point(405, 316), New Point(408, 310), New Point(410, 303), New Point(412, 296)})
                e.Graphics.FillPath(shoulderSHD, path)
                path.Reset()
                path.AddLine(New Point(40, 303), New Point(72, 291))
                ' Ten points make three curves. The last curve returns to (40,303), where the
                ' straight edge began, so the figure is closed; the three c15 shapes after it end
                ' at their own starting points in the same way.
                path.AddBeziers(New Point() {New Point(72, 291), New Point(74, 299), New Point(76, 302), New Point(79, 307), New Point(65, 318), New Point(58, 331), New Point(54, 352), New Point(56, 328), New Point(47, 319), New Point(40, 303)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLine(New Point(197, 299), New Point(224, 311))
                path.AddBeziers(New Point() {New Point(224, 311), New Point(214, 330), New Point(209, 335), New Point(208, 356), New Point(204, 337), New Point(200, 326), New Point(187, 314), New Point(190, 310), New Point(194, 306), New Point(197, 299)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLine(New Point(263, 308), New Point(290, 298))
                path.AddBeziers(New Point() {New Point(290, 298), New Point(292, 305), New Point(293, 312), New Point(296, 319), New Point(279, 330), New Point(282, 350), New Point(278, 377), New Point(279, 352), New Point(271, 335), New Point(263, 308)})
                e.Graphics.FillPath(shoulderBrush, path)
                path.Reset()
                path.AddLine(New Point(414, 298), New Point(447, 307))
                path.AddBeziers(New Point() {New Point(447, 307), New Point(437, 335), New Point(429, 358), New Point(431, 373), New Point(428, 338), New Point(424, 324), New Point(408, 315), New Point(410, 310), New Point(412, 304), New Point(414, 298)})
                e.Graphics.FillPath(shoulderBrush, path)
                ' Disposing the path and both brushes here releases everything pattern 7 created,
                ' as each other case does before leaving.
                path.Dispose()
                shoulderBrush.Dispose()
                shoulderSHD.Dispose()
        End Select
    End Sub

End Module
