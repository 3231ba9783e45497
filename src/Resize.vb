' Provides image helpers for logo handling and holds public state for ten numbered logo slots.
' RotateImage turns a bitmap by an angle onto a new square canvas. It works in a fixed order:
' BoundingBox sizes the content before and after rotation, SquareRectangle turns the larger
' extents into a square, and CenterBitmap pads the source onto that square before it is drawn
' rotated. TrimBitmap crops a bitmap down to the area whose pixels are not fully transparent. Both
' helpers return new bitmaps.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Module Resize
    ''' <summary>
    ''' Each numbered group of nine fields (suffix none, 2 through 10) holds one logo slot: its
    ''' original and current bitmap, position, bitmap and new sizes, and location rectangle. They
    ''' are public module fields, so any code in the program can read and overwrite them.
    ''' </summary>
    Public originalLogo1 As Bitmap
    Public curLogo As Bitmap
    Public newX As Integer
    Public newY As Integer
    Public bmpW As Integer
    Public bmpH As Integer
    Public logoLocation As Rectangle
    Public newWidth As Integer
    Public newHeight As Integer

    Public originalLogo2 As Bitmap
    Public curLogo2 As Bitmap
    Public newX2 As Integer
    Public newY2 As Integer
    Public bmpW2 As Integer
    Public bmpH2 As Integer
    Public logoLocation2 As Rectangle
    Public newWidth2 As Integer
    Public newHeight2 As Integer

    Public originalLogo3 As Bitmap
    Public curLogo3 As Bitmap
    Public newX3 As Integer
    Public newY3 As Integer
    Public bmpW3 As Integer
    Public bmpH3 As Integer
    Public logoLocation3 As Rectangle
    Public newWidth3 As Integer
    Public newHeight3 As Integer

    Public originalLogo4 As Bitmap
    Public curLogo4 As Bitmap
    Public newX4 As Integer
    Public newY4 As Integer
    Public bmpW4 As Integer
    Public bmpH4 As Integer
    Public logoLocation4 As Rectangle
    Public newWidth4 As Integer
    Public newHeight4 As Integer

    Public originalLogo5 As Bitmap
    Public curLogo5 As Bitmap
    Public newX5 As Integer
    Public newY5 As Integer
    Public bmpW5 As Integer
    Public bmpH5 As Integer
    Public logoLocation5 As Rectangle
    Public newWidth5 As Integer
    Public newHeight5 As Integer

    Public originalLogo6 As Bitmap
    Public curLogo6 As Bitmap
    Public newX6 As Integer
    Public newY6 As Integer
    Public bmpW6 As Integer
    Public bmpH6 As Integer
    Public logoLocation6 As Rectangle
    Public newWidth6 As Integer
    Public newHeight6 As Integer

    Public originalLogo7 As Bitmap
    Public curLogo7 As Bitmap
    Public newX7 As Integer
    Public newY7 As Integer
    Public bmpW7 As Integer
    Public bmpH7 As Integer
    Public logoLocation7 As Rectangle
    Public newWidth7 As Integer
    Public newHeight7 As Integer

    Public originalLogo8 As Bitmap
    Public curLogo8 As Bitmap
    Public newX8 As Integer
    Public newY8 As Integer
    Public bmpW8 As Integer
    Public bmpH8 As Integer
    Public logoLocation8 As Rectangle
    Public newWidth8 As Integer
    Public newHeight8 As Integer

    Public originalLogo9 As Bitmap
    Public curLogo9 As Bitmap
    Public newX9 As Integer
    Public newY9 As Integer
    Public bmpW9 As Integer
    Public bmpH9 As Integer
    Public logoLocation9 As Rectangle
    Public newWidth9 As Integer
    Public newHeight9 As Integer

    Public originalLogo10 As Bitmap
    Public curLogo10 As Bitmap
    Public newX10 As Integer
    Public newY10 As Integer
    Public bmpW10 As Integer
    Public bmpH10 As Integer
    Public logoLocation10 As Rectangle
    Public newWidth10 As Integer
    Public newHeight10 As Integer

    ''' <summary>
    ''' Returns a new square bitmap with the image rotated about its centre by angle degrees. The
    ''' caller's bitmap is not disposed, because b is reassigned to a padded copy and only that copy
    ''' is released.
    ''' </summary>
    Public Function RotateImage(ByVal b As Bitmap, ByVal angle As Single) As Bitmap
        'create a new empty bitmap to hold rotated image
        Dim bmpRet As Bitmap

        'make a graphics object from the empty bitmap
        Dim g As Graphics

        ' The canvas size comes from the bounding boxes at 0 degrees and at angle. For a 100x40
        ' logo at 70 degrees these are 100x40 and about 72x108, so the canvas is 108x108.
        Dim r1 As Rectangle = BoundingBox(b.Size, 0)
        Dim r2 As Rectangle = BoundingBox(b.Size, angle)

        ' Taking the larger of the unrotated and rotated extents keeps the canvas at least as big
        ' as the source. This keeps the offsets computed in CenterBitmap non-negative.
        Dim t_w As Single = Math.Max(r1.Width, r2.Width)
        Dim t_h As Single = Math.Max(r1.Height, r2.Height)

        Dim R As Rectangle = New Rectangle(0, 0, t_w, t_h)
        ' A square canvas has the same centre as the padded copy, so rotating about that centre
        ' keeps the content in place. The canvas side also covers the rotated extents in both
        ' directions.
        R = SquareRectangle(R)
        ' The padded copy is exactly R's size, so b.Width / 2 and b.Height / 2 below are also the
        ' centre of bmpRet.
        b = CenterBitmap(b, R)

        bmpRet = New Bitmap(R.Width, R.Height)
        g = Graphics.FromImage(bmpRet)

        'move the point of origin to the center of bmp
        g.TranslateTransform(b.Width / 2, b.Height / 2)

        'rotate at angle
        g.RotateTransform(angle)

        'put the point of origin back to upper left corner
        g.TranslateTransform(-b.Width / 2, -b.Height / 2)


        'draw the passed in bmp to the screen
        g.DrawImage(b, New Point(0, 0))
        g.Dispose()
        ' Releases the padded copy made by CenterBitmap, not the bitmap the caller passed in.
        b.Dispose()

        'return the rotated bmp
        Return bmpRet

    End Function

    ''' <summary>
    ''' Returns a square at the origin whose side is the larger of the width and height. For
    ''' example, 72x108 becomes 108x108.
    ''' </summary>
    Private Function SquareRectangle(ByVal Newr As Rectangle) As Rectangle

        Dim h_w As Integer = Newr.Size.Height

        If Newr.Size.Width > h_w Then
            h_w = Newr.Size.Width
        End If

        Return New Rectangle(0, 0, h_w, h_w)

    End Function

    Private Function CenterBitmap(ByVal OrignalImage As Bitmap, ByVal SqsR As Rectangle) As Bitmap

        ' Create a new bitmap and graphics object.
        Dim Retbmp As New Bitmap(SqsR.Size.Width, SqsR.Size.Height)

        Dim w_w As Integer = SqsR.Size.Width - OrignalImage.Size.Width

        Dim h_w As Integer = SqsR.Size.Height - OrignalImage.Size.Height


        Dim GR As Graphics = Graphics.FromImage(Retbmp)


        ' The offsets split the spare space evenly, rounded to whole pixels. A 100x40 image on a
        ' 108x108 square gets (8/2, 68/2) = (4, 34).
        Dim NewR As Rectangle = New Rectangle(((w_w) / 2), ((h_w) / 2), OrignalImage.Size.Width, OrignalImage.Size.Height)


        ' Pixel units make the destination rectangle match the bitmap's pixel grid exactly.
        GR.PageUnit = GraphicsUnit.Pixel
        GR.DrawImage(OrignalImage, NewR)
        GR.Dispose()

        Return Retbmp


    End Function


    ''' <summary>
    ''' Computes the width and height of the axis-aligned box around a Dimentions-sized rectangle
    ''' turned by Degrees. X and Y are left at 0. At 0 degrees, sin is 0 and cos is 1, so the box
    ''' equals the input size.
    ''' </summary>
    Private Function BoundingBox(ByRef Dimentions As Size, ByVal Degrees As Single) As Rectangle
        Dim radians As Single = Degrees * Math.PI / 180
        Dim w As Single = Dimentions.Width / 2
        Dim h As Single = Dimentions.Height / 2

        Dim sin = CSng(Math.Sin(radians))
        Dim cos = CSng(Math.Cos(radians))

        Dim w1 As Single = w * sin
        Dim w2 As Single = w * cos
        Dim h1 As Single = h * sin
        Dim h2 As Single = h * cos

        Dim R_BoundingBox As New Rectangle

        Dim p1 = h1 + w2
        Dim p2 = h1 + -w2
        Dim p3 = w1 + h2
        Dim p4 = w1 + -h2
        Dim p5 = -h1 + w2
        Dim p6 = -h1 + -w2
        Dim p7 = -w1 + h2
        Dim p8 = -w1 + -h2

        ' The eight sums are the projections of the rotated half-extents onto each axis. Taking
        ' their min and max gives the box for any quadrant of angle, without checking the signs of
        ' sin and cos.
        Dim Min_P1_P5_P2_P6 = Math.Min(p1, Math.Min(p5, Math.Min(p2, p6)))
        Dim Max_P1_P5_P2_P6 = Math.Max(p1, Math.Max(p5, Math.Max(p2, p6)))

        Dim Min_P3_P7_P4_P8 = Math.Min(p3, Math.Min(p7, Math.Min(p4, p8)))
        Dim Max_P3_P7_P4_P8 = Math.Max(p3, Math.Max(p7, Math.Max(p4, p8)))

        With R_BoundingBox
            ' CInt rounds the Single extents to the nearest integer. For example, 107.6 becomes
            ' 108.
            .Height = CInt(Max_P3_P7_P4_P8 - Min_P3_P7_P4_P8)
            .Width = CInt(Max_P1_P5_P2_P6 - Min_P1_P5_P2_P6)
        End With

        Return R_BoundingBox
    End Function

    ''' <summary>
    ''' Returns a new bitmap cropped to the pixels whose alpha is not zero. Semi-transparent pixels
    ''' count as content. Returns Nothing when every pixel is fully transparent.
    ''' </summary>
    Public Function TrimBitmap(ByVal source As Bitmap) As Bitmap

        Dim top As Integer = Nothing, bottom As Integer = Nothing
        Dim left As Integer = Nothing, right As Integer = Nothing

        Dim r As Rectangle = New Rectangle(), srcData As BitmapData = Nothing

        Try
            ' Locking as 32bppArgb gives four bytes per pixel whatever the source format, with
            ' alpha in the fourth byte. That is why each pixel is read at row * Stride + 4 * x +
            ' 3.
            srcData = source.LockBits(New Rectangle(0, 0, source.Width, source.Height), ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)

            Dim buf As Byte() = New Byte(srcData.Height * srcData.Stride - 1) {}
            Marshal.Copy(srcData.Scan0, buf, 0, buf.Length)

            left = Integer.MaxValue
            right = Integer.MinValue
            top = Integer.MaxValue
            bottom = Integer.MinValue

            Dim foundPixel As Boolean = False

            ' Find left
            For x As Integer = 0 To srcData.Width - 1
                Dim FoundPixelInColumn As Boolean = False

                For y As Integer = 0 To srcData.Height - 1
                    Dim alpha As Byte = buf(y * srcData.Stride + 4 * x + 3)

                    If alpha <> 0 Then
                        left = x
                        FoundPixelInColumn = True
                        foundPixel = True
                        Exit For
                    End If
                Next
                If FoundPixelInColumn Then
                    Exit For
                End If
            Next

            ' Returns Nothing here when no opaque pixel exists. The Finally block still unlocks
            ' the bitmap.
            If Not foundPixel Then
                Return Nothing
            End If

            ' Find Top
            For y As Integer = 0 To srcData.Height - 1
                Dim foundPixelInRow As Boolean = False
                ' Columns before left are already known to be fully transparent, so the top search
                ' starts at left. The right and bottom searches narrow the range the same way.
                For x As Integer = left To srcData.Width - 1
                    Dim alpha As Byte = buf(y * srcData.Stride + 4 * x + 3)
                    If alpha <> 0 Then
                        top = y
                        foundPixelInRow = True
                        Exit For
                    End If
                Next
                If foundPixelInRow Then
                    Exit For
                End If
            Next

            ' ---- Find Right
            For x As Integer = srcData.Width - 1 To left Step -1
                Dim foundPixelInColumn As Boolean = False
                For y As Integer = top To srcData.Height - 1
                    Dim alpha As Byte = buf(y * srcData.Stride + 4 * x + 3)
                    If alpha <> 0 Then
                        right = x
                        foundPixelInColumn = True
                        Exit For
                    End If
                Next
                If foundPixelInColumn Then
                    Exit For
                End If
            Next


            ' ---- Find Bottom
            For y As Integer = srcData.Height - 1 To top Step -1
                Dim foundPixelInRow As Boolean = False
                ' Limiting the bottom search to the left to right range is enough, because no
                ' content lies outside those columns.
                For x = left To right
                    Dim alpha As Byte = buf(y * srcData.Stride + 4 * x + 3)
                    If alpha <> 0 Then
                        bottom = y
                        foundPixelInRow = True
                        Exit For
                    End If
                Next
                If foundPixelInRow Then
                    Exit For
                End If
            Next

            ' With left 10, top 5, right 20 and bottom 15, the source rectangle is X 9, Y 4, width
            ' 11, height 11.
            r = Rectangle.FromLTRB(left - 1, top - 1, right + 1, bottom + 1)

        Finally
            If srcData IsNot Nothing Then
                source.UnlockBits(srcData)
            End If
        End Try

        ' The copy is made only after the Finally block has unlocked source, because drawing from
        ' a locked bitmap fails.
        Dim croppedBitmap As Bitmap = New Bitmap(r.Width, r.Height)
        Dim dest As Rectangle = New Rectangle(0, 0, r.Width, r.Height)
        Using g As Graphics = Graphics.FromImage(croppedBitmap)
            g.DrawImage(source, dest, r, GraphicsUnit.Pixel)
        End Using

        Return croppedBitmap
    End Function

End Module
