' Holds the shared jersey settings as module-level fields and provides drawing routines that paint
' the jersey onto a 512 by 512 canvas through a PaintEventArgs. The colour, toggle and layer
' fields must be set before a paint runs, because every routine reads them directly instead of
' taking parameters. Each routine fills fixed polygons or paths in one of the c colours, and later
' fills cover earlier ones. The order in which a caller invokes the routines therefore decides
' which part ends up on top.
Partial Module Jersey
    ''' <summary>
    ''' The rectangle spans x 226 to 479 and y 282 to 511, and DrawJerseyCenterRect outlines exactly
    ''' this area in red.
    ''' </summary>
    Public JerseyCenterRect As New Rectangle(226, 282, 254, 230) 'the front, centred on its buttons
    ''' <summary>
    ''' A VB declaration of (17) gives 18 slots, indices 0 to 17, and the same holds for the three
    ''' order arrays below.
    ''' </summary>
    Public aPaintOrder(17) As String
    Public aPaintFactoryOrder(17) As String
    Public aPaintDefaultOrder(17) As String
    Public aPaintTemplateOrder(17) As String
    Public PaintOrderUsed As String

    Public TempTeamName, TeamNamePath As String
    Public TemplateName, TemplatePath As String

    Public selColor As Byte
    Public selFontStyle, selFontStyle2 As FontStyle
    Public FontOutlineSize1, FontOutlineSize1_2, FontOutlineSize2, FontOutlineSize2_2 As Byte
    Public WordmarkAngle As Single
    Public selTextAngle, selTextAngle2 As Single
    Public LetterSpacePercentage, LetterSpacePercentage2 As Integer
    Public selFontSize As Single
    Public selFont, selFont2 As Font
    Public strText, strText2 As String
    Public selTextPath, selTextPath2 As Byte

    Public SwashFont As Font
    Public strSwash As String
    Public UseSwash, LockSwash, FromImage, FromFont As Boolean


    Public selPinstripes As Byte
    Public selPiping As Byte
    Public selV_Neck As Byte
    Public selSleeveStripes As Byte
    Public selMisc As Byte
    Public selShoulders As Byte
    Public selSidePanels As Byte
    Public selShading As Byte
    Public selShadingLight, selShadingDark As Boolean
    Public selShadows As Byte
    Public selTexture As Byte
    Public UseTexturesLight, UseTexturesDark As Boolean
    Public selButtons As Byte
    Public UseShortSleeves As Boolean

    Public imgOpacityLight, imgOpacityDark, TextureOpacityLight, TextureOpacityDark, ShadowOpacity, ButtonsOpacity As Single
    Public UseLeftPatch, UseRightPatch As Boolean
    Public SleevePatchLeftAngle, SleevePatchRightAngle As Integer

    ''' <summary>
    ''' Among the routines here, c1 fills the body, c2 the short sleeves, c3 the full sleeves and c4
    ''' the collar.
    ''' </summary>
    Public c1, c2, c3, c4, c5, c6, c7, c8, c9, c10, c11, c12, c13, c14, c15, c16, c17, c18, c19, c20, c21, c22, c23, c24, c25, c26 As Color
    Public oBitmap, jc_mark As Bitmap

    Public UseProfilePic As Boolean
    Public ProfilePic As Bitmap

    Public UseExtraLayer As Boolean
    Public LayerCount As Integer
    Public ImportedLayer() As Bitmap

    Public SaveLayerOrderAsDefault, UseTemplateOrder As Boolean

    Public noText, noText2, noSwash As Boolean

    Public Sub DrawJerseyCenterRect(e As PaintEventArgs)
        e.Graphics.DrawRectangle(Pens.Red, Jersey.JerseyCenterRect)
    End Sub

    Public Sub DrawBaseFrontBack(e As PaintEventArgs)
        ' FromArgb with only R, G and B rebuilds the colour fully opaque, so a c1 with alpha 128
        ' still paints solid.
        Dim myBrush As Brush = New SolidBrush(Color.FromArgb(c1.R, c1.G, c1.B))
        Dim myPoints As Point() = {}

        'front left side
        ReDim myPoints(3)
        ' This edge slants from x 225 at the top to 245 at the bottom, and the back panel's edge
        ' runs parallel one pixel to the right, so the two panels leave no visible seam.
        myPoints(0) = New Point(0, 282)
        myPoints(1) = New Point(225, 282)
        myPoints(2) = New Point(245, 511)
        myPoints(3) = New Point(0, 511)
        e.Graphics.FillPolygon(myBrush, myPoints)

        'back left side
        ReDim myPoints(3)
        myPoints(0) = New Point(226, 282)
        myPoints(1) = New Point(512, 282)
        myPoints(2) = New Point(512, 511)
        myPoints(3) = New Point(246, 511)
        e.Graphics.FillPolygon(myBrush, myPoints)

        myBrush.Dispose()
    End Sub

    Public Sub DrawBaseSleeves(e As PaintEventArgs)
        Dim myBrush As Brush = New SolidBrush(Color.FromArgb(c3.R, c3.G, c3.B))
        Dim myPoints As Point() = {}

        'left sleeve
        ReDim myPoints(3)
        ' Both sleeve pieces share the diagonal from (197,70) to (122,261), so together they fill
        ' the whole band from x 0 to 319 and y 70 to 261.
        myPoints(0) = New Point(0, 70)
        myPoints(1) = New Point(197, 70)
        myPoints(2) = New Point(122, 261)
        myPoints(3) = New Point(0, 261)
        e.Graphics.FillPolygon(myBrush, myPoints)

        'right sleeve
        ReDim myPoints(3)
        myPoints(0) = New Point(197, 70)
        myPoints(1) = New Point(319, 70)
        myPoints(2) = New Point(319, 261)
        myPoints(3) = New Point(122, 261)
        e.Graphics.FillPolygon(myBrush, myPoints)

        myBrush.Dispose()
    End Sub

    Public Sub DrawShortSleeves(e As PaintEventArgs)
        ' When this flag is False nothing is drawn, so whatever sleeves were painted earlier
        ' remain visible.
        If UseShortSleeves = True Then
            Dim myBrush As Brush
            Dim myPath As New System.Drawing.Drawing2D.GraphicsPath

            myBrush = New SolidBrush(Color.FromArgb(c2.R, c2.G, c2.B))

            'left sleeve
            myPath.Reset()
            'create left sleeve
            myPath.AddLine(0, 70, 91, 70)
            ' The curve bows outward from the top edge down to (0,225), and the closing line back
            ' to (0,70) seals the region for FillPath.
            myPath.AddBezier(New Point(91, 70), New Point(95, 135), New Point(72, 188), New Point(0, 225))
            myPath.AddLine(0, 225, 0, 70)
            e.Graphics.FillPath(myBrush, myPath)

            'right sleeve
            myPath.Reset()
            'create right sleeve
            myPath.AddLine(319, 89, 319, 261)
            myPath.AddLine(319, 261, 223, 261)
            myPath.AddBezier(New Point(223, 261), New Point(212, 177), New Point(254, 128), New Point(319, 89))
            e.Graphics.FillPath(myBrush, myPath)

            ' The path and brush are disposed inside the If block because they are only created
            ' when short sleeves are on.
            myPath.Dispose()
            myBrush.Dispose()
        End If
    End Sub

    Public Sub DrawExtraLayer(e As PaintEventArgs)
        ' Both operands are evaluated because And does not short-circuit, but neither operand
        ' throws when ImportedLayer is Nothing.
        If UseExtraLayer = True And Not ImportedLayer Is Nothing Then
            ' The bound is inclusive, so a LayerCount of 2 draws indices 0, 1 and 2, and the array
            ' needs at least LayerCount + 1 slots.
            For i As Integer = 0 To LayerCount
                If Not ImportedLayer(i) Is Nothing Then
                    ' Each layer is stretched to cover the full 512 by 512 canvas from the origin,
                    ' whatever its own size.
                    e.Graphics.DrawImage(ImportedLayer(i), 0, 0, 512, 512)
                End If
            Next
        End If
    End Sub

    Public Sub DrawCollar(e As PaintEventArgs)
        Dim myBrush As Brush = New SolidBrush(Color.FromArgb(c4.R, c4.G, c4.B))
        Dim myPoints As Point() = {}

        'collar
        ReDim myPoints(3)
        ' The collar is a 94 by 80 block whose top-left corner sits at (346,198).
        myPoints(0) = New Point(346, 198)
        myPoints(1) = New Point(440, 198)
        myPoints(2) = New Point(440, 278)
        myPoints(3) = New Point(346, 278)
        e.Graphics.FillPolygon(myBrush, myPoints)

        myBrush.Dispose()
    End Sub

End Module
