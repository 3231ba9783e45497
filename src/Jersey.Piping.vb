' Draws one of ten piping styles onto a jersey picture during a Paint event, chosen by the value
' of selPiping. Each style strokes fixed Bézier curves and vertical lines at hard-coded
' coordinates, using pens built from the colours c8 and c9. Cases 1–3, 4–6 and 7–9 each share one
' geometry. Within each trio, the first case uses a 2-pixel c8 line, the second a 4-pixel c9 line,
' and the third draws the 4-pixel c9 line and then the 2-pixel c8 line on top. Case 10 lays two
' thin strands side by side, and every case disposes the pens, brushes and path it creates before
' it ends.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports ColorPickerLib
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports System.Security.Cryptography

Partial Module Jersey

    ''' <summary>
    ''' Works only with the Graphics of the supplied Paint event, so it must run inside a paint
    ''' handler. Nothing is cached: c8 and c9 are read again on every call, so a colour change shows
    ''' at the next repaint. The method changes no state.
    ''' </summary>
    Public Sub DrawPiping(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' There is no Case Else, so any selPiping value outside 1 to 10 draws nothing and creates
        ' no GDI+ objects.
        Select Case selPiping
            Case 1
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                ' Color.FromArgb(R, G, B) always yields alpha 255, so any transparency held in c8
                ' is dropped and the piping is painted fully opaque.
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                ' A pen of width 2 is centred on the path, so it covers about one pixel on each
                ' side of each curve.
                Dim pnB As Pen = New Pen(brshA, 2)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(371, 203), New Point(412, 198), New Point(431, 227), New Point(433, 265))
                e.Graphics.DrawPath(pnB, pathBrushA)
                ' Each segment is drawn right after a Reset, so the path holds only that segment.
                ' Without the Reset, the next add would extend the open figure, and GDI+ would
                ' join the previous end point to the new start with a straight stroke, for example
                ' from (433,265) to (363,211). The seven points passed to AddBeziers form two
                ' cubic curves: points 1–4 run from (363,211) to (351,261), and points 4–7
                ' continue from (351,261) to (424,270).
                pathBrushA.Reset()
                'shaftTop Left
                pathBrushA.AddBeziers(New Point(363, 211), New Point(353, 222), New Point(354, 245), New Point(351, 261), New Point(383, 271), New Point(396, 273), New Point(424, 270))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(351, 340), New Point(345, 344), New Point(341, 352), New Point(342, 360))

                e.Graphics.DrawPath(pnB, pathBrushA)
                ' The vertical line starts at y 352, while the curve above ends at (342,360). The
                ' two strokes therefore overlap for 8 pixels, so no gap shows where they meet.
                e.Graphics.DrawLine(pnB, 342, 352, 342, 475)
                ' This short stroke from (344,259) to (354,262) sits beside the join point
                ' (351,261) of the two curves drawn above.
                e.Graphics.DrawLine(pnB, 344, 259, 354, 262)
                'shaftTop Right
                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
            ' Same geometry as case 1, but in colour c9 with a width of 4, about two pixels on
            ' each side of the path.
            Case 2
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                Dim pnB As Pen = New Pen(brshA, 4)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(371, 203), New Point(412, 198), New Point(431, 227), New Point(433, 265))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBeziers(New Point(363, 211), New Point(353, 222), New Point(354, 245), New Point(351, 261), New Point(383, 271), New Point(396, 273), New Point(424, 270))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(351, 340), New Point(345, 344), New Point(341, 352), New Point(342, 360))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 342, 352, 342, 475)
                e.Graphics.DrawLine(pnB, 344, 259, 354, 262)
                'shaftTop Right

                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
            ' Two-pass style. The whole geometry is first stroked 4 pixels wide in c9, then
            ' stroked again 2 pixels wide in c8 along the same coordinates.
            Case 3
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                Dim chestTemp As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                ' The wide underlay pen takes the second brush (c9), while brshA (c8) is kept for
                ' the narrow pass that follows.
                Dim pnB As Pen = New Pen(chestTemp, 4)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(371, 203), New Point(412, 198), New Point(431, 227), New Point(433, 265))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBeziers(New Point(363, 211), New Point(353, 222), New Point(354, 245), New Point(351, 261), New Point(383, 271), New Point(396, 273), New Point(424, 270))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(351, 340), New Point(345, 344), New Point(341, 352), New Point(342, 360))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 342, 352, 342, 475)
                e.Graphics.DrawLine(pnB, 344, 259, 354, 262)
                'shaftTop Right
                pnB.Dispose()
                ' The first pen is disposed before pnB is reassigned, because nothing else refers
                ' to it once the variable points at the new pen. Worked example on the line at x
                ' 342: the 4-pixel pass covers x 340 to 344 and the 2-pixel pass covers 341 to
                ' 343, leaving a one-pixel c9 edge on each side. Drawing the two passes in the
                ' other order would hide the c8 core completely.
                pnB = New Pen(brshA, 2)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(371, 203), New Point(412, 198), New Point(431, 227), New Point(433, 265))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBeziers(New Point(363, 211), New Point(353, 222), New Point(354, 245), New Point(351, 261), New Point(383, 271), New Point(396, 273), New Point(424, 270))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(351, 340), New Point(345, 344), New Point(341, 352), New Point(342, 360))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 342, 352, 342, 475)
                e.Graphics.DrawLine(pnB, 344, 259, 354, 262)

                ' Both brushes outlive both pens and are disposed only after the last DrawPath
                ' call that uses them.
                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
                chestTemp.Dispose()
            ' Second geometry. A free-standing curve runs from (73,292) to (195,300); with both
            ' inner control points at y 347, it dips to y (292 + 3·347 + 3·347 + 300) / 8 ≈ 334 at
            ' its middle. Two curves then converge from (290,299) and (413,297) toward x 339 and x
            ' 362.
            Case 4
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                Dim pnB As Pen = New Pen(brshA, 2)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(73, 292), New Point(89, 347), New Point(168, 347), New Point(195, 300))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(290, 299), New Point(300, 344), New Point(339, 346), New Point(339, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                ' The line begins exactly at the curve's end point (339,370), so the curve and the
                ' straight run join without a gap or overlap.
                e.Graphics.DrawLine(pnB, 339, 370, 339, 475)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(413, 297), New Point(402, 344), New Point(363, 346), New Point(362, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                ' Mirrors the left side. The two vertical runs at x 339 and x 362 lie 23 pixels
                ' apart and both reach y 475.
                e.Graphics.DrawLine(pnB, 362, 370, 362, 475)

                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
            ' Same geometry as case 4, stroked 4 pixels wide in c9.
            Case 5
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                Dim pnB As Pen = New Pen(brshA, 4)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(73, 292), New Point(89, 347), New Point(168, 347), New Point(195, 300))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(290, 299), New Point(300, 344), New Point(339, 346), New Point(339, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 339, 370, 339, 475)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(413, 297), New Point(402, 344), New Point(363, 346), New Point(362, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 362, 370, 362, 475)

                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
            Case 6
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                Dim chestTemp As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                Dim pnB As Pen = New Pen(chestTemp, 4)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(73, 292), New Point(89, 347), New Point(168, 347), New Point(195, 300))

                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(290, 299), New Point(300, 344), New Point(339, 346), New Point(339, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 339, 370, 339, 475)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(413, 297), New Point(402, 344), New Point(363, 346), New Point(362, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 362, 370, 362, 475)
                'SHAFT
                pnB.Dispose()
                ' The narrow c8 pen is created only after the wide pen is disposed, so the second
                ' pass repeats every segment of the first pass on top of it.
                pnB = New Pen(brshA, 2)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(73, 292), New Point(89, 347), New Point(168, 347), New Point(195, 300))

                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(290, 299), New Point(300, 344), New Point(339, 346), New Point(339, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 339, 370, 339, 475)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(413, 297), New Point(402, 344), New Point(363, 346), New Point(362, 370))

                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 362, 370, 362, 475)

                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
                chestTemp.Dispose()
            ' Third geometry. Two nested curves sit on the left, from (87,285) to (180,292) and
            ' from (72,293) to (196,301). Two curves descend toward x 340 and x 363, and two extra
            ' curves form a V shape between them.
            Case 7
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                Dim pnB As Pen = New Pen(brshA, 2)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(87, 285), New Point(100, 324), New Point(160, 330), New Point(180, 292))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(72, 293), New Point(88, 348), New Point(169, 351), New Point(196, 301))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(289, 299), New Point(305, 358), New Point(342, 342), New Point(340, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                ' The left run ends at y 476 and the right run at y 474, so the two straight runs
                ' are 102 and 100 pixels long.
                e.Graphics.DrawLine(pnB, 340, 374, 340, 476)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(414, 299), New Point(390, 360), New Point(361, 342), New Point(363, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 363, 374, 363, 474)
                'VNeck
                pathBrushA.Reset()
                ' The first V curve ends at (351,346), between the two vertical runs. The second
                ' ends at (340,375), one pixel below where the left vertical run starts.
                pathBrushA.AddBezier(New Point(306, 294), New Point(311, 316), New Point(327, 332), New Point(351, 346))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(397, 293), New Point(380, 345), New Point(339, 334), New Point(340, 375))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
            ' Same geometry as case 7, stroked 4 pixels wide in c9.
            Case 8
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                Dim pnB As Pen = New Pen(brshA, 4)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(87, 285), New Point(100, 324), New Point(160, 330), New Point(180, 292))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(72, 293), New Point(88, 348), New Point(169, 351), New Point(196, 301))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(289, 299), New Point(305, 358), New Point(342, 342), New Point(340, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 340, 374, 340, 476)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(414, 299), New Point(390, 360), New Point(361, 342), New Point(363, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 363, 374, 363, 474)
                'VNeck
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(306, 294), New Point(311, 316), New Point(327, 332), New Point(351, 346))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(397, 293), New Point(380, 345), New Point(339, 334), New Point(340, 375))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
            ' Two-pass version of the case 7 geometry: the c9 underlay at width 4 first, then the
            ' c8 line at width 2 on top.
            Case 9
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                Dim chestTemp As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                Dim pnB As Pen = New Pen(chestTemp, 4)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(87, 285), New Point(100, 324), New Point(160, 330), New Point(180, 292))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(72, 293), New Point(88, 348), New Point(169, 351), New Point(196, 301))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(289, 299), New Point(305, 358), New Point(342, 342), New Point(340, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 340, 374, 340, 476)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(414, 299), New Point(390, 360), New Point(361, 342), New Point(363, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 363, 374, 363, 474)
                'VNeck
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(306, 294), New Point(311, 316), New Point(327, 332), New Point(351, 346))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(397, 293), New Point(380, 345), New Point(339, 334), New Point(340, 375))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'Shaft
                pnB.Dispose()
                ' The brush for the underlay (chestTemp) stays alive until the end of the case,
                ' even though no pen uses it after this point.
                pnB = New Pen(brshA, 2)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(87, 285), New Point(100, 324), New Point(160, 330), New Point(180, 292))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(72, 293), New Point(88, 348), New Point(169, 351), New Point(196, 301))
                e.Graphics.DrawPath(pnB, pathBrushA)
                'shaftTop Left
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(289, 299), New Point(305, 358), New Point(342, 342), New Point(340, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 340, 374, 340, 476)
                'shaftTop Right
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(414, 299), New Point(390, 360), New Point(361, 342), New Point(363, 374))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 363, 374, 363, 474)
                'VNeck
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(306, 294), New Point(311, 316), New Point(327, 332), New Point(351, 346))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(397, 293), New Point(380, 345), New Point(339, 334), New Point(340, 375))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
                chestTemp.Dispose()
            ' Draws two thin strands side by side instead of an outlined line. The first pass uses
            ' c8 on a geometry shifted one or two pixels inward from case 4. The second pass uses
            ' c9 on the exact case 4 geometry.
            Case 10
                Dim pathBrushA As Drawing.Drawing2D.GraphicsPath = New Drawing.Drawing2D.GraphicsPath
                Dim brshA As Brush = New SolidBrush(Color.FromArgb(c8.R, c8.G, c8.B))
                Dim chestTemp As Brush = New SolidBrush(Color.FromArgb(c9.R, c9.G, c9.B))
                Dim pnB As Pen = New Pen(brshA, 2)

                pathBrushA.Reset()
                ' Compared with case 4, this curve starts at (75,290) instead of (73,292) and ends
                ' at (194,298) instead of (195,300), so it runs just inside the c9 strand drawn
                ' later.
                pathBrushA.AddBezier(New Point(75, 290), New Point(88, 345), New Point(170, 345), New Point(194, 298))
                e.Graphics.DrawPath(pnB, pathBrushA)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(292, 298), New Point(301, 342), New Point(340, 345), New Point(341, 369))
                e.Graphics.DrawPath(pnB, pathBrushA)
                ' Worked example: this 2-pixel line at x 341 covers about x 340 to 342, and the
                ' later c9 line at x 339 covers about 338 to 340. The two strands therefore abut
                ' into one two-tone band, and the right pair at x 360 and x 362 mirrors this.
                e.Graphics.DrawLine(pnB, 341, 369, 341, 475)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(411, 297), New Point(399, 344), New Point(363, 344), New Point(360, 369))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 360, 369, 360, 475)

                pnB.Dispose()
                ' The c9 strand is drawn second, so wherever the two strands overlap, c9 shows on
                ' top.
                pnB = New Pen(chestTemp, 2)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(73, 292), New Point(89, 347), New Point(168, 347), New Point(195, 300))
                e.Graphics.DrawPath(pnB, pathBrushA)
                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(290, 299), New Point(300, 344), New Point(339, 346), New Point(339, 370))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 339, 370, 339, 475)

                pathBrushA.Reset()
                pathBrushA.AddBezier(New Point(413, 297), New Point(402, 344), New Point(363, 346), New Point(362, 370))
                e.Graphics.DrawPath(pnB, pathBrushA)
                e.Graphics.DrawLine(pnB, 362, 370, 362, 475)
                ' Every object created in this case is released here: both pens, the path and both
                ' brushes.
                pnB.Dispose()
                pathBrushA.Dispose()
                brshA.Dispose()
                chestTemp.Dispose()
        End Select


    End Sub

End Module
