<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Swashes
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
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnClose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnOtherCharacters = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnUppercase = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnLowercase = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.pbChart = New System.Windows.Forms.PictureBox()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.pbChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnClose)
        Me.KryptonPanel1.Controls.Add(Me.btnOtherCharacters)
        Me.KryptonPanel1.Controls.Add(Me.btnUppercase)
        Me.KryptonPanel1.Controls.Add(Me.btnLowercase)
        Me.KryptonPanel1.Controls.Add(Me.pbChart)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(760, 327)
        Me.KryptonPanel1.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(670, 301)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(90, 27)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Values.Text = "&Close"
        '
        'btnOtherCharacters
        '
        Me.btnOtherCharacters.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.btnOtherCharacters.Location = New System.Drawing.Point(212, 4)
        Me.btnOtherCharacters.Name = "btnOtherCharacters"
        Me.btnOtherCharacters.Size = New System.Drawing.Size(105, 25)
        Me.btnOtherCharacters.TabIndex = 3
        Me.btnOtherCharacters.Values.Text = "Other Characters"
        '
        'btnUppercase
        '
        Me.btnUppercase.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Alternate
        Me.btnUppercase.Location = New System.Drawing.Point(106, 4)
        Me.btnUppercase.Name = "btnUppercase"
        Me.btnUppercase.Size = New System.Drawing.Size(105, 25)
        Me.btnUppercase.TabIndex = 2
        Me.btnUppercase.Values.Text = "Uppercase"
        '
        'btnLowercase
        '
        Me.btnLowercase.Location = New System.Drawing.Point(0, 4)
        Me.btnLowercase.Name = "btnLowercase"
        Me.btnLowercase.Size = New System.Drawing.Size(105, 25)
        Me.btnLowercase.TabIndex = 1
        Me.btnLowercase.Values.Text = "Lowercase"
        '
        'pbChart
        '
        Me.pbChart.BackColor = System.Drawing.Color.Transparent
        Me.pbChart.Image = My.Resources.Resources.Swashes_LowerCase
        Me.pbChart.Location = New System.Drawing.Point(0, 35)
        Me.pbChart.Name = "pbChart"
        Me.pbChart.Size = New System.Drawing.Size(762, 260)
        Me.pbChart.TabIndex = 0
        Me.pbChart.TabStop = False
        '
        'Swashes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 327)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Swashes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Swashes"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        CType(Me.pbChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents pbChart As System.Windows.Forms.PictureBox
    Friend WithEvents btnClose As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnOtherCharacters As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnUppercase As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnLowercase As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
