' Paints decorative stripes across both sleeves of a jersey picture, choosing one of 22 patterns
' by the integer selSleeveStripes; any other value paints nothing. Every pattern runs the same
' cycle: build solid brushes from the c10 and c11 colors (and c18 in the last pattern), wrap them
' in pens of a fixed width, trace one cubic Bezier per sleeve into a single reused GraphicsPath,
' stroke it, then dispose every GDI+ object. Patterns differ only in which fixed curve pairs they
' trace, the pen widths, and whether a narrow c10 line is laid over a wider c11 line to give a
' bordered stripe.
Imports System
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Drawing.Imaging

Partial Module Jersey

    ''' <summary>
    ''' Draws straight onto e.Graphics, so the stripes cover whatever was painted on that Graphics
    ''' earlier in the same paint pass and lie under anything painted after this call. It keeps no
    ''' state between calls and reads nothing besides selSleeveStripes and the c10, c11 and c18
    ''' colors.
    ''' </summary>
    Public Sub DrawSleeveStripes(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' Cases 1 to 21 come in groups of three that share one set of curves: first a 2-pixel c10
        ' stripe, then a 4-pixel c11 stripe, then the c11 stripe with a c10 core. Cases 19 to 21
        ' keep that order but use widths 6, 12 and 12 under 6. Case 22 stands apart with three
        ' colors.
        Select Case selSleeveStripes
            Case 1
                ' Color.FromArgb with three arguments builds a color with alpha 255, so any
                ' transparency carried in c10 is dropped and the stripe is drawn opaque.
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                ' Pen width is in the Graphics' page units, which are pixels unless the caller has
                ' changed the unit or transform before this call.
                Dim Goldtop As Pen = New Pen(bgoldTop, 2)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                ' Reset on a newly created path changes nothing; it keeps every curve block in the
                ' same Reset, AddBezier, DrawPath shape.
                graphTopPath.Reset()
                ' Left-sleeve curve of the first set runs from its start point (27,206) to its end
                ' point (88,98), bent by the two middle control points. The later sets move the
                ' left start to x 24, 20 and 16, so parallel stripes sit 3 to 4 pixels apart.
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                ' Without this Reset the right curve would be joined to the left one: AddBezier
                ' extends the open figure, so the path would gain a straight segment from (88,98)
                ' to (224,247) and DrawPath would stroke the left curve a second time.
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' Pens, brushes and paths hold GDI+ resources, so each case releases its own at
                ' the end instead of leaving them to the finalizer.
                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            Case 2

                ' Same two curves as case 1, but stroked in c11 at twice the width.
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 4)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Bordered stripe on the first set: the wide c11 line is drawn first and the narrow
            ' c10 line is stroked along the same path, so with centered pens the c10 line sits in
            ' the middle with (4 − 2) / 2 = 1 pixel of c11 showing on each side.
            Case 3
                Dim graphTopPath As New GraphicsPath()
                ' Both brushes must stay alive to the end of the case, because the second pen is
                ' built from bcolorTop only after the first pen has been disposed.
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                ' Goldtop holds the wide pen first and the narrow pen later; the one it holds has
                ' to be disposed before the variable is reassigned, or that pen is left to the
                ' finalizer.
                Dim Goldtop As Pen = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                ' Stroking the narrow c10 pass after the wide c11 pass is what keeps c10 visible;
                ' in the opposite order the wider c11 stroke would cover the c10 line completely.
                Goldtop = New Pen(bcolorTop, 2)
                'left
                graphTopPath.Reset()
                ' The path is rebuilt from the same points because after the right-sleeve stroke
                ' it holds only the right curve; each side needs its own Reset and AddBezier
                ' again.
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()
            ' Case 4 opens the group for the second curve set, which sits slightly outside the
            ' first on both sleeves.
            Case 4
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 2)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                ' Left curve of the second set, starting at (24,203) against the first set's
                ' (27,206), about 4.2 pixels away.
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                ' Right curve of the second set: start (228,248) against the first set's
                ' (224,247), and end (279,126) against (275,124), both moved 4 pixels outward in
                ' x.
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Heavier c11 stripe on the second set, in the same style as case 2.
            Case 5
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 4)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()


            ' Same two-pass layering as case 3, a 4-pixel c11 base then a 2-pixel c10 core,
            ' applied to the second curve set.
            Case 6
                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                ' The narrow pen is created only after the wide one is disposed, so no more than
                ' one pen exists at any moment in this case.
                Goldtop = New Pen(bcolorTop, 2)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()

            ' Third curve set, moved further out: left start (20,201), right start (232,250).
            Case 7
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 2)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                ' Set C's left curve; the fifth set in cases 19 to 21 copies it except that its
                ' second control point has x 78 instead of 79.
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                ' Right curve of the third set ends at (282,129); the fifth set in cases 19 to 21
                ' ends at (283,128) and moves both inner control points by one pixel, so the two
                ' sets do not match pixel for pixel.
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()


            ' Heavier c11 stripe on the third set.
            Case 8
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 4)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Bordered stripe on the third set, with the same c11-first order and the same 1-pixel
            ' c11 edges as case 3.
            Case 9
                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                Goldtop = New Pen(bcolorTop, 2)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()

            ' Fourth curve set, the furthest out of the four: left start (16,199) and right start
            ' (236,252), each 4 pixels in x beyond the third set.
            Case 10
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 2)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                ' Right curve of the fourth set; its end (287,130) is 5 pixels right of the third
                ' set's (282,129).
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Heavier c11 stripe on the fourth set.
            Case 11
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 4)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Bordered stripe on the fourth set, again laying the 2-pixel c10 core over the
            ' 4-pixel c11 base.
            Case 12
                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                Goldtop = New Pen(bcolorTop, 2)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()

            ' Case 13 draws two parallel thin c10 stripes per sleeve, from the first and third
            ' sets, sharing one pen and one path. Their left start points, (27,206) and (20,201),
            ' are about 8.6 pixels apart, so the 2-pixel lines leave a clear gap.
            Case 13
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 2)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' Reset again so the third set's left curve starts a fresh path; otherwise a
                ' connecting line from the first set's right curve at (275,124) would be drawn
                ' across to (20,201).
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Two heavier c11 stripes per sleeve from the same two sets. With a centre gap near
            ' 8.6 pixels at the left start points and a 4-pixel width, about 4.6 pixels of
            ' background stay visible between them there.
            Case 14
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 4)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)


                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Case 15 draws all four wide c11 curves before any narrow c10 curve, so every c10
            ' core ends up on top of every c11 band, including anywhere the bands of the two sets
            ' come close.
            Case 15
                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' Third set's left curve, still drawn with the wide c11 pen during the first pass.
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' The wide pen is released only after all four base curves are down; the narrow
                ' pen then retraces the same four curves in the same order.
                Goldtop.Dispose()
                Goldtop = New Pen(bcolorTop, 2)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(79, 139), New Point(80, 94))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 205), New Point(244, 159), New Point(282, 129))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()

            ' Case 16 pairs the second and fourth sets; their left start points (24,203) and
            ' (16,199) are about 8.9 pixels apart, a little wider than the pair used in cases 13
            ' to 15.
            Case 16
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 2)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'left3
                graphTopPath.Reset()
                ' The 'left3' stripe comes from the fourth set, drawn with the same pen as the
                ' second set's pair.
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Heavier c11 version of case 16, using the same two curve sets per sleeve.
            Case 17
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 4)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'left3
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)


                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Bordered version on the second and fourth sets, ordered like case 15: all wide c11
            ' strokes first, then all narrow c10 strokes.
            Case 18

                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'left3
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' The swap to the narrow pen happens once, after every base curve, instead of once
                ' per curve.
                Goldtop.Dispose()
                Goldtop = New Pen(bcolorTop, 2)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'left3
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(16, 199), New Point(54, 172), New Point(75, 137), New Point(76, 92))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(236, 252), New Point(232, 205), New Point(248, 159), New Point(287, 130))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()
            ' Case 19 draws one broad c10 stripe per sleeve at width 6 along the fifth curve set,
            ' which lies almost on top of the third set.
            Case 19
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 6)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                ' The fifth set's left curve differs from the third set's only in the second
                ' control point, (78,139) instead of (79,139).
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(78, 139), New Point(80, 94))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 204), New Point(245, 158), New Point(283, 128))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()

            ' Single c11 stripe at width 12, twice the width of case 19.
            Case 20
                Dim bgoldTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(bgoldTop, 12)

                'left

                ' Create path with curve.
                Dim graphTopPath As New GraphicsPath()
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(78, 139), New Point(80, 94))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 204), New Point(245, 158), New Point(283, 128))
                ' Draw new curve.
                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bgoldTop.Dispose()


            ' Wide bordered stripe: a 12-pixel c11 base with a 6-pixel c10 core on top, leaving
            ' (12 − 6) / 2 = 3 pixels of c11 on each side.
            Case 21
                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                Dim Goldtop As Pen = New Pen(darkTop, 12)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(78, 139), New Point(80, 94))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 204), New Point(245, 158), New Point(283, 128))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                ' Narrow pass at width 6, created only after the 12-pixel pen is disposed.
                Goldtop = New Pen(bcolorTop, 6)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(20, 201), New Point(57, 174), New Point(78, 139), New Point(80, 94))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(232, 250), New Point(229, 204), New Point(245, 158), New Point(283, 128))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()

            ' Case 22 draws three 4-pixel stripes per sleeve in three colors and in this order:
            ' c10 along the first set, c11 along the second set, then c18 along a sixth curve
            ' pair. Where neighbouring strokes overlap, the color drawn later covers the earlier
            ' one.
            Case 22
                Dim graphTopPath As New GraphicsPath()
                Dim bcolorTop As New SolidBrush(Color.FromArgb(c10.R, c10.G, c10.B))
                Dim darkTop As New SolidBrush(Color.FromArgb(c11.R, c11.G, c11.B))
                ' c18 is read only in this case; like the other colors, its alpha is dropped.
                Dim hightop As New SolidBrush(Color.FromArgb(c18.R, c18.G, c18.B))
                ' The first pen uses bcolorTop, the reverse of the bordered cases, where the first
                ' pen is always the c11 brush.
                Dim Goldtop As Pen = New Pen(bcolorTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(27, 206), New Point(64, 179), New Point(85, 143), New Point(88, 98))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(224, 247), New Point(222, 200), New Point(237, 157), New Point(275, 124))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' Each color gets its own pen, and the previous pen is disposed before Goldtop is
                ' pointed at the next one.
                Goldtop.Dispose()
                Goldtop = New Pen(darkTop, 4)
                'left
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(24, 203), New Point(61, 176), New Point(82, 141), New Point(84, 96))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                graphTopPath.AddBezier(New Point(228, 248), New Point(225, 203), New Point(241, 157), New Point(279, 126))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                Goldtop.Dispose()
                Goldtop = New Pen(hightop, 4)
                'left
                graphTopPath.Reset()
                ' The sixth left curve starts at (22,200), about 3.6 pixels from the second set's
                ' (24,203). That is less than the combined half-widths of 4, so near the start the
                ' c18 stroke overlaps the c11 stroke and is drawn over it.
                graphTopPath.AddBezier(New Point(22, 200), New Point(60, 171), New Point(78, 139), New Point(80, 96))

                e.Graphics.DrawPath(Goldtop, graphTopPath)
                'right
                graphTopPath.Reset()
                ' The sixth right curve starts at (232,249), about 4.1 pixels from the second
                ' set's (228,248), so the two 4-pixel strokes roughly touch at that end.
                graphTopPath.AddBezier(New Point(232, 249), New Point(228, 204), New Point(245, 158), New Point(283, 127))

                e.Graphics.DrawPath(Goldtop, graphTopPath)

                ' This case has three brushes to release, one more than the other two-color cases.
                Goldtop.Dispose()
                graphTopPath.Dispose()
                bcolorTop.Dispose()
                darkTop.Dispose()
                hightop.Dispose()

        End Select
    End Sub
End Module
