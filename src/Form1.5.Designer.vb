Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents cboTextPath As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtSwashLetter As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnSwashesChart As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkLockSwash As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkUseSwash As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtNewTeamName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtTeamName As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents Slider1 As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
    Friend WithEvents Slider2 As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
    Friend WithEvents btnNudgeLeftPatchUp As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeLeftPatchDown As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeLeftPatchRight As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeLeftPatchLeft As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tbResizeLeftPatch As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
    Friend WithEvents nudLeftPatchAngle As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblLeftPatchAngle As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnSleevePatchLeft As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkUseLeftPatch As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents btnNudgeRightPatchUp As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeRightPatchDown As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeRightPatchRight As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnNudgeRightPatchLeft As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents tbResizeRightPatch As ComponentFactory.Krypton.Toolkit.KryptonTrackBar
    Friend WithEvents nudRightPatchAngle As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblRightPatchAngle As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnSleevePatchRight As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkUseRightPatch As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Header11 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ButtonSpecHeader11 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents KryptonPanel2 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pnlPatches As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents Header12 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonPanel3 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents ButtonSpecHeader12 As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents GEyeDropper1 As ColorPickerLib.gEyeDropper
    Friend WithEvents cboTextPath2 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblOrientation2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudAngle2 As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents lblAngle2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSpacing2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
