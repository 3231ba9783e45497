<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
		Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
		Me.gbLayers = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
		Me.lblLayerInfo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
		Me.btnSaveAsDefaultOrder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.chkUseTemplateOrder = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
		Me.btnResetToDefault = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.lblLayerNote = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
		Me.btnResetToFactory = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.pbLayers = New System.Windows.Forms.PictureBox()
		Me.ListboxEx1 = New Jersey_Creator.listboxEx()
		Me.gbUpdates = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
		Me.btnCheckNow = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.chkAutoUpdates = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
		Me.chkConfirmExit = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
		Me.gbFileOptions = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
		Me.btnSelTemplatesLocation = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.txtTemplatesFolder = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
		Me.lblTemplatesLocation = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
		Me.txtJerseyFolder = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
		Me.btnSelProfilePicFolder = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.lblSaveLocation = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
		Me.txtProfilePicFolder = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
		Me.btnSelSaveLocation = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.lblProfilePicFolder = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
		Me.btnOK = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.btnCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.KryptonPanel1.SuspendLayout()
		CType(Me.gbLayers, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbLayers.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbLayers.Panel.SuspendLayout()
		Me.gbLayers.SuspendLayout()
		CType(Me.pbLayers, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbUpdates, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbUpdates.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbUpdates.Panel.SuspendLayout()
		Me.gbUpdates.SuspendLayout()
		CType(Me.gbFileOptions, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gbFileOptions.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbFileOptions.Panel.SuspendLayout()
		Me.gbFileOptions.SuspendLayout()
		Me.SuspendLayout()
		'
		'KryptonPanel1
		'
		Me.KryptonPanel1.Controls.Add(Me.gbLayers)
		Me.KryptonPanel1.Controls.Add(Me.gbUpdates)
		Me.KryptonPanel1.Controls.Add(Me.chkConfirmExit)
		Me.KryptonPanel1.Controls.Add(Me.gbFileOptions)
		Me.KryptonPanel1.Controls.Add(Me.btnOK)
		Me.KryptonPanel1.Controls.Add(Me.btnCancel)
		Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
		Me.KryptonPanel1.Name = "KryptonPanel1"
		Me.KryptonPanel1.Size = New System.Drawing.Size(858, 360)
		Me.KryptonPanel1.TabIndex = 0
		'
		'gbLayers
		'
		Me.gbLayers.Location = New System.Drawing.Point(8, 8)
		Me.gbLayers.Name = "gbLayers"
		'
		'gbLayers.Panel
		'
		Me.gbLayers.Panel.Controls.Add(Me.lblLayerInfo)
		Me.gbLayers.Panel.Controls.Add(Me.btnSaveAsDefaultOrder)
		Me.gbLayers.Panel.Controls.Add(Me.chkUseTemplateOrder)
		Me.gbLayers.Panel.Controls.Add(Me.btnResetToDefault)
		Me.gbLayers.Panel.Controls.Add(Me.lblLayerNote)
		Me.gbLayers.Panel.Controls.Add(Me.btnResetToFactory)
		Me.gbLayers.Panel.Controls.Add(Me.pbLayers)
		Me.gbLayers.Panel.Controls.Add(Me.ListboxEx1)
		Me.gbLayers.Size = New System.Drawing.Size(356, 344)
		Me.gbLayers.TabIndex = 12
		Me.gbLayers.Text = "Layers"
		Me.gbLayers.Values.Heading = "Layers"
		'
		'lblLayerInfo
		'
		Me.lblLayerInfo.AutoSize = False
		Me.lblLayerInfo.Location = New System.Drawing.Point(11, 7)
		Me.lblLayerInfo.Name = "lblLayerInfo"
		Me.lblLayerInfo.Size = New System.Drawing.Size(192, 20)
		Me.lblLayerInfo.StateCommon.ShortText.Color1 = System.Drawing.Color.Lime
		Me.lblLayerInfo.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblLayerInfo.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
		Me.lblLayerInfo.TabIndex = 9
		Me.lblLayerInfo.Values.Text = "Using Default Order"
		'
		'btnSaveAsDefaultOrder
		'
		Me.btnSaveAsDefaultOrder.Location = New System.Drawing.Point(214, 286)
		Me.btnSaveAsDefaultOrder.Name = "btnSaveAsDefaultOrder"
		Me.btnSaveAsDefaultOrder.Size = New System.Drawing.Size(128, 25)
		Me.btnSaveAsDefaultOrder.StateCommon.Back.Image = My.Resources.Resources.save25x25
		Me.btnSaveAsDefaultOrder.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
		Me.btnSaveAsDefaultOrder.StateCommon.Content.Padding = New System.Windows.Forms.Padding(10, -1, -1, -1)
		Me.btnSaveAsDefaultOrder.TabIndex = 8
		Me.btnSaveAsDefaultOrder.Values.Text = "Save as Default"
		'
		'chkUseTemplateOrder
		'
		Me.chkUseTemplateOrder.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
		Me.chkUseTemplateOrder.Location = New System.Drawing.Point(214, 261)
		Me.chkUseTemplateOrder.Name = "chkUseTemplateOrder"
		Me.chkUseTemplateOrder.Size = New System.Drawing.Size(133, 20)
		Me.chkUseTemplateOrder.TabIndex = 7
		Me.chkUseTemplateOrder.Text = "Use Template Order"
		Me.chkUseTemplateOrder.Values.Text = "Use Template Order"
		'
		'btnResetToDefault
		'
		Me.btnResetToDefault.Location = New System.Drawing.Point(11, 281)
		Me.btnResetToDefault.Name = "btnResetToDefault"
		Me.btnResetToDefault.Size = New System.Drawing.Size(192, 30)
		Me.btnResetToDefault.StateCommon.Back.Image = My.Resources.Resources.reset_38x28
		Me.btnResetToDefault.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
		Me.btnResetToDefault.TabIndex = 6
		Me.btnResetToDefault.Values.Text = "Reset to Default"
		'
		'lblLayerNote
		'
		Me.lblLayerNote.AutoSize = False
		Me.lblLayerNote.Location = New System.Drawing.Point(215, -3)
		Me.lblLayerNote.Name = "lblLayerNote"
		Me.lblLayerNote.Size = New System.Drawing.Size(132, 20)
		Me.lblLayerNote.TabIndex = 4
		Me.lblLayerNote.Values.Text = "Drag Items to Reorder"
		'
		'btnResetToFactory
		'
		Me.btnResetToFactory.Location = New System.Drawing.Point(11, 241)
		Me.btnResetToFactory.Name = "btnResetToFactory"
		Me.btnResetToFactory.Size = New System.Drawing.Size(192, 30)
		Me.btnResetToFactory.StateCommon.Back.Image = My.Resources.Resources.reset_38x28
		Me.btnResetToFactory.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
		Me.btnResetToFactory.TabIndex = 3
		Me.btnResetToFactory.Values.Text = "Reset to Factory"
		'
		'pbLayers
		'
		Me.pbLayers.Location = New System.Drawing.Point(11, 37)
		Me.pbLayers.Name = "pbLayers"
		Me.pbLayers.Size = New System.Drawing.Size(192, 192)
		Me.pbLayers.TabIndex = 1
		Me.pbLayers.TabStop = False
		'
		'ListboxEx1
		'
		Me.ListboxEx1.AllowDrop = True
		Me.ListboxEx1.BackColor = System.Drawing.Color.WhiteSmoke
		Me.ListboxEx1.FormattingEnabled = True
		Me.ListboxEx1.Location = New System.Drawing.Point(214, 19)
		Me.ListboxEx1.Name = "ListboxEx1"
		Me.ListboxEx1.Size = New System.Drawing.Size(128, 238)
		Me.ListboxEx1.TabIndex = 0
		'
		'gbUpdates
		'
		Me.gbUpdates.Location = New System.Drawing.Point(381, 251)
		Me.gbUpdates.Name = "gbUpdates"
		'
		'gbUpdates.Panel
		'
		Me.gbUpdates.Panel.Controls.Add(Me.btnCheckNow)
		Me.gbUpdates.Panel.Controls.Add(Me.chkAutoUpdates)
		Me.gbUpdates.Size = New System.Drawing.Size(163, 101)
		Me.gbUpdates.TabIndex = 11
		Me.gbUpdates.Text = "Updates"
		Me.gbUpdates.Values.Heading = "Updates"
		'
		'btnCheckNow
		'
		Me.btnCheckNow.Location = New System.Drawing.Point(15, 32)
		Me.btnCheckNow.Name = "btnCheckNow"
		Me.btnCheckNow.Size = New System.Drawing.Size(128, 30)
		Me.btnCheckNow.StateCommon.Back.Image = My.Resources.Resources.checkupdate26x20
		Me.btnCheckNow.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
		Me.btnCheckNow.TabIndex = 2
		Me.btnCheckNow.Values.Text = "Check Now"
		'
		'chkAutoUpdates
		'
		Me.chkAutoUpdates.Checked = True
		Me.chkAutoUpdates.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkAutoUpdates.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
		Me.chkAutoUpdates.Location = New System.Drawing.Point(15, 6)
		Me.chkAutoUpdates.Name = "chkAutoUpdates"
		Me.chkAutoUpdates.Size = New System.Drawing.Size(128, 20)
		Me.chkAutoUpdates.TabIndex = 10
		Me.chkAutoUpdates.Text = "Automatic Updates"
		Me.chkAutoUpdates.Values.Text = "Automatic Updates"
		'
		'chkConfirmExit
		'
		Me.chkConfirmExit.Checked = True
		Me.chkConfirmExit.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkConfirmExit.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
		Me.chkConfirmExit.Location = New System.Drawing.Point(559, 258)
		Me.chkConfirmExit.Name = "chkConfirmExit"
		Me.chkConfirmExit.Size = New System.Drawing.Size(90, 20)
		Me.chkConfirmExit.TabIndex = 9
		Me.chkConfirmExit.Text = "Confirm Exit"
		Me.chkConfirmExit.Values.Text = "Confirm Exit"
		'
		'gbFileOptions
		'
		Me.gbFileOptions.Location = New System.Drawing.Point(381, 8)
		Me.gbFileOptions.Name = "gbFileOptions"
		'
		'gbFileOptions.Panel
		'
		Me.gbFileOptions.Panel.Controls.Add(Me.btnSelTemplatesLocation)
		Me.gbFileOptions.Panel.Controls.Add(Me.txtTemplatesFolder)
		Me.gbFileOptions.Panel.Controls.Add(Me.lblTemplatesLocation)
		Me.gbFileOptions.Panel.Controls.Add(Me.txtJerseyFolder)
		Me.gbFileOptions.Panel.Controls.Add(Me.btnSelProfilePicFolder)
		Me.gbFileOptions.Panel.Controls.Add(Me.lblSaveLocation)
		Me.gbFileOptions.Panel.Controls.Add(Me.txtProfilePicFolder)
		Me.gbFileOptions.Panel.Controls.Add(Me.btnSelSaveLocation)
		Me.gbFileOptions.Panel.Controls.Add(Me.lblProfilePicFolder)
		Me.gbFileOptions.Size = New System.Drawing.Size(470, 225)
		Me.gbFileOptions.TabIndex = 8
		Me.gbFileOptions.Text = "File Options"
		Me.gbFileOptions.Values.Heading = "File Options"
		'
		'btnSelTemplatesLocation
		'
		Me.btnSelTemplatesLocation.Location = New System.Drawing.Point(433, 93)
		Me.btnSelTemplatesLocation.Name = "btnSelTemplatesLocation"
		Me.btnSelTemplatesLocation.Size = New System.Drawing.Size(25, 25)
		Me.btnSelTemplatesLocation.TabIndex = 10
		Me.ToolTip1.SetToolTip(Me.btnSelTemplatesLocation, "Browse")
		Me.btnSelTemplatesLocation.Values.Text = "..."
		'
		'txtTemplatesFolder
		'
		Me.txtTemplatesFolder.Location = New System.Drawing.Point(9, 95)
		Me.txtTemplatesFolder.Name = "txtTemplatesFolder"
		Me.txtTemplatesFolder.Size = New System.Drawing.Size(418, 20)
		Me.txtTemplatesFolder.TabIndex = 9
		'
		'lblTemplatesLocation
		'
		Me.lblTemplatesLocation.Location = New System.Drawing.Point(9, 73)
		Me.lblTemplatesLocation.Name = "lblTemplatesLocation"
		Me.lblTemplatesLocation.Size = New System.Drawing.Size(119, 20)
		Me.lblTemplatesLocation.TabIndex = 8
		Me.lblTemplatesLocation.Values.Text = "Templates Location:"
		'
		'txtJerseyFolder
		'
		Me.txtJerseyFolder.Location = New System.Drawing.Point(9, 29)
		Me.txtJerseyFolder.Name = "txtJerseyFolder"
		Me.txtJerseyFolder.Size = New System.Drawing.Size(418, 20)
		Me.txtJerseyFolder.TabIndex = 1
		'
		'btnSelProfilePicFolder
		'
		Me.btnSelProfilePicFolder.Location = New System.Drawing.Point(433, 159)
		Me.btnSelProfilePicFolder.Name = "btnSelProfilePicFolder"
		Me.btnSelProfilePicFolder.Size = New System.Drawing.Size(25, 25)
		Me.btnSelProfilePicFolder.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me.btnSelProfilePicFolder, "Browse")
		Me.btnSelProfilePicFolder.Values.Text = "..."
		'
		'lblSaveLocation
		'
		Me.lblSaveLocation.Location = New System.Drawing.Point(9, 7)
		Me.lblSaveLocation.Name = "lblSaveLocation"
		Me.lblSaveLocation.Size = New System.Drawing.Size(125, 20)
		Me.lblSaveLocation.TabIndex = 0
		Me.lblSaveLocation.Values.Text = "Jersey Save Location:"
		'
		'txtProfilePicFolder
		'
		Me.txtProfilePicFolder.Location = New System.Drawing.Point(9, 161)
		Me.txtProfilePicFolder.Name = "txtProfilePicFolder"
		Me.txtProfilePicFolder.Size = New System.Drawing.Size(418, 20)
		Me.txtProfilePicFolder.TabIndex = 6
		'
		'btnSelSaveLocation
		'
		Me.btnSelSaveLocation.Location = New System.Drawing.Point(433, 27)
		Me.btnSelSaveLocation.Name = "btnSelSaveLocation"
		Me.btnSelSaveLocation.Size = New System.Drawing.Size(25, 25)
		Me.btnSelSaveLocation.TabIndex = 2
		Me.ToolTip1.SetToolTip(Me.btnSelSaveLocation, "Browse")
		Me.btnSelSaveLocation.Values.Text = "..."
		'
		'lblProfilePicFolder
		'
		Me.lblProfilePicFolder.Location = New System.Drawing.Point(9, 139)
		Me.lblProfilePicFolder.Name = "lblProfilePicFolder"
		Me.lblProfilePicFolder.Size = New System.Drawing.Size(117, 20)
		Me.lblProfilePicFolder.TabIndex = 5
		Me.lblProfilePicFolder.Values.Text = "Profile Pic Location:"
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(661, 322)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(90, 30)
		Me.btnOK.StateCommon.Back.Image = My.Resources.Resources.ok_icon25x25
		Me.btnOK.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
		Me.btnOK.TabIndex = 4
		Me.btnOK.Values.Text = "&OK"
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(761, 322)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(90, 30)
		Me.btnCancel.StateCommon.Back.Image = My.Resources.Resources.cancel_icon25x25
		Me.btnCancel.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterLeft
		Me.btnCancel.TabIndex = 3
		Me.btnCancel.Values.Text = "&Cancel"
		'
		'Options
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(858, 360)
		Me.Controls.Add(Me.KryptonPanel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "Options"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Options"
		CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.KryptonPanel1.ResumeLayout(False)
		Me.KryptonPanel1.PerformLayout()
		CType(Me.gbLayers.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbLayers.Panel.ResumeLayout(False)
		Me.gbLayers.Panel.PerformLayout()
		CType(Me.gbLayers, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbLayers.ResumeLayout(False)
		CType(Me.pbLayers, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gbUpdates.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbUpdates.Panel.ResumeLayout(False)
		Me.gbUpdates.Panel.PerformLayout()
		CType(Me.gbUpdates, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbUpdates.ResumeLayout(False)
		CType(Me.gbFileOptions.Panel, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbFileOptions.Panel.ResumeLayout(False)
		Me.gbFileOptions.Panel.PerformLayout()
		CType(Me.gbFileOptions, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbFileOptions.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
	Friend WithEvents btnSelSaveLocation As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents txtJerseyFolder As ComponentFactory.Krypton.Toolkit.KryptonTextBox
	Friend WithEvents lblSaveLocation As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents btnOK As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents btnCancel As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents btnSelProfilePicFolder As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents txtProfilePicFolder As ComponentFactory.Krypton.Toolkit.KryptonTextBox
	Friend WithEvents lblProfilePicFolder As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents gbFileOptions As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
	Friend WithEvents chkConfirmExit As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
	Friend WithEvents chkAutoUpdates As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
	Friend WithEvents gbUpdates As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
	Friend WithEvents btnCheckNow As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents btnSelTemplatesLocation As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents txtTemplatesFolder As ComponentFactory.Krypton.Toolkit.KryptonTextBox
	Friend WithEvents lblTemplatesLocation As ComponentFactory.Krypton.Toolkit.KryptonLabel
	Friend WithEvents gbLayers As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents pbLayers As System.Windows.Forms.PictureBox
    Friend WithEvents ListboxEx1 As Jersey_Creator.listboxEx
    Friend WithEvents lblLayerNote As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnResetToFactory As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnResetToDefault As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkUseTemplateOrder As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents btnSaveAsDefaultOrder As ComponentFactory.Krypton.Toolkit.KryptonButton
	Friend WithEvents lblLayerInfo As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
