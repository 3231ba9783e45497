' Renders the module-level strText2 onto a straight or an arched path, trims the result and stores
' it in the shared oBitmap. Both text routines read module settings (font, size, style, colours
' c24 to c26, outline sizes), so these must be set before either is called. SetImgOpacity returns
' a new, fainter copy of any image.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Partial Module Jersey

    Sub getAngledText2()
        Dim oGpPath As New GraphicsPath()
        Dim oTextPath As New TextOnPath()
        Dim lenTxt As Integer = strText2.Length
        ' The line is horizontal at y = 75, and its length grows with font size and text length;
        ' for 3 characters at size 20 it ends at x = 20 * 3 + 120 = 180.
        oGpPath.AddLine(New Point(1, 75), New Point(selFontSize * lenTxt + 120, 75))

        oTextPath.PathDataTOP = oGpPath.PathData
        oTextPath.FontTOP = New Font(selFont2.Name, selFontSize, selFontStyle2)
        oTextPath.FillColorTOP = Color.FromArgb(c24.R, c24.G, c24.B)
        oTextPath.ColorTOP1 = Color.FromArgb(c25.R, c25.G, c25.B)
        oTextPath.ColorTOP2 = Color.FromArgb(c26.R, c26.G, c26.B)
        oTextPath.TextTOP = strText2
        oTextPath.ShowPath = False
        oTextPath.PathAlignTOP = PathAlign.Center
        oTextPath.LetterSpacePercentage = LetterSpacePercentage2
        oTextPath.TextPathPosition = TextPosition.CenterPath
        oTextPath.OutlineSize1 = FontOutlineSize1_2
        oTextPath.OutlineSize2 = FontOutlineSize2_2
        oBitmap = oTextPath.TextOnPathBitmap
        ' The font is disposed only after the bitmap has been read, and the trimmed copy then
        ' replaces oBitmap.
        oTextPath.FontTOP.Dispose()
        oBitmap = Resize.TrimBitmap(oBitmap)
        oGpPath.Dispose()
    End Sub
    Sub getCurvedText2()

        Dim oGpPath2 As New GraphicsPath()
        Dim oTextPath2 As New TextOnPath()
        ' Every control point is scaled by text length plus one; for "ABC", multi is 4, giving
        ' (1,328), (204,252), (404,252), (604,328), so with y pointing down the curve bows upward.
        Dim multi As Integer = strText2.Length + 1
        Dim p1 As Point = New Point(1, 82 * multi)
        Dim p2 As Point = New Point(51 * multi, 63 * multi)
        Dim p3 As Point = New Point(101 * multi, 63 * multi)
        Dim p4 As Point = New Point(151 * multi, 82 * multi)
        Dim pts() As PointF = New PointF() {p1, p2, p3, p4}
        oGpPath2.AddCurve(pts)

        oTextPath2.PathDataTOP = oGpPath2.PathData
        oTextPath2.FontTOP = New Font(selFont2.Name, selFontSize, selFontStyle2)
        oTextPath2.FillColorTOP = Color.FromArgb(c24.R, c24.G, c24.B)
        oTextPath2.ColorTOP1 = Color.FromArgb(c25.R, c25.G, c25.B)
        oTextPath2.ColorTOP2 = Color.FromArgb(c26.R, c26.G, c26.B)
        oTextPath2.TextTOP = strText2
        oTextPath2.ShowPath = False
        oTextPath2.PathAlignTOP = PathAlign.Center
        ' Unlike the angled version, this ignores LetterSpacePercentage2.
        oTextPath2.LetterSpacePercentage = 100
        oTextPath2.TextPathPosition = TextPosition.CenterPath
        oTextPath2.OutlineSize1 = FontOutlineSize1_2
        oTextPath2.OutlineSize2 = FontOutlineSize2_2
        oBitmap = oTextPath2.TextOnPathBitmap
        oTextPath2.FontTOP.Dispose()
        oBitmap = Resize.TrimBitmap(oBitmap)
        oGpPath2.Dispose()
    End Sub

    Function SetImgOpacity(imgPic As Image, imgOpac As Single) As Image

        Dim bmp As New Bitmap(imgPic.Width, imgPic.Height)
        Dim graphic As Graphics = Graphics.FromImage(bmp)
        Dim colormatrix As New ColorMatrix()
        ' A new ColorMatrix is the identity, so only alpha is scaled; 0.5 halves each pixel's
        ' alpha.
        colormatrix.Matrix33 = imgOpac
        Dim imgAttribute As New ImageAttributes()
        imgAttribute.SetColorMatrix(colormatrix, ColorMatrixFlag.Default, ColorAdjustType.Bitmap)
        graphic.DrawImage(imgPic, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, imgPic.Width, imgPic.Height, _
         GraphicsUnit.Pixel, imgAttribute)

        graphic.Dispose()
        imgAttribute.Dispose()

        Return bmp
    End Function

End Module
