Partial Class Form1

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(559, 547)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtSwashLetter)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnSwashesChart)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.chkLockSwash)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.chkUseSwash)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(150, 109)
        Me.KryptonGroupBox1.TabIndex = 5
        Me.KryptonGroupBox1.Text = "Swashes (Text 1)"
        Me.KryptonGroupBox1.Values.Heading = "Swashes (Text 1)"
        '
        'txtSwashLetter
        '
        Me.txtSwashLetter.Enabled = False
        Me.txtSwashLetter.Location = New System.Drawing.Point(108, 3)
        Me.txtSwashLetter.MaxLength = 1
        Me.txtSwashLetter.Name = "txtSwashLetter"
        Me.txtSwashLetter.Size = New System.Drawing.Size(30, 20)
        Me.txtSwashLetter.TabIndex = 8
        Me.txtSwashLetter.Text = "X"
        Me.txtSwashLetter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtSwashLetter, "Enter corresponding letter from Swash Chart")
        '
        'btnSwashesChart
        '
        Me.btnSwashesChart.Enabled = False
        Me.btnSwashesChart.Location = New System.Drawing.Point(8, 50)
        Me.btnSwashesChart.Name = "btnSwashesChart"
        Me.btnSwashesChart.Size = New System.Drawing.Size(130, 25)
        Me.btnSwashesChart.TabIndex = 7
        Me.btnSwashesChart.Values.Text = "Swash Chart"
        '
        'chkLockSwash
        '
        Me.chkLockSwash.Enabled = False
        Me.chkLockSwash.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkLockSwash.Location = New System.Drawing.Point(8, 25)
        Me.chkLockSwash.Name = "chkLockSwash"
        Me.chkLockSwash.Size = New System.Drawing.Size(107, 20)
        Me.chkLockSwash.TabIndex = 6
        Me.chkLockSwash.Text = "Move with Text"
        Me.chkLockSwash.Values.Text = "Move with Text"
        '
        'chkUseSwash
        '
        Me.chkUseSwash.Enabled = False
        Me.chkUseSwash.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkUseSwash.Location = New System.Drawing.Point(8, 3)
        Me.chkUseSwash.Name = "chkUseSwash"
        Me.chkUseSwash.Size = New System.Drawing.Size(81, 20)
        Me.chkUseSwash.TabIndex = 5
        Me.chkUseSwash.Text = "Use Swash"
        Me.chkUseSwash.Values.Text = "Use Swash"
        '
        'PanelText
        '
        Me.PanelText.AutoSize = True
        Me.PanelText.Controls.Add(Me.Header15)
        Me.PanelText.Controls.Add(Me.Header14)
        Me.PanelText.Location = New System.Drawing.Point(559, 265)
        Me.PanelText.Name = "PanelText"
        Me.PanelText.Size = New System.Drawing.Size(153, 280)
        Me.PanelText.TabIndex = 27
        '
        'Header15
        '
        Me.Header15.AutoSize = True
        Me.Header15.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader15})
        Me.Header15.Collapsed = True
        Me.Header15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header15.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header15.HeaderVisibleSecondary = False
        Me.Header15.Location = New System.Drawing.Point(0, 258)
        Me.Header15.MaximumSize = New System.Drawing.Size(150, 0)
        Me.Header15.MinimumSize = New System.Drawing.Size(150, 0)
        Me.Header15.Name = "Header15"
        '
        'Header15.Panel
        '
        Me.Header15.Panel.Controls.Add(Me.KryptonPanel6)
        Me.Header15.Size = New System.Drawing.Size(150, 22)
        Me.Header15.TabIndex = 1
        Me.Header15.ValuesPrimary.Heading = "Text 2"
        Me.Header15.ValuesPrimary.Image = My.Resources.Resources.jersey_16x16
        '
        'ButtonSpecHeader15
        '
        Me.ButtonSpecHeader15.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader15.UniqueName = "3AD75317A4EE48BD9994CA14A53DA1E5"
        '
        'KryptonPanel6
        '
        Me.KryptonPanel6.AutoSize = True
        Me.KryptonPanel6.Controls.Add(Me.cboTextPath2)
        Me.KryptonPanel6.Controls.Add(Me.lblOrientation2)
        Me.KryptonPanel6.Controls.Add(Me.txtText2)
        Me.KryptonPanel6.Controls.Add(Me.nudAngle2)
        Me.KryptonPanel6.Controls.Add(Me.lblText2)
        Me.KryptonPanel6.Controls.Add(Me.lblAngle2)
        Me.KryptonPanel6.Controls.Add(Me.txtSelectedFont2)
        Me.KryptonPanel6.Controls.Add(Me.lblSpacing2)
        Me.KryptonPanel6.Controls.Add(Me.lblFont2)
        Me.KryptonPanel6.Controls.Add(Me.nudLetterSpacing2)
        Me.KryptonPanel6.Controls.Add(Me.nudOutlineSize1_2)
        Me.KryptonPanel6.Controls.Add(Me.lblOutline2_2)
        Me.KryptonPanel6.Controls.Add(Me.btnFont2)
        Me.KryptonPanel6.Controls.Add(Me.nudOutlineSize2_2)
        Me.KryptonPanel6.Controls.Add(Me.lblOutline1_2)
        Me.KryptonPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel6.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel6.Name = "KryptonPanel6"
        Me.KryptonPanel6.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel6.TabIndex = 0
        '
        'cboTextPath2
        '
        Me.cboTextPath2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextPath2.DropDownWidth = 95
        Me.cboTextPath2.Enabled = False
        Me.cboTextPath2.Items.AddRange(New Object() {"Straight", "Angled", "Curved"})
        Me.cboTextPath2.Location = New System.Drawing.Point(9, 206)
        Me.cboTextPath2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboTextPath2.Name = "cboTextPath2"
        Me.cboTextPath2.Size = New System.Drawing.Size(130, 21)
        Me.cboTextPath2.TabIndex = 5
        Me.cboTextPath2.Text = "Curved"
        '
        'lblOrientation2
        '
        Me.lblOrientation2.Location = New System.Drawing.Point(9, 184)
        Me.lblOrientation2.Name = "lblOrientation2"
        Me.lblOrientation2.Size = New System.Drawing.Size(72, 20)
        Me.lblOrientation2.TabIndex = 9
        Me.lblOrientation2.Values.Text = "Orientation"
        '
        'txtText2
        '
        Me.txtText2.Enabled = False
        Me.txtText2.Location = New System.Drawing.Point(49, 10)
        Me.txtText2.Name = "txtText2"
        Me.txtText2.Size = New System.Drawing.Size(90, 20)
        Me.txtText2.TabIndex = 4
        Me.txtText2.Text = "CREATOR"
        Me.txtText2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudAngle2
        '
        Me.nudAngle2.Enabled = False
        Me.nudAngle2.Location = New System.Drawing.Point(79, 159)
        Me.nudAngle2.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudAngle2.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudAngle2.Name = "nudAngle2"
        Me.nudAngle2.Size = New System.Drawing.Size(60, 22)
        Me.nudAngle2.TabIndex = 6
        Me.nudAngle2.Value = New Decimal(New Integer() {352, 0, 0, 0})
        '
        'lblText2
        '
        Me.lblText2.Location = New System.Drawing.Point(9, 10)
        Me.lblText2.Name = "lblText2"
        Me.lblText2.Size = New System.Drawing.Size(36, 20)
        Me.lblText2.TabIndex = 4
        Me.lblText2.Values.Text = "Text:"
        '
        'lblAngle2
        '
        Me.lblAngle2.Location = New System.Drawing.Point(79, 137)
        Me.lblAngle2.Name = "lblAngle2"
        Me.lblAngle2.Size = New System.Drawing.Size(42, 20)
        Me.lblAngle2.TabIndex = 8
        Me.lblAngle2.Values.Text = "Angle"
        '
        'txtSelectedFont2
        '
        Me.txtSelectedFont2.Enabled = False
        Me.txtSelectedFont2.Location = New System.Drawing.Point(49, 36)
        Me.txtSelectedFont2.Name = "txtSelectedFont2"
        Me.txtSelectedFont2.ReadOnly = True
        Me.txtSelectedFont2.Size = New System.Drawing.Size(90, 20)
        Me.txtSelectedFont2.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtSelectedFont2.TabIndex = 4
        Me.txtSelectedFont2.Text = "Arial Black"
        Me.txtSelectedFont2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSpacing2
        '
        Me.lblSpacing2.Location = New System.Drawing.Point(9, 137)
        Me.lblSpacing2.Name = "lblSpacing2"
        Me.lblSpacing2.Size = New System.Drawing.Size(54, 20)
        Me.lblSpacing2.TabIndex = 7
        Me.lblSpacing2.Values.Text = "Spacing"
        '
        'lblFont2
        '
        Me.lblFont2.Location = New System.Drawing.Point(9, 36)
        Me.lblFont2.Name = "lblFont2"
        Me.lblFont2.Size = New System.Drawing.Size(38, 20)
        Me.lblFont2.TabIndex = 5
        Me.lblFont2.Values.Text = "Font:"
        '
        'nudLetterSpacing2
        '
        Me.nudLetterSpacing2.Enabled = False
        Me.nudLetterSpacing2.Location = New System.Drawing.Point(9, 159)
        Me.nudLetterSpacing2.Name = "nudLetterSpacing2"
        Me.nudLetterSpacing2.Size = New System.Drawing.Size(60, 22)
        Me.nudLetterSpacing2.TabIndex = 5
        Me.nudLetterSpacing2.Value = New Decimal(New Integer() {77, 0, 0, 0})
        '
        'nudOutlineSize1_2
        '
        Me.nudOutlineSize1_2.Enabled = False
        Me.nudOutlineSize1_2.Location = New System.Drawing.Point(9, 112)
        Me.nudOutlineSize1_2.Name = "nudOutlineSize1_2"
        Me.nudOutlineSize1_2.Size = New System.Drawing.Size(60, 22)
        Me.nudOutlineSize1_2.TabIndex = 5
        '
        'lblOutline2_2
        '
        Me.lblOutline2_2.Location = New System.Drawing.Point(79, 90)
        Me.lblOutline2_2.Name = "lblOutline2_2"
        Me.lblOutline2_2.Size = New System.Drawing.Size(60, 20)
        Me.lblOutline2_2.TabIndex = 6
        Me.lblOutline2_2.Values.Text = "Outline 2"
        '
        'btnFont2
        '
        Me.btnFont2.Enabled = False
        Me.btnFont2.Location = New System.Drawing.Point(9, 62)
        Me.btnFont2.Name = "btnFont2"
        Me.btnFont2.Size = New System.Drawing.Size(130, 25)
        Me.btnFont2.StateCommon.Back.Image = My.Resources.Resources.fonts_30x30
        Me.btnFont2.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnFont2.TabIndex = 4
        Me.btnFont2.Values.Text = "Select Font"
        '
        'nudOutlineSize2_2
        '
        Me.nudOutlineSize2_2.Enabled = False
        Me.nudOutlineSize2_2.Location = New System.Drawing.Point(79, 112)
        Me.nudOutlineSize2_2.Name = "nudOutlineSize2_2"
        Me.nudOutlineSize2_2.Size = New System.Drawing.Size(60, 22)
        Me.nudOutlineSize2_2.TabIndex = 6
        '
        'lblOutline1_2
        '
        Me.lblOutline1_2.Location = New System.Drawing.Point(9, 90)
        Me.lblOutline1_2.Name = "lblOutline1_2"
        Me.lblOutline1_2.Size = New System.Drawing.Size(60, 20)
        Me.lblOutline1_2.TabIndex = 5
        Me.lblOutline1_2.Values.Text = "Outline 1"
        '
        'Header14
        '
        Me.Header14.AutoSize = True
        Me.Header14.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader14})
        Me.Header14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header14.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header14.HeaderVisibleSecondary = False
        Me.Header14.Location = New System.Drawing.Point(0, 0)
        Me.Header14.MaximumSize = New System.Drawing.Size(150, 0)
        Me.Header14.MinimumSize = New System.Drawing.Size(150, 0)
        Me.Header14.Name = "Header14"
        '
        'Header14.Panel
        '
        Me.Header14.Panel.Controls.Add(Me.KryptonPanel5)
        Me.Header14.Size = New System.Drawing.Size(150, 258)
        Me.Header14.TabIndex = 0
        Me.Header14.ValuesPrimary.Heading = "Text 1"
        Me.Header14.ValuesPrimary.Image = My.Resources.Resources.jersey_16x16
        '
        'ButtonSpecHeader14
        '
        Me.ButtonSpecHeader14.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        Me.ButtonSpecHeader14.UniqueName = "3AD75317A4EE48BD9994CA14A53DA1E5"
        '
        'KryptonPanel5
        '
        Me.KryptonPanel5.AutoSize = True
        Me.KryptonPanel5.Controls.Add(Me.cboTextPath)
        Me.KryptonPanel5.Controls.Add(Me.lblOrientation)
        Me.KryptonPanel5.Controls.Add(Me.txtText)
        Me.KryptonPanel5.Controls.Add(Me.nudAngle)
        Me.KryptonPanel5.Controls.Add(Me.lblText)
        Me.KryptonPanel5.Controls.Add(Me.lblAngle)
        Me.KryptonPanel5.Controls.Add(Me.txtSelectedFont)
        Me.KryptonPanel5.Controls.Add(Me.lblSpacing)
        Me.KryptonPanel5.Controls.Add(Me.lblFont)
        Me.KryptonPanel5.Controls.Add(Me.nudLetterSpacing)
        Me.KryptonPanel5.Controls.Add(Me.nudOutlineSize1)
        Me.KryptonPanel5.Controls.Add(Me.lblOutline2)
        Me.KryptonPanel5.Controls.Add(Me.btnFont)
        Me.KryptonPanel5.Controls.Add(Me.nudOutlineSize2)
        Me.KryptonPanel5.Controls.Add(Me.lblOutline1)
        Me.KryptonPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel5.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel5.Name = "KryptonPanel5"
        Me.KryptonPanel5.Size = New System.Drawing.Size(148, 235)
        Me.KryptonPanel5.TabIndex = 0
        '
        'cboTextPath
        '
        Me.cboTextPath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextPath.DropDownWidth = 95
        Me.cboTextPath.Enabled = False
        Me.cboTextPath.Items.AddRange(New Object() {"Straight", "Angled", "Curved"})
        Me.cboTextPath.Location = New System.Drawing.Point(9, 205)
        Me.cboTextPath.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboTextPath.Name = "cboTextPath"
        Me.cboTextPath.Size = New System.Drawing.Size(130, 21)
        Me.cboTextPath.TabIndex = 5
        Me.cboTextPath.Text = "Curved"
        '
        'lblOrientation
        '
        Me.lblOrientation.Location = New System.Drawing.Point(9, 183)
        Me.lblOrientation.Name = "lblOrientation"
        Me.lblOrientation.Size = New System.Drawing.Size(72, 20)
        Me.lblOrientation.TabIndex = 9
        Me.lblOrientation.Values.Text = "Orientation"
        '
        'txtText
        '
        Me.txtText.Enabled = False
        Me.txtText.Location = New System.Drawing.Point(49, 9)
        Me.txtText.Name = "txtText"
        Me.txtText.Size = New System.Drawing.Size(90, 20)
        Me.txtText.TabIndex = 4
        Me.txtText.Text = "JERSEY"
        Me.txtText.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nudAngle
        '
        Me.nudAngle.Enabled = False
        Me.nudAngle.Location = New System.Drawing.Point(79, 158)
        Me.nudAngle.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudAngle.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudAngle.Name = "nudAngle"
        Me.nudAngle.Size = New System.Drawing.Size(60, 22)
        Me.nudAngle.TabIndex = 6
        Me.nudAngle.Value = New Decimal(New Integer() {352, 0, 0, 0})
        '
        'lblText
        '
        Me.lblText.Location = New System.Drawing.Point(9, 9)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(36, 20)
        Me.lblText.TabIndex = 4
        Me.lblText.Values.Text = "Text:"
        '
        'lblAngle
        '
        Me.lblAngle.Location = New System.Drawing.Point(79, 136)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.Size = New System.Drawing.Size(42, 20)
        Me.lblAngle.TabIndex = 8
        Me.lblAngle.Values.Text = "Angle"
        '
        'txtSelectedFont
        '
        Me.txtSelectedFont.Enabled = False
        Me.txtSelectedFont.Location = New System.Drawing.Point(49, 35)
        Me.txtSelectedFont.Name = "txtSelectedFont"
        Me.txtSelectedFont.ReadOnly = True
        Me.txtSelectedFont.Size = New System.Drawing.Size(90, 20)
        Me.txtSelectedFont.StateCommon.Back.Color1 = System.Drawing.Color.LightSlateGray
        Me.txtSelectedFont.TabIndex = 4
        Me.txtSelectedFont.Text = "Arial Black"
        Me.txtSelectedFont.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSpacing
        '
        Me.lblSpacing.Location = New System.Drawing.Point(9, 136)
        Me.lblSpacing.Name = "lblSpacing"
        Me.lblSpacing.Size = New System.Drawing.Size(54, 20)
        Me.lblSpacing.TabIndex = 7
        Me.lblSpacing.Values.Text = "Spacing"
        '
        'lblFont
        '
        Me.lblFont.Location = New System.Drawing.Point(9, 35)
        Me.lblFont.Name = "lblFont"
        Me.lblFont.Size = New System.Drawing.Size(38, 20)
        Me.lblFont.TabIndex = 5
        Me.lblFont.Values.Text = "Font:"
        '
        'nudLetterSpacing
        '
        Me.nudLetterSpacing.Enabled = False
        Me.nudLetterSpacing.Location = New System.Drawing.Point(9, 158)
        Me.nudLetterSpacing.Name = "nudLetterSpacing"
        Me.nudLetterSpacing.Size = New System.Drawing.Size(60, 22)
        Me.nudLetterSpacing.TabIndex = 5
        Me.nudLetterSpacing.Value = New Decimal(New Integer() {77, 0, 0, 0})
        '
        'nudOutlineSize1
        '
        Me.nudOutlineSize1.Enabled = False
        Me.nudOutlineSize1.Location = New System.Drawing.Point(9, 111)
        Me.nudOutlineSize1.Name = "nudOutlineSize1"
        Me.nudOutlineSize1.Size = New System.Drawing.Size(60, 22)
        Me.nudOutlineSize1.TabIndex = 5
        '
        'lblOutline2
        '
        Me.lblOutline2.Location = New System.Drawing.Point(79, 89)
        Me.lblOutline2.Name = "lblOutline2"
        Me.lblOutline2.Size = New System.Drawing.Size(60, 20)
        Me.lblOutline2.TabIndex = 6
        Me.lblOutline2.Values.Text = "Outline 2"
        '
        'btnFont
        '
        Me.btnFont.Enabled = False
        Me.btnFont.Location = New System.Drawing.Point(9, 61)
        Me.btnFont.Name = "btnFont"
        Me.btnFont.Size = New System.Drawing.Size(130, 25)
        Me.btnFont.StateCommon.Back.Image = My.Resources.Resources.fonts_30x30
        Me.btnFont.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnFont.TabIndex = 4
        Me.btnFont.Values.Text = "Select Font"
        '
        'nudOutlineSize2
        '
        Me.nudOutlineSize2.Enabled = False
        Me.nudOutlineSize2.Location = New System.Drawing.Point(79, 111)
        Me.nudOutlineSize2.Name = "nudOutlineSize2"
        Me.nudOutlineSize2.Size = New System.Drawing.Size(60, 22)
        Me.nudOutlineSize2.TabIndex = 6
        '
        'lblOutline1
        '
        Me.lblOutline1.Location = New System.Drawing.Point(9, 89)
        Me.lblOutline1.Name = "lblOutline1"
        Me.lblOutline1.Size = New System.Drawing.Size(60, 20)
        Me.lblOutline1.TabIndex = 5
        Me.lblOutline1.Values.Text = "Outline 1"
        '
        'Slider3
        '
        Me.Slider3.AutoSize = False
        Me.Slider3.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderCustom1
        Me.Slider3.DrawBackground = True
        Me.Slider3.Enabled = False
        Me.Slider3.Location = New System.Drawing.Point(300, 541)
        Me.Slider3.Maximum = 500
        Me.Slider3.Name = "Slider3"
        Me.Slider3.Size = New System.Drawing.Size(220, 28)
        Me.Slider3.TabIndex = 26
        Me.Slider3.TickFrequency = 20
        Me.ToolTip1.SetToolTip(Me.Slider3, "Resize Text 2")
        '
        'pnlPatches
        '
        Me.pnlPatches.AutoSize = True
        Me.pnlPatches.Controls.Add(Me.Header12)
        Me.pnlPatches.Controls.Add(Me.Header11)
        Me.pnlPatches.Controls.Add(Me.KryptonPanel17)
        Me.pnlPatches.Location = New System.Drawing.Point(876, 34)
        Me.pnlPatches.Name = "pnlPatches"
        Me.pnlPatches.Size = New System.Drawing.Size(154, 325)
        Me.pnlPatches.TabIndex = 24
        '
        'Header12
        '
        Me.Header12.AutoSize = True
        Me.Header12.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader12})
        Me.Header12.Collapsed = True
        Me.Header12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header12.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header12.HeaderVisibleSecondary = False
        Me.Header12.Location = New System.Drawing.Point(0, 162)
        Me.Header12.MaximumSize = New System.Drawing.Size(150, 0)
        Me.Header12.MinimumSize = New System.Drawing.Size(150, 0)
        Me.Header12.Name = "Header12"
        '
        'Header12.Panel
        '
        Me.Header12.Panel.Controls.Add(Me.KryptonPanel3)
        Me.Header12.Size = New System.Drawing.Size(150, 22)
        Me.Header12.TabIndex = 24
        Me.Header12.ValuesPrimary.Heading = "Patch (Right)"
        Me.Header12.ValuesPrimary.Image = My.Resources.Resources.jersey_16x16
        '
        'ButtonSpecHeader12
        '
        Me.ButtonSpecHeader12.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader12.UniqueName = "2700249E7AE14411CCAB7516A7567AAC"
        '
        'KryptonPanel3
        '
        Me.KryptonPanel3.AutoSize = True
        Me.KryptonPanel3.Controls.Add(Me.btnNudgeRightPatchLeft)
        Me.KryptonPanel3.Controls.Add(Me.chkUseRightPatch)
        Me.KryptonPanel3.Controls.Add(Me.btnSleevePatchRight)
        Me.KryptonPanel3.Controls.Add(Me.btnNudgeRightPatchUp)
        Me.KryptonPanel3.Controls.Add(Me.lblRightPatchAngle)
        Me.KryptonPanel3.Controls.Add(Me.nudRightPatchAngle)
        Me.KryptonPanel3.Controls.Add(Me.tbResizeRightPatch)
        Me.KryptonPanel3.Controls.Add(Me.btnNudgeRightPatchDown)
        Me.KryptonPanel3.Controls.Add(Me.btnNudgeRightPatchRight)
        Me.KryptonPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel3.MinimumSize = New System.Drawing.Size(0, 140)
        Me.KryptonPanel3.Name = "KryptonPanel3"
        Me.KryptonPanel3.Size = New System.Drawing.Size(148, 140)
        Me.KryptonPanel3.TabIndex = 0
        '
        'btnNudgeRightPatchLeft
        '
        Me.btnNudgeRightPatchLeft.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnNudgeRightPatchLeft.Enabled = False
        Me.btnNudgeRightPatchLeft.Location = New System.Drawing.Point(10, 78)
        Me.btnNudgeRightPatchLeft.Name = "btnNudgeRightPatchLeft"
        Me.btnNudgeRightPatchLeft.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Right
        Me.btnNudgeRightPatchLeft.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeRightPatchLeft.StateCommon.Back.Image = My.Resources.Resources.btn_left_20x20
        Me.btnNudgeRightPatchLeft.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnNudgeRightPatchLeft.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.btnNudgeRightPatchLeft, "Nudge Left")
        Me.btnNudgeRightPatchLeft.Values.Text = ""
        '
        'chkUseRightPatch
        '
        Me.chkUseRightPatch.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkUseRightPatch.Location = New System.Drawing.Point(9, 6)
        Me.chkUseRightPatch.Name = "chkUseRightPatch"
        Me.chkUseRightPatch.Size = New System.Drawing.Size(109, 20)
        Me.chkUseRightPatch.TabIndex = 14
        Me.chkUseRightPatch.Text = "Use Right Patch"
        Me.chkUseRightPatch.Values.Text = "Use Right Patch"
        '
        'btnSleevePatchRight
        '
        Me.btnSleevePatchRight.Enabled = False
        Me.btnSleevePatchRight.Location = New System.Drawing.Point(9, 30)
        Me.btnSleevePatchRight.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSleevePatchRight.Name = "btnSleevePatchRight"
        Me.btnSleevePatchRight.Size = New System.Drawing.Size(130, 25)
        Me.btnSleevePatchRight.StateCommon.Back.Image = My.Resources.Resources.images_30x30
        Me.btnSleevePatchRight.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnSleevePatchRight.TabIndex = 15
        Me.btnSleevePatchRight.Values.Text = "Import"
        '
        'btnNudgeRightPatchUp
        '
        Me.btnNudgeRightPatchUp.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnNudgeRightPatchUp.Enabled = False
        Me.btnNudgeRightPatchUp.Location = New System.Drawing.Point(30, 68)
        Me.btnNudgeRightPatchUp.Name = "btnNudgeRightPatchUp"
        Me.btnNudgeRightPatchUp.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnNudgeRightPatchUp.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeRightPatchUp.StateCommon.Back.Image = My.Resources.Resources.btn_up_20x20
        Me.btnNudgeRightPatchUp.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TopMiddle
        Me.btnNudgeRightPatchUp.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.btnNudgeRightPatchUp, "Nudge Up")
        Me.btnNudgeRightPatchUp.Values.Text = ""
        '
        'lblRightPatchAngle
        '
        Me.lblRightPatchAngle.Location = New System.Drawing.Point(93, 58)
        Me.lblRightPatchAngle.Name = "lblRightPatchAngle"
        Me.lblRightPatchAngle.Size = New System.Drawing.Size(42, 20)
        Me.lblRightPatchAngle.TabIndex = 16
        Me.lblRightPatchAngle.Values.Text = "Angle"
        '
        'nudRightPatchAngle
        '
        Me.nudRightPatchAngle.Enabled = False
        Me.nudRightPatchAngle.Location = New System.Drawing.Point(89, 81)
        Me.nudRightPatchAngle.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudRightPatchAngle.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudRightPatchAngle.Name = "nudRightPatchAngle"
        Me.nudRightPatchAngle.Size = New System.Drawing.Size(50, 22)
        Me.nudRightPatchAngle.TabIndex = 17
        '
        'tbResizeRightPatch
        '
        Me.tbResizeRightPatch.AutoSize = False
        Me.tbResizeRightPatch.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderCustom1
        Me.tbResizeRightPatch.DrawBackground = True
        Me.tbResizeRightPatch.Enabled = False
        Me.tbResizeRightPatch.Location = New System.Drawing.Point(9, 112)
        Me.tbResizeRightPatch.Maximum = 200
        Me.tbResizeRightPatch.Name = "tbResizeRightPatch"
        Me.tbResizeRightPatch.Size = New System.Drawing.Size(130, 27)
        Me.tbResizeRightPatch.TabIndex = 18
        Me.tbResizeRightPatch.TickFrequency = 10
        Me.ToolTip1.SetToolTip(Me.tbResizeRightPatch, "Resize Right Sleeve Patch")
        Me.tbResizeRightPatch.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        '
        'btnNudgeRightPatchDown
        '
        Me.btnNudgeRightPatchDown.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnNudgeRightPatchDown.Enabled = False
        Me.btnNudgeRightPatchDown.Location = New System.Drawing.Point(30, 87)
        Me.btnNudgeRightPatchDown.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.btnNudgeRightPatchDown.Name = "btnNudgeRightPatchDown"
        Me.btnNudgeRightPatchDown.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeRightPatchDown.StateCommon.Back.Image = My.Resources.Resources.btn_down_20x20
        Me.btnNudgeRightPatchDown.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.BottomMiddle
        Me.btnNudgeRightPatchDown.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.btnNudgeRightPatchDown, "Nudge Down")
        Me.btnNudgeRightPatchDown.Values.Text = ""
        '
        'btnNudgeRightPatchRight
        '
        Me.btnNudgeRightPatchRight.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnNudgeRightPatchRight.Enabled = False
        Me.btnNudgeRightPatchRight.Location = New System.Drawing.Point(50, 78)
        Me.btnNudgeRightPatchRight.Name = "btnNudgeRightPatchRight"
        Me.btnNudgeRightPatchRight.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.btnNudgeRightPatchRight.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeRightPatchRight.StateCommon.Back.Image = My.Resources.Resources.btn_right_20x20
        Me.btnNudgeRightPatchRight.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterRight
        Me.btnNudgeRightPatchRight.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.btnNudgeRightPatchRight, "Nudge Right")
        Me.btnNudgeRightPatchRight.Values.Text = ""
        '
        'Header11
        '
        Me.Header11.AutoSize = True
        Me.Header11.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader11})
        Me.Header11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header11.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header11.HeaderVisibleSecondary = False
        Me.Header11.Location = New System.Drawing.Point(0, 0)
        Me.Header11.MaximumSize = New System.Drawing.Size(150, 0)
        Me.Header11.MinimumSize = New System.Drawing.Size(150, 0)
        Me.Header11.Name = "Header11"
        '
        'Header11.Panel
        '
        Me.Header11.Panel.Controls.Add(Me.KryptonPanel2)
        Me.Header11.Size = New System.Drawing.Size(150, 162)
        Me.Header11.TabIndex = 23
        Me.Header11.ValuesPrimary.Heading = "Patch (Left)"
        Me.Header11.ValuesPrimary.Image = My.Resources.Resources.jersey_16x16
        '
        'ButtonSpecHeader11
        '
        Me.ButtonSpecHeader11.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        Me.ButtonSpecHeader11.UniqueName = "5AEBD9C7EFC0436EF0AE74480D5F286B"
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.AutoSize = True
        Me.KryptonPanel2.Controls.Add(Me.btnNudgeLeftPatchUp)
        Me.KryptonPanel2.Controls.Add(Me.chkUseLeftPatch)
        Me.KryptonPanel2.Controls.Add(Me.btnSleevePatchLeft)
        Me.KryptonPanel2.Controls.Add(Me.btnNudgeLeftPatchDown)
        Me.KryptonPanel2.Controls.Add(Me.lblLeftPatchAngle)
        Me.KryptonPanel2.Controls.Add(Me.nudLeftPatchAngle)
        Me.KryptonPanel2.Controls.Add(Me.tbResizeLeftPatch)
        Me.KryptonPanel2.Controls.Add(Me.btnNudgeLeftPatchRight)
        Me.KryptonPanel2.Controls.Add(Me.btnNudgeLeftPatchLeft)
        Me.KryptonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.MinimumSize = New System.Drawing.Size(0, 140)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.Size = New System.Drawing.Size(148, 140)
        Me.KryptonPanel2.TabIndex = 0
        '
        'btnNudgeLeftPatchUp
        '
        Me.btnNudgeLeftPatchUp.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnNudgeLeftPatchUp.Enabled = False
        Me.btnNudgeLeftPatchUp.Location = New System.Drawing.Point(30, 68)
        Me.btnNudgeLeftPatchUp.Name = "btnNudgeLeftPatchUp"
        Me.btnNudgeLeftPatchUp.Orientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.btnNudgeLeftPatchUp.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeLeftPatchUp.StateCommon.Back.Image = My.Resources.Resources.btn_up_20x20
        Me.btnNudgeLeftPatchUp.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.TopMiddle
        Me.btnNudgeLeftPatchUp.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeftPatchUp, "Nudge Up")
        Me.btnNudgeLeftPatchUp.Values.Text = ""
        '
        'chkUseLeftPatch
        '
        Me.chkUseLeftPatch.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalPanel
        Me.chkUseLeftPatch.Location = New System.Drawing.Point(9, 6)
        Me.chkUseLeftPatch.Name = "chkUseLeftPatch"
        Me.chkUseLeftPatch.Size = New System.Drawing.Size(101, 20)
        Me.chkUseLeftPatch.TabIndex = 5
        Me.chkUseLeftPatch.Text = "Use Left Patch"
        Me.chkUseLeftPatch.Values.Text = "Use Left Patch"
        '
        'btnSleevePatchLeft
        '
        Me.btnSleevePatchLeft.Enabled = False
        Me.btnSleevePatchLeft.Location = New System.Drawing.Point(9, 30)
        Me.btnSleevePatchLeft.Margin = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSleevePatchLeft.Name = "btnSleevePatchLeft"
        Me.btnSleevePatchLeft.Size = New System.Drawing.Size(130, 25)
        Me.btnSleevePatchLeft.StateCommon.Back.Image = My.Resources.Resources.images_30x30
        Me.btnSleevePatchLeft.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnSleevePatchLeft.TabIndex = 6
        Me.btnSleevePatchLeft.Values.Text = "Import"
        '
        'btnNudgeLeftPatchDown
        '
        Me.btnNudgeLeftPatchDown.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnNudgeLeftPatchDown.Enabled = False
        Me.btnNudgeLeftPatchDown.Location = New System.Drawing.Point(30, 87)
        Me.btnNudgeLeftPatchDown.Name = "btnNudgeLeftPatchDown"
        Me.btnNudgeLeftPatchDown.Size = New System.Drawing.Size(20, 20)
        Me.btnNudgeLeftPatchDown.StateCommon.Back.Image = My.Resources.Resources.btn_down_20x20
        Me.btnNudgeLeftPatchDown.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.BottomMiddle
        Me.btnNudgeLeftPatchDown.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.btnNudgeLeftPatchDown, "Nudge Down")
    End Sub
End Class
