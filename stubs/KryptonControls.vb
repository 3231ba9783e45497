' Stands in for the Krypton toolkit's controls (ComponentFactory.Krypton.Toolkit): each is the
' ordinary Windows Forms control it looks like, with the Krypton members the program uses.
Namespace ComponentFactory.Krypton.Toolkit

    Public Class KryptonForm
        Inherits Form
        ''' <summary>
        ''' PaletteMode is only stored and nothing here reads it, whereas in Krypton it picks the
        ''' palette the form is drawn with.
        ''' </summary>
        Public Property PaletteMode As PaletteMode
    End Class

    Public Class KryptonPanel
        Inherits Panel
        Implements ISupportInitialize
        Public Property PaletteMode As PaletteMode
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonButton
        Inherits Button
        Public Sub New()
            Values = New ControlValues(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
            AddHandler StateCommon.Back.Changed, AddressOf BackChanged
        End Sub
        Public ReadOnly Property Values As ControlValues
        Public ReadOnly Property StateCommon As New PaletteState
        ''' <summary>
        ''' ButtonStyle and Orientation are only stored and change nothing on screen, unlike
        ''' Krypton, where they set the button's look and the direction its content is drawn in.
        ''' </summary>
        Public Property ButtonStyle As ButtonStyle
        Public Property Orientation As VisualOrientation
        ' The background image the designer gives shows as the button's image.
        Private Sub BackChanged(ByVal sender As Object, ByVal e As EventArgs)
            Image = StateCommon.Back.Image
            ImageAlign = If(StateCommon.Back.ImageStyle = PaletteImageStyle.CenterLeft, ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter)
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits Label
        Public Sub New()
            Values = New ControlValues(Me)
            AutoSize = True
        End Sub
        Public ReadOnly Property Values As ControlValues
        Public ReadOnly Property StateCommon As New PaletteState
        Public Property LabelStyle As LabelStyle
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Public Sub New()
            Values = New ControlValues(Me)
            AutoSize = True
        End Sub
        Public ReadOnly Property Values As ControlValues
        Public Property LabelStyle As LabelStyle
    End Class

    Public Class KryptonRadioButton
        Inherits RadioButton
        Public Sub New()
            Values = New ControlValues(Me)
            AutoSize = True
        End Sub
        Public ReadOnly Property Values As ControlValues
    End Class

    ''' <summary>A panel holding the TextBox that shows and edits the text (exposed as TextBox).</summary>
    Public Class KryptonTextBox
        Inherits UserControl
        Public ReadOnly Property TextBox As New TextBox With {.Dock = DockStyle.Fill}
        Public ReadOnly Property StateCommon As New PaletteState
        Public Sub New()
            Controls.Add(TextBox)
            AddHandler TextBox.TextChanged, Sub(s, e) OnTextChanged(e)
        End Sub
        Public Overrides Property Text As String
            Get
                Return TextBox.Text
            End Get
            Set(ByVal value As String)
                TextBox.Text = value
            End Set
        End Property
        Public Property TextAlign As HorizontalAlignment
            Get
                Return TextBox.TextAlign
            End Get
            Set(ByVal value As HorizontalAlignment)
                TextBox.TextAlign = value
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return TextBox.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                TextBox.ReadOnly = value
            End Set
        End Property
        Public Property MaxLength As Integer
            Get
                Return TextBox.MaxLength
            End Get
            Set(ByVal value As Integer)
                TextBox.MaxLength = value
            End Set
        End Property
    End Class

    Public Class KryptonComboBox
        Inherits ComboBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class KryptonNumericUpDown
        Inherits NumericUpDown
        Private _validating As Boolean
        ' Setting Text sets Value as well (Mono's NumericUpDown leaves Value until the box loses focus).
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = value
                If _validating Then Return
                _validating = True
                ValidateEditText()
                _validating = False
            End Set
        End Property
    End Class

    Public Class KryptonTrackBar
        Inherits TrackBar
        ''' <summary>
        ''' These three properties are only stored and the plain TrackBar draws as it always does,
        ''' unlike Krypton, where they shape the track and its background.
        ''' </summary>
        Public Property BackStyle As PaletteBackStyle
        Public Property DrawBackground As Boolean
        Public Property TrackBarSize As PaletteTrackBarSize
    End Class

    ''' <summary>A group box whose children go into Panel; Values.Heading is its caption.</summary>
    Public Class KryptonGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Values As ControlValues
        Public Sub New()
            Values = New ControlValues(Me)
            Controls.Add(Panel)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' A header bar (heading and image; clicking it raises the group's Click) above Panel, which
    ''' holds the children. Collapsed = True leaves only the header.
    ''' </summary>
    Public Class KryptonHeaderGroup
        Inherits Control
        Implements ISupportInitialize
        Private Const HeaderHeight As Integer = 22
        Private ReadOnly _header As New HeaderBar With {.Dock = DockStyle.Top, .Height = HeaderHeight}
        Private _collapsed As Boolean
        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property ValuesPrimary As ControlValues
        ''' <summary>
        ''' The button specs sit in a plain list and are never drawn, so the header shows no
        ''' buttons, unlike Krypton, which places each spec as a button in the header.
        ''' </summary>
        Public ReadOnly Property ButtonSpecs As New List(Of ButtonSpecHeaderGroup)
        Public Property HeaderStylePrimary As HeaderStyle
        ''' <summary>
        ''' No secondary header is shown here, whatever this holds, whereas Krypton draws one below
        ''' the panel when it is True.
        ''' </summary>
        Public Property HeaderVisibleSecondary As Boolean

        Public Sub New()
            ValuesPrimary = New ControlValues(_header)
            Controls.Add(Panel)
            Controls.Add(_header)
            AddHandler _header.Click, Sub(s, e) OnClick(e)
        End Sub

        Public Property Collapsed As Boolean
            Get
                Return _collapsed
            End Get
            Set(ByVal value As Boolean)
                _collapsed = value
                Panel.Visible = Not value
                Height = GetPreferredSize(Size.Empty).Height
            End Set
        End Property

        Public Overrides Function GetPreferredSize(ByVal proposedSize As Size) As Size
            Return New Size(Width, HeaderHeight + If(_collapsed, 0, ContentHeight(Panel) + 4))
        End Function

        ' The lowest child edge; a child that fills its parent counts by its own children.
        Private Shared Function ContentHeight(ByVal c As Control) As Integer
            Dim h As Integer = 0
            For Each child As Control In c.Controls
                h = Math.Max(h, If(child.Dock = DockStyle.Fill, child.Top + ContentHeight(child), child.Bottom))
            Next
            Return h
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Class HeaderBar
            Inherits Control
            Public Property Image As Image
            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                e.Graphics.Clear(SystemColors.ActiveCaption)
                Dim x As Integer = 4
                If Image IsNot Nothing Then
                    e.Graphics.DrawImage(Image, x, (Height - Image.Height) \ 2, Image.Width, Image.Height)
                    x += Image.Width + 4
                End If
                TextRenderer.DrawText(e.Graphics, Text, Font, New Rectangle(x, 0, Width - x, Height), SystemColors.ActiveCaptionText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
            End Sub
        End Class
    End Class

    Public Class ButtonSpecHeaderGroup
        Inherits Component
        Public Property Type As PaletteButtonSpecStyle
        Public Property UniqueName As String
    End Class

End Namespace
