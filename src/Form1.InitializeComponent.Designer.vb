Imports ColorPickerLib
Imports AutoUpdaterDotNET
Imports System.Drawing.Drawing2D

Partial Public Class Form1

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pbJersey = New System.Windows.Forms.PictureBox()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonPalette1 = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnClearAll = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.nudWordmarkAngle = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblWordmarkAngle = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.btnRedo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnUndo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnExit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSaveJersey = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSaveTemplate = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOpenTemplate = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkUseShortSleeves = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.PanelPinstripes = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Header13 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader13 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel16 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboMiscellaneous = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header10 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader10 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel15 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboSidePanels = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header9 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader9 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel14 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboShoulders = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header7 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader7 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel13 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboSleeveStripes = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header6 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader6 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel12 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboV_Neck = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header5 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel10 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboPiping = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header4 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel11 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboPinstripes = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.PanelShading = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Header8 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader8 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel9 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.tbButtons = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.txtOpacityPercentButtons = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.cboButtons = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel8 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.tbTexturesDark = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.tbTexturesLight = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.txtOpacityPercentTexturesDark = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtOpacityPercentTexturesLight = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.chkTexturesDark = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkTexturesLight = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.cboTextures = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel7 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.tbShadows = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.txtOpacityPercentShadows = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.cboShadows = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.Header1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel4 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.tbShadingDark = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.tbShadingLight = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.txtOpacityPercentDark = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtOpacityPercentLight = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.chkShadingDark = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkShadingLight = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.cboShading = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnNudgeCenter = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeUp = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeDown = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeLeft = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeRight = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.rdoNudgeText2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoNudgeText1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdoNudgeImage = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtSwashLetter = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnSwashesChart = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkLockSwash = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkUseSwash = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.PanelText = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Header15 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader15 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel6 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboTextPath2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblOrientation2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtText2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.nudAngle2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblText2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblAngle2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSelectedFont2 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblSpacing2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFont2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudLetterSpacing2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.nudOutlineSize1_2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutline2_2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnFont2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.nudOutlineSize2_2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutline1_2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Header14 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader14 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel5 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.cboTextPath = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblOrientation = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtText = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.nudAngle = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblAngle = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSelectedFont = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblSpacing = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblFont = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudLetterSpacing = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.nudOutlineSize1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutline2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnFont = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.nudOutlineSize2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.lblOutline1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Slider3 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.pnlPatches = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Header12 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader12 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel3 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnNudgeRightPatchLeft = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkUseRightPatch = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.btnSleevePatchRight = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeRightPatchUp = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblRightPatchAngle = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudRightPatchAngle = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.tbResizeRightPatch = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.btnNudgeRightPatchDown = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeRightPatchRight = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Header11 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader11 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnNudgeLeftPatchUp = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkUseLeftPatch = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.btnSleevePatchLeft = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeLeftPatchDown = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblLeftPatchAngle = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudLeftPatchAngle = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.tbResizeLeftPatch = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.btnNudgeLeftPatchRight = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnNudgeLeftPatchLeft = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonPanel17 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.Header17 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader17 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel19 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnImportProfilePic = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkUseProfilePic = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.Header16 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeader16 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.KryptonPanel18 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.txtExtraLayers = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnImportLayer = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkUseExtraLayer = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.Slider2 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.Slider1 = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.txtNewTeamName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtTeamName = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.gbSelectColors = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GEyeDropper1 = New ColorPickerLib.gEyeDropper()
        Me.KryptonColorButton1 = New ComponentFactory.Krypton.Toolkit.KryptonColorButton()
        Me.dbSelectColorItem = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton17 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton24 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton25 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton26 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton7 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton12 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton8 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton9 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton10 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton11 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton18 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton13 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton14 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton15 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton19 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton16 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton20 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton21 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton22 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.KryptonContextMenuRadioButton23 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuRadioButton()
        Me.gbSource = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkFromFont = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkFromImage = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.btnAddImage = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.pbLogo = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.KryptonTaskDialog = New ComponentFactory.Krypton.Toolkit.KryptonTaskDialog()
        CType(Me.pbJersey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PanelPinstripes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPinstripes.SuspendLayout()
        CType(Me.Header13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header13.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header13.Panel.SuspendLayout()
        Me.Header13.SuspendLayout()
        CType(Me.KryptonPanel16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel16.SuspendLayout()
        CType(Me.cboMiscellaneous, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header10.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header10.Panel.SuspendLayout()
        Me.Header10.SuspendLayout()
        CType(Me.KryptonPanel15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel15.SuspendLayout()
        CType(Me.cboSidePanels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header9.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header9.Panel.SuspendLayout()
        Me.Header9.SuspendLayout()
        CType(Me.KryptonPanel14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel14.SuspendLayout()
        CType(Me.cboShoulders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header7.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header7.Panel.SuspendLayout()
        Me.Header7.SuspendLayout()
        CType(Me.KryptonPanel13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel13.SuspendLayout()
        CType(Me.cboSleeveStripes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header6.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header6.Panel.SuspendLayout()
        Me.Header6.SuspendLayout()
        CType(Me.KryptonPanel12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel12.SuspendLayout()
        CType(Me.cboV_Neck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header5.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header5.Panel.SuspendLayout()
        Me.Header5.SuspendLayout()
        CType(Me.KryptonPanel10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel10.SuspendLayout()
        CType(Me.cboPiping, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header4.Panel.SuspendLayout()
        Me.Header4.SuspendLayout()
        CType(Me.KryptonPanel11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel11.SuspendLayout()
        CType(Me.cboPinstripes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelShading, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelShading.SuspendLayout()
        CType(Me.Header8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header8.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header8.Panel.SuspendLayout()
        Me.Header8.SuspendLayout()
        CType(Me.KryptonPanel9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel9.SuspendLayout()
        CType(Me.cboButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header3.Panel.SuspendLayout()
        Me.Header3.SuspendLayout()
        CType(Me.KryptonPanel8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel8.SuspendLayout()
        CType(Me.cboTextures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header2.Panel.SuspendLayout()
        Me.Header2.SuspendLayout()
        CType(Me.KryptonPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel7.SuspendLayout()
        CType(Me.cboShadows, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header1.Panel.SuspendLayout()
        Me.Header1.SuspendLayout()
        CType(Me.KryptonPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel4.SuspendLayout()
        CType(Me.cboShading, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.PanelText, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelText.SuspendLayout()
        CType(Me.Header15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header15.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header15.Panel.SuspendLayout()
        Me.Header15.SuspendLayout()
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel6.SuspendLayout()
        CType(Me.cboTextPath2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header14.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header14.Panel.SuspendLayout()
        Me.Header14.SuspendLayout()
        CType(Me.KryptonPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel5.SuspendLayout()
        CType(Me.cboTextPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlPatches, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPatches.SuspendLayout()
        CType(Me.Header12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header12.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header12.Panel.SuspendLayout()
        Me.Header12.SuspendLayout()
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel3.SuspendLayout()
        CType(Me.Header11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header11.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header11.Panel.SuspendLayout()
        Me.Header11.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonPanel17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel17.SuspendLayout()
        CType(Me.Header17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header17.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header17.Panel.SuspendLayout()
        Me.Header17.SuspendLayout()
        CType(Me.KryptonPanel19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel19.SuspendLayout()
        CType(Me.Header16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Header16.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Header16.Panel.SuspendLayout()
        Me.Header16.SuspendLayout()
        CType(Me.KryptonPanel18, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel18.SuspendLayout()
        CType(Me.gbSelectColors, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbSelectColors.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSelectColors.Panel.SuspendLayout()
        Me.gbSelectColors.SuspendLayout()
        CType(Me.gbSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbSource.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSource.Panel.SuspendLayout()
        Me.gbSource.SuspendLayout()
        CType(Me.pbLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbJersey
        '
        Me.pbJersey.BackColor = System.Drawing.Color.Black
        Me.pbJersey.Location = New System.Drawing.Point(8, 24)
        Me.pbJersey.Name = "pbJersey"
        Me.pbJersey.Size = New System.Drawing.Size(512, 512)
        Me.pbJersey.TabIndex = 0
        Me.pbJersey.TabStop = False
        '
        'KryptonManager1
        '
        Me.KryptonManager1.GlobalPalette = Me.KryptonPalette1
        Me.KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Custom
        '
        'KryptonPalette1
        '
        Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonPalette1.ButtonStyles.ButtonCustom1.StateCommon.Back.ColorStyle = ComponentFactory.Krypton.Toolkit.PaletteColorStyle.Switch25
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnClearAll)
        Me.KryptonPanel1.Controls.Add(Me.nudWordmarkAngle)
        Me.KryptonPanel1.Controls.Add(Me.lblWordmarkAngle)
        Me.KryptonPanel1.Controls.Add(Me.StatusStrip1)
        Me.KryptonPanel1.Controls.Add(Me.btnRedo)
        Me.KryptonPanel1.Controls.Add(Me.btnUndo)
        Me.KryptonPanel1.Controls.Add(Me.btnExit)
        Me.KryptonPanel1.Controls.Add(Me.btnSaveJersey)
        Me.KryptonPanel1.Controls.Add(Me.btnSaveTemplate)
        Me.KryptonPanel1.Controls.Add(Me.btnOpenTemplate)
        Me.KryptonPanel1.Controls.Add(Me.chkUseShortSleeves)
        Me.KryptonPanel1.Controls.Add(Me.PanelPinstripes)
        Me.KryptonPanel1.Controls.Add(Me.PanelShading)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel1.Controls.Add(Me.PanelText)
        Me.KryptonPanel1.Controls.Add(Me.Slider3)
        Me.KryptonPanel1.Controls.Add(Me.pnlPatches)
        Me.KryptonPanel1.Controls.Add(Me.Slider2)
        Me.KryptonPanel1.Controls.Add(Me.Slider1)
        Me.KryptonPanel1.Controls.Add(Me.txtNewTeamName)
        Me.KryptonPanel1.Controls.Add(Me.txtTeamName)
        Me.KryptonPanel1.Controls.Add(Me.pbJersey)
        Me.KryptonPanel1.Controls.Add(Me.gbSelectColors)
        Me.KryptonPanel1.Controls.Add(Me.gbSource)
        Me.KryptonPanel1.Controls.Add(Me.btnAddImage)
        Me.KryptonPanel1.Controls.Add(Me.pbLogo)
        Me.KryptonPanel1.Controls.Add(Me.MenuStrip1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(1034, 682)
        Me.KryptonPanel1.TabIndex = 2
        '
        'btnClearAll
        '
        Me.btnClearAll.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.btnClearAll.Location = New System.Drawing.Point(876, 0)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(62, 25)
        Me.btnClearAll.TabIndex = 48
        Me.btnClearAll.Values.Text = "Clear All"
        '
        'nudWordmarkAngle
        '
        Me.nudWordmarkAngle.Location = New System.Drawing.Point(289, 618)
        Me.nudWordmarkAngle.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.nudWordmarkAngle.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.nudWordmarkAngle.Name = "nudWordmarkAngle"
        Me.nudWordmarkAngle.Size = New System.Drawing.Size(60, 22)
        Me.nudWordmarkAngle.TabIndex = 46
        '
        'lblWordmarkAngle
        '
        Me.lblWordmarkAngle.Location = New System.Drawing.Point(289, 592)
        Me.lblWordmarkAngle.Name = "lblWordmarkAngle"
        Me.lblWordmarkAngle.Size = New System.Drawing.Size(42, 20)
        Me.lblWordmarkAngle.TabIndex = 47
        Me.lblWordmarkAngle.Values.Text = "Angle"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 660)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(1034, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 45
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(898, 17)
        Me.ToolStripStatusLabel2.Spring = True
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(121, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        'btnRedo
        '
        Me.btnRedo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.btnRedo.Enabled = False
        Me.btnRedo.Location = New System.Drawing.Point(1001, 0)
        Me.btnRedo.Name = "btnRedo"
        Me.btnRedo.Size = New System.Drawing.Size(25, 25)
        Me.btnRedo.TabIndex = 43
        Me.ToolTip1.SetToolTip(Me.btnRedo, "Redo")
        Me.btnRedo.Values.Image = My.Resources.redo_16x16
        Me.btnRedo.Values.Text = ""
        '
        'btnUndo
        '
        Me.btnUndo.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.btnUndo.Enabled = False
        Me.btnUndo.Location = New System.Drawing.Point(971, 0)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(25, 25)
        Me.btnUndo.TabIndex = 42
        Me.ToolTip1.SetToolTip(Me.btnUndo, "Undo")
        Me.btnUndo.Values.Image = My.Resources.undo_16x16
        Me.btnUndo.Values.Text = ""
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(876, 596)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(150, 60)
        Me.btnExit.StateCommon.Back.Image = My.Resources.exit_icon40x40
        Me.btnExit.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnExit.TabIndex = 41
        Me.btnExit.Values.Text = "E&xit"
        '
        'btnSaveJersey
        '
        Me.btnSaveJersey.Location = New System.Drawing.Point(876, 526)
        Me.btnSaveJersey.Name = "btnSaveJersey"
        Me.btnSaveJersey.Size = New System.Drawing.Size(150, 60)
        Me.btnSaveJersey.StateCommon.Back.Image = My.Resources.save_icon40x40
        Me.btnSaveJersey.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnSaveJersey.TabIndex = 40
        Me.btnSaveJersey.Values.Text = "&Save Jersey"
        '
        'btnSaveTemplate
        '
        Me.btnSaveTemplate.Location = New System.Drawing.Point(876, 437)
        Me.btnSaveTemplate.Name = "btnSaveTemplate"
        Me.btnSaveTemplate.Size = New System.Drawing.Size(150, 50)
        Me.btnSaveTemplate.StateCommon.Back.Image = My.Resources.save_icon40x40
        Me.btnSaveTemplate.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnSaveTemplate.TabIndex = 39
        Me.btnSaveTemplate.Values.Text = "Save Template"
        '
        'btnOpenTemplate
        '
        Me.btnOpenTemplate.Location = New System.Drawing.Point(876, 377)
        Me.btnOpenTemplate.Name = "btnOpenTemplate"
        Me.btnOpenTemplate.Size = New System.Drawing.Size(150, 50)
        Me.btnOpenTemplate.StateCommon.Back.Image = My.Resources.images_30x30
        Me.btnOpenTemplate.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
        Me.btnOpenTemplate.TabIndex = 38
        Me.btnOpenTemplate.Values.Text = "Open Template"
        '
        'chkUseShortSleeves
        '
        Me.chkUseShortSleeves.Checked = True
        Me.chkUseShortSleeves.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseShortSleeves.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUseShortSleeves.Location = New System.Drawing.Point(717, 424)
        Me.chkUseShortSleeves.Name = "chkUseShortSleeves"
        Me.chkUseShortSleeves.Size = New System.Drawing.Size(96, 20)
        Me.chkUseShortSleeves.TabIndex = 36
        Me.chkUseShortSleeves.Text = "Short Sleeves"
        Me.chkUseShortSleeves.Values.Text = "Short Sleeves"
        '
        'PanelPinstripes
        '
        Me.PanelPinstripes.Controls.Add(Me.Header13)
        Me.PanelPinstripes.Controls.Add(Me.Header10)
        Me.PanelPinstripes.Controls.Add(Me.Header9)
        Me.PanelPinstripes.Controls.Add(Me.Header7)
        Me.PanelPinstripes.Controls.Add(Me.Header6)
        Me.PanelPinstripes.Controls.Add(Me.Header5)
        Me.PanelPinstripes.Controls.Add(Me.Header4)
        Me.PanelPinstripes.Location = New System.Drawing.Point(717, 460)
        Me.PanelPinstripes.Name = "PanelPinstripes"
        Me.PanelPinstripes.Size = New System.Drawing.Size(150, 198)
        Me.PanelPinstripes.TabIndex = 35
        '
        'Header13
        '
        Me.Header13.AutoSize = True
        Me.Header13.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader13})
        Me.Header13.Collapsed = True
        Me.Header13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header13.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header13.HeaderVisibleSecondary = False
        Me.Header13.Location = New System.Drawing.Point(0, 172)
        Me.Header13.Name = "Header13"
        '
        'Header13.Panel
        '
        Me.Header13.Panel.Controls.Add(Me.KryptonPanel16)
        Me.Header13.Size = New System.Drawing.Size(150, 22)
        Me.Header13.TabIndex = 8
        Me.Header13.ValuesPrimary.Heading = "Miscellaneous"
        Me.Header13.ValuesPrimary.Image = My.Resources.jersey_16x16
        '
        'ButtonSpecHeader13
        '
        Me.ButtonSpecHeader13.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader13.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel16
        '
        Me.KryptonPanel16.AutoSize = True
        Me.KryptonPanel16.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel16.Controls.Add(Me.cboMiscellaneous)
        Me.KryptonPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel16.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel16.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel16.Name = "KryptonPanel16"
        Me.KryptonPanel16.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel16.TabIndex = 0
        '
        'cboMiscellaneous
        '
        Me.cboMiscellaneous.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMiscellaneous.DropDownWidth = 95
        Me.cboMiscellaneous.Items.AddRange(New Object() {"None", "Collar Stripes", "Placket"})
        Me.cboMiscellaneous.Location = New System.Drawing.Point(9, 9)
        Me.cboMiscellaneous.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboMiscellaneous.Name = "cboMiscellaneous"
        Me.cboMiscellaneous.Size = New System.Drawing.Size(130, 21)
        Me.cboMiscellaneous.TabIndex = 6
        Me.cboMiscellaneous.Text = "None"
        '
        'Header10
        '
        Me.Header10.AutoSize = True
        Me.Header10.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader10})
        Me.Header10.Collapsed = True
        Me.Header10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header10.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header10.HeaderVisibleSecondary = False
        Me.Header10.Location = New System.Drawing.Point(0, 150)
        Me.Header10.Name = "Header10"
        '
        'Header10.Panel
        '
        Me.Header10.Panel.Controls.Add(Me.KryptonPanel15)
        Me.Header10.Size = New System.Drawing.Size(150, 22)
        Me.Header10.TabIndex = 7
        Me.Header10.ValuesPrimary.Heading = "Side Panels"
        Me.Header10.ValuesPrimary.Image = My.Resources.jersey_16x16
        '
        'ButtonSpecHeader10
        '
        Me.ButtonSpecHeader10.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader10.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel15
        '
        Me.KryptonPanel15.AutoSize = True
        Me.KryptonPanel15.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel15.Controls.Add(Me.cboSidePanels)
        Me.KryptonPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel15.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel15.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel15.Name = "KryptonPanel15"
        Me.KryptonPanel15.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel15.TabIndex = 0
        '
        'cboSidePanels
        '
        Me.cboSidePanels.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSidePanels.DropDownWidth = 95
        Me.cboSidePanels.Items.AddRange(New Object() {"None", "Medium", "Curve 1", "Curve 2", "Curve (both)", "WBC", "Underarms"})
        Me.cboSidePanels.Location = New System.Drawing.Point(9, 9)
        Me.cboSidePanels.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboSidePanels.Name = "cboSidePanels"
        Me.cboSidePanels.Size = New System.Drawing.Size(130, 21)
        Me.cboSidePanels.TabIndex = 6
        Me.cboSidePanels.Text = "None"
        '
        'Header9
        '
        Me.Header9.AutoSize = True
        Me.Header9.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader9})
        Me.Header9.Collapsed = True
        Me.Header9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header9.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        Me.Header9.HeaderVisibleSecondary = False
        Me.Header9.Location = New System.Drawing.Point(0, 128)
        Me.Header9.Name = "Header9"
        '
        'Header9.Panel
        '
        Me.Header9.Panel.Controls.Add(Me.KryptonPanel14)
        Me.Header9.Size = New System.Drawing.Size(150, 22)
        Me.Header9.TabIndex = 6
        Me.Header9.ValuesPrimary.Heading = "Shoulders"
        Me.Header9.ValuesPrimary.Image = My.Resources.jersey_16x16
        '
        'ButtonSpecHeader9
        '
        Me.ButtonSpecHeader9.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        Me.ButtonSpecHeader9.UniqueName = "2BACAEAEE16042A19D86A0E64F5BD95C"
        '
        'KryptonPanel14
        '
        Me.KryptonPanel14.AutoSize = True
        Me.KryptonPanel14.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.KryptonPanel14.Controls.Add(Me.cboShoulders)
        Me.KryptonPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel14.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel14.MinimumSize = New System.Drawing.Size(0, 40)
        Me.KryptonPanel14.Name = "KryptonPanel14"
        Me.KryptonPanel14.Size = New System.Drawing.Size(148, 93)
        Me.KryptonPanel14.TabIndex = 0
        '
        'cboShoulders
        '
        Me.cboShoulders.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboShoulders.DropDownWidth = 95
        Me.cboShoulders.Items.AddRange(New Object() {"None", "Shoulders", "Stripes 1 (Thin)", "Stripes 2 (Thick)", "Stripes (1 and 2)", "Style 1", "Style 2", "Shoulders-Placket"})
        Me.cboShoulders.Location = New System.Drawing.Point(9, 9)
        Me.cboShoulders.Margin = New System.Windows.Forms.Padding(3, 3, 3, 10)
        Me.cboShoulders.Name = "cboShoulders"
        Me.cboShoulders.Size = New System.Drawing.Size(130, 21)
        Me.cboShoulders.TabIndex = 6
        Me.cboShoulders.Text = "None"
        '
        'Header7
        '
        Me.Header7.AutoSize = True
        Me.Header7.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeader7})
        Me.Header7.Collapsed = True
        Me.Header7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Header7.HeaderStylePrimary = ComponentFactory.Krypton.Toolkit.HeaderStyle.DockInactive
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

    Friend WithEvents btnClearAll As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' The designer writes Minimum as New Decimal({1, 0, 0, -2147483648}). That is lo 1, mid 0, hi
    ''' 0, and a flags word whose top bit is the sign, so the value is -1. The angle therefore runs
    ''' from -1 to 360, not from 0.
    ''' </summary>
    Friend WithEvents nudWordmarkAngle As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblWordmarkAngle As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' ToolStripStatusLabel2 has Spring set, so it takes up the spare width and pushes
    ''' ToolStripStatusLabel3 against the right edge. ToolStripStatusLabel1 starts at zero width.
    ''' </summary>
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents btnNudgeCenter As ComponentFactory.Krypton.Toolkit.KryptonButton
    ''' <summary>
    ''' This is the only Public field here, so unlike the others it can be reached from outside the
    ''' assembly. It is not added to the components container.
    ''' </summary>
    Public WithEvents KryptonTaskDialog As ComponentFactory.Krypton.Toolkit.KryptonTaskDialog
End Class
