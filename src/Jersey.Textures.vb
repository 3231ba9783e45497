' Paints an optional texture overlay onto a 512 by 512 area during a paint event, choosing the
' style from selTexture. Styles 1 and 2 draw light and dark bitmap layers, each after
' SetImgOpacity with its own opacity setting. Style 3 strokes fixed Bezier curves in a translucent
' form of c23. Any other selTexture value draws nothing.
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Windows.Forms

Partial Module Jersey

    ''' <summary>
    ''' Only reads the settings and e.Graphics; the caller must supply the PaintEventArgs of the
    ''' surface being painted.
    ''' </summary>
    Public Sub DrawTextures(e As System.Windows.Forms.PaintEventArgs)
        Select Case selTexture
            ' The light layer is drawn before the dark one, so the dark texture ends on top where
            ' both are enabled.
            Case 1 'cotton
                If UseTexturesLight = True Then
                    Dim img As Image = My.Resources.TextureCottonLight
                    img = SetImgOpacity(img, TextureOpacityLight)
                    e.Graphics.DrawImage(img, 0, 0, 512, 512)
                    img.Dispose()
                End If
                If UseTexturesDark = True Then
                    Dim img As Image = My.Resources.TextureCottonDark
                    img = SetImgOpacity(img, TextureOpacityDark)
                    e.Graphics.DrawImage(img, 0, 0, 512, 512)
                    img.Dispose()
                End If
            Case 2 'mesh
                ' The light image is loaded before its flag is checked, so both branches dispose
                ' it.
                Dim img As Image = My.Resources.TextureMeshLight
                If UseTexturesLight = True Then
                    img = SetImgOpacity(img, TextureOpacityLight)
                    e.Graphics.DrawImage(img, 0, 0, 512, 512)
                    img.Dispose()
                Else
                    img.Dispose()
                End If
                If UseTexturesDark = True Then
                    Dim imgd As Image = My.Resources.TextureMeshDark
                    imgd = SetImgOpacity(imgd, TextureOpacityDark)
                    e.Graphics.DrawImage(imgd, 0, 0, 512, 512)
                    imgd.Dispose()
                End If
            Case 3 ' 3 lines darker color
                Dim path As GraphicsPath = New GraphicsPath()
                ' The alpha is TextureOpacityDark times 255, so the opacity must lie between 0 and
                ' 1; for example, 0.5 gives 127.5, which converts to 128. A value outside that
                ' range makes Color.FromArgb throw ArgumentException.
                Dim b As Brush = New SolidBrush(Color.FromArgb(TextureOpacityDark * 255, c23.R, c23.G, c23.B))
                Dim p As New Pen(b, 1)
                ' Reset empties the path before each curve, so every curve is stroked on its own.
                path.Reset()
                path.AddBezier(New Point(86, 284), New Point(100, 324), New Point(163, 330), New Point(182, 291))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                path.AddBezier(New Point(46, 300), New Point(77, 377), New Point(63, 440), New Point(19, 429))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                path.AddBezier(New Point(219, 306), New Point(188, 358), New Point(180, 449), New Point(232, 442))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                path.AddBezier(New Point(267, 305), New Point(294, 375), New Point(290, 426), New Point(240, 421))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                path.AddBezier(New Point(443, 305), New Point(427, 318), New Point(397, 438), New Point(474, 410))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                ' These three curves share end points and form one connected figure.
                path.AddBezier(New Point(303, 292), New Point(309, 312), New Point(322, 330), New Point(346, 345))
                path.AddBezier(New Point(346, 345), New Point(349, 347), New Point(352, 347), New Point(356, 344))
                path.AddBezier(New Point(356, 344), New Point(379, 329), New Point(393, 313), New Point(398, 293))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                path.AddBezier(New Point(293, 481), New Point(286, 379), New Point(283, 336), New Point(317, 320))
                e.Graphics.DrawPath(p, path)
                path.Reset()
                path.AddBezier(New Point(387, 317), New Point(431, 341), New Point(418, 374), New Point(415, 482))
                e.Graphics.DrawPath(p, path)
                p.Dispose()
                path.Dispose()
                b.Dispose()
        End Select
    End Sub

End Module
