' Runs the form's commands: paired headers that fold each other, opening and saving templates,
' saving the drawn jersey as a PNG, importing a profile picture and extra layers, clearing the
' design, undo and redo, and the factory layer list. Opening a template resets the form with
' DoNotLoad raised and empties aPaintTemplateOrder so getTemplate can fill it. It then copies the
' template order, or aPaintDefaultOrder, into aPaintOrder, which the status bar reports. Saving a
' jersey renders pbJersey into a bitmap and writes it under JerseyFolder; when that folder is
' missing, a task dialog offers GotoOptions_Execute or CreateFolder_Execute.
Partial Class Form1

    ''' <summary>
    ''' Header11 and Header12 work as a pair: opening one folds the other. The pin styles swap so
    ''' the open header shows PinVertical and the folded one PinHorizontal.
    ''' </summary>
    Private Sub Header11_Click(sender As Object, e As EventArgs) Handles Header11.Click
        Header11.Collapsed = False
        Header12.Collapsed = True
        ButtonSpecHeader11.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader12.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
    End Sub
    Private Sub Header12_Click(sender As Object, e As EventArgs) Handles Header12.Click
        Header11.Collapsed = True
        Header12.Collapsed = False
        ButtonSpecHeader11.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader12.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
    End Sub

    ''' <summary>
    ''' Besides folding Header15, this picks which colour slot the colour button edits. If the text
    ''' comes from a font and text 1 is shown, it picks slot 5 (c5) and nudges text 1; otherwise it
    ''' falls back to slot 1, Front/Back.
    ''' </summary>
    Private Sub Header14_Click(sender As Object, e As EventArgs) Handles Header14.Click
        Header14.Collapsed = False
        Header15.Collapsed = True
        ButtonSpecHeader14.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader15.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal


        If Jersey.FromFont = True And Jersey.noText = False Then
            Jersey.selColor = 5
            KryptonContextMenuRadioButton5.Checked = True
            ' The slot-5 entry is enabled as well as checked, so it can be chosen here even if it
            ' was disabled before.
            KryptonContextMenuRadioButton5.Enabled = True
            KryptonColorButton1.Text = "Font Color"
            KryptonColorButton1.SelectedColor = Jersey.c5
            dbSelectColorItem.Text = "Font"
            rdoNudgeText1.Checked = True
        Else
            KryptonContextMenuRadioButton1.Checked = True
            Jersey.selColor = 1
            KryptonColorButton1.Text = "Front/Back Color"
            KryptonColorButton1.SelectedColor = Jersey.c1
            dbSelectColorItem.Text = "Front/Back"

        End If
    End Sub
    ''' <summary>
    ''' Mirrors Header14_Click for the second text line, using slot 24 (c24), noText2 and
    ''' rdoNudgeText2, with the same Front/Back fallback.
    ''' </summary>
    Private Sub Header15_Click(sender As Object, e As EventArgs) Handles Header15.Click
        Header14.Collapsed = True
        Header15.Collapsed = False
        ButtonSpecHeader14.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader15.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical


        If Jersey.FromFont = True And Jersey.noText2 = False Then
            Jersey.selColor = 24
            KryptonContextMenuRadioButton24.Checked = True
            KryptonContextMenuRadioButton24.Enabled = True
            KryptonColorButton1.Text = "Font 2 Color"
            KryptonColorButton1.SelectedColor = Jersey.c24
            dbSelectColorItem.Text = "Font 2"
            rdoNudgeText2.Checked = True
        Else
            KryptonContextMenuRadioButton1.Checked = True
            Jersey.selColor = 1
            KryptonColorButton1.Text = "Front/Back Color"
            KryptonColorButton1.SelectedColor = Jersey.c1
            dbSelectColorItem.Text = "Front/Back"

        End If

    End Sub

    ''' <summary>
    ''' Same pairing as Header11/12, with no change to the colour selection.
    ''' </summary>
    Private Sub Header16_Click(sender As Object, e As EventArgs) Handles Header16.Click
        Header16.Collapsed = False
        Header17.Collapsed = True
        ButtonSpecHeader16.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
        ButtonSpecHeader17.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
    End Sub

    Private Sub Header17_Click(sender As Object, e As EventArgs) Handles Header17.Click
        Header16.Collapsed = True
        Header17.Collapsed = False
        ButtonSpecHeader16.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinHorizontal
        ButtonSpecHeader17.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PinVertical
    End Sub
    Private Sub btnOpenTemplate_Click(sender As Object, e As EventArgs) Handles btnOpenTemplate.Click
        OpenFileDialog1.Title = "Open Template"
        OpenFileDialog1.Filter = "Image Files (*.xml)|*.xml"
        OpenFileDialog1.InitialDirectory = TemplatesFolder
        ' Starts the dialog on the current template's file name, so confirming it at once reloads
        ' that template.
        OpenFileDialog1.FileName = Jersey.TemplateName & ".xml"
        Try
            ' Anything but Cancel counts as a choice here.
            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                Cursor = Cursors.WaitCursor
                ' DoNotLoad is raised before the reset; the import handlers in this file skip
                ' their repaint while it is set.
                DoNotLoad = True
                ResetAllControls()


                ' Emptied so that element 0 is still Nothing after getTemplate when the file holds
                ' no layer order; the test below relies on that.
                Array.Clear(aPaintTemplateOrder, 0, aPaintTemplateOrder.Length)

                ' The trailing backslash lets the path be joined straight to a file name.
                Jersey.TemplatePath = System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName) & "\"
                Jersey.TemplateName = System.IO.Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)
                getTemplate()


                ' Copies aPaintOrder.Length elements, so aPaintTemplateOrder must be at least that
                ' long or Array.Copy throws and the catch below reports it.
                Array.Copy(aPaintTemplateOrder, aPaintOrder, aPaintOrder.Length)


                ' Element 0 is the marker: any value means the template carried its own order.
                If aPaintTemplateOrder(0) IsNot Nothing Then
                    Jersey.PaintOrderUsed = "Template"
                    ToolStripStatusLabel3.Text = "Layer Order: " & Jersey.PaintOrderUsed
                    Jersey.UseTemplateOrder = True
                Else

                    ' Overwrites the template copy just made with the default order.
                    Array.Copy(aPaintDefaultOrder, aPaintOrder, aPaintOrder.Length)

                    Jersey.PaintOrderUsed = "Default"
                    ToolStripStatusLabel3.Text = "Layer Order: " & Jersey.PaintOrderUsed
                    Jersey.UseTemplateOrder = False
                End If


                SetFromImageControls()
                SetFromFontControls()

                ' A new manager is built after loading, so none of the loading steps can be
                ' undone. The buttons start disabled until its events enable them.
                frmUndoRedoManager = New UndoRedoManager(Me, btnRedo, btnUndo)
                btnUndo.Enabled = False
                btnRedo.Enabled = False
                ToolStripStatusLabel1.Text = "Template " & ControlChars.Quote & Jersey.TempTeamName & ControlChars.Quote & " Loaded"
                Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Captures the current layer order into the template order first, so saveTemplate writes the
    ''' order now in use. The copy length is aPaintTemplateOrder.Length.
    ''' </summary>
    Private Sub btnSaveTemplate_Click(sender As Object, e As EventArgs) Handles btnSaveTemplate.Click
        Array.Copy(aPaintOrder, aPaintTemplateOrder, aPaintTemplateOrder.Length)
        saveTemplate()

    End Sub

    Private Sub btnSaveJersey_Click(sender As Object, e As EventArgs) Handles btnSaveJersey.Click
        ' The bitmap is the size of the picture box's client area. DrawToBitmap then captures the
        ' jersey exactly as it is painted.
        Dim jerseyBitmap As New Bitmap(pbJersey.ClientSize.Width, pbJersey.ClientSize.Height)
        pbJersey.DrawToBitmap(jerseyBitmap, pbJersey.ClientRectangle)
        Dim msg As Integer
        Try
            ' The path is a plain join, so JerseyFolder must end with a separator. If the file
            ' exists, the folder exists too, so the folder check below only runs for new files.
            If My.Computer.FileSystem.FileExists(JerseyFolder & txtNewTeamName.Text) Then

                msg = ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("File exist." & vbNewLine _
                & vbNewLine & JerseyFolder & txtNewTeamName.Text _
                    & vbNewLine & vbNewLine _
                    & "Do you want to overwrite the existing file?", "Overwrite file?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                ' KryptonMessageBox returns a DialogResult. Yes and No have the same numbers there
                ' as in MsgBoxResult (6 and 7), so the Integer comparison works.
                If msg = MsgBoxResult.Yes Then
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(JerseyFolder & txtNewTeamName.Text)
                    ' Backslashes become the platform separator; on Windows the path is unchanged.
                    jerseyBitmap.Save((JerseyFolder & txtNewTeamName.Text).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
                    ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Jersey Saved" _
                & vbNewLine & vbNewLine & JerseyFolder & txtNewTeamName.Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf msg = MsgBoxResult.No Then
                    ' Exit Sub skips the disposal at the end, so the bitmap is released here.
                    jerseyBitmap.Dispose()
                    Exit Sub
                End If
            ElseIf Not IO.Directory.Exists(JerseyFolder) Then
                ' Set the Task Dialog properties.
                KryptonTaskDialog.WindowTitle = "Save location in Options not found!"
                KryptonTaskDialog.MainInstruction = "Folder does not exist."
                KryptonTaskDialog.Content = JerseyFolder
                KryptonTaskDialog.Icon = MessageBoxIcon.Exclamation

                ' Yes is the only common button. The two command buttons added below do the real
                ' work.
                KryptonTaskDialog.CommonButtons = ComponentFactory.Krypton.Toolkit.TaskDialogButtons.Yes

                ' Define the command buttons that will be shown within the Task Dialog.
                Dim btnGotoOptions As New ComponentFactory.Krypton.Toolkit.KryptonTaskDialogCommand()
                Dim btnCreateFolder As New ComponentFactory.Krypton.Toolkit.KryptonTaskDialogCommand()
                '
                ' Set the properties of the buttons.
                '
                btnGotoOptions.Text = "Change Path in Options"
                btnCreateFolder.Text = "Create Folder Now"

                btnGotoOptions.Image = My.Resources.arrow_right_green
                btnCreateFolder.Image = My.Resources.arrow_right_green
                '
                ' Define the Click event handlers.
                '
                AddHandler btnGotoOptions.Execute, AddressOf GotoOptions_Execute
                ' The handlers run while ShowDialog below is open, before it returns.
                AddHandler btnCreateFolder.Execute, AddressOf CreateFolder_Execute
                ' Add the buttons to the collection of CommandButtons.
                KryptonTaskDialog.CommandButtons.Add(btnGotoOptions)
                KryptonTaskDialog.CommandButtons.Add(btnCreateFolder)

                ' Show the Task Dialog.
                KryptonTaskDialog.ShowDialog(Me)

                ' Clearing the collection keeps a later showing from listing these commands twice.
                ' The commands themselves are disposed once the dialog has closed.
                KryptonTaskDialog.CommandButtons.Clear()
                btnGotoOptions.Dispose()
                btnCreateFolder.Dispose()
                KryptonTaskDialog.Dispose()

            Else
                jerseyBitmap.Save((JerseyFolder & txtNewTeamName.Text).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
                ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Jersey Saved" _
                & vbNewLine & vbNewLine & JerseyFolder & txtNewTeamName.Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Reached on every path except a No to overwrite, including after an error.
        jerseyBitmap.Dispose()
    End Sub
    ''' <summary>
    ''' Options is the form's default instance. Disposing it means the next use builds a fresh form,
    ''' and the repaint and status line pick up any changed options.
    ''' </summary>
    Public Sub GotoOptions_Execute()
        Options.ShowDialog()
        Options.Dispose()
        pbJersey.Invalidate()
        ToolStripStatusLabel3.Text = "Layer Order: " & Jersey.PaintOrderUsed
    End Sub

    ''' <summary>
    ''' Renders a fresh bitmap rather than reusing the one from btnSaveJersey_Click. CreateDirectory
    ''' also creates any missing parent folders and does nothing if the folder already exists.
    ''' </summary>
    Public Sub CreateFolder_Execute()
        Dim jerseyBitmap As New Bitmap(pbJersey.ClientSize.Width, pbJersey.ClientSize.Height)
        Try
            ' Using disposes the bitmap even when the save throws, so only the catch runs after a
            ' failure.
            Using (jerseyBitmap)
                pbJersey.DrawToBitmap(jerseyBitmap, pbJersey.ClientRectangle)
                IO.Directory.CreateDirectory(JerseyFolder)
                jerseyBitmap.Save((JerseyFolder & txtNewTeamName.Text).Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
            End Using
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Jersey Saved" _
                    & vbNewLine & vbNewLine & JerseyFolder & txtNewTeamName.Text, "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub btnImportProfilePic_Click(sender As Object, e As EventArgs) Handles btnImportProfilePic.Click
        OpenFileDialog1.Title = "Open OOTP Profile Picture"
        OpenFileDialog1.Filter = "Image Files (*.png)|*.png"
        OpenFileDialog1.InitialDirectory = ProfilePicFolder
        OpenFileDialog1.FileName = ""

        Try

            If OpenFileDialog1.ShowDialog() <> DialogResult.Cancel Then
                ' The old picture is kept until the new one has loaded. If Image.FromFile throws,
                ' Jersey.ProfilePic still holds the old image; otherwise the old one is released.
                Dim oldPic = Jersey.ProfilePic
                Jersey.ProfilePic = Image.FromFile(OpenFileDialog1.FileName)
                If oldPic IsNot Nothing Then oldPic.Dispose()
                ' No repaint while DoNotLoad is set.
                If Not DoNotLoad Then
                    pbJersey.Invalidate()
                End If
            End If
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnImportLayer_Click(sender As Object, e As EventArgs) Handles btnImportLayer.Click
        OpenFileDialog1.Title = "Import Layer"
        OpenFileDialog1.Filter = "Image Files (*.png)|*.png"
        OpenFileDialog1.InitialDirectory = ""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        Dim i As Integer
        Try

            ' Only OK proceeds here, unlike the other open dialogs, which accept anything but
            ' Cancel.
            If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

                ' A new selection replaces any previously imported layers instead of adding to
                ' them, and releases them.
                If Jersey.ImportedLayer IsNot Nothing Then Array.ForEach(Jersey.ImportedLayer, Sub(layer) If layer IsNot Nothing Then layer.Dispose())
                Jersey.ImportedLayer = Nothing
                i = 0

                ' LayerCount is the upper index, not the count. For example, three files give
                ' LayerCount 2, ReDim (2) makes three slots, and the text box shows 3.
                Jersey.LayerCount = OpenFileDialog1.FileNames.Count - 1


                ReDim Jersey.ImportedLayer(Jersey.LayerCount)

                For Each filename As String In OpenFileDialog1.FileNames
                    ' If a file fails to load, the slots after it stay Nothing and the catch
                    ' reports the error.
                    Jersey.ImportedLayer(i) = Image.FromFile(filename)

                    i += 1
                Next

                txtExtraLayers.Text = Jersey.LayerCount + 1
                ToolStripStatusLabel1.Text = Jersey.LayerCount + 1 & " Layer(s) Added"
            End If
            ' This repaint runs even when the dialog was cancelled, as long as DoNotLoad is not
            ' set.
            If Not DoNotLoad Then
                pbJersey.Invalidate()
            End If
        Catch ex As Exception
            ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub btnClearAll_Click(sender As Object, e As EventArgs) Handles btnClearAll.Click
        Dim msg As Integer
        msg = ComponentFactory.Krypton.Toolkit.KryptonMessageBox.Show("Are you sure you want to clear all controls?", "Clear all controls?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Same DialogResult-to-MsgBoxResult comparison as in btnSaveJersey_Click.
        If msg = MsgBoxResult.Yes Then
            ResetAllControls()
        End If

    End Sub

    ''' <summary>
    ''' Puts the form back as the start leaves it. The controls get the designer's values first,
    ''' through their handlers, which also set the enabled states; then the design gets the values
    ''' its modules start with; then Form1_Load does the rest of the start, where the design takes
    ''' what the controls show.
    ''' </summary>
    Public Sub ResetAllControls()
        DoNotLoad = True
        chkFromFont.Checked = False
        chkFromImage.Checked = True
        txtTeamName.Text = "Enter Team Name"
        nudWordmarkAngle.Value = 0
        Slider1.Value = 0
        Slider2.Value = 0
        Slider3.Value = 0
        txtText.Text = "JERSEY"
        txtText2.Text = "CREATOR"
        txtSelectedFont.Text = "Arial Black"
        txtSelectedFont2.Text = "Arial Black"
        nudOutlineSize1.Value = 0
        nudOutlineSize2.Value = 0
        nudOutlineSize1_2.Value = 0
        nudOutlineSize2_2.Value = 0
        nudAngle.Value = 352
        nudAngle2.Value = 352
        nudLetterSpacing.Value = 77
        nudLetterSpacing2.Value = 77
        cboTextPath.Text = "Curved"
        cboTextPath2.Text = "Curved"
        chkUseSwash.Checked = False
        txtSwashLetter.Text = "X"
        chkLockSwash.Checked = False
        chkShadingLight.Checked = False
        chkShadingDark.Checked = True
        chkTexturesLight.Checked = False
        chkTexturesDark.Checked = True
        chkUseShortSleeves.Checked = True
        cboPinstripes.Text = "Thin"
        cboPiping.Text = "Double #1 2px"
        cboV_Neck.Text = "None"
        cboSleeveStripes.Text = "Single 2 2px"
        cboMiscellaneous.Text = "None"
        cboShoulders.Text = "None"
        cboSidePanels.Text = "None"
        cboShading.Text = "Shading 1"
        cboShadows.Text = "None"
        cboTextures.Text = "Cotton"
        cboButtons.Text = "With Gap 1"
        tbShadingLight.Value = 15
        tbShadingDark.Value = 50
        tbTexturesLight.Value = 50
        tbTexturesDark.Value = 50
        tbShadows.Value = 30
        tbButtons.Value = 40
        chkUseProfilePic.Checked = True
        chkUseExtraLayer.Checked = False
        txtExtraLayers.Text = "0"
        chkUseLeftPatch.Checked = False
        chkUseRightPatch.Checked = False
        tbResizeLeftPatch.Value = 0
        tbResizeRightPatch.Value = 0
        nudLeftPatchAngle.Value = 0
        nudRightPatchAngle.Value = 0
        rdoNudgeImage.Checked = True
        ToolStripStatusLabel1.Text = ""

        ' The design as its modules hold it before anything sets it.
        c1 = Color.Empty : c2 = Color.Empty : c3 = Color.Empty : c4 = Color.Empty : c5 = Color.Empty : c6 = Color.Empty
        c7 = Color.Empty : c8 = Color.Empty : c9 = Color.Empty : c10 = Color.Empty : c11 = Color.Empty : c12 = Color.Empty
        c13 = Color.Empty : c14 = Color.Empty : c15 = Color.Empty : c16 = Color.Empty : c17 = Color.Empty : c18 = Color.Empty
        c19 = Color.Empty : c20 = Color.Empty : c21 = Color.Empty : c22 = Color.Empty : c23 = Color.Empty : c24 = Color.Empty
        c25 = Color.Empty : c26 = Color.Empty
        ' The colour button edits Front/Back, as cboMiscellaneous_SelectedIndexChanged leaves it at the
        ' start.
        KryptonContextMenuRadioButton1.Checked = True
        ' Setting Checked alone does not run the click handler, so it is called directly. The
        ' colour button's text and colour then follow slot 1.
        KryptonContextMenuRadioButton1_Click(KryptonContextMenuRadioButton1, New System.EventArgs())
        selFontStyle = FontStyle.Regular : selFontStyle2 = FontStyle.Regular
        FontOutlineSize1 = 0 : FontOutlineSize2 = 0 : FontOutlineSize1_2 = 0 : FontOutlineSize2_2 = 0
        WordmarkAngle = 0 : strSwash = ""
        noText = False : noText2 = False : noSwash = False : UseSwash = False : LockSwash = False
        ProfilePic = Nothing
        UseExtraLayer = False : LayerCount = 0 : ImportedLayer = Nothing
        SleevePatchLeftAngle = 0 : SleevePatchRightAngle = 0
        oBitmap = Nothing

        ' The ten logo slots of module Resize, empty as at the start.
        originalLogo1 = Nothing : curLogo = Nothing : logoLocation = Rectangle.Empty : newX = 0 : newY = 0 : bmpW = 0 : bmpH = 0 : newWidth = 0 : newHeight = 0
        originalLogo2 = Nothing : curLogo2 = Nothing : logoLocation2 = Rectangle.Empty : newX2 = 0 : newY2 = 0 : bmpW2 = 0 : bmpH2 = 0 : newWidth2 = 0 : newHeight2 = 0
        originalLogo3 = Nothing : curLogo3 = Nothing : logoLocation3 = Rectangle.Empty : newX3 = 0 : newY3 = 0 : bmpW3 = 0 : bmpH3 = 0 : newWidth3 = 0 : newHeight3 = 0
        originalLogo4 = Nothing : curLogo4 = Nothing : logoLocation4 = Rectangle.Empty : newX4 = 0 : newY4 = 0 : bmpW4 = 0 : bmpH4 = 0 : newWidth4 = 0 : newHeight4 = 0
        originalLogo5 = Nothing : curLogo5 = Nothing : logoLocation5 = Rectangle.Empty : newX5 = 0 : newY5 = 0 : bmpW5 = 0 : bmpH5 = 0 : newWidth5 = 0 : newHeight5 = 0
        originalLogo6 = Nothing : curLogo6 = Nothing : logoLocation6 = Rectangle.Empty : newX6 = 0 : newY6 = 0 : bmpW6 = 0 : bmpH6 = 0 : newWidth6 = 0 : newHeight6 = 0
        originalLogo7 = Nothing : curLogo7 = Nothing : logoLocation7 = Rectangle.Empty : newX7 = 0 : newY7 = 0 : bmpW7 = 0 : bmpH7 = 0 : newWidth7 = 0 : newHeight7 = 0
        originalLogo8 = Nothing : curLogo8 = Nothing : logoLocation8 = Rectangle.Empty : newX8 = 0 : newY8 = 0 : bmpW8 = 0 : bmpH8 = 0 : newWidth8 = 0 : newHeight8 = 0
        originalLogo9 = Nothing : curLogo9 = Nothing : logoLocation9 = Rectangle.Empty : newX9 = 0 : newY9 = 0 : bmpW9 = 0 : bmpH9 = 0 : newWidth9 = 0 : newHeight9 = 0
        originalLogo10 = Nothing : curLogo10 = Nothing : logoLocation10 = Rectangle.Empty : newX10 = 0 : newY10 = 0 : bmpW10 = 0 : bmpH10 = 0 : newWidth10 = 0 : newHeight10 = 0

        ' A template's layer order goes with its design.
        Array.Clear(aPaintTemplateOrder, 0, aPaintTemplateOrder.Length)
        UseTemplateOrder = False

        ' The rest as the start sets it: a new undo manager (the changes above are not undoable),
        ' the layer order, the options, the start values, the wordmark slot, and the repaint.
        Form1_Load(Me, New System.EventArgs())
        ' Set after Form1_Load so the buttons stay off whatever the load did with the undo
        ' manager.
        btnUndo.Enabled = False
        btnRedo.Enabled = False
    End Sub



    Private Sub btnUndo_Click(sender As Object, e As EventArgs) Handles btnUndo.Click
        frmUndoRedoManager.Undo()
    End Sub

    Private Sub btnRedo_Click(sender As Object, e As EventArgs) Handles btnRedo.Click
        frmUndoRedoManager.Redo()
    End Sub

    ''' <summary>
    ''' Keeps the Undo button's enabled state in step with the manager's undo stack.
    ''' </summary>
    Private Sub frmUndoRedoManager_CanUndoChanged(ByVal Sender As Object, ByVal CanUndo As Boolean) Handles frmUndoRedoManager.CanUndoChanged
        btnUndo.Enabled = CanUndo
    End Sub

    ''' <summary>
    ''' Keeps the Redo button in step the same way.
    ''' </summary>
    Private Sub frmUndoRedoManager_CanRedoChanged(ByVal Sender As Object, ByVal CanRedo As Boolean) Handles frmUndoRedoManager.CanRedoChanged
        btnRedo.Enabled = CanRedo
    End Sub

    Private Sub frmUndoRedoManager_UndoRedoStacksChanged(ByVal Sender As Object) Handles frmUndoRedoManager.UndoRedoStacksChanged

    End Sub

    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.Control Then
            Select Case e.KeyCode
                Case Keys.Z
                    ' Focus moves to the button as with a click, so the focused control files its change first.
                    btnUndo.Focus()
                    btnUndo_Click(btnUndo, New System.EventArgs())
                    ' Stops the key from also reaching the focused control, such as a text box
                    ' running its own undo.
                    e.SuppressKeyPress = True
                Case Keys.Y
                    btnRedo.Focus()
                    btnRedo_Click(btnRedo, New System.EventArgs())
                    e.SuppressKeyPress = True
            End Select
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' Default instance; disposing it lets the next opening build a fresh box.
        AboutBox1.ShowDialog()
        AboutBox1.Dispose()
    End Sub

    ''' <summary>
    ''' Same sequence as GotoOptions_Execute: a modal Options form, a fresh instance next time, then
    ''' a repaint and the layer-order status refresh.
    ''' </summary>
    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.ShowDialog()
        Options.Dispose()
        pbJersey.Invalidate()
        ToolStripStatusLabel3.Text = "Layer Order: " & Jersey.PaintOrderUsed
    End Sub

    ''' <summary>
    ''' Fills indexes 0 to 17 with the 18 layer names in factory order, so aPaintFactoryOrder needs
    ''' at least 18 elements. Any slots beyond index 17 are left as they were.
    ''' </summary>
    Public Sub LoadPaintFactoryOrder()
        aPaintFactoryOrder(0) = "Base Sleeves"
        aPaintFactoryOrder(1) = "Short Sleeves"
        aPaintFactoryOrder(2) = "Collar"
        aPaintFactoryOrder(3) = "Extra Layer"
        aPaintFactoryOrder(4) = "Side Panels"
        aPaintFactoryOrder(5) = "Shoulders"
        aPaintFactoryOrder(6) = "Pinstripes"
        aPaintFactoryOrder(7) = "Piping"
        aPaintFactoryOrder(8) = "V-Neck"
        aPaintFactoryOrder(9) = "Textures"
        aPaintFactoryOrder(10) = "Undershirt Sleeves"
        aPaintFactoryOrder(11) = "Sleeve Stripes"
        aPaintFactoryOrder(12) = "Miscellaneous"
        aPaintFactoryOrder(13) = "Sleeve Patches"
        aPaintFactoryOrder(14) = "Logo"
        aPaintFactoryOrder(15) = "Text 1"
        aPaintFactoryOrder(16) = "Text 2"
        aPaintFactoryOrder(17) = "Buttons"
    End Sub


End Class
