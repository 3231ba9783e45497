Module BitmapManipulation

    ''' <summary>
    ''' Sizes logo slot n of module Resize from its original bitmap: turned by angle (RotateImage,
    ''' then TrimBitmap) and fitted inside the slot's size box newWidthN x newHeightN with its
    ''' proportions kept; a box of 0 (never sized) keeps the bitmap's own size. Sets curLogoN,
    ''' bmpWN/bmpHN and logoLocationN at newXN/newYN, which keep the centre the slot had. A slot
    ''' placed for the first time is centred on JerseyCenterRect.
    ''' </summary>
    Public Sub scaleImage(ByVal original As Bitmap, ByVal n As Integer, Optional ByVal angle As Integer = 0)
        ' No image yet (the wordmark slot at start, a swash with no letter): a transparent pixel,
        ' so the slot still paints and hit-tests.
        If original Is Nothing Then original = New Bitmap(1, 1)
        If angle <> 0 Then original = If(TrimBitmap(RotateImage(original, angle)), New Bitmap(1, 1))

        Select Case n
            Case 1 : placeSlot(original, newWidth, newHeight, curLogo, bmpW, bmpH, newX, newY, logoLocation)
            Case 2 : placeSlot(original, newWidth2, newHeight2, curLogo2, bmpW2, bmpH2, newX2, newY2, logoLocation2)
            Case 3 : placeSlot(original, newWidth3, newHeight3, curLogo3, bmpW3, bmpH3, newX3, newY3, logoLocation3)
            Case 4 : placeSlot(original, newWidth4, newHeight4, curLogo4, bmpW4, bmpH4, newX4, newY4, logoLocation4)
            Case 5 : placeSlot(original, newWidth5, newHeight5, curLogo5, bmpW5, bmpH5, newX5, newY5, logoLocation5)
            Case 6 : placeSlot(original, newWidth6, newHeight6, curLogo6, bmpW6, bmpH6, newX6, newY6, logoLocation6)
            Case 7 : placeSlot(original, newWidth7, newHeight7, curLogo7, bmpW7, bmpH7, newX7, newY7, logoLocation7)
            Case 8 : placeSlot(original, newWidth8, newHeight8, curLogo8, bmpW8, bmpH8, newX8, newY8, logoLocation8)
            Case 9 : placeSlot(original, newWidth9, newHeight9, curLogo9, bmpW9, bmpH9, newX9, newY9, logoLocation9)
            Case 10 : placeSlot(original, newWidth10, newHeight10, curLogo10, bmpW10, bmpH10, newX10, newY10, logoLocation10)
        End Select
    End Sub

    Private Sub placeSlot(ByVal img As Bitmap, ByVal boxW As Integer, ByVal boxH As Integer, ByRef cur As Bitmap, ByRef w As Integer, ByRef h As Integer, ByRef x As Integer, ByRef y As Integer, ByRef location As Rectangle)
        Dim scale As Double = 1
        If boxW > 0 And boxH > 0 Then scale = Math.Min(boxW / img.Width, boxH / img.Height)
        w = Math.Max(1, CInt(img.Width * scale))
        h = Math.Max(1, CInt(img.Height * scale))
        cur = New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(cur)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(img, 0, 0, w, h)
        End Using

        If location.IsEmpty Then location = New Rectangle(JerseyCenterRect.X + JerseyCenterRect.Width \ 2, JerseyCenterRect.Y + JerseyCenterRect.Height \ 2, 0, 0)
        x = location.X + (location.Width - w) \ 2
        y = location.Y + (location.Height - h) \ 2
        location = New Rectangle(x, y, w, h)
    End Sub

End Module
