' Keeps the program's settings, its default layer order and whole jersey designs as XML files
' under one folder in the user's documents. setDefaultSaveFolder sets the folder paths and creates
' the folders. The get and set pairs move the options and the default layer order between small
' XML files and public module fields or the Jersey arrays. saveTemplate chooses between an
' overwrite prompt, a missing-folder dialog whose command runs CreateFolder_Execute, and a plain
' write; each path ends in saveTemplateXML, which writes Form1's controls, the shared rectangles,
' the colours and Base64 images as one element per value. getTemplate reads that file back in a
' single pass and relies on the element order saveTemplateXML writes. Every method shows its
' errors in a Krypton message box except saveTemplateXML, which rethrows them to its caller.
Imports System.Xml
Imports System.Drawing.Imaging
Imports System.IO
Imports System.IO.File
Imports ComponentFactory.Krypton.Toolkit

Module modFileIO
    ''' <summary>
    ''' Ends with a backslash, so every file and folder name below is appended with no separator. It
    ''' is the base folder for jc.xml, defaultLayerOrder.xml and the two default folders.
    ''' </summary>
    Private MyDocumentsPath As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) & "\elrelor Software\Jersey Creator\"
    ''' <summary>
    ''' setDefaultSaveFolder sets the first two with a trailing backslash, so TemplateName &amp;
    ''' ".xml" can be appended directly. getOptions replaces all three with the text stored in
    ''' jc.xml.
    ''' </summary>
    Public JerseyFolder, TemplatesFolder, ProfilePicFolder As String
    ''' <summary>
    ''' Both flags start True and keep that value until getOptions finds their elements in jc.xml.
    ''' setOptions stores them as the text "True" or "False".
    ''' </summary>
    Public ConfirmExit As Boolean = True
    Public AutoUpdateOn As Boolean = True
    Private fileDialog As New FolderBrowserDialog()
    ''' <summary>
    ''' One converter serves both saveTemplateXML and getTemplate, so a colour is written and parsed
    ''' the same way.
    ''' </summary>
    Private colorConv As New ColorConverter

    'Default folders
    Public Sub setDefaultSaveFolder() 'Create the default folders if they do not exist.

        ' This method overwrites both folder fields unconditionally. If it runs after getOptions,
        ' it replaces any folders read from jc.xml with the defaults.
        Jersey.TeamNamePath = MyDocumentsPath
        JerseyFolder = MyDocumentsPath & "Saved Jerseys\"
        TemplatesFolder = MyDocumentsPath & "Templates\"


        Try
            ' Directory.CreateDirectory also creates every missing parent folder, so the base
            ' folder exists afterwards as well. setOptions and setDefaultLayerOrder need that,
            ' because XmlWriter.Create does not create folders.
            If Not System.IO.Directory.Exists(JerseyFolder) Then System.IO.Directory.CreateDirectory(MyDocumentsPath & "Saved Jerseys\")
            If Not System.IO.Directory.Exists(TemplatesFolder) Then System.IO.Directory.CreateDirectory(MyDocumentsPath & "Templates\")

        Catch ex As Exception
            ' The folder fields are set before the Try, so they keep their new values even when
            ' creating a folder fails.
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites jc.xml in full from the five public fields. The file holds a Data root with one
    ''' Options section and one element per field, which getOptions reads back by name.
    ''' </summary>
    Public Sub setOptions()

        Try
            Dim settings As New XmlWriterSettings
            ' Indenting puts whitespace between the elements. After ReadInnerXml, the reader in
            ' getOptions therefore stops on that whitespace, and the loop's next Read still
            ' reaches the following element.
            settings.Indent = True

            ' Create replaces any existing jc.xml. If the base folder is missing, it throws and
            ' the Catch below shows the message.
            Dim writer As XmlWriter = XmlWriter.Create(MyDocumentsPath & "jc.xml", settings)
            With writer
                .WriteStartDocument()
                .WriteComment("XML Database.")
                .WriteStartElement("Data")

                'Section for Options
                .WriteStartElement("Options")

                .WriteStartElement("Save_Folder")
                .WriteString(JerseyFolder)
                .WriteEndElement()

                .WriteStartElement("Templates_Folder")
                .WriteString(TemplatesFolder)
                .WriteEndElement()

                .WriteStartElement("Profile_Pic_Folder")
                ' A ProfilePicFolder of Nothing makes WriteString write no text. The element is
                ' then empty and reads back as an empty string.
                .WriteString(ProfilePicFolder)
                .WriteEndElement()

                .WriteStartElement("Confirm_Exit")
                ' The Boolean is converted implicitly to "True" or "False". getOptions converts
                ' that text back to a Boolean.
                .WriteString(ConfirmExit)
                .WriteEndElement()

                .WriteStartElement("AutoUpdateOn")
                .WriteString(AutoUpdateOn)
                .WriteEndElement()

                .WriteEndElement() 'End Options

                'Close the document
                .WriteEndDocument()
                ' Close flushes the written elements to the file. If an earlier write throws, the
                ' writer is not closed here.
                .Close()
            End With

        Catch ex As System.Exception
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' When jc.xml is missing, every field keeps its current value. Otherwise each recognised
    ''' element overwrites its field and other elements are skipped. Matching is by name only, so
    ''' the order of the elements in the file does not matter.
    ''' </summary>
    Public Sub getOptions()
        Try
            If File.Exists(MyDocumentsPath & "jc.xml") Then
                Using reader As New XmlTextReader(MyDocumentsPath & "jc.xml")
                    ' With no resolver, the reader fetches no external resources named in the
                    ' file.
                    reader.XmlResolver = Nothing
                    While reader.Read()
                        Select Case reader.NodeType
                            Case XmlNodeType.Element
                                ' ReadInnerXml returns the element's content and leaves the reader
                                ' on the node after the end tag. The next Read moves on from
                                ' there.
                                If (reader.Name = "Save_Folder") Then JerseyFolder = reader.ReadInnerXml()
                                If (reader.Name = "Templates_Folder") Then TemplatesFolder = reader.ReadInnerXml()
                                If (reader.Name = "Profile_Pic_Folder") Then ProfilePicFolder = reader.ReadInnerXml()
                                ' The text is converted implicitly: "True" gives True. Text that
                                ' is not a Boolean throws, the Catch shows the message, and later
                                ' elements are not read.
                                If (reader.Name = "Confirm_Exit") Then ConfirmExit = reader.ReadInnerXml()
                                If (reader.Name = "AutoUpdateOn") Then AutoUpdateOn = reader.ReadInnerXml()

                        End Select
                    End While
                End Using
            End If

        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes defaultLayerOrder.xml with one element per entry of Jersey.aPaintDefaultOrder, named
    ''' aPaint plus its index. For example, three entries give aPaint0, aPaint1 and aPaint2.
    ''' getDefaultLayerOrder matches those names to restore each entry to the same index.
    ''' </summary>
    Public Sub setDefaultLayerOrder()

        Try
            Dim settings As New XmlWriterSettings
            settings.Indent = True

            Dim writer As XmlWriter = XmlWriter.Create(MyDocumentsPath & "defaultLayerOrder.xml", settings)
            With writer
                .WriteStartDocument()
                .WriteComment("XML Database.")
                .WriteStartElement("Data")

                'Section for Default Layer Order
                .WriteStartElement("Options")
                ' Count on the array equals its length, so the loop covers every index from 0 to
                ' the last.
                For i As Integer = 0 To Jersey.aPaintDefaultOrder.Count - 1
                    .WriteStartElement("aPaint" & i)
                    .WriteString(Jersey.aPaintDefaultOrder(i))
                    .WriteEndElement()
                Next
                .WriteEndElement() 'End Options

                'Close the document
                .WriteEndDocument()
                .Close()
            End With

        Catch ex As System.Exception
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills Jersey.aPaintDefaultOrder from defaultLayerOrder.xml if that file exists, and from the
    ''' factory order if it does not. Either way the array keeps its size, and only its entries
    ''' change.
    ''' </summary>
    Public Sub getDefaultLayerOrder()
        Try
            If File.Exists(MyDocumentsPath & "defaultLayerOrder.xml") Then
                Using reader As New XmlTextReader(MyDocumentsPath & "defaultLayerOrder.xml")
                    reader.XmlResolver = Nothing
                    While reader.Read()
                        Select Case reader.NodeType
                            Case XmlNodeType.Element
                                ' Each element is compared with every index. An element whose
                                ' index is beyond the array matches nothing and is ignored. An
                                ' index with no element keeps its current entry.
                                For i As Integer = 0 To Jersey.aPaintDefaultOrder.Count - 1
                                    If (reader.Name = "aPaint" & i) Then Jersey.aPaintDefaultOrder(i) = reader.ReadInnerXml()
                                Next
                        End Select
                    End While
                End Using
            Else
                ' Copies aPaintDefaultOrder.Length entries, so aPaintFactoryOrder must be at least
                ' that long. The entries are copied into the existing default array, which stays
                ' the same object.
                Array.Copy(Jersey.aPaintFactoryOrder, Jersey.aPaintDefaultOrder, Jersey.aPaintDefaultOrder.Length)
            End If

        Catch ex As Exception
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the current design as TemplateName.xml in TemplatesFolder. Values are read from
    ''' Form1's controls and the module-level design state. Errors go on to the caller, which shows
    ''' them in a message box.
    ''' </summary>
    Public Sub saveTemplateXML()
        ' Declared at method level because three places use it: the Extra_Layer loop, the empty
        ' Extra_Layer branch and the aPaint loop. The empty branch runs before any loop, so i is
        ' still 0 there.
        Dim i As Integer

        Try
            Dim settings As New XmlWriterSettings
            settings.Indent = True

            ' The file is TemplatesFolder & TemplateName & ".xml". Using disposes the writer even
            ' when a write throws, so the file is released before the exception reaches the
            ' caller.
            Using writer As XmlWriter = XmlWriter.Create(TemplatesFolder & TemplateName & ".xml", settings)
            With writer
                .WriteStartDocument()
                .WriteComment("XML Database.")
                .WriteStartElement("Data")

                'Section for Options
                .WriteStartElement("Options")

                .WriteStartElement("TempTeamName")
                ' An empty team name is stored as "Unnamed". Loading such a template fills the
                ' text box with "Unnamed" rather than leaving it blank.
                If Not Form1.txtTeamName.Text = "" Then
                    .WriteString(Form1.txtTeamName.Text)
                Else
                    .WriteString("Unnamed")
                End If
                .WriteEndElement()

                ' Every slot is written as X, Y, Width and Height, in that order. getSlot relies
                ' on this: it works out the slot's box when the Height element arrives, from the
                ' Width it has already read.
                .WriteStartElement("logoLocation_X")
                .WriteString(logoLocation.X)
                .WriteEndElement()

                .WriteStartElement("logoLocation_Y")
                .WriteString(logoLocation.Y)
                .WriteEndElement()

                .WriteStartElement("logoLocation_Width")
                .WriteString(logoLocation.Width)
                .WriteEndElement()

                .WriteStartElement("logoLocation_Height")
                .WriteString(logoLocation.Height)
                .WriteEndElement()

                .WriteStartElement("logoLocation2_X")
                ' With the left patch off, the fields newX2, newY2, bmpW2 and bmpH2 are stored in
                ' place of the rectangle. On loading, getSlot treats them as the rectangle, like
                ' any other slot's values.
                If UseLeftPatch Then
                    .WriteString(logoLocation2.X)
                Else
                    .WriteString(newX2)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation2_Y")
                If UseLeftPatch Then
                    .WriteString(logoLocation2.Y)
                Else
                    .WriteString(newY2)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation2_Width")
                If UseLeftPatch Then
                    .WriteString(logoLocation2.Width)
                Else
                    .WriteString(bmpW2)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation2_Height")
                If UseLeftPatch Then
                    .WriteString(logoLocation2.Height)
                Else
                    .WriteString(bmpH2)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation3_X")
                ' Slot 3 follows the right patch in the same way that slot 2 follows the left
                ' patch.
                If UseRightPatch Then
                    .WriteString(logoLocation3.X)
                Else
                    .WriteString(newX3)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation3_Y")
                If UseRightPatch Then
                    .WriteString(logoLocation3.Y)
                Else
                    .WriteString(newY3)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation3_Width")
                If UseRightPatch Then
                    .WriteString(logoLocation3.Width)
                Else
                    .WriteString(bmpW3)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation3_Height")
                If UseRightPatch Then
                    .WriteString(logoLocation3.Height)
                Else
                    .WriteString(bmpH3)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation4_X")
                ' Slots 4 to 6 all depend on noText. When it is True, the newX, newY, bmpW and
                ' bmpH fields of each slot are written instead of the rectangle.
                If noText = False Then
                    .WriteString(logoLocation4.X)
                Else
                    .WriteString(newX4)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation4_Y")
                If noText = False Then
                    .WriteString(logoLocation4.Y)
                Else
                    .WriteString(newY4)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation4_Width")
                If noText = False Then
                    .WriteString(logoLocation4.Width)
                Else
                    .WriteString(bmpW4)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation4_Height")
                If noText = False Then
                    .WriteString(logoLocation4.Height)
                Else
                    .WriteString(bmpH4)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation5_X")
                If noText = False Then
                    .WriteString(logoLocation5.X)
                Else
                    .WriteString(newX5)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation5_Y")
                If noText = False Then
                    .WriteString(logoLocation5.Y)
                Else
                    .WriteString(newY5)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation5_Width")
                If noText = False Then
                    .WriteString(logoLocation5.Width)
                Else
                    .WriteString(bmpW5)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation5_Height")
                If noText = False Then
                    .WriteString(logoLocation5.Height)
                Else
                    .WriteString(bmpH5)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation6_X")
                If noText = False Then
                    .WriteString(logoLocation6.X)
                Else
                    .WriteString(newX6)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation6_Y")
                If noText = False Then
                    .WriteString(logoLocation6.Y)
                Else
                    .WriteString(newY6)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation6_Width")
                If noText = False Then
                    .WriteString(logoLocation6.Width)
                Else
                    .WriteString(bmpW6)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation6_Height")
                If noText = False Then
                    .WriteString(logoLocation6.Height)
                Else
                    .WriteString(bmpH6)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation7_X")
                ' And evaluates both Booleans. For example, noText False with UseSwash False
                ' writes newX7 and its sibling fields. The rectangle is written only when text is
                ' on and the swash is used.
                If noText = False And UseSwash = True Then
                    .WriteString(logoLocation7.X)
                Else
                    .WriteString(newX7)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation7_Y")
                If noText = False And UseSwash = True Then
                    .WriteString(logoLocation7.Y)
                Else
                    .WriteString(newY7)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation7_Width")
                If noText = False And UseSwash = True Then
                    .WriteString(logoLocation7.Width)
                Else
                    .WriteString(bmpW7)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation7_Height")
                If noText = False And UseSwash = True Then
                    .WriteString(logoLocation7.Height)
                Else
                    .WriteString(bmpH7)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation8_X")
                ' Slots 8 to 10 depend on noText2 in the same way that slots 4 to 6 depend on
                ' noText.
                If noText2 = False Then
                    .WriteString(logoLocation8.X)
                Else
                    .WriteString(newX8)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation8_Y")
                If noText2 = False Then
                    .WriteString(logoLocation8.Y)
                Else
                    .WriteString(newY8)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation8_Width")
                If noText2 = False Then
                    .WriteString(logoLocation8.Width)
                Else
                    .WriteString(bmpW8)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation8_Height")
                If noText2 = False Then
                    .WriteString(logoLocation8.Height)
                Else
                    .WriteString(bmpH8)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation9_X")
                If noText2 = False Then
                    .WriteString(logoLocation9.X)
                Else
                    .WriteString(newX9)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation9_Y")
                If noText2 = False Then
                    .WriteString(logoLocation9.Y)
                Else
                    .WriteString(newY9)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation9_Width")
                If noText2 = False Then
                    .WriteString(logoLocation9.Width)
                Else
                    .WriteString(bmpW9)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation9_Height")
                If noText2 = False Then
                    .WriteString(logoLocation9.Height)
                Else
                    .WriteString(bmpH9)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation10_X")
                If noText2 = False Then
                    .WriteString(logoLocation10.X)
                Else
                    .WriteString(newX10)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation10_Y")
                If noText2 = False Then
                    .WriteString(logoLocation10.Y)
                Else
                    .WriteString(newY10)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation10_Width")
                If noText2 = False Then
                    .WriteString(logoLocation10.Width)
                Else
                    .WriteString(bmpW10)
                End If
                .WriteEndElement()

                .WriteStartElement("logoLocation10_Height")
                If noText2 = False Then
                    .WriteString(logoLocation10.Height)
                Else
                    .WriteString(bmpH10)
                End If
                .WriteEndElement()

                .WriteStartElement("fromImage")
                ' A Boolean's ToString gives "True" or "False". getTemplate assigns that text to
                ' the matching check box.
                .WriteString(FromImage.ToString)
                .WriteEndElement()

                .WriteStartElement("fromFont")
                .WriteString(FromFont.ToString)
                .WriteEndElement()

                .WriteStartElement("WordmarkAngle")
                .WriteString(WordmarkAngle.ToString)
                .WriteEndElement()

                ' The wordmark image is stored only when FromImage is True and an image exists.
                ' Otherwise the element is empty, getImage turns it into Nothing, and loading
                ' leaves pbLogo's picture as it was.
                If Not originalLogo1 Is Nothing And FromImage = True Then
                    Dim outStream As MemoryStream = New MemoryStream()
                    ' RawFormat is the format the image was loaded in, so the image is saved in
                    ' that same format. getImage restores it from the bytes alone.
                    Dim aFormat As System.Drawing.Imaging.ImageFormat = originalLogo1.RawFormat
                    originalLogo1.Save(outStream, aFormat)

                    .WriteStartElement("Wordmark")
                    ' GetBuffer returns the stream's whole internal buffer, which can be longer
                    ' than the data. Passing Length limits the Base64 text to the bytes Save
                    ' wrote. Length is a Long and is narrowed to Integer here.
                    .WriteBase64(outStream.GetBuffer(), 0, outStream.Length)
                    .WriteEndElement()
                Else
                    .WriteElementString("Wordmark", String.Empty)
                End If

                .WriteStartElement("selProfilePic")
                ' CheckState is stored as its number: 0 for Unchecked, 1 for Checked, 2 for
                ' Indeterminate. getTemplate assigns the number back to the CheckState.
                .WriteString(CInt(Form1.chkUseProfilePic.CheckState))
                .WriteEndElement()

                ' The profile picture is stored only when the box is checked and a picture exists.
                ' Otherwise the element is empty and loads as Nothing.
                If Not ProfilePic Is Nothing And Form1.chkUseProfilePic.Checked = True Then
                    Dim outStream As MemoryStream = New MemoryStream()
                    Dim aFormat As System.Drawing.Imaging.ImageFormat = ProfilePic.RawFormat
                    ProfilePic.Save(outStream, aFormat)

                    .WriteStartElement("Profile_Pic")
                    .WriteBase64(outStream.GetBuffer(), 0, outStream.Length)
                    .WriteEndElement()
                Else
                    .WriteElementString("Profile_Pic", String.Empty)
                End If

                .WriteStartElement("selExtraLayer")
                .WriteString(CInt(Form1.chkUseExtraLayer.CheckState))
                .WriteEndElement()

                .WriteStartElement("layerCount")
                ' layerCount comes before the layer images, so getTemplate knows the count before
                ' it reaches Extra_Layer0.
                .WriteString(LayerCount.ToString)
                .WriteEndElement()

                If Not ImportedLayer Is Nothing And UseExtraLayer = True Then
                    ' The bound is inclusive. For example, LayerCount 2 writes Extra_Layer0,
                    ' Extra_Layer1 and Extra_Layer2, three images, so ImportedLayer must have an
                    ' entry at index LayerCount.
                    For i = 0 To LayerCount
                        Dim outStream As MemoryStream = New MemoryStream()
                        Dim aFormat As System.Drawing.Imaging.ImageFormat = ImportedLayer(i).RawFormat
                        ImportedLayer(i).Save(outStream, aFormat)

                        .WriteStartElement("Extra_Layer" & i)
                        .WriteBase64(outStream.GetBuffer(), 0, outStream.Length)
                        .WriteEndElement()
                    Next
                Else
                    ' No loop has run yet, so i is 0 and this writes an empty Extra_Layer0.
                    ' getImage returns Nothing for it, and getTemplate then leaves ImportedLayer
                    ' as it was.
                    .WriteElementString("Extra_Layer" & i, String.Empty)
                End If

                ' Both patch check states come before the patch images. getTemplate keeps them and
                ' applies each one when its image element arrives.
                .WriteStartElement("UseLeftPatch")
                .WriteString(CInt(Form1.chkUseLeftPatch.CheckState))
                .WriteEndElement()

                .WriteStartElement("UseRightPatch")
                .WriteString(CInt(Form1.chkUseRightPatch.CheckState))
                .WriteEndElement()

                If Not originalLogo2 Is Nothing And Form1.chkUseLeftPatch.Checked = True Then
                    Dim outStream As MemoryStream = New MemoryStream()
                    Dim aFormat As System.Drawing.Imaging.ImageFormat = originalLogo2.RawFormat
                    originalLogo2.Save(outStream, aFormat)

                    .WriteStartElement("SleevePatchLeft")
                    .WriteBase64(outStream.GetBuffer(), 0, outStream.Length)
                    .WriteEndElement()
                Else
                    .WriteElementString("SleevePatchLeft", String.Empty)
                End If

                If Not originalLogo3 Is Nothing And Form1.chkUseRightPatch.Checked = True Then
                    Dim outStream As MemoryStream = New MemoryStream()
                    Dim aFormat As System.Drawing.Imaging.ImageFormat = originalLogo3.RawFormat
                    originalLogo3.Save(outStream, aFormat)

                    .WriteStartElement("SleevePatchRight")
                    .WriteBase64(outStream.GetBuffer(), 0, outStream.Length)
                    .WriteEndElement()
                Else
                    .WriteElementString("SleevePatchRight", String.Empty)
                End If

                .WriteStartElement("Color1")
                ' ConvertToString gives either the colour's name or its components as a list.
                ' getTemplate parses either form back with ConvertFromString.
                .WriteString(colorConv.ConvertToString(c1))
                .WriteEndElement()

                .WriteStartElement("Color2")
                .WriteString(colorConv.ConvertToString(c2))
                .WriteEndElement()

                .WriteStartElement("Color3")
                .WriteString(colorConv.ConvertToString(c3))
                .WriteEndElement()

                .WriteStartElement("Color4")
                .WriteString(colorConv.ConvertToString(c4))
                .WriteEndElement()

                .WriteStartElement("Color5")
                .WriteString(colorConv.ConvertToString(c5))
                .WriteEndElement()

                .WriteStartElement("Color6")
                .WriteString(colorConv.ConvertToString(c6))
                .WriteEndElement()

                .WriteStartElement("Color7")
                .WriteString(colorConv.ConvertToString(c7))
                .WriteEndElement()

                .WriteStartElement("Color8")
                .WriteString(colorConv.ConvertToString(c8))
                .WriteEndElement()

                .WriteStartElement("Color9")
                .WriteString(colorConv.ConvertToString(c9))
                .WriteEndElement()

                .WriteStartElement("Color10")
                .WriteString(colorConv.ConvertToString(c10))
                .WriteEndElement()

                .WriteStartElement("Color11")
                .WriteString(colorConv.ConvertToString(c11))
                .WriteEndElement()

                .WriteStartElement("Color12")
                .WriteString(colorConv.ConvertToString(c12))
                .WriteEndElement()

                .WriteStartElement("Color13")
                .WriteString(colorConv.ConvertToString(c13))
                .WriteEndElement()

                .WriteStartElement("Color14")
                .WriteString(colorConv.ConvertToString(c14))
                .WriteEndElement()

                .WriteStartElement("Color15")
                .WriteString(colorConv.ConvertToString(c15))
                .WriteEndElement()

                .WriteStartElement("Color16")
                .WriteString(colorConv.ConvertToString(c16))
                .WriteEndElement()

                .WriteStartElement("Color17")
                .WriteString(colorConv.ConvertToString(c17))
                .WriteEndElement()

                .WriteStartElement("Color18")
                .WriteString(colorConv.ConvertToString(c18))
                .WriteEndElement()

                .WriteStartElement("Color19")
                .WriteString(colorConv.ConvertToString(c19))
                .WriteEndElement()

                .WriteStartElement("Color20")
                .WriteString(colorConv.ConvertToString(c20))
                .WriteEndElement()

                .WriteStartElement("Color21")
                .WriteString(colorConv.ConvertToString(c21))
                .WriteEndElement()

                .WriteStartElement("Color22")
                .WriteString(colorConv.ConvertToString(c22))
                .WriteEndElement()

                .WriteStartElement("Color23")
                .WriteString(colorConv.ConvertToString(c23))
                .WriteEndElement()

                .WriteStartElement("Color24")
                .WriteString(colorConv.ConvertToString(c24))
                .WriteEndElement()

                .WriteStartElement("Color25")
                .WriteString(colorConv.ConvertToString(c25))
                .WriteEndElement()

                .WriteStartElement("Color26")
                .WriteString(colorConv.ConvertToString(c26))
                .WriteEndElement()

                .WriteStartElement("FontOutlineSize1")
                ' A NumericUpDown value is a Decimal and is converted to text with the current
                ' culture. getTemplate converts it back the same way before assigning it to the
                ' control.
                .WriteString(Form1.nudOutlineSize1.Value)
                .WriteEndElement()

                .WriteStartElement("FontOutlineSize2")
                .WriteString(Form1.nudOutlineSize2.Value)
                .WriteEndElement()

                .WriteStartElement("FontOutlineSize1_2")
                .WriteString(Form1.nudOutlineSize1_2.Value)
                .WriteEndElement()

                .WriteStartElement("FontOutlineSize2_2")
                .WriteString(Form1.nudOutlineSize2_2.Value)
                .WriteEndElement()

                .WriteStartElement("selTextAngle")
                .WriteString(Form1.nudAngle.Value)
                .WriteEndElement()

                .WriteStartElement("selTextAngle2")
                .WriteString(Form1.nudAngle2.Value)
                .WriteEndElement()

                .WriteStartElement("LetterSpacePercentage")
                .WriteString(Form1.nudLetterSpacing.Value)
                .WriteEndElement()

                .WriteStartElement("LetterSpacePercentage2")
                .WriteString(Form1.nudLetterSpacing2.Value)
                .WriteEndElement()

                .WriteStartElement("selFontSize")
                ' selFontSize is written ahead of both font names. When getTemplate builds selFont
                ' and selFont2, the size has therefore already been read.
                .WriteString(selFontSize)
                .WriteEndElement()

                .WriteStartElement("selFont")
                .WriteString(Form1.txtSelectedFont.Text)
                .WriteEndElement()

                .WriteStartElement("selFont2")
                .WriteString(Form1.txtSelectedFont2.Text)
                .WriteEndElement()

                .WriteStartElement("strLetter")
                .WriteString(Form1.txtText.Text)
                .WriteEndElement()

                .WriteStartElement("strLetter2")
                .WriteString(Form1.txtText2.Text)
                .WriteEndElement()

                .WriteStartElement("selTextPath")
                ' The combo box's text is stored, not its index. Loading sets the Text, which
                ' selects the item with the same text.
                .WriteString(Form1.cboTextPath.Text)
                .WriteEndElement()

                .WriteStartElement("selTextPath2")
                .WriteString(Form1.cboTextPath2.Text)
                .WriteEndElement()

                .WriteStartElement("UseSwash")
                .WriteString(CInt(Form1.chkUseSwash.CheckState))
                .WriteEndElement()

                .WriteStartElement("strSwash")
                .WriteString(Form1.txtSwashLetter.Text)
                .WriteEndElement()

                .WriteStartElement("lockSwash")
                .WriteString(CInt(Form1.chkLockSwash.CheckState))
                .WriteEndElement()

                .WriteStartElement("selPinstripes")
                .WriteString(Form1.cboPinstripes.Text)
                .WriteEndElement()

                .WriteStartElement("selPiping")
                .WriteString(Form1.cboPiping.Text)
                .WriteEndElement()

                .WriteStartElement("selV_Neck")
                .WriteString(Form1.cboV_Neck.Text)
                .WriteEndElement()

                .WriteStartElement("selSleeveStripes")
                .WriteString(Form1.cboSleeveStripes.Text)
                .WriteEndElement()

                .WriteStartElement("selMisc")
                .WriteString(Form1.cboMiscellaneous.Text)
                .WriteEndElement()

                .WriteStartElement("selShoulders")
                .WriteString(Form1.cboShoulders.Text)
                .WriteEndElement()

                .WriteStartElement("selSidePanels")
                .WriteString(Form1.cboSidePanels.Text)
                .WriteEndElement()

                .WriteStartElement("selShading")
                .WriteString(Form1.cboShading.Text)
                .WriteEndElement()

                .WriteStartElement("selShadingLight")
                .WriteString(CInt(Form1.chkShadingLight.CheckState))
                .WriteEndElement()

                .WriteStartElement("selShadingDark")
                .WriteString(CInt(Form1.chkShadingDark.CheckState))
                .WriteEndElement()

                .WriteStartElement("selShadows")
                .WriteString(Form1.cboShadows.Text)
                .WriteEndElement()

                .WriteStartElement("selTextures")
                .WriteString(Form1.cboTextures.Text)
                .WriteEndElement()

                .WriteStartElement("selTexturesLight")
                .WriteString(CInt(Form1.chkTexturesLight.CheckState))
                .WriteEndElement()

                .WriteStartElement("selTexturesDark")
                .WriteString(CInt(Form1.chkTexturesDark.CheckState))
                .WriteEndElement()

                .WriteStartElement("selButtons")
                .WriteString(Form1.cboButtons.Text)
                .WriteEndElement()

                .WriteStartElement("selShortSleeves")
                .WriteString(CInt(Form1.chkUseShortSleeves.CheckState))
                .WriteEndElement()

                .WriteStartElement("imgOpacityLight")
                ' When a feature is "None", its slider value is not stored and a fixed value is
                ' written instead. Loading then sets the slider to that value. For example,
                ' shading "None" writes imgOpacityLight 15 and imgOpacityDark 50.
                If Not Form1.cboShading.Text = "None" Then
                    .WriteString(Form1.tbShadingLight.Value)
                Else
                    .WriteString("15")
                End If
                .WriteEndElement()

                .WriteStartElement("imgOpacityDark")
                If Not Form1.cboShading.Text = "None" Then
                    .WriteString(Form1.tbShadingDark.Value)
                Else
                    .WriteString("50")
                End If
                .WriteEndElement()

                .WriteStartElement("textureOpacityLight")
                If Not Form1.cboTextures.Text = "None" Then
                    .WriteString(Form1.tbTexturesLight.Value)
                Else
                    .WriteString("50")
                End If
                .WriteEndElement()

                .WriteStartElement("textureOpacityDark")
                If Not Form1.cboTextures.Text = "None" Then
                    .WriteString(Form1.tbTexturesDark.Value)
                Else
                    .WriteString("50")
                End If
                .WriteEndElement()

                .WriteStartElement("shadowOpacity")
                If Not Form1.cboShadows.Text = "None" Then
                    .WriteString(Form1.tbShadows.Value)
                Else
                    .WriteString("30")
                End If
                .WriteEndElement()

                .WriteStartElement("buttonsOpacity")
                If Not Form1.cboButtons.Text = "None" Then
                    .WriteString(Form1.tbButtons.Value)
                Else
                    .WriteString("40")
                End If
                .WriteEndElement()

                .WriteStartElement("SleevePatchLeftSize")
                ' A patch that is off stores fixed size and angle values in place of its slider
                ' and angle controls, in the same way as the opacities above.
                If Form1.chkUseLeftPatch.Checked = True Then
                    .WriteString(Form1.tbResizeLeftPatch.Value)
                Else
                    .WriteString("60")
                End If
                .WriteEndElement()

                .WriteStartElement("SleevePatchRightSize")
                If Form1.chkUseRightPatch.Checked = True Then
                    .WriteString(Form1.tbResizeRightPatch.Value)
                Else
                    .WriteString("60")
                End If
                .WriteEndElement()

                .WriteStartElement("SleevePatchLeftAngle")
                If Form1.chkUseLeftPatch.Checked = True Then
                    .WriteString(Form1.nudLeftPatchAngle.Value)
                Else
                    .WriteString("300")
                End If
                .WriteEndElement()

                .WriteStartElement("SleevePatchRightAngle")
                If Form1.chkUseRightPatch.Checked = True Then
                    .WriteString(Form1.nudRightPatchAngle.Value)
                Else
                    .WriteString("111")
                End If
                .WriteEndElement()

                ' The template's own layer order uses the same aPaint naming as
                ' defaultLayerOrder.xml. It comes last, so getTemplate reads it after every
                ' control has been set.
                For i = 0 To aPaintTemplateOrder.Count - 1
                    .WriteStartElement("aPaint" & i)
                    .WriteString(aPaintTemplateOrder(i))
                    .WriteEndElement()
                Next

                .WriteEndElement() 'End Options
                'Close the document
                .WriteEndDocument()
                ' Close flushes the document before Using disposes the writer.
                .Close()
            End With
            End Using
        Catch ex As System.Exception
            ' The caller shows the error in place of its "Template Saved".
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads TemplateName.xml in TemplatePath back into what saveTemplateXML wrote it from. Values
    ''' of Form1's controls go back into the controls, whose handlers then set the design, so a
    ''' control already showing the saved value stays as it is. The rectangles and images go back
    ''' into the logo slots; scaleImage places each image again inside its rectangle when its
    ''' slider or handler next scales it.
    ''' </summary>
    Public Sub getTemplate()
        ' Shared by the Extra_Layer loop and the aPaint loop.
        Dim i As Integer
        ' Slot 7 is read into these locals, not into logoLocation7 and its box. They are copied
        ' over only after Slider2 has been set at the end of the method.
        Dim swashLocation As Rectangle, swashBox As Integer
        ' The saved check states are kept as text until their patch image elements are read.
        Dim leftPatchState, rightPatchState As String

        Try
            ' Reads from TemplatePath, not TemplatesFolder. There is no existence check: a missing
            ' file throws and the Catch below shows the message.
            Using reader As New XmlTextReader(TemplatePath & TemplateName & ".xml")
                reader.XmlResolver = Nothing
                ' Every If in the chain tests the reader's current node. After
                ' ReadElementContentAsString, the reader sits on the following node, which in the
                ' indented file is whitespace. That matches no name, and the next Read reaches the
                ' next element.
                While reader.Read()
                    Select Case reader.NodeType
                        Case XmlNodeType.Element
                            ' ReadElementContentAsString undoes the escaping WriteString applied
                            ' (an "&" in a team name) and leaves the reader on the node after the
                            ' end tag, as ReadInnerXml does in getOptions.
                            If (reader.Name = "TempTeamName") Then Form1.txtTeamName.Text = reader.ReadElementContentAsString()

                            ' getSlot is called for every slot on every element. Only the slot
                            ' whose name prefix matches the current element reads anything.
                            getSlot(reader, "logoLocation", logoLocation, newWidth, newHeight)
                            getSlot(reader, "logoLocation2", logoLocation2, newWidth2, newHeight2)
                            getSlot(reader, "logoLocation3", logoLocation3, newWidth3, newHeight3)
                            getSlot(reader, "logoLocation4", logoLocation4, newWidth4, newHeight4)
                            getSlot(reader, "logoLocation5", logoLocation5, newWidth5, newHeight5)
                            getSlot(reader, "logoLocation6", logoLocation6, newWidth6, newHeight6)
                            ' swashBox is passed for both ByRef sizes, so the same local receives
                            ' the box twice.
                            getSlot(reader, "logoLocation7", swashLocation, swashBox, swashBox)
                            getSlot(reader, "logoLocation8", logoLocation8, newWidth8, newHeight8)
                            getSlot(reader, "logoLocation9", logoLocation9, newWidth9, newHeight9)
                            getSlot(reader, "logoLocation10", logoLocation10, newWidth10, newHeight10)

                            ' "True" or "False" is converted to the Checked value. Changing
                            ' Checked raises the box's CheckedChanged event, so its handler runs
                            ' during loading.
                            If (reader.Name = "fromImage") Then Form1.chkFromImage.Checked = reader.ReadElementContentAsString()
                            If (reader.Name = "fromFont") Then Form1.chkFromFont.Checked = reader.ReadElementContentAsString()
                            If (reader.Name = "WordmarkAngle") Then
                                ' The text is converted to WordmarkAngle's type, and the control
                                ' is then given the same value.
                                WordmarkAngle = reader.ReadElementContentAsString()
                                Form1.nudWordmarkAngle.Value = WordmarkAngle
                            End If
                            If (reader.Name = "Wordmark") Then
                                originalLogo1 = getImage(reader.ReadElementContentAsString())
                                ' For an empty Wordmark, originalLogo1 becomes Nothing while
                                ' pbLogo keeps the picture it already showed.
                                If originalLogo1 IsNot Nothing Then Form1.pbLogo.Image = originalLogo1
                            End If

                            If (reader.Name = "selProfilePic") Then Form1.chkUseProfilePic.CheckState = reader.ReadElementContentAsString()
                            ' ProfilePic is replaced even when the element is empty, in which case
                            ' it becomes Nothing.
                            If (reader.Name = "Profile_Pic") Then ProfilePic = getImage(reader.ReadElementContentAsString())
                            If (reader.Name = "selExtraLayer") Then Form1.chkUseExtraLayer.CheckState = reader.ReadElementContentAsString()
                            ' layerCount comes before the Extra_Layer elements in the file, so by
                            ' the time they arrive the loop below runs over the saved range.
                            If (reader.Name = "layerCount") Then LayerCount = reader.ReadElementContentAsString()
                            ' Only a template with imported layers has images here, Extra_Layer0 to
                            ' Extra_Layer(layerCount); the array is sized at the first of them.
                            For i = 0 To LayerCount
                                If (reader.Name = "Extra_Layer" & i) Then
                                    Dim layer As Bitmap = getImage(reader.ReadElementContentAsString())
                                    If layer IsNot Nothing Then
                                        ' The array is sized only when image 0 is present, with
                                        ' LayerCount + 1 entries. This drops the layers of a
                                        ' previous template. For example, layerCount 2 gives
                                        ' indexes 0 to 2 and the text "3".
                                        If i = 0 Then ReDim ImportedLayer(LayerCount)
                                        ImportedLayer(i) = layer
                                        ' This is set again for each layer read, always to the
                                        ' same LayerCount + 1.
                                        Form1.txtExtraLayers.Text = LayerCount + 1
                                    End If
                                End If
                            Next

                            ' A patch box is set once its image is read, so that its handler
                            ' enables the patch's controls as after an import.
                            If (reader.Name = "UseLeftPatch") Then leftPatchState = reader.ReadElementContentAsString()
                            If (reader.Name = "UseRightPatch") Then rightPatchState = reader.ReadElementContentAsString()
                            If (reader.Name = "SleevePatchLeft") Then
                                ' The image is read first and the saved state applied afterwards.
                                ' An empty element makes originalLogo2 Nothing, while the box
                                ' still takes the saved state.
                                originalLogo2 = getImage(reader.ReadElementContentAsString())
                                Form1.chkUseLeftPatch.CheckState = leftPatchState
                            End If
                            If (reader.Name = "SleevePatchRight") Then
                                originalLogo3 = getImage(reader.ReadElementContentAsString())
                                Form1.chkUseRightPatch.CheckState = rightPatchState
                            End If

                            ' ConvertFromString reads the text with the current culture, as
                            ' ConvertToString wrote it.
                            If (reader.Name = "Color1") Then c1 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            ' Each colour element replaces one module colour. A colour missing
                            ' from the file keeps its current value.
                            If (reader.Name = "Color2") Then c2 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color3") Then c3 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color4") Then c4 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color5") Then c5 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color6") Then c6 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color7") Then c7 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color8") Then c8 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color9") Then c9 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color10") Then c10 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color11") Then c11 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color12") Then c12 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color13") Then c13 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color14") Then c14 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color15") Then c15 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color16") Then c16 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color17") Then c17 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color18") Then c18 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color19") Then c19 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color20") Then c20 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color21") Then c21 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color22") Then c22 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color23") Then c23 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color24") Then c24 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color25") Then c25 = colorConv.ConvertFromString(reader.ReadElementContentAsString())
                            If (reader.Name = "Color26") Then c26 = colorConv.ConvertFromString(reader.ReadElementContentAsString())

                            ' The text is converted to Decimal and assigned to Value. A value
                            ' outside the control's Minimum and Maximum throws, and the Catch then
                            ' stops the load at this element.
                            If (reader.Name = "FontOutlineSize1") Then Form1.nudOutlineSize1.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "FontOutlineSize2") Then Form1.nudOutlineSize2.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "FontOutlineSize1_2") Then Form1.nudOutlineSize1_2.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "FontOutlineSize2_2") Then Form1.nudOutlineSize2_2.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "selTextAngle") Then Form1.nudAngle.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "selTextAngle2") Then Form1.nudAngle2.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "LetterSpacePercentage") Then Form1.nudLetterSpacing.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "LetterSpacePercentage2") Then Form1.nudLetterSpacing2.Value = reader.ReadElementContentAsString()
                            ' The size is read before selFont and selFont2, which follow it in the
                            ' file. Both fonts below are built with it.
                            If (reader.Name = "selFontSize") Then selFontSize = reader.ReadElementContentAsString()
                            ' The text boxes only show the font names; the fonts drawn are set
                            ' here, as the font dialog sets them.
                            If (reader.Name = "selFont") Then
                                Form1.txtSelectedFont.Text = reader.ReadElementContentAsString()
                                ' A name that is not installed still gives a font, but in a
                                ' substitute family. IsFontInstalled shows how to detect that.
                                selFont = New Font(Form1.txtSelectedFont.Text, selFontSize)
                            End If
                            If (reader.Name = "selFont2") Then
                                Form1.txtSelectedFont2.Text = reader.ReadElementContentAsString()
                                selFont2 = New Font(Form1.txtSelectedFont2.Text, selFontSize)
                            End If
                            If (reader.Name = "strLetter") Then Form1.txtText.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "strLetter2") Then Form1.txtText2.Text = reader.ReadElementContentAsString()
                            ' Setting Text selects the item with the same text when the list holds
                            ' one.
                            If (reader.Name = "selTextPath") Then Form1.cboTextPath.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selTextPath2") Then Form1.cboTextPath2.Text = reader.ReadElementContentAsString()
                            ' "0", "1" or "2" are converted to Unchecked, Checked or
                            ' Indeterminate.
                            If (reader.Name = "UseSwash") Then Form1.chkUseSwash.CheckState = reader.ReadElementContentAsString()
                            If (reader.Name = "strSwash") Then Form1.txtSwashLetter.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "lockSwash") Then Form1.chkLockSwash.CheckState = reader.ReadElementContentAsString()

                            If (reader.Name = "selPinstripes") Then Form1.cboPinstripes.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selPiping") Then Form1.cboPiping.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selV_Neck") Then Form1.cboV_Neck.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selSleeveStripes") Then Form1.cboSleeveStripes.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selMisc") Then Form1.cboMiscellaneous.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selShoulders") Then Form1.cboShoulders.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selSidePanels") Then Form1.cboSidePanels.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selShading") Then Form1.cboShading.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selShadingLight") Then Form1.chkShadingLight.CheckState = reader.ReadElementContentAsString()
                            If (reader.Name = "selShadingDark") Then Form1.chkShadingDark.CheckState = reader.ReadElementContentAsString()
                            If (reader.Name = "selShadows") Then Form1.cboShadows.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selTextures") Then Form1.cboTextures.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selTexturesLight") Then Form1.chkTexturesLight.CheckState = reader.ReadElementContentAsString()
                            If (reader.Name = "selTexturesDark") Then Form1.chkTexturesDark.CheckState = reader.ReadElementContentAsString()
                            If (reader.Name = "selButtons") Then Form1.cboButtons.Text = reader.ReadElementContentAsString()
                            If (reader.Name = "selShortSleeves") Then Form1.chkUseShortSleeves.CheckState = reader.ReadElementContentAsString()
                            ' Each track bar's Value must lie within its Minimum and Maximum. The
                            ' fixed values written for "None" features have to fit as well.
                            If (reader.Name = "imgOpacityLight") Then Form1.tbShadingLight.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "imgOpacityDark") Then Form1.tbShadingDark.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "textureOpacityLight") Then Form1.tbTexturesLight.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "textureOpacityDark") Then Form1.tbTexturesDark.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "shadowOpacity") Then Form1.tbShadows.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "buttonsOpacity") Then Form1.tbButtons.Value = reader.ReadElementContentAsString()
                            ' The patch images are read by now, so the size and angle handlers
                            ' scale them.
                            If (reader.Name = "SleevePatchLeftSize") Then Form1.tbResizeLeftPatch.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "SleevePatchRightSize") Then Form1.tbResizeRightPatch.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "SleevePatchLeftAngle") Then Form1.nudLeftPatchAngle.Value = reader.ReadElementContentAsString()
                            If (reader.Name = "SleevePatchRightAngle") Then Form1.nudRightPatchAngle.Value = reader.ReadElementContentAsString()

                            ' An aPaint index beyond aPaintTemplateOrder matches nothing. Entries
                            ' with no element keep their current value.
                            For i = 0 To aPaintTemplateOrder.Count - 1
                                If (reader.Name = "aPaint" & i) Then aPaintTemplateOrder(i) = reader.ReadElementContentAsString()
                            Next
                    End Select
                End While
            End Using

            ' Slider2_ValueChanged gives the swash the size of text 1. The slider is set here to
            ' the box of text 1, as btnOpenTemplate_Click would set it, and then the swash gets its
            ' own rectangle and box back.
            Select Case selTextPath
                ' For example, selTextPath 1 with newWidth4 140 and newHeight4 90 sets the slider
                ' to 140. A selTextPath other than 1 or 2 leaves the slider as it is.
                Case 1 : Form1.Slider2.Value = Math.Max(newWidth4, newHeight4)
                Case 2 : Form1.Slider2.Value = Math.Max(newWidth5, newHeight5)
            End Select
            ' This runs after the slider assignment, so any change its handler made to slot 7 is
            ' replaced by the saved rectangle and box.
            logoLocation7 = swashLocation
            newWidth7 = swashBox
            newHeight7 = swashBox

        Catch ex As Exception
            ' The load stops at the failing element. Values already applied stay in place, later
            ' elements keep their previous values, and slot 7 is not restored.
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one of the X, Y, Width and Height elements of a slot's rectangle. The size box is
    ''' square and scaleImage fitted the image into it, so the larger side gives the box back. A side
    ''' over 500, beyond the sliders, means the slot was never sized: box 0.
    ''' </summary>
    Private Sub getSlot(ByVal reader As XmlTextReader, ByVal name As String, ByRef location As Rectangle, ByRef boxW As Integer, ByRef boxH As Integer)
        ' Each call reads at most one element, the one the reader is on. The text is converted
        ' implicitly to Integer.
        If (reader.Name = name & "_X") Then location.X = reader.ReadElementContentAsString()
        If (reader.Name = name & "_Y") Then location.Y = reader.ReadElementContentAsString()
        If (reader.Name = name & "_Width") Then location.Width = reader.ReadElementContentAsString()
        If (reader.Name = name & "_Height") Then
            location.Height = reader.ReadElementContentAsString()
            ' For example, Width 120 and Height 80 give a box of 120 for both sizes. Width 640
            ' gives 0.
            boxW = Math.Max(location.Width, location.Height)
            If boxW > 500 Then boxW = 0
            boxH = boxW
        End If
    End Sub

    ''' <summary>
    ''' Turns the Base64 text of an image element back into the image, in the format it was saved
    ''' in. An empty element gives Nothing.
    ''' </summary>
    Private Function getImage(ByVal base64 As String) As Bitmap
        ' The empty elements saveTemplateXML writes for absent images come back as Nothing. Text
        ' that is not valid Base64 makes Convert throw, and getTemplate's Catch shows the message.
        If base64 = "" Then Return Nothing
        ' The stream stays open: GDI+ reads from it for as long as the image lives.
        Return Image.FromStream(New MemoryStream(Convert.FromBase64String(base64)))
    End Function

    ''' <summary>
    ''' Saves the template to TemplatesFolder in one of three ways. If the file exists, it asks
    ''' before overwriting. If the folder is missing, it offers to create it through a task dialog.
    ''' Otherwise it writes straight away. Because saveTemplateXML rethrows, the Catch here shows
    ''' any write error in place of "Template Saved".
    ''' </summary>
    Public Sub saveTemplate()
        Try
            If System.IO.File.Exists(TemplatesFolder & TemplateName & ".xml") Then

                ' The dialog's result is compared with DialogResult values. Answering No leaves
                ' the existing file untouched.
                Dim result As Integer = KryptonMessageBox.Show("File exist." & vbNewLine & vbNewLine & TemplatesFolder & TemplateName & ".xml" & vbNewLine & vbNewLine & "Do you want to overwrite the existing file?", "Overwrite file?", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                If result = DialogResult.Yes Then
                    ' The existing file is deleted before the new one is written. This overload
                    ' deletes it outright rather than sending it to the recycle bin.
                    Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(TemplatesFolder & TemplateName & ".xml")
                    saveTemplateXML()
                    KryptonMessageBox.Show("Template Saved" & vbNewLine & vbNewLine & TemplatesFolder & TemplateName & ".xml", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                ElseIf result = DialogResult.No Then
                    Exit Sub
                End If

            ElseIf Not System.IO.Directory.Exists(TemplatesFolder) Then

                ' The folder is missing, so nothing is written unless the user runs the dialog's
                ' command.
                With Form1.KryptonTaskDialog
                    'Set the task dialog properties
                    .WindowTitle = "Template location not found!"
                    .MainInstruction = "Folder does not exist."
                    .Content = TemplatesFolder

                    .Icon = System.Windows.Forms.MessageBoxIcon.Exclamation
                    ' The only common button is Yes, which closes the dialog without creating the
                    ' folder or saving.
                    .CommonButtons = ComponentFactory.Krypton.Toolkit.TaskDialogButtons.Yes

                    Dim btnCreateFolder As New KryptonTaskDialogCommand
                    btnCreateFolder.Text = "Create Folder Now"
                    btnCreateFolder.Image = My.Resources.arrow_right_green
                    ' Running the command calls CreateFolder_Execute, which creates the folder and
                    ' saves the template while the dialog is open.
                    AddHandler btnCreateFolder.Execute, AddressOf CreateFolder_Execute
                    .CommandButtons.Add(btnCreateFolder)

                    'Show the task dialog
                    .ShowDialog()

                    'After showing dialog remove the command from the buttons collection
                    .CommandButtons.Clear()
                    ' The command is removed from the collection before it is disposed, so the
                    ' next showing of the dialog does not list it again.
                    btnCreateFolder.Dispose()
                    .Dispose()
                End With

            Else
                ' The file is absent and the folder exists, so the template is written directly.
                saveTemplateXML()
                KryptonMessageBox.Show("Template Saved" & vbNewLine & vbNewLine & TemplatesFolder & TemplateName & ".xml", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As System.Exception
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the task dialog's command. CreateDirectory also creates missing parent folders and
    ''' does nothing if TemplatesFolder already exists. It then writes the template and reports it
    ''' as saveTemplate does, and shows here any error from either step.
    ''' </summary>
    Public Sub CreateFolder_Execute()
        Try
            System.IO.Directory.CreateDirectory(TemplatesFolder)
            saveTemplateXML()
            KryptonMessageBox.Show("Template Saved" & vbNewLine & vbNewLine & TemplatesFolder & TemplateName & ".xml", "Information", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Catch ex As System.Exception
            KryptonMessageBox.Show(ex.Message, "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Tells whether a font family is installed by building a 10-point font with that name and
    ''' comparing the family it actually got. For an unknown name, the Font constructor falls back
    ''' to a substitute family, so the names differ.
    ''' </summary>
    Public Function IsFontInstalled(ByVal FontName As String) As Boolean
        Using testFont As New Font(FontName, 10)
            ' The names are compared without regard to case. For example, asking for "arial" when
            ' Arial is installed gives the name "Arial", so the result is True.
            Return String.Compare(FontName, testFont.Name, StringComparison.InvariantCultureIgnoreCase) = 0
        End Using
    End Function

End Module
