' Draws the layers of a jersey picture onto a paint surface, one method per layer, and builds the
' text bitmaps those layers show. Each Draw method takes the PaintEventArgs of a paint handler and
' reads module-wide selection state (selMisc, selButtons, selShading and others) together with
' colour fields c4 to c26, so the caller decides the stacking order by the order of calls.
' Full-size artwork comes from My.Resources, is usually faded with SetImgOpacity, and is stretched
' to 512x512 at the origin. For text, DrawText and DrawText2 first call makeText or makeText2.
' These pick a get*Text builder that renders through TextOnPath into the shared oBitmap, copy the
' result into an originalLogoN slot and hand it to scaleImage with the slot number, and then draw
' the matching curLogoN at logoLocationN.
Imports System.Drawing.Drawing2D
Partial Module Jersey

    ''' <summary>
    ''' selMisc 1 fills four thin slanted strips and selMisc 2 fills two banded shapes and then
    ''' outlines their outer edges; any other value draws nothing. Colours are rebuilt from R, G and
    ''' B only, so any alpha in c20 or c21 is dropped and the result is fully opaque.
    ''' </summary>
    Public Sub DrawMiscellaneous(ByVal e As System.Windows.Forms.PaintEventArgs)
        Select Case selMisc

            Case 1
                Dim MiscColor As Brush = New SolidBrush(Color.FromArgb(c20.R, c20.G, c20.B))
                ' The four strips mirror each other about x = 351.5: 297 pairs with 406 (sum 703),
                ' 304 with 399, and 330 with 373, so the left and right pairs are symmetric.
                e.Graphics.FillPolygon(MiscColor, {New Point(297, 318), New Point(313, 333), New Point(306, 330), New Point(295, 320), New Point(297, 318)})
                e.Graphics.FillPolygon(MiscColor, {New Point(304, 311), New Point(330, 337), New Point(330, 338), New Point(326, 338), New Point(301, 314), New Point(304, 311)})
                e.Graphics.FillPolygon(MiscColor, {New Point(399, 311), New Point(402, 314), New Point(377, 338), New Point(373, 338), New Point(373, 337), New Point(399, 312)})
                e.Graphics.FillPolygon(MiscColor, {New Point(406, 318), New Point(408, 320), New Point(397, 330), New Point(390, 333), New Point(406, 318)})
                MiscColor.Dispose()

            Case 2
                Dim MiscPath As New GraphicsPath
                Dim MiscPathPen As New Pen(Color.FromArgb(c21.R, c21.G, c21.B), 2)
                Dim MiscPathBrush As Brush = New SolidBrush(Color.FromArgb(c20.R, c20.G, c20.B))

                ' One GraphicsPath is reused, and Reset before each figure clears it. Without the
                ' Reset after the first fill, the second FillPath would paint the first band again
                ' along with the new shape.
                MiscPath.Reset()
                ' The first figure runs an outer Bezier from (72,289) to (198,298), steps inward,
                ' returns along an inner Bezier to (97,282) and closes back to the start, giving a
                ' curved band about 25 px thick. FillPath treats the open figure as closed.
                MiscPath.AddBezier(New Point(72, 289), New Point(86, 347), New Point(171, 348), New Point(198, 298))
                MiscPath.AddLine(New Point(198, 298), New Point(175, 287))
                MiscPath.AddBezier(New Point(175, 287), New Point(156, 313), New Point(114, 315), New Point(97, 282))
                MiscPath.AddLine(New Point(97, 282), New Point(72, 289))
                e.Graphics.FillPath(MiscPathBrush, MiscPath)
                MiscPath.Reset()
                ' The second figure is a similar band whose sides drop into a vertical strip from
                ' x 340 to 362, running from about y 372 down to 478, so collar trim and placket
                ' fill as one shape.
                MiscPath.AddBezier(New Point(290, 298), New Point(301, 347), New Point(339, 344), New Point(340, 372))
                MiscPath.AddLines({New Point(340, 372), New Point(340, 478), New Point(362, 478), New Point(362, 371)})
                MiscPath.AddBezier(New Point(362, 371), New Point(362, 345), New Point(402, 345), New Point(413, 295))
                MiscPath.AddLine(New Point(413, 295), New Point(390, 290))
                MiscPath.AddBezier(New Point(390, 290), New Point(370, 338), New Point(332, 341), New Point(314, 291))
                MiscPath.AddLine(New Point(314, 291), New Point(290, 298))
                e.Graphics.FillPath(MiscPathBrush, MiscPath)
                MiscPath.Reset()
                ' The outline pass traces only the outer edges, with a 2 px pen and points nudged
                ' 1 to 3 px inside the filled edges. Each stroke gets its own Reset so no stray
                ' line joins the separate edges.
                MiscPath.AddBezier(New Point(73, 292), New Point(88, 347), New Point(168, 347), New Point(197, 300))
                e.Graphics.DrawPath(MiscPathPen, MiscPath)
                MiscPath.Reset()
                MiscPath.AddBezier(New Point(290, 299), New Point(300, 344), New Point(339, 346), New Point(339, 370))
                MiscPath.AddLine(New Point(339, 370), New Point(340, 476))
                e.Graphics.DrawPath(MiscPathPen, MiscPath)
                MiscPath.Reset()
                MiscPath.AddBezier(New Point(413, 297), New Point(402, 344), New Point(363, 346), New Point(362, 370))
                MiscPath.AddLine(New Point(362, 370), New Point(362, 476))
                e.Graphics.DrawPath(MiscPathPen, MiscPath)
                MiscPath.Dispose()
                MiscPathPen.Dispose()
                MiscPathBrush.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Each patch needs both its flag set and its image present. VB's And evaluates both sides,
    ''' which is harmless here because neither side has a side effect.
    ''' </summary>
    Public Sub DrawSleevePatches(ByVal e As System.Windows.Forms.PaintEventArgs)
        If UseLeftPatch = True And curLogo2 IsNot Nothing Then
            e.Graphics.DrawImage(curLogo2, logoLocation2)
        End If
        If UseRightPatch = True And curLogo3 IsNot Nothing Then
            e.Graphics.DrawImage(curLogo3, logoLocation3)
        End If
    End Sub

    Public Sub DrawLogo(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The logo layer depends only on FromImage, while the text layers below depend on
        ' FromFont.
        If FromImage = True Then
            e.Graphics.DrawImage(curLogo, logoLocation)
        End If
    End Sub

    ''' <summary>
    ''' The text bitmap is rebuilt on every paint by makeText before it is drawn, so font or colour
    ''' changes show up at the next repaint. A true noText skips both the rebuild and the draw.
    ''' </summary>
    Public Sub DrawText(ByVal e As System.Windows.Forms.PaintEventArgs)
        If FromFont = True Then
            If noText = True Then
            Else
                makeText()
                Select Case selTextPath
                    Case 1
                        e.Graphics.DrawImage(curLogo4, logoLocation4)
                        ' The swash is drawn only with the straight and angled paths. The curved
                        ' path (case 3) has none, which matches makeText never building a swash
                        ' for that case.
                        If UseSwash = True And noSwash = False Then
                            e.Graphics.DrawImage(curLogo7, logoLocation7)
                        End If
                    Case 2
                        e.Graphics.DrawImage(curLogo5, logoLocation5)
                        If UseSwash = True And noSwash = False Then
                            e.Graphics.DrawImage(curLogo7, logoLocation7)
                        End If
                    Case 3
                        e.Graphics.DrawImage(curLogo6, logoLocation6)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' DrawText2 is the second text line, gated by the same FromFont flag but with its own noText2,
    ''' selTextPath2 and slots 8 to 10, and it has no swash.
    ''' </summary>
    Public Sub DrawText2(ByVal e As System.Windows.Forms.PaintEventArgs)
        If FromFont = True Then
            If noText2 = True Then
            Else
                makeText2()
                Select Case selTextPath2
                    Case 1
                        e.Graphics.DrawImage(curLogo8, logoLocation8)
                    Case 2
                        e.Graphics.DrawImage(curLogo9, logoLocation9)
                    Case 3
                        e.Graphics.DrawImage(curLogo10, logoLocation10)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cases 1 to 3 lay a shadow faded to ButtonsOpacity under an overlay drawn at full strength,
    ''' differing only in the overlay resource. Case 4 draws a zipper, and cases 5 and 6 add
    ''' coloured button dots. Each My.Resources image property returns a new object, so disposing
    ''' these locals does not affect later paints.
    ''' </summary>
    Public Sub DrawButtons(ByVal e As System.Windows.Forms.PaintEventArgs)
        Select Case selButtons

            Case 1
                Dim ButtonsShadow As Image = My.Resources.ButtonShadow
                Dim ButtonsGap As Image = My.Resources.ButtonsGap

                ' Only the shadow is faded; the gap artwork drawn over it stays fully opaque.
                ButtonsShadow = SetImgOpacity(ButtonsShadow, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonsShadow, 0, 0, 512, 512)
                e.Graphics.DrawImage(ButtonsGap, 0, 0, 512, 512)
                ButtonsShadow.Dispose()
                ButtonsGap.Dispose()
            Case 2

                Dim ButtonsShadow As Image = My.Resources.ButtonShadow
                Dim ButtonsGap As Image = My.Resources.ButtonsGap2

                ButtonsShadow = SetImgOpacity(ButtonsShadow, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonsShadow, 0, 0, 512, 512)
                e.Graphics.DrawImage(ButtonsGap, 0, 0, 512, 512)
                ButtonsShadow.Dispose()
                ButtonsGap.Dispose()

            Case 3
                Dim ButtonsShadow As Image = My.Resources.ButtonShadow
                Dim ButtonsFull As Image = My.Resources.ButtonsFull
                ButtonsShadow = SetImgOpacity(ButtonsShadow, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonsShadow, 0, 0, 512, 512)
                e.Graphics.DrawImage(ButtonsFull, 0, 0, 512, 512)
                ButtonsShadow.Dispose()
                ButtonsFull.Dispose()

            Case 4
                ' The zipper pull tab is filled with c4, then the zipper artwork is faded to
                ' ButtonsOpacity and drawn over it.
                Dim ZipperPart As New Drawing2D.GraphicsPath
                Dim ZipperBrush As Brush = New SolidBrush(Color.FromArgb(c4.R, c4.G, c4.B))
                Dim ImgZipper As Image = My.Resources.Zipper

                If selButtons = 4 Then
                    ZipperPart.Reset()
                    ' Seven points make two cubic Beziers that share the tip (350,363): one runs
                    ' down from (342,334) and the other back up to (359,334). The AddLine closes
                    ' across the top, giving a V-shaped tab 17 px wide and 29 px deep.
                    ZipperPart.AddBeziers({New Point(342, 334), New Point(346, 343), New Point(349, 354), New Point(350, 363), New Point(351, 353), New Point(355, 341), New Point(359, 334)})
                    ZipperPart.AddLine(359, 334, 342, 334)
                    e.Graphics.FillPath(ZipperBrush, ZipperPart)
                    ImgZipper = SetImgOpacity(ImgZipper, ButtonsOpacity)
                    e.Graphics.DrawImage(ImgZipper, 0, 0, 512, 512)
                End If
                ZipperPart.Dispose()
                ImgZipper.Dispose()
                ZipperBrush.Dispose()

            Case 5
                Dim ButtonsShadow As Image = My.Resources.ButtonShadow
                Dim ButtonBrush As Brush = New SolidBrush(Color.FromArgb(c22.R, c22.G, c22.B))
                Dim ButtonColored As Image = My.Resources.colorbuttonshadows

                ButtonsShadow = SetImgOpacity(ButtonsShadow, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonsShadow, 0, 0, 512, 512)
                ' Unlike the plain overlays of cases 1 to 3, the coloured-button shadow artwork is
                ' faded to ButtonsOpacity as well.
                ButtonColored = SetImgOpacity(ButtonColored, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonColored, 0, 0, 512, 512)
                ' There are six dots of 6x6 px at x 350, with tops from 353 to 458 in steps of 21,
                ' so their centres fall at x 353 and y 356, 377 … 461.
                e.Graphics.FillEllipse(ButtonBrush, 350, 458, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 437, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 416, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 395, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 374, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 353, 6, 6)
                ButtonsShadow.Dispose()
                ButtonBrush.Dispose()
                ButtonColored.Dispose()

            Case 6
                Dim ButtonsShadow As Image = My.Resources.ButtonShadow
                Dim ButtonBrush As Brush = New SolidBrush(Color.FromArgb(c22.R, c22.G, c22.B))
                Dim ButtonColored As Image = My.Resources.colorbuttonshadowsgap

                ButtonsShadow = SetImgOpacity(ButtonsShadow, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonsShadow, 0, 0, 512, 512)
                ButtonColored = SetImgOpacity(ButtonColored, ButtonsOpacity)
                e.Graphics.DrawImage(ButtonColored, 0, 0, 512, 512)
                e.Graphics.FillEllipse(ButtonBrush, 350, 458, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 437, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 416, 6, 6)
                e.Graphics.FillEllipse(ButtonBrush, 350, 395, 6, 6)
                ' Case 6 draws five dots; the one at y 374 is left out, alongside the
                ' colorbuttonshadowsgap artwork.
                e.Graphics.FillEllipse(ButtonBrush, 350, 353, 6, 6)
                ButtonsShadow.Dispose()
                ButtonBrush.Dispose()
                ButtonColored.Dispose()

        End Select
    End Sub

    Public Sub DrawShadows(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The resource is loaded and disposed even when selShadows is not 1. The shadow is drawn
        ' at (1,1), one pixel off from the other full-size layers at (0,0).
        Dim ImgShadow As Image = My.Resources.ShadowsBaggy
        Select Case selShadows
            Case 1
                ImgShadow = SetImgOpacity(ImgShadow, ShadowOpacity)
                e.Graphics.DrawImage(ImgShadow, 1, 1, 512, 512)
        End Select
        ImgShadow.Dispose()
    End Sub

    ''' <summary>
    ''' Two shading sets exist. In each, the light and dark images are switched and faded
    ''' separately, and light is drawn first so dark sits on top where they overlap.
    ''' </summary>
    Public Sub DrawJerseyShading(ByVal e As System.Windows.Forms.PaintEventArgs)
        Select Case selShading
            Case 1
                If selShadingLight = True Then
                    Dim ImgLight As Image = My.Resources.JerseyShadingLight
                    ImgLight = SetImgOpacity(ImgLight, imgOpacityLight)
                    e.Graphics.DrawImage(ImgLight, 0, 0, 512, 512)
                    ImgLight.Dispose()
                End If
                If selShadingDark = True Then
                    Dim ImgDark As Image = My.Resources.JerseyShadingDark
                    ImgDark = SetImgOpacity(ImgDark, imgOpacityDark)
                    e.Graphics.DrawImage(ImgDark, 0, 0, 512, 512)
                    ImgDark.Dispose()
                End If

            Case 2
                If selShadingLight = True Then
                    Dim ImgLight As Image = My.Resources.JerseyShading2_Light
                    ImgLight = SetImgOpacity(ImgLight, imgOpacityLight)
                    e.Graphics.DrawImage(ImgLight, 0, 0, 512, 512)
                    ImgLight.Dispose()
                End If
                If selShadingDark = True Then
                    Dim ImgDark As Image = My.Resources.JerseyShading2_Dark
                    ImgDark = SetImgOpacity(ImgDark, imgOpacityDark)
                    e.Graphics.DrawImage(ImgDark, 0, 0, 512, 512)
                    ImgDark.Dispose()
                End If
        End Select
    End Sub

    Public Sub DrawJerseyMask(ByVal e As System.Windows.Forms.PaintEventArgs)
        ' The mask is always drawn at full opacity, with no selection or fade.
        Dim ImgMask = My.Resources.JerseyMask
        e.Graphics.DrawImage(ImgMask, 0, 0, 512, 512)
        ImgMask.Dispose()
    End Sub

    Public Sub DrawWatermark(ByVal e As System.Windows.Forms.PaintEventArgs)
        If jc_mark IsNot Nothing Then
            ' The watermark is drawn at a fixed 318x68 at the top-left corner, so an image of any
            ' other size is scaled to fit.
            e.Graphics.DrawImage(jc_mark, 0, 0, 318, 68)
        End If
    End Sub

    Public Sub DrawProfilePic(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim ImgProfile = My.Resources.PicFrame
        ' The frame and the picture appear only when UseProfilePic is set. The picture is
        ' stretched into a 170x154 box at (333,10) whatever its own proportions.
        If UseProfilePic = True Then
            e.Graphics.DrawImage(ImgProfile, 0, 0, 512, 512)
            If ProfilePic IsNot Nothing Then
                e.Graphics.DrawImage(ProfilePic, 333, 10, 170, 154)
            End If
        End If
        ImgProfile.Dispose()
    End Sub

    ''' <summary>
    ''' Each builder leaves its result in the shared oBitmap, so the result is copied into its slot
    ''' right away before the next builder overwrites it. The number passed to scaleImage names that
    ''' slot, and the angled path also passes selTextAngle, rounded by CInt (2.5 becomes 2). An
    ''' empty strText skips the rebuild, leaving the slot with its previous bitmap.
    ''' </summary>
    Public Sub makeText()
        If FromFont = True Then
            Select Case selTextPath
                Case 1
                    If strText <> "" Then
                        getStraightText()
                        originalLogo4 = oBitmap
                        scaleImage(originalLogo4, 4)
                    End If
                    ' The swash is built only when strSwash is not empty, and like the main text
                    ' it is rebuilt on every call.
                    If strSwash <> "" Then
                        getSwash()
                        originalLogo7 = oBitmap
                        scaleImage(originalLogo7, 7)
                    End If
                Case 2
                    If strText <> "" Then
                        getAngledText()
                        originalLogo5 = oBitmap
                        scaleImage(originalLogo5, 5, CInt(selTextAngle))
                    End If
                    If strSwash <> "" Then
                        getSwash()
                        originalLogo7 = oBitmap
                        scaleImage(originalLogo7, 7, CInt(selTextAngle))
                    End If
                Case 3
                    If strText <> "" Then
                        getCurvedText()
                        originalLogo6 = oBitmap
                        scaleImage(originalLogo6, 6)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' makeText2 mirrors makeText for the second line, using slots 8, 9 and 10 and selTextAngle2,
    ''' with no swash step.
    ''' </summary>
    Public Sub makeText2()
        If FromFont = True Then
            Select Case selTextPath2
                Case 1
                    If strText2 <> "" Then
                        getStraightText2()
                        originalLogo8 = oBitmap
                        scaleImage(originalLogo8, 8)
                    End If
                Case 2
                    If strText2 <> "" Then
                        getAngledText2()
                        originalLogo9 = oBitmap
                        scaleImage(originalLogo9, 9, CInt(selTextAngle2))
                    End If
                Case 3
                    If strText2 <> "" Then
                        getCurvedText2()
                        originalLogo10 = oBitmap
                        scaleImage(originalLogo10, 10)
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The baseline is a horizontal line at y 75 whose length grows with the text. For example,
    ''' with selFontSize 20 and five letters it runs from (1,75) to (CInt(20*5+120),75) = (220,75).
    ''' The text is centred on it and uses the first line's font, colours c5, c6 and c17, and
    ''' outline sizes.
    ''' </summary>
    Public Sub getStraightText()
        Dim TextPath As New GraphicsPath
        Dim textonpath As New TextOnPath
        Dim letterCount = strText.Length

        TextPath.AddLine(New Point(1, 75), New Point(CInt(selFontSize * letterCount + 120), 75))
        textonpath.PathDataTOP = TextPath.PathData
        textonpath.FontTOP = New Font(selFont.Name, selFontSize, selFontStyle)
        textonpath.FillColorTOP = Color.FromArgb(c5.R, c5.G, c5.B)
        textonpath.ColorTOP1 = Color.FromArgb(c6.R, c6.G, c6.B)
        textonpath.ColorTOP2 = Color.FromArgb(c17.R, c17.G, c17.B)
        textonpath.TextTOP = strText
        textonpath.ShowPath = False
        textonpath.PathAlignTOP = PathAlign.Center
        textonpath.LetterSpacePercentage = LetterSpacePercentage
        textonpath.TextPathPosition = TextPosition.CenterPath
        textonpath.OutlineSize1 = FontOutlineSize1
        textonpath.OutlineSize2 = FontOutlineSize2
        ' The Font created above is disposed only after TextOnPathBitmap has rendered with it.
        ' TrimBitmap then replaces oBitmap, and that trimmed bitmap is what makeText copies out.
        oBitmap = textonpath.TextOnPathBitmap()
        textonpath.FontTOP.Dispose()
        oBitmap = TrimBitmap(oBitmap)
        TextPath.Dispose()
    End Sub
    ''' <summary>
    ''' The code is the same as getStraightText. The tilt is not applied here; makeText passes
    ''' selTextAngle to scaleImage afterwards.
    ''' </summary>
    Public Sub getAngledText()
        Dim TextPath As New GraphicsPath
        Dim textonpath As New TextOnPath
        Dim letterCount = strText.Length

        TextPath.AddLine(New Point(1, 75), New Point(CInt(selFontSize * letterCount + 120), 75))
        textonpath.PathDataTOP = TextPath.PathData
        textonpath.FontTOP = New Font(selFont.Name, selFontSize, selFontStyle)
        textonpath.FillColorTOP = Color.FromArgb(c5.R, c5.G, c5.B)
        textonpath.ColorTOP1 = Color.FromArgb(c6.R, c6.G, c6.B)
        textonpath.ColorTOP2 = Color.FromArgb(c17.R, c17.G, c17.B)
        textonpath.TextTOP = strText
        textonpath.ShowPath = False
        textonpath.PathAlignTOP = PathAlign.Center
        textonpath.LetterSpacePercentage = LetterSpacePercentage
        textonpath.TextPathPosition = TextPosition.CenterPath
        textonpath.OutlineSize1 = FontOutlineSize1
        textonpath.OutlineSize2 = FontOutlineSize2
        oBitmap = textonpath.TextOnPathBitmap()
        textonpath.FontTOP.Dispose()
        oBitmap = TrimBitmap(oBitmap)
        TextPath.Dispose()
    End Sub

    ''' <summary>
    ''' Letter spacing is fixed at 100 here rather than taken from LetterSpacePercentage, and multi
    ''' counts one more than the letters, so the arch is never zero-sized.
    ''' </summary>
    Public Sub getCurvedText()
        Dim TextPath As New GraphicsPath
        Dim textonpath As New TextOnPath
        Dim multi = strText.Length + 1

        ' Every point scales with multi, so the arch keeps its shape as it grows. For "ABC"
        ' (multi 4): (1,328), (204,252), (404,252), (604,328). The middle points have smaller y,
        ' so the text arches upward.
        Dim pt1 As PointF = New Point(1, (82 * multi))
        Dim pt2 As PointF = New Point((51 * multi), (63 * multi))
        Dim pt3 As PointF = New Point((101 * multi), (63 * multi))
        Dim pt4 As PointF = New Point((151 * multi), (82 * multi))

        Dim ptarray() As PointF = {pt1, pt2, pt3, pt4}
        ' AddCurve builds a cardinal spline that passes through all four points instead of
        ' treating the middle two as Bezier control points.
        TextPath.AddCurve(ptarray)

        textonpath.PathDataTOP = TextPath.PathData
        textonpath.FontTOP = New Font(selFont.Name, selFontSize, selFontStyle)
        textonpath.FillColorTOP = Color.FromArgb(c5.R, c5.G, c5.B)
        textonpath.ColorTOP1 = Color.FromArgb(c6.R, c6.G, c6.B)
        textonpath.ColorTOP2 = Color.FromArgb(c17.R, c17.G, c17.B)
        textonpath.TextTOP = strText
        textonpath.ShowPath = False
        textonpath.PathAlignTOP = PathAlign.Center
        textonpath.LetterSpacePercentage = 100
        textonpath.TextPathPosition = TextPosition.CenterPath
        textonpath.OutlineSize1 = FontOutlineSize1
        textonpath.OutlineSize2 = FontOutlineSize2
        oBitmap = textonpath.TextOnPathBitmap()
        textonpath.FontTOP.Dispose()
        oBitmap = TrimBitmap(oBitmap)
        TextPath.Dispose()
    End Sub

    ''' <summary>
    ''' The swash baseline is a fixed 500 px line at y 85, whatever the length of strSwash. Its font
    ''' comes from SwashFont's family, size and style, but it shares the first text's colours,
    ''' spacing and outline sizes.
    ''' </summary>
    Public Sub getSwash()
        Dim TextPath As New GraphicsPath
        Dim textonpath As New TextOnPath

        TextPath.AddLine(New Point(1, 85), New Point(500, 85))
        textonpath.PathDataTOP = TextPath.PathData
        textonpath.FontTOP = New Font(SwashFont.FontFamily, SwashFont.Size, SwashFont.Style)
        textonpath.FillColorTOP = Color.FromArgb(c5.R, c5.G, c5.B)
        textonpath.ColorTOP1 = Color.FromArgb(c6.R, c6.G, c6.B)
        textonpath.ColorTOP2 = Color.FromArgb(c17.R, c17.G, c17.B)
        textonpath.TextTOP = strSwash
        textonpath.ShowPath = False
        textonpath.PathAlignTOP = PathAlign.Center
        textonpath.LetterSpacePercentage = LetterSpacePercentage
        textonpath.TextPathPosition = TextPosition.CenterPath
        textonpath.OutlineSize1 = FontOutlineSize1
        textonpath.OutlineSize2 = FontOutlineSize2
        oBitmap = textonpath.TextOnPathBitmap()
        textonpath.FontTOP.Dispose()
        oBitmap = TrimBitmap(oBitmap)
        TextPath.Dispose()
    End Sub

    ''' <summary>
    ''' This builder is the second line's straight text. It takes its font name and style, colours
    ''' c24 to c26, spacing and outline sizes from the *2 fields.
    ''' </summary>
    Public Sub getStraightText2()
        Dim TextPath As New GraphicsPath
        Dim textonpath As New TextOnPath
        Dim letterCount = strText2.Length

        TextPath.AddLine(New Point(1, 75), New Point(CInt(selFontSize * letterCount + 120), 75))
        textonpath.PathDataTOP = TextPath.PathData
        ' The size is still selFontSize, shared with the first line, so both lines always render
        ' at the same point size and the baseline length follows that size.
        textonpath.FontTOP = New Font(selFont2.Name, selFontSize, selFontStyle2)
        textonpath.FillColorTOP = Color.FromArgb(c24.R, c24.G, c24.B)
        textonpath.ColorTOP1 = Color.FromArgb(c25.R, c25.G, c25.B)
        textonpath.ColorTOP2 = Color.FromArgb(c26.R, c26.G, c26.B)
        textonpath.TextTOP = strText2
        textonpath.ShowPath = False
        textonpath.PathAlignTOP = PathAlign.Center
        textonpath.LetterSpacePercentage = LetterSpacePercentage2
        textonpath.TextPathPosition = TextPosition.CenterPath
        textonpath.OutlineSize1 = FontOutlineSize1_2
        textonpath.OutlineSize2 = FontOutlineSize2_2
        oBitmap = textonpath.TextOnPathBitmap()
        textonpath.FontTOP.Dispose()
        oBitmap = TrimBitmap(oBitmap)
        TextPath.Dispose()
    End Sub

End Module
