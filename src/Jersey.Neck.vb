' Draws the jersey's neckline trim and, when enabled, short undershirt sleeves onto a form's paint
' surface. The work depends on module-level state: selV_Neck picks the neckline variant, c13 and
' c14 supply the trim colours, c3 the sleeve fill, and UseShortSleeves turns the sleeves on. Both
' routines draw straight onto the PaintEventArgs graphics at fixed pixel coordinates. Each call
' creates and disposes its own brushes, pens, paths and image, so nothing carries over between
' paint events.
Imports System.Drawing
Imports System.Drawing.Drawing2D

Partial Module Jersey

#Region " Jersey Style/Collar/Neck "

    ''' <summary>
    ''' Draws one of six neckline styles chosen by selV_Neck; any other value matches no Case and
    ''' draws nothing. Styles 1 and 4 draw a 2-pixel line in c13. Styles 2 and 5 draw a 4-pixel line
    ''' in c14. Styles 3 and 6 draw the 4-pixel c14 line first and then the 2-pixel c13 line on the
    ''' same curves, so about one pixel of c14 shows on each side as piping.
    ''' </summary>
    Public Sub DrawVNeck(ByVal e As System.Windows.Forms.PaintEventArgs)

        Select Case selV_Neck
            Case 1 ' V-neck (Normal)
                Dim g As New Drawing2D.GraphicsPath
                ' FromArgb with only R, G and B drops any alpha in c13, so the trim is always
                ' drawn opaque.
                Dim b As Brush = New SolidBrush(Color.FromArgb(c13.R, c13.G, c13.B))
                Dim pen As New Pen(b, 2)
                g.Reset()
                ' One cubic Bezier forms the left side from (87,288) to (181,295); the middle two
                ' points only pull the curve and are not on it.
                g.AddBezier(New Point(87, 288), New Point(99, 327), New Point(158, 331), New Point(181, 295))
                e.Graphics.DrawPath(pen, g)
                ' Resetting between strokes keeps each DrawPath to one curve. Without it the path
                ' would join (181,295) to (305,296) with a straight line, and the left curve would
                ' be stroked a second time.
                g.Reset()
                ' Seven points make two joined cubic segments, (305,296) to (352,348) and then
                ' (352,348) to (398,295). The shared point (352,348) is the tip of the V.
                g.AddBeziers(New Point() {New Point(305, 296), New Point(309, 314), New Point(326, 333), New Point(352, 348), New Point(379, 327), New Point(393, 318), New Point(398, 295)})
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                g.Dispose()
                b.Dispose()
            Case 2 ' V-neck (Normal Filled)
                Dim g As New Drawing2D.GraphicsPath
                Dim c14B As Brush = New SolidBrush(Color.FromArgb(c14.R, c14.G, c14.B))
                Dim pen As New Pen(c14B, 4)
                g.Reset()
                g.AddBezier(New Point(87, 288), New Point(99, 327), New Point(158, 331), New Point(181, 295))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBeziers(New Point() {New Point(305, 296), New Point(309, 314), New Point(326, 333), New Point(352, 348), New Point(379, 327), New Point(393, 318), New Point(398, 295)})
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                g.Dispose()
                c14B.Dispose()
            Case 3 ' V-neck (Piped)
                Dim g As New Drawing2D.GraphicsPath
                Dim b As Brush = New SolidBrush(Color.FromArgb(c13.R, c13.G, c13.B))
                Dim c14B As Brush = New SolidBrush(Color.FromArgb(c14.R, c14.G, c14.B))
                Dim pen As New Pen(c14B, 4)
                g.Reset()
                g.AddBezier(New Point(87, 288), New Point(99, 327), New Point(158, 331), New Point(181, 295))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBeziers(New Point() {New Point(305, 296), New Point(309, 314), New Point(326, 333), New Point(352, 348), New Point(379, 327), New Point(393, 318), New Point(398, 295)})
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                ' The second pass rebuilds the same curves from identical points, so the thin c13
                ' line sits centred on the wide c14 line. Changing one set of coordinates without
                ' the other breaks the piping.
                pen = New Pen(b, 2)
                g.Reset()
                g.AddBezier(New Point(87, 288), New Point(99, 327), New Point(158, 331), New Point(181, 295))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBeziers(New Point() {New Point(305, 296), New Point(309, 314), New Point(326, 333), New Point(352, 348), New Point(379, 327), New Point(393, 318), New Point(398, 295)})
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                g.Dispose()
                b.Dispose()
                c14B.Dispose()
            Case 4 ' U-Neck (Shadow) Normal
                Dim g As New Drawing2D.GraphicsPath
                Dim b As Brush = New SolidBrush(Color.FromArgb(c13.R, c13.G, c13.B))
                Dim pen As New Pen(b, 2)
                g.Reset()
                ' The U-neck draws three separate Beziers. The right side is split at the bottom,
                ' (306,293) to (347,343) and (351,344) to (396,293), and each part is stroked from
                ' its own reset path.
                g.AddBezier(New Point(89, 286), New Point(96, 322), New Point(153, 332), New Point(180, 293))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(306, 293), New Point(310, 315), New Point(326, 329), New Point(347, 343))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(351, 344), New Point(363, 340), New Point(394, 315), New Point(396, 293))
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                g.Dispose()
                b.Dispose()
            Case 5 ' U-Neck (Shadow) Normal Filled
                Dim g As New Drawing2D.GraphicsPath
                Dim c14B As Brush = New SolidBrush(Color.FromArgb(c14.R, c14.G, c14.B))
                Dim pen As New Pen(c14B, 4)
                g.Reset()
                g.AddBezier(New Point(89, 286), New Point(96, 322), New Point(153, 332), New Point(180, 293))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(306, 293), New Point(310, 315), New Point(326, 329), New Point(347, 343))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(351, 344), New Point(363, 340), New Point(394, 315), New Point(396, 293))
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                g.Dispose()
                c14B.Dispose()
            Case 6 ' U-Neck (Shadow) Piped
                Dim g As New Drawing2D.GraphicsPath
                Dim b As Brush = New SolidBrush(Color.FromArgb(c13.R, c13.G, c13.B))
                Dim c14B As Brush = New SolidBrush(Color.FromArgb(c14.R, c14.G, c14.B))
                Dim pen As New Pen(c14B, 4)
                g.Reset()
                g.AddBezier(New Point(89, 286), New Point(96, 322), New Point(153, 332), New Point(180, 293))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(306, 293), New Point(310, 315), New Point(326, 329), New Point(347, 343))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(351, 344), New Point(363, 340), New Point(394, 315), New Point(396, 293))
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                pen = New Pen(b, 2)
                g.Reset()
                g.AddBezier(New Point(89, 286), New Point(96, 322), New Point(153, 332), New Point(180, 293))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(306, 293), New Point(310, 315), New Point(326, 329), New Point(347, 343))
                e.Graphics.DrawPath(pen, g)
                g.Reset()
                g.AddBezier(New Point(351, 344), New Point(363, 340), New Point(394, 315), New Point(396, 293))
                e.Graphics.DrawPath(pen, g)
                pen.Dispose()
                g.Dispose()
                b.Dispose()
                c14B.Dispose()
        End Select
    End Sub


