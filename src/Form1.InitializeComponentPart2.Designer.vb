Partial Class Form1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        'Header7
        '
        Me.Header7.HeaderVisibleSecondary = False
        Me.Header7.Location = New System.Drawing.Point(0, 106)
        Me.Header7.Name = "Header7"
        Me.Header7.Panel.Controls.Add(Me.KryptonPanel13)
        Me.Header7.Size = New System.Drawing.Size(150, 22)
        Me.Header7.TabIndex = 5
        Me.Header7.ValuesPrimary.Heading = "Sleeve Stripes"
        Me.Header7.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader7.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader7.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel13
        '
        Me.KryptonPanel13.AutoSize = True
        Me.KryptonPanel13.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel13.Controls.Add(Me.cboSleeveStripes)
        Me.KryptonPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel13.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel13.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel13.Name = "KryptonPanel13"
        Me.KryptonPanel13.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel13.TabIndex = 0
        '
        'cboSleeveStripes
        '
        Me.cboSleeveStripes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSleeveStripes.DropDownWidth = 95
        Me.cboSleeveStripes.Items.AddRange(New Object() {"None", "Single 1 2px", "Single 1 4px", "Single 1 Bi-Color", "Single 2 2px", "Single 2 4px", "Single 2 Bi-Color", "Single 3 2px", "Single 3 4px", "Single 3 Bi-Color", "Single 4 2px", "Single 4 4px", "Single 4 Bi-Color", "Double 1 2px", "Double 1 4px", "Double 1 Bi-Color", "Double 2 2px", "Double 2 4px", "Double 2 Bi-Color", "Thick 6px", "Thick 12px", "Thick Bi-Color", "TriColor"})
        Me.cboSleeveStripes.Location = New System.Drawing.Point(9, 9)
        Me.cboSleeveStripes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboSleeveStripes.Name = "cboSleeveStripes"
        Me.cboSleeveStripes.Size = New System.Drawing.Size(130, 21)
        Me.cboSleeveStripes.TabIndex = 6
        Me.cboSleeveStripes.Text = "Single 2 2px"
        '
        'Header6
        '
        Me.Header6.AutoSize = True
        Me.Header6.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader6})
        Me.Header6.Collapsed = True
        Me.Header6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header6.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header6.HeaderVisibleSecondary = False
        Me.Header6.Location = New System.Drawing.Point(0, 84)
        Me.Header6.Name = "Header6"
        Me.Header6.Panel.Controls.Add(Me.KryptonPanel12)
        Me.Header6.Size = New System.Drawing.Size(150, 22)
        Me.Header6.TabIndex = 4
        Me.Header6.ValuesPrimary.Heading = "V-Neck"
        Me.Header6.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader6.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader6.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel12
        '
        Me.KryptonPanel12.AutoSize = True
        Me.KryptonPanel12.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel12.Controls.Add(Me.cboV_Neck)
        Me.KryptonPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel12.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel12.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel12.Name = "KryptonPanel12"
        Me.KryptonPanel12.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel12.TabIndex = 0
        '
        'cboV_Neck
        '
        Me.cboV_Neck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboV_Neck.DropDownWidth = 95
        Me.cboV_Neck.Items.AddRange(New Object() {"None", "Thin", "Thick", "Bi-Color", "Broken (Thin)", "Broken (Thick)", "Broken (Bi-Color)"})
        Me.cboV_Neck.Location = New System.Drawing.Point(9, 9)
        Me.cboV_Neck.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboV_Neck.Name = "cboV_Neck"
        Me.cboV_Neck.Size = New System.Drawing.Size(130, 21)
        Me.cboV_Neck.TabIndex = 6
        Me.cboV_Neck.Text = "None"
        '
        'Header5
        '
        Me.Header5.AutoSize = True
        Me.Header5.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader5})
        Me.Header5.Collapsed = True
        Me.Header5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header5.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header5.HeaderVisibleSecondary = False
        Me.Header5.Location = New System.Drawing.Point(0, 62)
        Me.Header5.Name = "Header5"
        Me.Header5.Panel.Controls.Add(Me.KryptonPanel10)
        Me.Header5.Size = New System.Drawing.Size(150, 22)
        Me.Header5.TabIndex = 3
        Me.Header5.ValuesPrimary.Heading = "Piping"
        Me.Header5.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader5.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader5.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel10
        '
        Me.KryptonPanel10.AutoSize = True
        Me.KryptonPanel10.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel10.Controls.Add(Me.cboPiping)
        Me.KryptonPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel10.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel10.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel10.Name = "KryptonPanel10"
        Me.KryptonPanel10.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel10.TabIndex = 0
        '
        'cboPiping
        '
        Me.cboPiping.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPiping.DropDownWidth = 95
        Me.cboPiping.Items.AddRange(New Object() {"None", "Single 2px", "Single 4px", "Single Bi-Color", "Double #1 2px", "Double #1 4px", "Double #1 Bi-Color", "Double #2 2px", "Double #2 4px", "Double #2 Bi-Color", "Double #3"})
        Me.cboPiping.Location = New System.Drawing.Point(9, 9)
        Me.cboPiping.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboPiping.Name = "cboPiping"
        Me.cboPiping.Size = New System.Drawing.Size(130, 21)
        Me.cboPiping.TabIndex = 6
        Me.cboPiping.Text = "Double #1 2px"
        '
        'Header4
        '
        Me.Header4.AutoSize = True
        Me.Header4.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader4})
        Me.Header4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header4.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header4.HeaderVisibleSecondary = False
        Me.Header4.Location = New System.Drawing.Point(0, 0)
        Me.Header4.Name = "Header4"
        Me.Header4.Panel.Controls.Add(Me.KryptonPanel11)
        Me.Header4.Size = New System.Drawing.Size(150, 62)
        Me.Header4.TabIndex = 2
        Me.Header4.ValuesPrimary.Heading = "Pinstripes"
        Me.Header4.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader4.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        Me.ButtonSpecHeader4.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel11
        '
        Me.KryptonPanel11.AutoSize = True
        Me.KryptonPanel11.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel11.Controls.Add(Me.cboPinstripes)
        Me.KryptonPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel11.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel11.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel11.Name = "KryptonPanel11"
        Me.KryptonPanel11.Size = New System.Drawing.Size(148, 40)
        Me.KryptonPanel11.TabIndex = 0
        '
        'cboPinstripes
        '
        Me.cboPinstripes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPinstripes.DropDownWidth = 95
        Me.cboPinstripes.Items.AddRange(New Object() {"None", "Thin", "Thick", "Bi-Color"})
        Me.cboPinstripes.Location = New System.Drawing.Point(9, 9)
        Me.cboPinstripes.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboPinstripes.Name = "cboPinstripes"
        Me.cboPinstripes.Size = New System.Drawing.Size(130, 21)
        Me.cboPinstripes.TabIndex = 6
        Me.cboPinstripes.Text = "Thin"
        '
        'PanelShading
        '
        Me.PanelShading.AutoSize = True
        Me.PanelShading.Controls.Add(Me.Header8)
        Me.PanelShading.Controls.Add(Me.Header3)
        Me.PanelShading.Controls.Add(Me.Header2)
        Me.PanelShading.Controls.Add(Me.Header1)
        Me.PanelShading.Location = New System.Drawing.Point(717, 181)
        Me.PanelShading.Name = "PanelShading"
        Me.PanelShading.Size = New System.Drawing.Size(150, 240)
        Me.PanelShading.TabIndex = 34
        '
        'Header8
        '
        Me.Header8.AutoSize = True
        Me.Header8.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader8})
        Me.Header8.Collapsed = True
        Me.Header8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header8.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header8.HeaderVisibleSecondary = False
        Me.Header8.Location = New System.Drawing.Point(0, 207)
        Me.Header8.Name = "Header8"
        Me.Header8.Panel.Controls.Add(Me.KryptonPanel9)
        Me.Header8.Size = New System.Drawing.Size(150, 22)
        Me.Header8.TabIndex = 3
        Me.Header8.ValuesPrimary.Heading = "Buttons"
        Me.Header8.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader8.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader8.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel9
        '
        Me.KryptonPanel9.AutoSize = True
        Me.KryptonPanel9.Controls.Add(Me.tbButtons)
        Me.KryptonPanel9.Controls.Add(Me.txtOpacityPercentButtons)
        Me.KryptonPanel9.Controls.Add(Me.cboButtons)
        Me.KryptonPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel9.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel9.MinimumSize = New System.Drawing.Size(0, 141)
        Me.KryptonPanel9.Name = "KryptonPanel9"
        Me.KryptonPanel9.Size = New System.Drawing.Size(148, 141)
        Me.KryptonPanel9.TabIndex = 0
        '
        'tbButtons
        '
        Me.tbButtons.AutoSize = False
        Me.tbButtons.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlCustom1
        Me.tbButtons.DrawBackground = True
        Me.tbButtons.Location = New System.Drawing.Point(9, 85)
        Me.tbButtons.Maximum = 100
        Me.tbButtons.Name = "tbButtons"
        Me.tbButtons.Size = New System.Drawing.Size(130, 22)
        Me.tbButtons.TabIndex = 11
        Me.tbButtons.TickFrequency = 5
        Me.tbButtons.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.tbButtons.Value = 40
        '
        'txtOpacityPercentButtons
        '
        Me.txtOpacityPercentButtons.Location = New System.Drawing.Point(107, 61)
        Me.txtOpacityPercentButtons.Name = "txtOpacityPercentButtons"
        Me.txtOpacityPercentButtons.ReadOnly = True
        Me.txtOpacityPercentButtons.Size = New System.Drawing.Size(32, 20)
        Me.txtOpacityPercentButtons.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtOpacityPercentButtons.TabIndex = 9
        Me.txtOpacityPercentButtons.Text = "40%"
        Me.txtOpacityPercentButtons.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboButtons
        '
        Me.cboButtons.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboButtons.DropDownWidth = 95
        Me.cboButtons.Items.AddRange(New Object() {"None", "With Gap 1", "With Gap 2", "Full Set", "Zipper", "Colored Full", "Colored Gap"})
        Me.cboButtons.Location = New System.Drawing.Point(9, 34)
        Me.cboButtons.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboButtons.Name = "cboButtons"
        Me.cboButtons.Size = New System.Drawing.Size(130, 21)
        Me.cboButtons.TabIndex = 6
        Me.cboButtons.Text = "With Gap 1"
        '
        'Header3
        '
        Me.Header3.AutoSize = True
        Me.Header3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader3})
        Me.Header3.Collapsed = True
        Me.Header3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header3.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header3.HeaderVisibleSecondary = False
        Me.Header3.Location = New System.Drawing.Point(0, 185)
        Me.Header3.Name = "Header3"
        Me.Header3.Panel.Controls.Add(Me.KryptonPanel8)
        Me.Header3.Size = New System.Drawing.Size(150, 22)
        Me.Header3.TabIndex = 2
        Me.Header3.ValuesPrimary.Heading = "Textures"
        Me.Header3.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader3.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader3.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel8
        '
        Me.KryptonPanel8.AutoSize = True
        Me.KryptonPanel8.Controls.Add(Me.tbTexturesDark)
        Me.KryptonPanel8.Controls.Add(Me.tbTexturesLight)
        Me.KryptonPanel8.Controls.Add(Me.txtOpacityPercentTexturesDark)
        Me.KryptonPanel8.Controls.Add(Me.txtOpacityPercentTexturesLight)
        Me.KryptonPanel8.Controls.Add(Me.chkTexturesDark)
        Me.KryptonPanel8.Controls.Add(Me.chkTexturesLight)
        Me.KryptonPanel8.Controls.Add(Me.cboTextures)
        Me.KryptonPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel8.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel8.MinimumSize = New System.Drawing.Size(0, 141)
        Me.KryptonPanel8.Name = "KryptonPanel8"
        Me.KryptonPanel8.Size = New System.Drawing.Size(148, 141)
        Me.KryptonPanel8.TabIndex = 0
        '
        'tbTexturesDark
        '
        Me.tbTexturesDark.AutoSize = False
        Me.tbTexturesDark.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlCustom1
        Me.tbTexturesDark.DrawBackground = True
        Me.tbTexturesDark.Location = New System.Drawing.Point(9, 109)
        Me.tbTexturesDark.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.tbTexturesDark.Maximum = 100
        Me.tbTexturesDark.Name = "tbTexturesDark"
        Me.tbTexturesDark.Size = New System.Drawing.Size(130, 22)
        Me.tbTexturesDark.TabIndex = 12
        Me.tbTexturesDark.TickFrequency = 5
        Me.tbTexturesDark.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.tbTexturesDark.Value = 50
        '
        'tbTexturesLight
        '
        Me.tbTexturesLight.AutoSize = False
        Me.tbTexturesLight.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlCustom1
        Me.tbTexturesLight.DrawBackground = True
        Me.tbTexturesLight.Enabled = False
        Me.tbTexturesLight.Location = New System.Drawing.Point(9, 60)
        Me.tbTexturesLight.Maximum = 100
        Me.tbTexturesLight.Name = "tbTexturesLight"
        Me.tbTexturesLight.Size = New System.Drawing.Size(130, 22)
        Me.tbTexturesLight.TabIndex = 11
        Me.tbTexturesLight.TickFrequency = 5
        Me.tbTexturesLight.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.tbTexturesLight.Value = 50
        '
        'txtOpacityPercentTexturesDark
        '
        Me.txtOpacityPercentTexturesDark.Location = New System.Drawing.Point(107, 83)
        Me.txtOpacityPercentTexturesDark.Name = "txtOpacityPercentTexturesDark"
        Me.txtOpacityPercentTexturesDark.ReadOnly = True
        Me.txtOpacityPercentTexturesDark.Size = New System.Drawing.Size(32, 20)
        Me.txtOpacityPercentTexturesDark.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtOpacityPercentTexturesDark.TabIndex = 10
        Me.txtOpacityPercentTexturesDark.Text = "50%"
        Me.txtOpacityPercentTexturesDark.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOpacityPercentTexturesLight
        '
        Me.txtOpacityPercentTexturesLight.Enabled = False
        Me.txtOpacityPercentTexturesLight.Location = New System.Drawing.Point(107, 36)
        Me.txtOpacityPercentTexturesLight.Name = "txtOpacityPercentTexturesLight"
        Me.txtOpacityPercentTexturesLight.ReadOnly = True
        Me.txtOpacityPercentTexturesLight.Size = New System.Drawing.Size(32, 20)
        Me.txtOpacityPercentTexturesLight.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtOpacityPercentTexturesLight.TabIndex = 9
        Me.txtOpacityPercentTexturesLight.Text = "50%"
        Me.txtOpacityPercentTexturesLight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkTexturesDark
        '
        Me.chkTexturesDark.Checked = True
        Me.chkTexturesDark.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTexturesDark.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkTexturesDark.Location = New System.Drawing.Point(9, 83)
        Me.chkTexturesDark.Name = "chkTexturesDark"
        Me.chkTexturesDark.Size = New System.Drawing.Size(49, 20)
        Me.chkTexturesDark.TabIndex = 8
        Me.chkTexturesDark.Text = "Dark"
        Me.chkTexturesDark.Values.Text = "Dark"
        '
        'chkTexturesLight
        '
        Me.chkTexturesLight.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkTexturesLight.Location = New System.Drawing.Point(9, 36)
        Me.chkTexturesLight.Name = "chkTexturesLight"
        Me.chkTexturesLight.Size = New System.Drawing.Size(51, 20)
        Me.chkTexturesLight.TabIndex = 7
        Me.chkTexturesLight.Text = "Light"
        Me.chkTexturesLight.Values.Text = "Light"
        '
        'cboTextures
        '
        Me.cboTextures.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextures.DropDownWidth = 95
        Me.cboTextures.Items.AddRange(New Object() {"None", "Cotton", "Mesh", "Seams"})
        Me.cboTextures.Location = New System.Drawing.Point(9, 9)
        Me.cboTextures.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboTextures.Name = "cboTextures"
        Me.cboTextures.Size = New System.Drawing.Size(130, 21)
        Me.cboTextures.TabIndex = 6
        Me.cboTextures.Text = "Cotton"
        '
        'Header2
        '
        Me.Header2.AutoSize = True
        Me.Header2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader2})
        Me.Header2.Collapsed = True
        Me.Header2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header2.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header2.HeaderVisibleSecondary = False
        Me.Header2.Location = New System.Drawing.Point(0, 163)
        Me.Header2.Name = "Header2"
        Me.Header2.Panel.Controls.Add(Me.KryptonPanel7)
        Me.Header2.Size = New System.Drawing.Size(150, 22)
        Me.Header2.TabIndex = 1
        Me.Header2.ValuesPrimary.Heading = "Shadows"
        Me.Header2.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader2.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel7
        '
        Me.KryptonPanel7.AutoSize = True
        Me.KryptonPanel7.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel7.Controls.Add(Me.tbShadows)
        Me.KryptonPanel7.Controls.Add(Me.txtOpacityPercentShadows)
        Me.KryptonPanel7.Controls.Add(Me.cboShadows)
        Me.KryptonPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel7.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel7.MinimumSize = New System.Drawing.Size(0, 141)
        Me.KryptonPanel7.Name = "KryptonPanel7"
        Me.KryptonPanel7.Size = New System.Drawing.Size(148, 141)
        Me.KryptonPanel7.TabIndex = 0
        '
        'tbShadows
        '
        Me.tbShadows.AutoSize = False
        Me.tbShadows.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlCustom1
        Me.tbShadows.DrawBackground = True
        Me.tbShadows.Enabled = False
        Me.tbShadows.Location = New System.Drawing.Point(9, 85)
        Me.tbShadows.Maximum = 100
        Me.tbShadows.Name = "tbShadows"
        Me.tbShadows.Size = New System.Drawing.Size(130, 22)
        Me.tbShadows.TabIndex = 11
        Me.tbShadows.TickFrequency = 5
        Me.tbShadows.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.tbShadows.Value = 30
        '
        'txtOpacityPercentShadows
        '
        Me.txtOpacityPercentShadows.Enabled = False
        Me.txtOpacityPercentShadows.Location = New System.Drawing.Point(107, 61)
        Me.txtOpacityPercentShadows.Name = "txtOpacityPercentShadows"
        Me.txtOpacityPercentShadows.ReadOnly = True
        Me.txtOpacityPercentShadows.Size = New System.Drawing.Size(32, 20)
        Me.txtOpacityPercentShadows.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtOpacityPercentShadows.TabIndex = 9
        Me.txtOpacityPercentShadows.Text = "30%"
        Me.txtOpacityPercentShadows.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cboShadows
        '
        Me.cboShadows.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShadows.DropDownWidth = 95
        Me.cboShadows.Items.AddRange(New Object() {"None", "Baggy"})
        Me.cboShadows.Location = New System.Drawing.Point(9, 34)
        Me.cboShadows.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboShadows.Name = "cboShadows"
        Me.cboShadows.Size = New System.Drawing.Size(130, 21)
        Me.cboShadows.TabIndex = 6
        Me.cboShadows.Text = "None"
        '
        'Header1
        '
        Me.Header1.AutoSize = True
        Me.Header1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader1})
        Me.Header1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header1.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header1.HeaderVisibleSecondary = False
        Me.Header1.Location = New System.Drawing.Point(0, 0)
        Me.Header1.Name = "Header1"
        Me.Header1.Panel.Controls.Add(Me.KryptonPanel4)
        Me.Header1.Size = New System.Drawing.Size(150, 163)
        Me.Header1.TabIndex = 0
        Me.Header1.ValuesPrimary.Heading = "Shading"
        Me.Header1.ValuesPrimary.Image = Global.Jersey_Creator.My.Resources.Resources.jersey_16x16
        Me.ButtonSpecHeader1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        Me.ButtonSpecHeader1.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel4
        '
        Me.KryptonPanel4.AutoSize = True
        Me.KryptonPanel4.Controls.Add(Me.tbShadingDark)
        Me.KryptonPanel4.Controls.Add(Me.tbShadingLight)
        Me.KryptonPanel4.Controls.Add(Me.txtOpacityPercentDark)
        Me.KryptonPanel4.Controls.Add(Me.txtOpacityPercentLight)
        Me.KryptonPanel4.Controls.Add(Me.chkShadingDark)
        Me.KryptonPanel4.Controls.Add(Me.chkShadingLight)
        Me.KryptonPanel4.Controls.Add(Me.cboShading)
        Me.KryptonPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel4.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel4.MinimumSize = New System.Drawing.Size(0, 141)
        Me.KryptonPanel4.Name = "KryptonPanel4"
        Me.KryptonPanel4.Size = New System.Drawing.Size(148, 141)
        Me.KryptonPanel4.TabIndex = 0
        '
        'tbShadingDark
        '
        Me.tbShadingDark.AutoSize = False
        Me.tbShadingDark.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlCustom1
        Me.tbShadingDark.DrawBackground = True
        Me.tbShadingDark.Location = New System.Drawing.Point(9, 109)
        Me.tbShadingDark.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.tbShadingDark.Maximum = 100
        Me.tbShadingDark.Name = "tbShadingDark"
        Me.tbShadingDark.Size = New System.Drawing.Size(130, 22)
        Me.tbShadingDark.TabIndex = 12
        Me.tbShadingDark.TickFrequency = 5
        Me.tbShadingDark.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.tbShadingDark.Value = 50
        '
        'tbShadingLight
        '
        Me.tbShadingLight.AutoSize = False
        Me.tbShadingLight.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlCustom1
        Me.tbShadingLight.DrawBackground = True
        Me.tbShadingLight.Enabled = False
        Me.tbShadingLight.Location = New System.Drawing.Point(9, 60)
        Me.tbShadingLight.Maximum = 100
        Me.tbShadingLight.Name = "tbShadingLight"
        Me.tbShadingLight.Size = New System.Drawing.Size(130, 22)
        Me.tbShadingLight.TabIndex = 11
        Me.tbShadingLight.TickFrequency = 5
        Me.tbShadingLight.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        Me.tbShadingLight.Value = 15
        '
        'txtOpacityPercentDark
        '
        Me.txtOpacityPercentDark.Location = New System.Drawing.Point(107, 83)
        Me.txtOpacityPercentDark.Name = "txtOpacityPercentDark"
        Me.txtOpacityPercentDark.ReadOnly = True
        Me.txtOpacityPercentDark.Size = New System.Drawing.Size(32, 20)
        Me.txtOpacityPercentDark.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtOpacityPercentDark.TabIndex = 10
        Me.txtOpacityPercentDark.Text = "50%"
        Me.txtOpacityPercentDark.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOpacityPercentLight
        '
        Me.txtOpacityPercentLight.Enabled = False
        Me.txtOpacityPercentLight.Location = New System.Drawing.Point(107, 36)
        Me.txtOpacityPercentLight.Name = "txtOpacityPercentLight"
        Me.txtOpacityPercentLight.ReadOnly = True
        Me.txtOpacityPercentLight.Size = New System.Drawing.Size(32, 20)
        Me.txtOpacityPercentLight.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtOpacityPercentLight.TabIndex = 9
        Me.txtOpacityPercentLight.Text = "15%"
        Me.txtOpacityPercentLight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkShadingDark
        '
        Me.chkShadingDark.Checked = True
        Me.chkShadingDark.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShadingDark.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkShadingDark.Location = New System.Drawing.Point(9, 83)
        Me.chkShadingDark.Name = "chkShadingDark"
        Me.chkShadingDark.Size = New System.Drawing.Size(49, 20)
        Me.chkShadingDark.TabIndex = 8
        Me.chkShadingDark.Text = "Dark"
        Me.chkShadingDark.Values.Text = "Dark"
        '
        'chkShadingLight
        '
        Me.chkShadingLight.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkShadingLight.Location = New System.Drawing.Point(9, 36)
        Me.chkShadingLight.Name = "chkShadingLight"
        Me.chkShadingLight.Size = New System.Drawing.Size(51, 20)
        Me.chkShadingLight.TabIndex = 7
        Me.chkShadingLight.Text = "Light"
        Me.chkShadingLight.Values.Text = "Light"
        '
        'cboShading
        '
        Me.cboShading.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShading.DropDownWidth = 95
        Me.cboShading.Items.AddRange(New Object() {"None", "Shading 1", "Shading 2"})
        Me.cboShading.Location = New System.Drawing.Point(9, 9)
        Me.cboShading.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboShading.Name = "cboShading"
        Me.cboShading.Size = New System.Drawing.Size(130, 21)
        Me.cboShading.TabIndex = 6
        Me.cboShading.Text = "Shading 1"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(234, 541)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel1.TabIndex = 33
        Me.KryptonLabel1.Values.Text = "1-Text- 2"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(360, 568)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnNudgeCenter)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnNudgeUp)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnNudgeDown)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnNudgeLeft)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnNudgeRight)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.rdoNudgeText2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.rdoNudgeText1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.rdoNudgeImage)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(160, 88)
        Me.KryptonGroupBox2.TabIndex = 32
        Me.KryptonGroupBox2.Text = "Nudge"
        Me.KryptonGroupBox2.Values.Heading = "Nudge"
        '
        'btnNudgeCenter
        '
        Me.btnNudgeCenter.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnNudgeCenter.Location = New System.Drawing.Point(102, 22)
        Me.btnNudgeCenter.Name = "btnNudgeCenter"
        Me.btnNudgeCenter.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnNudgeCenter.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeCenter.StateCommon.Back.Image = Global.Jersey_Creator.My.Resources.Resources.center20x20
        Me.btnNudgeCenter.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipXY
        Me.btnNudgeCenter.TabIndex = 48
        Me.ToolTip1.SetToolTip(Me.btnNudgeCenter, "Center")
        Me.btnNudgeCenter.Values.Text = ""
        '
        'btnNudgeUp
        '
        Me.btnNudgeUp.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnNudgeUp.Location = New System.Drawing.Point(102, 5)
        Me.btnNudgeUp.Name = "btnNudgeUp"
        Me.btnNudgeUp.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnNudgeUp.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeUp.StateCommon.Back.Image = Global.Jersey_Creator.My.Resources.Resources.btn_up_20x20
        Me.btnNudgeUp.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.Tile
        Me.btnNudgeUp.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.btnNudgeUp, "Nudge Up")
        Me.btnNudgeUp.Values.Text = ""
        '
        'btnNudgeDown
        '
        Me.btnNudgeDown.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnNudgeDown.Location = New System.Drawing.Point(102, 39)
        Me.btnNudgeDown.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.btnNudgeDown.Name = "btnNudgeDown"
        Me.btnNudgeDown.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeDown.StateCommon.Back.Image = Global.Jersey_Creator.My.Resources.Resources.btn_down_20x20
        Me.btnNudgeDown.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TopRight
        Me.btnNudgeDown.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.btnNudgeDown, "Nudge Down")
        Me.btnNudgeDown.Values.Text = ""
        '
        'btnNudgeLeft
        '
        Me.btnNudgeLeft.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnNudgeLeft.Location = New System.Drawing.Point(86, 22)
        Me.btnNudgeLeft.Name = "btnNudgeLeft"
        Me.btnNudgeLeft.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Right
        Me.btnNudgeLeft.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeLeft.StateCommon.Back.Image = Global.Jersey_Creator.My.Resources.Resources.btn_left_20x20
        Me.btnNudgeLeft.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TileFlipY
        Me.btnNudgeLeft.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeft, "Nudge Left")
        Me.btnNudgeLeft.Values.Text = ""
        '
        'btnNudgeRight
        '
        Me.btnNudgeRight.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnNudgeRight.Location = New System.Drawing.Point(118, 22)
        Me.btnNudgeRight.Name = "btnNudgeRight"
        Me.btnNudgeRight.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnNudgeRight.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeRight.StateCommon.Back.Image = Global.Jersey_Creator.My.Resources.Resources.btn_right_20x20
        Me.btnNudgeRight.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TopLeft
        Me.btnNudgeRight.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.btnNudgeRight, "Nudge Right")
        Me.btnNudgeRight.Values.Text = ""
        '
        'rdoNudgeText2
        '
        Me.rdoNudgeText2.Enabled = False
        Me.rdoNudgeText2.Location = New System.Drawing.Point(10, 41)
        Me.rdoNudgeText2.Name = "rdoNudgeText2"
        Me.rdoNudgeText2.Size = New System.Drawing.Size(55, 20)
        Me.rdoNudgeText2.TabIndex = 2
        Me.rdoNudgeText2.Values.Text = "Text 2"
        '
        'rdoNudgeText1
        '
        Me.rdoNudgeText1.Enabled = False
        Me.rdoNudgeText1.Location = New System.Drawing.Point(10, 21)
        Me.rdoNudgeText1.Name = "rdoNudgeText1"
        Me.rdoNudgeText1.Size = New System.Drawing.Size(55, 20)
        Me.rdoNudgeText1.TabIndex = 1
        Me.rdoNudgeText1.Values.Text = "Text 1"
        '
        'rdoNudgeImage
        '
        Me.rdoNudgeImage.Checked = True
        Me.rdoNudgeImage.Location = New System.Drawing.Point(10, 1)
        Me.rdoNudgeImage.Name = "rdoNudgeImage"
        Me.rdoNudgeImage.Size = New System.Drawing.Size(56, 20)
        Me.rdoNudgeImage.TabIndex = 0
        Me.rdoNudgeImage.Values.Text = "Image"
    End Sub
End Class
