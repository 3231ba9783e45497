' Stands in for the theming parts of the Krypton toolkit (ComponentFactory.Krypton.Toolkit):
' KryptonManager, KryptonPalette, the palette and style enums, and the Values / StateCommon
' holders the designers set. Theming is rendering and is not rebuilt: these only hold values,
' except that Values.Text/Heading/Image show on the control they belong to.
Namespace ComponentFactory.Krypton.Toolkit

    ''' <summary>
    ''' Only the members the designers use are declared here, while Krypton's own PaletteMode has
    ''' many more, such as ProfessionalSystem and Office2007Blue, so a designer line naming any
    ''' other member will not compile against this stub.
    ''' </summary>
    Public Enum PaletteMode
        Office2010Black
        SparkleBlue
    End Enum

    Public Enum PaletteModeManager
        Custom
    End Enum

    Public Enum PaletteImageStyle
        CenterLeft
        CenterRight
        BottomMiddle
        TopMiddle
        TopLeft
        TopRight
        Tile
        TileFlipY
        TileFlipXY
    End Enum

    Public Enum PaletteButtonSpecStyle
        PinHorizontal
        PinVertical
    End Enum

    Public Enum PaletteBackStyle
        ControlCustom1
        HeaderCustom1
        TrackBarTicks
    End Enum

    Public Enum PaletteColorStyle
        Switch25
    End Enum

    Public Enum PaletteRelativeAlign
        Center
    End Enum

    Public Enum PaletteTrackBarSize
        Small
    End Enum

    Public Enum HeaderStyle
        DockInactive
    End Enum

    Public Enum LabelStyle
        NormalControl
        NormalPanel
    End Enum

    Public Enum ButtonStyle
        Standalone
        Alternate
        Form
        LowProfile
        ButtonSpec
    End Enum

    Public Enum VisualOrientation
        Top
        Bottom
        Left
        Right
    End Enum

    Public Class KryptonManager
        Inherits Component
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property GlobalPalette As KryptonPalette
        Public Property GlobalPaletteMode As PaletteModeManager
    End Class

    Public Class KryptonPalette
        Inherits Component
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property BasePaletteMode As PaletteMode
        Public ReadOnly Property ButtonStyles As New PaletteButtonStyles
    End Class

    Public Class PaletteButtonStyles
        Public ReadOnly Property ButtonCustom1 As New PaletteButtonStyle
    End Class

    Public Class PaletteButtonStyle
        Public ReadOnly Property StateCommon As New PaletteState
    End Class

    ''' <summary>The StateCommon of a control: background, content and text settings.</summary>
    Public Class PaletteState
        Public ReadOnly Property Back As New PaletteBack
        Public ReadOnly Property Content As New PaletteContent
        Public ReadOnly Property ShortText As New PaletteText
    End Class

    Public Class PaletteBack
        Private _image As Image
        Private _imageStyle As PaletteImageStyle
        ''' <summary>Raised when Image or ImageStyle changes, so a button can show the image.</summary>
        Public Event Changed As EventHandler
        Public Property Color1 As Color
        Public Property ColorStyle As PaletteColorStyle
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(ByVal value As Image)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ImageStyle As PaletteImageStyle
            Get
                Return _imageStyle
            End Get
            Set(ByVal value As PaletteImageStyle)
                _imageStyle = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class PaletteContent
        Public Property Padding As Padding
    End Class

    Public Class PaletteText
        Public Property Color1 As Color
        Public Property Font As Font
        Public Property TextH As PaletteRelativeAlign
    End Class

    ''' <summary>Values / ValuesPrimary: Text and Heading are the owner's Text, Image its Image.</summary>
    Public Class ControlValues
        Private ReadOnly _owner As Object
        Public Sub New(ByVal owner As Control)
            _owner = owner
        End Sub
        Public Property Text As String
            Get
                Return _owner.Text
            End Get
            Set(ByVal value As String)
                _owner.Text = value
            End Set
        End Property
        Public Property Heading As String
            Get
                Return _owner.Text
            End Get
            Set(ByVal value As String)
                _owner.Text = value
            End Set
        End Property
        Public Property Image As Image
            Get
                Return _owner.Image
            End Get
            Set(ByVal value As Image)
                _owner.Image = value
            End Set
        End Property
    End Class

End Namespace