#Region " Sleeves "
    Public Sub DrawUndershirtSleeves(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' When UseShortSleeves is False nothing is drawn, not even the shadow image.
        If Jersey.UseShortSleeves Then
            ' User wants the "Short Sleeves" to be visible
            Dim g As New Drawing2D.GraphicsPath
            Dim b As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
            ' The shadow image is disposed after drawing, below.
            Dim shadow As Image = My.Resources.SleeveShadows
            g.Reset()
            ' The outline runs along the top from (91,70) to (197,70), down the diagonal to
            ' (122,261), along the bottom to (1,261) and up to (1,225). A Bezier then returns to
            ' (91,70) to make the curved edge. FillPath closes the open figure on its own.
            g.AddLines(New Point() {New Point(91, 70), New Point(197, 70), New Point(122, 261), New Point(1, 261), New Point(1, 225)})
            g.AddBezier(New Point(1, 225), New Point(72, 188), New Point(95, 135), New Point(91, 70))
            e.Graphics.FillPath(b, g)
            g.Reset()
            ' The second region shares the diagonal edge from (197,70) to (122,261) with the
            ' first, so the two fills meet without a seam.
            g.AddLines(New Point() {New Point(197, 70), New Point(319, 70), New Point(319, 89)})
            g.AddBezier(New Point(319, 89), New Point(254, 128), New Point(212, 177), New Point(223, 261))
            g.AddLines(New Point() {New Point(223, 261), New Point(122, 261), New Point(197, 70)})
            e.Graphics.FillPath(b, g)
            ' The shadow is drawn after both fills so its shading lies over the c3 colour, scaled
            ' to 512 by 512 at offset (1,1).
            e.Graphics.DrawImage(shadow, 1, 1, 512, 512)
            g.Dispose()
            b.Dispose()
            shadow.Dispose()
        End If
    End Sub
#End Region

#End Region

End Module
