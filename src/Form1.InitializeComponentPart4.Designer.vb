Partial Class Form1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnNudgeLeftPatchDown.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.btnNudgeLeftPatchDown.Name = "btnNudgeLeftPatchDown"
        Me.btnNudgeLeftPatchDown.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeLeftPatchDown.StateCommon.Back.Image = My.Resources.Resources.btn_down_20x20
        Me.btnNudgeLeftPatchDown.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.BottomMiddle
        Me.btnNudgeLeftPatchDown.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeftPatchDown, "Nudge Down")
        Me.btnNudgeLeftPatchDown.Values.Text = ""
        '
        'lblLeftPatchAngle
        '
        Me.lblLeftPatchAngle.Location = New System.Drawing.Point(93, 58)
        Me.lblLeftPatchAngle.Name = "lblLeftPatchAngle"
        Me.lblLeftPatchAngle.Size = New System.Drawing.Size(42, 20)
        Me.lblLeftPatchAngle.TabIndex = 7
        Me.lblLeftPatchAngle.Values.Text = "Angle"
        '
        'nudLeftPatchAngle
        '
        Me.nudLeftPatchAngle.Enabled = False
        Me.nudLeftPatchAngle.Location = New System.Drawing.Point(89, 81)
        Me.nudLeftPatchAngle.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudLeftPatchAngle.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudLeftPatchAngle.Name = "nudLeftPatchAngle"
        Me.nudLeftPatchAngle.Size = New System.Drawing.Size(50, 22)
        Me.nudLeftPatchAngle.TabIndex = 8
        '
        'tbResizeLeftPatch
        '
        Me.tbResizeLeftPatch.AutoSize = False
        Me.tbResizeLeftPatch.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TrackBarTicks
        Me.tbResizeLeftPatch.DrawBackground = True
        Me.tbResizeLeftPatch.Enabled = False
        Me.tbResizeLeftPatch.Location = New System.Drawing.Point(9, 112)
        Me.tbResizeLeftPatch.Maximum = 200
        Me.tbResizeLeftPatch.Name = "tbResizeLeftPatch"
        Me.tbResizeLeftPatch.Size = New System.Drawing.Size(130, 22)
        Me.tbResizeLeftPatch.TabIndex = 9
        Me.tbResizeLeftPatch.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.tbResizeLeftPatch, "Resize Left Sleeve Patch")
        Me.tbResizeLeftPatch.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        '
        'btnNudgeLeftPatchRight
        '
        Me.btnNudgeLeftPatchRight.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ButtonSpec
        Me.btnNudgeLeftPatchRight.Enabled = False
        Me.btnNudgeLeftPatchRight.Location = New System.Drawing.Point(50, 78)
        Me.btnNudgeLeftPatchRight.Name = "btnNudgeLeftPatchRight"
        Me.btnNudgeLeftPatchRight.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnNudgeLeftPatchRight.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeLeftPatchRight.StateCommon.Back.Image = My.Resources.Resources.btn_right_20x20
        Me.btnNudgeLeftPatchRight.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterRight
        Me.btnNudgeLeftPatchRight.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeftPatchRight, "Nudge Right")
        Me.btnNudgeLeftPatchRight.Values.Text = ""
        '
        'btnNudgeLeftPatchLeft
        '
        Me.btnNudgeLeftPatchLeft.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.ButtonSpec
        Me.btnNudgeLeftPatchLeft.Enabled = False
        Me.btnNudgeLeftPatchLeft.Location = New System.Drawing.Point(10, 78)
        Me.btnNudgeLeftPatchLeft.Name = "btnNudgeLeftPatchLeft"
        Me.btnNudgeLeftPatchLeft.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Right
        Me.btnNudgeLeftPatchLeft.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeLeftPatchLeft.StateCommon.Back.Image = My.Resources.Resources.btn_left_20x20
        Me.btnNudgeLeftPatchLeft.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnNudgeLeftPatchLeft.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeftPatchLeft, "Nudge Left")
        Me.btnNudgeLeftPatchLeft.Values.Text = ""
        '
        'KryptonPanel17
        '
        Me.KryptonPanel17.AutoSize = True
        Me.KryptonPanel17.Controls.Add(Me.Header17)
        Me.KryptonPanel17.Controls.Add(Me.Header16)
        Me.KryptonPanel17.Location = New System.Drawing.Point(1, 195)
        Me.KryptonPanel17.Name = "KryptonPanel17"
        Me.KryptonPanel17.Size = New System.Drawing.Size(150, 127)
        Me.KryptonPanel17.TabIndex = 37
        '
        'Header17
        '
        Me.Header17.AutoSize = True
        Me.Header17.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader17})
        Me.Header17.Collapsed = True
        Me.Header17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header17.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header17.HeaderVisibleSecondary = False
        Me.Header17.Location = New System.Drawing.Point(0, 89)
        Me.Header17.Name = "Header17"
        '
        'Header17.Panel
        '
        Me.Header17.Panel.Controls.Add(Me.KryptonPanel19)
        Me.Header17.Size = New System.Drawing.Size(150, 22)
        Me.Header17.TabIndex = 4
        Me.Header17.ValuesPrimary.Heading = "Profile Picture"
        Me.Header17.ValuesPrimary.Image = My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader17.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader17.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel19
        '
        Me.KryptonPanel19.AutoSize = True
        Me.KryptonPanel19.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel19.Controls.Add(Me.btnImportProfilePic)
        Me.KryptonPanel19.Controls.Add(Me.chkUseProfilePic)
        Me.KryptonPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel19.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel19.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel19.Name = "KryptonPanel19"
        Me.KryptonPanel19.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel19.TabIndex = 0
        '
        'btnImportProfilePic
        '
        Me.btnImportProfilePic.Location = New System.Drawing.Point(9, 32)
        Me.btnImportProfilePic.Margin = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnImportProfilePic.Name = "btnImportProfilePic"
        Me.btnImportProfilePic.Size = New System.Drawing.Size(130, 25)
        Me.btnImportProfilePic.StateCommon.Back.Image = My.Resources.Resources.images_30x30
        Me.btnImportProfilePic.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnImportProfilePic.TabIndex = 9
        Me.btnImportProfilePic.Values.Text = "Import"
        '
        'chkUseProfilePic
        '
        Me.chkUseProfilePic.Checked = True
        Me.chkUseProfilePic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseProfilePic.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUseProfilePic.Location = New System.Drawing.Point(9, 7)
        Me.chkUseProfilePic.Name = "chkUseProfilePic"
        Me.chkUseProfilePic.Size = New System.Drawing.Size(123, 20)
        Me.chkUseProfilePic.TabIndex = 8
        Me.chkUseProfilePic.Text = "Use Profile Picture"
        Me.chkUseProfilePic.Values.Text = "Use Profile Picture"
        '
        'Header16
        '
        Me.Header16.AutoSize = True
        Me.Header16.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader16})
        Me.Header16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header16.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header16.HeaderVisibleSecondary = False
        Me.Header16.Location = New System.Drawing.Point(0, 0)
        Me.Header16.Name = "Header16"
        '
        'Header16.Panel
        '
        Me.Header16.Panel.Controls.Add(Me.KryptonPanel18)
        Me.Header16.Size = New System.Drawing.Size(150, 89)
        Me.Header16.TabIndex = 3
        Me.Header16.ValuesPrimary.Heading = "Extra Layer(s)"
        Me.Header16.ValuesPrimary.Image = My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader16.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        Me.ButtonSpecHeader16.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel18
        '
        Me.KryptonPanel18.AutoSize = True
        Me.KryptonPanel18.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel18.Controls.Add(Me.txtExtraLayers)
        Me.KryptonPanel18.Controls.Add(Me.btnImportLayer)
        Me.KryptonPanel18.Controls.Add(Me.chkUseExtraLayer)
        Me.KryptonPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel18.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel18.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel18.Name = "KryptonPanel18"
        Me.KryptonPanel18.Size = New System.Drawing.Size(148, 66)
        Me.KryptonPanel18.TabIndex = 0
        '
        'txtExtraLayers
        '
        Me.txtExtraLayers.Enabled = False
        Me.txtExtraLayers.Location = New System.Drawing.Point(119, 7)
        Me.txtExtraLayers.Name = "txtExtraLayers"
        Me.txtExtraLayers.ReadOnly = True
        Me.txtExtraLayers.Size = New System.Drawing.Size(20, 20)
        Me.txtExtraLayers.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtExtraLayers.TabIndex = 11
        Me.txtExtraLayers.Text = "0"
        Me.txtExtraLayers.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnImportLayer
        '
        Me.btnImportLayer.Enabled = False
        Me.btnImportLayer.Location = New System.Drawing.Point(9, 32)
        Me.btnImportLayer.Margin = New System.Windows.Forms.Padding(0, 0, 0, 10)
        Me.btnImportLayer.Name = "btnImportLayer"
        Me.btnImportLayer.Size = New System.Drawing.Size(130, 25)
        Me.btnImportLayer.StateCommon.Back.Image = My.Resources.Resources.images_30x30
        Me.btnImportLayer.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnImportLayer.StateCommon.Content.Padding = New System.Windows.Forms.Padding(20, -1, -1, -1)
        Me.btnImportLayer.TabIndex = 9
        Me.btnImportLayer.Values.Text = "Import Layer"
        '
        'chkUseExtraLayer
        '
        Me.chkUseExtraLayer.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUseExtraLayer.Location = New System.Drawing.Point(9, 7)
        Me.chkUseExtraLayer.Name = "chkUseExtraLayer"
        Me.chkUseExtraLayer.Size = New System.Drawing.Size(106, 20)
        Me.chkUseExtraLayer.TabIndex = 8
        Me.chkUseExtraLayer.Text = "Use Extra Layer"
        Me.chkUseExtraLayer.Values.Text = "Use Extra Layer"
        '
        'Slider2
        '
        Me.Slider2.AutoSize = False
        Me.Slider2.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TrackBarTicks
        Me.Slider2.DrawBackground = True
        Me.Slider2.Enabled = False
        Me.Slider2.Location = New System.Drawing.Point(8, 541)
        Me.Slider2.Maximum = 500
        Me.Slider2.Name = "Slider2"
        Me.Slider2.Size = New System.Drawing.Size(220, 28)
        Me.Slider2.TabIndex = 9
        Me.Slider2.TickFrequency = 20
        Me.ToolTip1.SetToolTip(Me.Slider2, "Resize Text 1")
        '
        'Slider1
        '
        Me.Slider1.AutoSize = False
        Me.Slider1.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.TrackBarTicks
        Me.Slider1.DrawBackground = True
        Me.Slider1.Location = New System.Drawing.Point(524, 24)
        Me.Slider1.Maximum = 500
        Me.Slider1.Name = "Slider1"
        Me.Slider1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.Slider1.Size = New System.Drawing.Size(28, 512)
        Me.Slider1.TabIndex = 8
        Me.Slider1.TickFrequency = 10
        Me.Slider1.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.ToolTip1.SetToolTip(Me.Slider1, "Resize Imported Image")
        '
        'txtNewTeamName
        '
        Me.txtNewTeamName.Location = New System.Drawing.Point(8, 619)
        Me.txtNewTeamName.Name = "txtNewTeamName"
        Me.txtNewTeamName.ReadOnly = True
        Me.txtNewTeamName.Size = New System.Drawing.Size(267, 20)
        Me.txtNewTeamName.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtNewTeamName.TabIndex = 7
        '
        'txtTeamName
        '
        Me.txtTeamName.Location = New System.Drawing.Point(8, 592)
        Me.txtTeamName.Name = "txtTeamName"
        Me.txtTeamName.Size = New System.Drawing.Size(267, 20)
        Me.txtTeamName.TabIndex = 6
        Me.txtTeamName.Text = "Enter Team Name"
        '
        'gbSelectColors
        '
        Me.gbSelectColors.Location = New System.Drawing.Point(717, 24)
        Me.gbSelectColors.Name = "gbSelectColors"
        '
        'gbSelectColors.Panel
        '
        Me.gbSelectColors.Panel.Controls.Add(Me.KryptonLabel2)
        Me.gbSelectColors.Panel.Controls.Add(Me.GEyeDropper1)
        Me.gbSelectColors.Panel.Controls.Add(Me.KryptonColorButton1)
        Me.gbSelectColors.Panel.Controls.Add(Me.dbSelectColorItem)
        Me.gbSelectColors.Size = New System.Drawing.Size(150, 150)
        Me.gbSelectColors.TabIndex = 4
        Me.gbSelectColors.Text = "Select Colors"
        Me.gbSelectColors.Values.Heading = "Select Colors"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(33, 4)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(105, 20)
        Me.KryptonLabel2.TabIndex = 3
        Me.KryptonLabel2.Values.Text = "<< Drag to Color"
        '
        'GEyeDropper1
        '
        Me.GEyeDropper1.BackColor = System.Drawing.Color.Transparent
        Me.GEyeDropper1.BorderColor = System.Drawing.Color.Black
        Me.GEyeDropper1.ButtonColor = System.Drawing.Color.WhiteSmoke
        Me.GEyeDropper1.Location = New System.Drawing.Point(8, 3)
        Me.GEyeDropper1.Name = "GEyeDropper1"
        Me.GEyeDropper1.SelectedColor = System.Drawing.Color.Empty
        Me.GEyeDropper1.ShowSelectedSwatch = True
        Me.GEyeDropper1.Size = New System.Drawing.Size(22, 22)
        Me.GEyeDropper1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.GEyeDropper1, "Left Click Hold and Drag to Color")
        Me.GEyeDropper1.ZoomLevel = ColorPickerLib.gEyeDropper.eZoomLevel.x10
        Me.GEyeDropper1.ZoomWindowType = ColorPickerLib.gEyeDropper.eZoomWindowType.Free
        '
        'KryptonColorButton1
        '
        Me.KryptonColorButton1.Location = New System.Drawing.Point(8, 91)
        Me.KryptonColorButton1.Name = "KryptonColorButton1"
        Me.KryptonColorButton1.Size = New System.Drawing.Size(130, 25)
        Me.KryptonColorButton1.TabIndex = 1
        Me.KryptonColorButton1.Values.Text = "Front/Back Color"
        '
        'dbSelectColorItem
        '
        Me.dbSelectColorItem.DropDownOrientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Right
        Me.dbSelectColorItem.KryptonContextMenu = Me.KryptonContextMenu1
        Me.dbSelectColorItem.Location = New System.Drawing.Point(8, 31)
        Me.dbSelectColorItem.Name = "dbSelectColorItem"
        Me.dbSelectColorItem.Size = New System.Drawing.Size(130, 50)
        Me.dbSelectColorItem.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.dbSelectColorItem, "Select Object to Color")
        Me.dbSelectColorItem.Values.Text = "Front/Back"
        '
        'KryptonContextMenu1
        '
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuRadioButton1, Me.KryptonContextMenuRadioButton2, Me.KryptonContextMenuRadioButton3, Me.KryptonContextMenuRadioButton4, Me.KryptonContextMenuRadioButton5, Me.KryptonContextMenuRadioButton6, Me.KryptonContextMenuRadioButton17, Me.KryptonContextMenuRadioButton24, Me.KryptonContextMenuRadioButton25, Me.KryptonContextMenuRadioButton26, Me.KryptonContextMenuRadioButton7, Me.KryptonContextMenuRadioButton12, Me.KryptonContextMenuRadioButton8, Me.KryptonContextMenuRadioButton9, Me.KryptonContextMenuRadioButton10, Me.KryptonContextMenuRadioButton11, Me.KryptonContextMenuRadioButton18, Me.KryptonContextMenuRadioButton13, Me.KryptonContextMenuRadioButton14, Me.KryptonContextMenuRadioButton15, Me.KryptonContextMenuRadioButton19, Me.KryptonContextMenuRadioButton16, Me.KryptonContextMenuRadioButton20, Me.KryptonContextMenuRadioButton21, Me.KryptonContextMenuRadioButton22, Me.KryptonContextMenuRadioButton23})
        '
        'KryptonContextMenuRadioButton1
        '
        Me.KryptonContextMenuRadioButton1.ExtraText = ""
        Me.KryptonContextMenuRadioButton1.Text = "Front/Back Color"
        '
        'KryptonContextMenuRadioButton2
        '
        Me.KryptonContextMenuRadioButton2.ExtraText = ""
        Me.KryptonContextMenuRadioButton2.Text = "Short Sleeves Color"
        '
        'KryptonContextMenuRadioButton3
        '
        Me.KryptonContextMenuRadioButton3.ExtraText = ""
        Me.KryptonContextMenuRadioButton3.Text = "Sleeves/Undershirt Color"
        '
        'KryptonContextMenuRadioButton4
        '
        Me.KryptonContextMenuRadioButton4.ExtraText = ""
        Me.KryptonContextMenuRadioButton4.Text = "Collar Color"
        '
        'KryptonContextMenuRadioButton5
        '
        Me.KryptonContextMenuRadioButton5.Enabled = False
        Me.KryptonContextMenuRadioButton5.ExtraText = ""
        Me.KryptonContextMenuRadioButton5.Text = "Font Color"
        '
        'KryptonContextMenuRadioButton6
        '
        Me.KryptonContextMenuRadioButton6.Enabled = False
        Me.KryptonContextMenuRadioButton6.ExtraText = ""
        Me.KryptonContextMenuRadioButton6.Text = "Font Outline 1 Color"
        '
        'KryptonContextMenuRadioButton17
        '
        Me.KryptonContextMenuRadioButton17.Enabled = False
        Me.KryptonContextMenuRadioButton17.ExtraText = ""
        Me.KryptonContextMenuRadioButton17.Text = "Font Outline 2 Color"
        '
        'KryptonContextMenuRadioButton24
        '
        Me.KryptonContextMenuRadioButton24.Enabled = False
        Me.KryptonContextMenuRadioButton24.ExtraText = ""
        Me.KryptonContextMenuRadioButton24.Text = "Font Color 2"
        '
        'KryptonContextMenuRadioButton25
        '
        Me.KryptonContextMenuRadioButton25.Enabled = False
        Me.KryptonContextMenuRadioButton25.ExtraText = ""
        Me.KryptonContextMenuRadioButton25.Text = "Font Outline 2-1 Color"
        '
        'KryptonContextMenuRadioButton26
        '
        Me.KryptonContextMenuRadioButton26.Enabled = False
        Me.KryptonContextMenuRadioButton26.ExtraText = ""
        Me.KryptonContextMenuRadioButton26.Text = "Font Outline 2-2 Color"
        '
        'KryptonContextMenuRadioButton7
        '
        Me.KryptonContextMenuRadioButton7.ExtraText = ""
        Me.KryptonContextMenuRadioButton7.Text = "Pinstripes (Thin) Color"
        '
        'KryptonContextMenuRadioButton12
        '
        Me.KryptonContextMenuRadioButton12.Enabled = False
        Me.KryptonContextMenuRadioButton12.ExtraText = ""
        Me.KryptonContextMenuRadioButton12.Text = "Pinstripes (Thick) Color"
        '
        'KryptonContextMenuRadioButton8
        '
        Me.KryptonContextMenuRadioButton8.ExtraText = ""
        Me.KryptonContextMenuRadioButton8.Text = "Piping Color 1"
        '
        'KryptonContextMenuRadioButton9
        '
        Me.KryptonContextMenuRadioButton9.Enabled = False
        Me.KryptonContextMenuRadioButton9.ExtraText = ""
        Me.KryptonContextMenuRadioButton9.Text = "Piping Color 2"
        '
        'KryptonContextMenuRadioButton10
        '
        Me.KryptonContextMenuRadioButton10.ExtraText = ""
        Me.KryptonContextMenuRadioButton10.Text = "Sleeve Stripes Color 1"
        '
        'KryptonContextMenuRadioButton11
        '
        Me.KryptonContextMenuRadioButton11.Enabled = False
        Me.KryptonContextMenuRadioButton11.ExtraText = ""
        Me.KryptonContextMenuRadioButton11.Text = "Sleeve Stripes Color 2"
        '
        'KryptonContextMenuRadioButton18
        '
        Me.KryptonContextMenuRadioButton18.Enabled = False
        Me.KryptonContextMenuRadioButton18.ExtraText = ""
        Me.KryptonContextMenuRadioButton18.Text = "Sleeve Stripes Color 3"
        '
        'KryptonContextMenuRadioButton13
        '
        Me.KryptonContextMenuRadioButton13.Enabled = False
        Me.KryptonContextMenuRadioButton13.ExtraText = ""
        Me.KryptonContextMenuRadioButton13.Text = "V-Neck (Thin) Color"
        '
        'KryptonContextMenuRadioButton14
        '
        Me.KryptonContextMenuRadioButton14.Enabled = False
        Me.KryptonContextMenuRadioButton14.ExtraText = ""
        Me.KryptonContextMenuRadioButton14.Text = "V-Neck (Thick) Color"
        '
        'KryptonContextMenuRadioButton15
        '
        Me.KryptonContextMenuRadioButton15.Enabled = False
        Me.KryptonContextMenuRadioButton15.ExtraText = ""
        Me.KryptonContextMenuRadioButton15.Text = "Shoulders Color 1"
        '
        'KryptonContextMenuRadioButton19
        '
        Me.KryptonContextMenuRadioButton19.Enabled = False
        Me.KryptonContextMenuRadioButton19.ExtraText = ""
        Me.KryptonContextMenuRadioButton19.Text = "Shoulders Color 2"
        '
        'KryptonContextMenuRadioButton16
        '
        Me.KryptonContextMenuRadioButton16.Enabled = False
        Me.KryptonContextMenuRadioButton16.ExtraText = ""
        Me.KryptonContextMenuRadioButton16.Text = "Side Panels Color"
        '
        'KryptonContextMenuRadioButton20
        '
        Me.KryptonContextMenuRadioButton20.Enabled = False
        Me.KryptonContextMenuRadioButton20.ExtraText = ""
        Me.KryptonContextMenuRadioButton20.Text = "Miscellaneous Color 1"
        '
        'KryptonContextMenuRadioButton21
        '
        Me.KryptonContextMenuRadioButton21.Enabled = False
        Me.KryptonContextMenuRadioButton21.ExtraText = ""
        Me.KryptonContextMenuRadioButton21.Text = "Miscellaneous Color 2"
        '
        'KryptonContextMenuRadioButton22
        '
        Me.KryptonContextMenuRadioButton22.Enabled = False
        Me.KryptonContextMenuRadioButton22.ExtraText = ""
        Me.KryptonContextMenuRadioButton22.Text = "Color Buttons"
        '
        'KryptonContextMenuRadioButton23
        '
        Me.KryptonContextMenuRadioButton23.Enabled = False
        Me.KryptonContextMenuRadioButton23.ExtraText = ""
        Me.KryptonContextMenuRadioButton23.Text = "Color Seams"
        '
        'gbSource
        '
        Me.gbSource.Location = New System.Drawing.Point(559, 207)
        Me.gbSource.Name = "gbSource"
        '
        'gbSource.Panel
        '
        Me.gbSource.Panel.Controls.Add(Me.chkFromFont)
        Me.gbSource.Panel.Controls.Add(Me.chkFromImage)
        Me.gbSource.Size = New System.Drawing.Size(150, 49)
        Me.gbSource.TabIndex = 2
        Me.gbSource.Text = "Logo Source"
        Me.gbSource.Values.Heading = "Logo Source"
        '
        'chkFromFont
        '
        Me.chkFromFont.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkFromFont.Location = New System.Drawing.Point(93, 2)
        Me.chkFromFont.Name = "chkFromFont"
        Me.chkFromFont.Size = New System.Drawing.Size(46, 20)
        Me.chkFromFont.TabIndex = 4
        Me.chkFromFont.Text = "Text"
        Me.chkFromFont.Values.Text = "Text"
        '
        'chkFromImage
        '
        Me.chkFromImage.Checked = True
        Me.chkFromImage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFromImage.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkFromImage.Location = New System.Drawing.Point(9, 2)
        Me.chkFromImage.Name = "chkFromImage"
        Me.chkFromImage.Size = New System.Drawing.Size(57, 20)
        Me.chkFromImage.TabIndex = 3
        Me.chkFromImage.Text = "Image"
        Me.chkFromImage.Values.Text = "Image"
        '
        'btnAddImage
        '
        Me.btnAddImage.Location = New System.Drawing.Point(559, 180)
        Me.btnAddImage.Name = "btnAddImage"
        Me.btnAddImage.Size = New System.Drawing.Size(150, 25)
        Me.btnAddImage.StateCommon.Back.Image = My.Resources.Resources.images_30x30
        Me.btnAddImage.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnAddImage.TabIndex = 1
        Me.btnAddImage.Values.Text = "Add Image"
        '
        'pbLogo
        '
        Me.pbLogo.BackColor = System.Drawing.Color.Black
        Me.pbLogo.Location = New System.Drawing.Point(559, 24)
        Me.pbLogo.Name = "pbLogo"
        Me.pbLogo.Size = New System.Drawing.Size(150, 150)
        Me.pbLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbLogo.TabIndex = 0
        Me.pbLogo.TabStop = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1034, 24)
        Me.MenuStrip1.TabIndex = 44
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'KryptonTaskDialog
        '
        Me.KryptonTaskDialog.CheckboxText = Nothing
        Me.KryptonTaskDialog.CommonButtons = ComponentFactory.Krypton.Toolkit.TaskDialogButtons.None
        Me.KryptonTaskDialog.Content = Nothing
        Me.KryptonTaskDialog.DefaultRadioButton = Nothing
        Me.KryptonTaskDialog.FooterHyperlink = Nothing
        Me.KryptonTaskDialog.FooterText = Nothing
        Me.KryptonTaskDialog.MainInstruction = Nothing
        Me.KryptonTaskDialog.Tag = Nothing
        Me.KryptonTaskDialog.WindowTitle = Nothing
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1034, 682)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jersey Creator"
        CType(Me.pbJersey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PanelPinstripes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPinstripes.ResumeLayout(False)
        Me.PanelPinstripes.PerformLayout()
        CType(Me.Header13.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header13.Panel.ResumeLayout(False)
        Me.Header13.Panel.PerformLayout()
        CType(Me.Header13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header13.ResumeLayout(False)
        CType(Me.KryptonPanel16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel16.ResumeLayout(False)
        CType(Me.cboMiscellaneous, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header10.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header10.Panel.ResumeLayout(False)
        Me.Header10.Panel.PerformLayout()
        CType(Me.Header10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header10.ResumeLayout(False)
        CType(Me.KryptonPanel15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel15.ResumeLayout(False)
        CType(Me.cboSidePanels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header9.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header9.Panel.ResumeLayout(False)
        Me.Header9.Panel.PerformLayout()
        CType(Me.Header9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header9.ResumeLayout(False)
        CType(Me.KryptonPanel14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel14.ResumeLayout(False)
        CType(Me.cboShoulders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header7.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header7.Panel.ResumeLayout(False)
        Me.Header7.Panel.PerformLayout()
        CType(Me.Header7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header7.ResumeLayout(False)
        CType(Me.KryptonPanel13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel13.ResumeLayout(False)
        CType(Me.cboSleeveStripes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header6.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header6.Panel.ResumeLayout(False)
        Me.Header6.Panel.PerformLayout()
        CType(Me.Header6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header6.ResumeLayout(False)
        CType(Me.KryptonPanel12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel12.ResumeLayout(False)
        CType(Me.cboV_Neck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header5.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header5.Panel.ResumeLayout(False)
        Me.Header5.Panel.PerformLayout()
        CType(Me.Header5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header5.ResumeLayout(False)
        CType(Me.KryptonPanel10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel10.ResumeLayout(False)
        CType(Me.cboPiping, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header4.Panel.ResumeLayout(False)
        Me.Header4.Panel.PerformLayout()
        CType(Me.Header4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header4.ResumeLayout(False)
        CType(Me.KryptonPanel11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel11.ResumeLayout(False)
        CType(Me.cboPinstripes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelShading, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelShading.ResumeLayout(False)
        Me.PanelShading.PerformLayout()
        CType(Me.Header8.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header8.Panel.ResumeLayout(False)
        Me.Header8.Panel.PerformLayout()
        CType(Me.Header8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header8.ResumeLayout(False)
        CType(Me.KryptonPanel9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel9.ResumeLayout(False)
        Me.KryptonPanel9.PerformLayout()
        CType(Me.cboButtons, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header3.Panel.ResumeLayout(False)
        Me.Header3.Panel.PerformLayout()
        CType(Me.Header3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header3.ResumeLayout(False)
        CType(Me.KryptonPanel8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel8.ResumeLayout(False)
        Me.KryptonPanel8.PerformLayout()
        CType(Me.cboTextures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header2.Panel.ResumeLayout(False)
        Me.Header2.Panel.PerformLayout()
        CType(Me.Header2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header2.ResumeLayout(False)
        CType(Me.KryptonPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel7.ResumeLayout(False)
        Me.KryptonPanel7.PerformLayout()
        CType(Me.cboShadows, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header1.Panel.ResumeLayout(False)
        Me.Header1.Panel.PerformLayout()
        CType(Me.Header1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header1.ResumeLayout(False)
        CType(Me.KryptonPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel4.ResumeLayout(False)
        Me.KryptonPanel4.PerformLayout()
        CType(Me.cboShading, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.PanelText, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelText.ResumeLayout(False)
        Me.PanelText.PerformLayout()
        CType(Me.Header15.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header15.Panel.ResumeLayout(False)
        Me.Header15.Panel.PerformLayout()
        CType(Me.Header15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header15.ResumeLayout(False)
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel6.ResumeLayout(False)
        Me.KryptonPanel6.PerformLayout()
        CType(Me.cboTextPath2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Header14.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header14.Panel.ResumeLayout(False)
        Me.Header14.Panel.PerformLayout()
        CType(Me.Header14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header14.ResumeLayout(False)
        CType(Me.KryptonPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel5.ResumeLayout(False)
        Me.KryptonPanel5.PerformLayout()
        CType(Me.cboTextPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlPatches, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPatches.ResumeLayout(False)
        Me.pnlPatches.PerformLayout()
        CType(Me.Header12.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header12.Panel.ResumeLayout(False)
        Me.Header12.Panel.PerformLayout()
        CType(Me.Header12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header12.ResumeLayout(False)
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.Header11.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header11.Panel.ResumeLayout(False)
        Me.Header11.Panel.PerformLayout()
        CType(Me.Header11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header11.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.KryptonPanel17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel17.ResumeLayout(False)
        Me.KryptonPanel17.PerformLayout()
        CType(Me.Header17.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header17.Panel.ResumeLayout(False)
        Me.Header17.Panel.PerformLayout()
        CType(Me.Header17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header17.ResumeLayout(False)
        CType(Me.KryptonPanel19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel19.ResumeLayout(False)
        Me.KryptonPanel19.PerformLayout()
        CType(Me.Header16.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header16.Panel.ResumeLayout(False)
        Me.Header16.Panel.PerformLayout()
        CType(Me.Header16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Header16.ResumeLayout(False)
        CType(Me.KryptonPanel18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel18.ResumeLayout(False)
        Me.KryptonPanel18.PerformLayout()
        CType(Me.gbSelectColors.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSelectColors.Panel.ResumeLayout(False)
        Me.gbSelectColors.Panel.PerformLayout()
        CType(Me.gbSelectColors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSelectColors.ResumeLayout(False)
        CType(Me.gbSource.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSource.Panel.ResumeLayout(False)
        Me.gbSource.Panel.PerformLayout()
        CType(Me.gbSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSource.ResumeLayout(False)
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
