' Edits a color scheme, called a skin, for a preview made of panels, labels, buttons, check boxes
' and a tree view, and stores it as a small XML file with the .esf extension. The fourteen Color
' fields hold the scheme: they start from the designer colors and are then replaced by
' ReadSkinXML, by the random menu or by the two editor panels, and ApplySkin copies them onto the
' preview controls. A click on a preview control calls HideEditors, shows Panel1 and often Panel4,
' and LoadTheOldColor and LoadTheOldColor2 record in Edit_type or Edit_type2 a numeric code for
' the field each editor targets. In each editor the swatch, sliders and text boxes keep one
' another in step through their change handlers, and Button2 or Button3 writes the swatch back
' into the coded field. SaveSkinXML writes the fields, together with the name, author and version
' boxes, back out.
Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Public Class Form1
    ''' <summary>
    ''' Only PictureBox3_BackColorChanged reads this flag. When it is False, that handler skips one
    ''' refresh of the second editor's boxes and sliders and then sets it back to True.
    ''' LoadTheOldColor, LoadTheOldColor2 and the swatch click handlers set it True before they
    ''' change a swatch, so the refresh runs. ApplySliderColor2 sets it False so that a drag does
    ''' not rewrite the sliders being dragged. PictureBox1_BackColorChanged also sets it False,
    ''' which can make the next PictureBox3 change skip its refresh.
    ''' </summary>
    Public refreshColorControls As Boolean = True
    ''' <summary>
    ''' Edit_type picks the field Button2 overwrites from PictureBox1, and Edit_type2 the field
    ''' Button3 overwrites from PictureBox3. The codes are 0 Panel2 back, 1 Panel2 text, 2 Panel2
    ''' buttons, 3 their text, 4 disconnect button, 5 its text, 6 Panel3 back, 7 Panel3 text, 8
    ''' Panel3 buttons, 9 their text, 10 library panel, 11 tree background, 12 tree text and 13
    ''' library text. Both start at 0, so until a preview is clicked the Panel2 background is the
    ''' target.
    ''' </summary>
    Public Edit_type, Edit_type2 As Integer

    ''' <summary>
    ''' The four check box handlers share this flag. The first CheckedChanged raised by any of them
    ''' only sets it to True and returns, so that single event opens no editor. Every later event
    ''' from any of the four goes through, and if that first event came from a user click, the box
    ''' keeps its new state.
    ''' </summary>
    Public checkBoxesReady As Boolean = False


    ''' <summary>
    ''' ReadSkinXML fills these fields and copies them into TextBox5, TextBox6 and TextBox7.
    ''' SaveSkinXML writes those text boxes, not these fields, so whatever is typed in the boxes is
    ''' what gets saved.
    ''' </summary>
    Public Skin_Author As String
    Public Skin_Name As String
    Public Skin_Version As String

    ''' <summary>
    ''' Each Color field holds one part of the scheme. Form1_Load seeds them from the designer
    ''' colors, and the file reader, the random menu and both editors write here first. Nothing
    ''' reaches the screen until ApplySkin copies the fields onto the controls, and SaveSkinXML
    ''' stores them as signed ToArgb integers.
    ''' </summary>
    Public Skin_Panel2_Color As Color

    Public Skin_Panel2_Text_Color As Color

    Public Skin_Panel2_Button_Color As Color

    Public Skin_Panel2_ButtonText_Color As Color

    ''' <summary>
    ''' The disconnect button has its own pair of colors, codes 4 and 5, while every other Panel2
    ''' button shares codes 2 and 3.
    ''' </summary>
    Public Skin_Panel2_DisconnectButton_Color As Color

    Public Skin_Panel2_DisconnectButton_TextColor As Color

    Public Skin_Panel3_Color As Color

    Public Skin_Panel3_Text_Color As Color

    Public Skin_Panel3_Button_Color As Color

    Public Skin_Panel3_ButtonText_Color As Color

    ''' <summary>
    ''' ApplySkin paints this color on both LibraryPanel and references, but only references takes
    ''' the text color that follows.
    ''' </summary>
    Public Skin_LibraryPanel_Color As Color

    Public Skin_LibraryPanel_Text_Color As Color


    ''' <summary>
    ''' These are codes 11 and 12. A click on the tree opens both editors at once, with the
    ''' background in Panel1 and the text in Panel4.
    ''' </summary>
    Public Skin_Treeview1_Background_Color As Color

    Public Skin_Treeview1_Text_Color As Color

    ''' <summary>
    ''' The seed comes from the clock. Ticks Mod Integer.MaxValue keeps the 64-bit tick count inside
    ''' Integer range, so CInt cannot overflow. Every GetRandomNumber call draws from this one
    ''' instance.
    ''' </summary>
    Dim objRandom As New Random(CInt(Date.Now.Ticks Mod Integer.MaxValue))

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without the right to write HKEY_CLASSES_ROOT the file type stays unregistered, and the
        ' editor still starts and opens the file it was given.
        Try
            SetAsDefaultEditor()
        Catch ex As UnauthorizedAccessException
        Catch ex As Security.SecurityException
        End Try

        ' The colors are captured before any skin file is read. A file that lacks some elements
        ' therefore leaves those parts with the designer look, and saving without loading writes
        ' the current appearance. Only one control is read per field; ApplySkin later gives the
        ' controls that share the field the same value.
        Skin_Panel2_Color = panel2.BackColor
        Skin_Panel2_Text_Color = label4.ForeColor
        Skin_Panel2_Button_Color = signMapButton.BackColor
        Skin_Panel2_ButtonText_Color = signMapButton.ForeColor
        Skin_Panel2_DisconnectButton_Color = buttDisconnect.BackColor
        Skin_Panel2_DisconnectButton_TextColor = buttDisconnect.ForeColor
        Skin_Panel3_Color = panel3.BackColor
        Skin_Panel3_Text_Color = label1.ForeColor
        Skin_Panel3_Button_Color = saveMetaButton.BackColor
        Skin_Panel3_ButtonText_Color = saveMetaButton.ForeColor
        Skin_LibraryPanel_Color = references.BackColor
        Skin_LibraryPanel_Text_Color = references.ForeColor
        Skin_Treeview1_Background_Color = treeView1.BackColor
        Skin_Treeview1_Text_Color = treeView1.ForeColor
        ' The tree is expanded once here. ApplySkin changes only colors, so this layout stays.
        treeView1.ExpandAll()

        ' Command returns the whole argument string, so a path with spaces arrives in one piece
        ' whether or not the shell quoted it, and the quotes are removed before the file is
        ' opened. With no arguments the designer colors stay in place.
        If Command() <> "" Then ReadSkinXML(Command.Replace("""", ""))
    End Sub

    ' Sets the program as the default application for the filetype.

    Public Sub SetAsDefaultEditor()
        ' CreateSubKey opens a key that already exists, so running this at every start overwrites
        ' the values with the current executable path instead of failing. The entries form a
        ' program identifier named EntitySkinEditor, with its description, open command and icon,
        ' plus the .esf extension key that points to it.
        Dim regKey As Microsoft.Win32.RegistryKey

        regKey = Registry.ClassesRoot.CreateSubKey("EntitySkinEditor\")
        regKey.SetValue("", "Entity Skin File")
        regKey.Close()

        regKey = Registry.ClassesRoot.CreateSubKey("EntitySkinEditor\shell\open\command")
        ' The shell replaces %1 with the path of the file being opened, and that path then reaches
        ' Form1_Load through Command.
        regKey.SetValue("", Application.ExecutablePath + " %1")
        regKey.Close()

        regKey = Registry.ClassesRoot.CreateSubKey("EntitySkinEditor\DefaultIcon")
        ' The suffix ,0 selects the first icon resource inside the executable.
        regKey.SetValue("", Application.ExecutablePath + ",0")
        regKey.Close()

        ' The default value of the extension key names the identifier above, which links .esf
        ' files to that open command and icon.
        regKey = Registry.ClassesRoot.CreateSubKey(".esf")
        regKey.SetValue("", "EntitySkinEditor")
        regKey.Close()

    End Sub

    ''' <summary>
    ''' Copies every Color field onto its controls, and several controls share one field. The Panel2
    ''' color also paints the form and splitContainer1. The four check boxes take the Panel3 color
    ''' as their background so they blend with that panel. Every Panel2 button except buttDisconnect
    ''' shares one button color pair. Call this after any change to the fields, because changing a
    ''' field alone repaints nothing.
    ''' </summary>
    Public Sub ApplySkin()
        panel2.BackColor = Skin_Panel2_Color
        Me.BackColor = Skin_Panel2_Color
        splitContainer1.BackColor = Skin_Panel2_Color
        label4.ForeColor = Skin_Panel2_Text_Color
        label6.ForeColor = Skin_Panel2_Text_Color
        signMapButton.BackColor = Skin_Panel2_Button_Color
        buildButton.BackColor = Skin_Panel2_Button_Color
        button1.BackColor = Skin_Panel2_Button_Color
        analyzeMapButton.BackColor = Skin_Panel2_Button_Color
        buttConnect.BackColor = Skin_Panel2_Button_Color

        signMapButton.ForeColor = Skin_Panel2_ButtonText_Color
        buildButton.ForeColor = Skin_Panel2_ButtonText_Color
        button1.ForeColor = Skin_Panel2_ButtonText_Color
        analyzeMapButton.ForeColor = Skin_Panel2_ButtonText_Color
        buttConnect.ForeColor = Skin_Panel2_ButtonText_Color

        buttDisconnect.BackColor = Skin_Panel2_DisconnectButton_Color
        buttDisconnect.ForeColor = Skin_Panel2_DisconnectButton_TextColor

        panel3.BackColor = Skin_Panel3_Color
        label1.ForeColor = Skin_Panel3_Text_Color
        label2.ForeColor = Skin_Panel3_Text_Color
        label3.ForeColor = Skin_Panel3_Text_Color
        label5.ForeColor = Skin_Panel3_Text_Color

        recursiveCheckBox.ForeColor = Skin_Panel3_Text_Color
        parsedCheckBox.ForeColor = Skin_Panel3_Text_Color
        soundsCheckBox.ForeColor = Skin_Panel3_Text_Color
        scanbspwithifp.ForeColor = Skin_Panel3_Text_Color
        recursiveCheckBox.BackColor = Skin_Panel3_Color
        parsedCheckBox.BackColor = Skin_Panel3_Color
        soundsCheckBox.BackColor = Skin_Panel3_Color
        scanbspwithifp.BackColor = Skin_Panel3_Color
        saveMetaButton.BackColor = Skin_Panel3_Button_Color
        loadMetaButton.BackColor = Skin_Panel3_Button_Color
        saveMetaButton.ForeColor = Skin_Panel3_ButtonText_Color
        loadMetaButton.ForeColor = Skin_Panel3_ButtonText_Color

        LibraryPanel.BackColor = Skin_LibraryPanel_Color
        references.BackColor = Skin_LibraryPanel_Color
        references.ForeColor = Skin_LibraryPanel_Text_Color



        treeView1.BackColor = Skin_Treeview1_Background_Color
        treeView1.ForeColor = Skin_Treeview1_Text_Color
    End Sub

    ''' <summary>
    ''' A click on the Panel2 background edits code 0 in Panel1 only. Panel4 stays hidden because
    ''' HideEditors ran first.
    ''' </summary>
    Private Sub panel2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panel2.MouseClick
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Color, 0)
    End Sub

    Private Sub splitContainer1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles splitContainer1.MouseClick
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Color, 0)
    End Sub


    ''' <summary>
    ''' Both Panel2 labels map to code 1, so changing the color through either one recolors both.
    ''' </summary>
    Private Sub label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles label6.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Text_Color, 1)
    End Sub

    Private Sub label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles label4.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Text_Color, 1)
    End Sub

    ''' <summary>
    ''' Code 6 recolors panel3 and the backgrounds of the four check boxes together.
    ''' </summary>
    Private Sub panel3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles panel3.MouseClick
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Color, 6)
    End Sub

    Private Sub LibraryPanel_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_LibraryPanel_Color, 10)
    End Sub

    ''' <summary>
    ''' Any of the four Panel3 labels selects code 7, the shared Panel3 text color, which the check
    ''' boxes also use.
    ''' </summary>
    Private Sub label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles label1.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    Private Sub label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles label3.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    Private Sub label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles label5.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    Private Sub label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles label2.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    ''' <summary>
    ''' Setting Checked back raises CheckedChanged again inside this handler. The nested call finds
    ''' the flag True, assigns the same value, which raises nothing more, and opens the editor. This
    ''' outer call then opens it again with the same code. The net effect is that the box is held
    ''' unchecked and a click only selects code 7.
    ''' </summary>
    Private Sub recursiveCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles recursiveCheckBox.CheckedChanged
        Call HideEditors()
        If checkBoxesReady = False Then
            checkBoxesReady = True
            Exit Sub
        End If
        recursiveCheckBox.Checked = False
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    Private Sub parsedCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles parsedCheckBox.CheckedChanged
        Call HideEditors()
        If checkBoxesReady = False Then
            checkBoxesReady = True
            Exit Sub
        End If
        parsedCheckBox.Checked = False
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    Private Sub soundsCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundsCheckBox.CheckedChanged
        Call HideEditors()
        If checkBoxesReady = False Then
            checkBoxesReady = True
            Exit Sub
        End If
        soundsCheckBox.Checked = False
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    ''' <summary>
    ''' Unlike the other three boxes, this one is forced back to checked, so a click leaves it
    ''' ticked.
    ''' </summary>
    Private Sub scanbspwithifp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scanbspwithifp.CheckedChanged
        Call HideEditors()
        If checkBoxesReady = False Then
            checkBoxesReady = True
            Exit Sub
        End If
        scanbspwithifp.Checked = True
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Text_Color, 7)
    End Sub

    ''' <summary>
    ''' Panel3 buttons open both editors: Panel1 for the shared button color, code 8, and Panel4 for
    ''' the shared button text color, code 9. LoadTheOldColor2 sets refreshColorControls True after
    ''' PictureBox1's change handler has set it False, so the second editor still refreshes.
    ''' </summary>
    Private Sub saveMetaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveMetaButton.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Button_Color, 8)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel3_ButtonText_Color, 9)
    End Sub

    Private Sub loadMetaButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loadMetaButton.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel3_Button_Color, 8)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel3_ButtonText_Color, 9)

    End Sub

    ''' <summary>
    ''' Every Panel2 button other than buttDisconnect uses codes 2 and 3, so editing through one of
    ''' them recolors all five.
    ''' </summary>
    Private Sub signMapButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles signMapButton.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Button_Color, 2)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel2_ButtonText_Color, 3)
    End Sub

    Private Sub buildButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buildButton.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Button_Color, 2)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel2_ButtonText_Color, 3)
    End Sub


    Private Sub button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Button_Color, 2)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel2_ButtonText_Color, 3)
    End Sub

    Private Sub analyzeMapButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles analyzeMapButton.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Button_Color, 2)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel2_ButtonText_Color, 3)
    End Sub

    Private Sub buttConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttConnect.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_Button_Color, 2)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel2_ButtonText_Color, 3)
    End Sub

    ''' <summary>
    ''' Codes 4 and 5 are kept apart from the other Panel2 buttons, so this button can carry its own
    ''' pair of colors.
    ''' </summary>
    Private Sub buttDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDisconnect.Click
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Panel2_DisconnectButton_Color, 4)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Panel2_DisconnectButton_TextColor, 5)
    End Sub


    Private Sub treeView1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeView1.MouseClick
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_Treeview1_Background_Color, 11)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_Treeview1_Text_Color, 12)
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' A cancelled dialog leaves the current scheme unchanged.
    ''' </summary>
    Private Sub OpenSkinFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenSkinFileToolStripMenuItem.Click
        Call HideEditors()
        Dim TheDialog As New OpenFileDialog()
        TheDialog.Filter = "Entity Skin File|*.esf"
        If TheDialog.ShowDialog() = DialogResult.OK Then
            Call ReadSkinXML(TheDialog.FileName)
        End If
    End Sub

    Public Sub ReadSkinXML(ByVal FilePath As String)
        ' Any failing statement is skipped and the next one runs. A missing file, a missing
        ' element or text that Convert.ToInt32 rejects leaves the matching field at its previous
        ' value. ApplySkin still applies whatever was read.
        On Error Resume Next
        Dim sr As New StreamReader(FilePath)
        Dim xmlReader As New XmlTextReader(sr)
        ' With no resolver, the reader does not fetch external DTDs or entities that the file
        ' refers to.
        xmlReader.XmlResolver = Nothing
        Dim xmlDoc As New XmlDocument()
        Dim xmlNode As XmlNode
        Dim xmlNodeList As XmlNodeList
        xmlDoc.Load(xmlReader)
        ' The root element must be skin with a settings child. Item(0) takes the first settings
        ' element, and any further ones are ignored. Elements are found by name, so their order in
        ' the file does not matter.
        xmlNodeList = xmlDoc.SelectNodes("skin/settings")

        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel2_Color")
        ' The values are the signed integers that SaveSkinXML writes with ToArgb, so a round trip
        ' keeps alpha. Opaque red, with alpha 255 and red 255, is stored as -65536, and
        ' Color.FromArgb(-65536) gives opaque red back.
        Skin_Panel2_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel2_Text_Color")
        Skin_Panel2_Text_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel2_Button_Color")
        Skin_Panel2_Button_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel2_ButtonText_Color")
        Skin_Panel2_ButtonText_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel2_DisconnectButton_Color")
        Skin_Panel2_DisconnectButton_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel2_DisconnectButton_TextColor")
        Skin_Panel2_DisconnectButton_TextColor = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel3_Color")
        Skin_Panel3_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel3_Text_Color")
        Skin_Panel3_Text_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel3_Button_Color")
        Skin_Panel3_Button_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Panel3_ButtonText_Color")
        Skin_Panel3_ButtonText_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_LibraryPanel_Color")
        Skin_LibraryPanel_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_LibraryPanel_Text_Color")
        Skin_LibraryPanel_Text_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Treeview1_Background_Color")
        Skin_Treeview1_Background_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Treeview1_Text_Color")
        Skin_Treeview1_Text_Color = Color.FromArgb(Convert.ToInt32(xmlNode.InnerText))

        ' The text fields need no conversion, because XmlDocument has already turned the escapes
        ' written by SecurityElement.Escape back into plain characters in InnerText.
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Author")
        Skin_Author = xmlNode.InnerText
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Name")
        Skin_Name = xmlNode.InnerText
        xmlNode = xmlNodeList.Item(0).SelectSingleNode("Skin_Version")
        Skin_Version = xmlNode.InnerText

        sr.Close()

        ' The boxes are set from the fields, so a missing element shows the value left over from
        ' before.
        TextBox5.Text = Skin_Name
        TextBox6.Text = Skin_Author
        TextBox7.Text = Skin_Version
        ' The skin is applied once, after all fields are read, so the preview updates in a single
        ' pass.
        Call ApplySkin()
    End Sub

    ''' <summary>
    ''' Builds the XML by hand, one element per line, in the layout ReadSkinXML expects. The
    ''' metadata comes from the three text boxes and is escaped with SecurityElement.Escape, so
    ''' characters such as &amp; or &lt; stay valid XML. The colors are plain ToArgb integers that
    ''' need no escaping. A cancelled dialog writes nothing.
    ''' </summary>
    Public Sub SaveSkinXML()
        Dim TheSkinExporter As New SaveFileDialog()

        TheSkinExporter.Filter = "Entity Skin File|*.esf"
        If TheSkinExporter.ShowDialog() = DialogResult.OK Then

            ' Passing False overwrites an existing file instead of appending to it.
            Dim objWriter As New System.IO.StreamWriter(TheSkinExporter.FileName, False)

            objWriter.WriteLine("<skin>")
            objWriter.WriteLine("  <settings>")
            objWriter.WriteLine("    <Skin_Name>" & System.Security.SecurityElement.Escape(TextBox5.Text) & "</Skin_Name>")
            objWriter.WriteLine("    <Skin_Author>" & System.Security.SecurityElement.Escape(TextBox6.Text) & "</Skin_Author>")
            objWriter.WriteLine("    <Skin_Version>" & System.Security.SecurityElement.Escape(TextBox7.Text) & "</Skin_Version>")
            ' Opaque white is written as -1, because ToArgb returns the 32-bit value as a signed
            ' Integer.
            objWriter.WriteLine("    <Skin_Panel2_Color>" & Skin_Panel2_Color.ToArgb & "</Skin_Panel2_Color>")
            objWriter.WriteLine("    <Skin_Panel2_Text_Color>" & Skin_Panel2_Text_Color.ToArgb & "</Skin_Panel2_Text_Color>")
            objWriter.WriteLine("    <Skin_Panel2_Button_Color>" & Skin_Panel2_Button_Color.ToArgb & "</Skin_Panel2_Button_Color>")
            objWriter.WriteLine("    <Skin_Panel2_ButtonText_Color>" & Skin_Panel2_ButtonText_Color.ToArgb & "</Skin_Panel2_ButtonText_Color>")
            objWriter.WriteLine("    <Skin_Panel2_DisconnectButton_Color>" & Skin_Panel2_DisconnectButton_Color.ToArgb & "</Skin_Panel2_DisconnectButton_Color>")
            objWriter.WriteLine("    <Skin_Panel2_DisconnectButton_TextColor>" & Skin_Panel2_DisconnectButton_TextColor.ToArgb & "</Skin_Panel2_DisconnectButton_TextColor>")
            objWriter.WriteLine("    <Skin_Panel3_Color>" & Skin_Panel3_Color.ToArgb & "</Skin_Panel3_Color>")
            objWriter.WriteLine("    <Skin_Panel3_Text_Color>" & Skin_Panel3_Text_Color.ToArgb & "</Skin_Panel3_Text_Color>")
            objWriter.WriteLine("    <Skin_Panel3_Button_Color>" & Skin_Panel3_Button_Color.ToArgb & "</Skin_Panel3_Button_Color>")
            objWriter.WriteLine("    <Skin_Panel3_ButtonText_Color>" & Skin_Panel3_ButtonText_Color.ToArgb & "</Skin_Panel3_ButtonText_Color>")
            objWriter.WriteLine("    <Skin_LibraryPanel_Color>" & Skin_LibraryPanel_Color.ToArgb & "</Skin_LibraryPanel_Color>")
            objWriter.WriteLine("    <Skin_LibraryPanel_Text_Color>" & Skin_LibraryPanel_Text_Color.ToArgb & "</Skin_LibraryPanel_Text_Color>")
            objWriter.WriteLine("    <Skin_Treeview1_Background_Color>" & Skin_Treeview1_Background_Color.ToArgb & "</Skin_Treeview1_Background_Color>")
            objWriter.WriteLine("    <Skin_Treeview1_Text_Color>" & Skin_Treeview1_Text_Color.ToArgb & "</Skin_Treeview1_Text_Color>")
            objWriter.WriteLine("  </settings>")
            objWriter.WriteLine("</skin>")
            objWriter.Close()
            MsgBox("Saved!")

        End If
    End Sub
    ''' <summary>
    ''' All three skin information boxes must be non-empty before a save. Otherwise the information
    ''' panel is shown so they can be filled in, and nothing is written.
    ''' </summary>
    Private Sub SaveSkinFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSkinFileToolStripMenuItem.Click
        Call HideEditors()
        If TextBox5.Text = "" Or TextBox6.Text = "" Or TextBox7.Text = "" Then
            MsgBox("Please fill out the skin information before you save this skin.", MsgBoxStyle.Information, "")
            Panel5.Visible = True
            Exit Sub
        End If
        Call SaveSkinXML()
    End Sub
    ''' <summary>
    ''' Writes the first editor's swatch into the field selected by the codes below, then calls
    ''' ApplySkin and hides Panel1. Panel4 stays open if it was already showing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Edit_type = 0 Then
            Skin_Panel2_Color = PictureBox1.BackColor
        ElseIf Edit_type = 1 Then
            Skin_Panel2_Text_Color = PictureBox1.BackColor
        ElseIf Edit_type = 2 Then
            Skin_Panel2_Button_Color = PictureBox1.BackColor
        ElseIf Edit_type = 3 Then
            Skin_Panel2_ButtonText_Color = PictureBox1.BackColor
        ElseIf Edit_type = 4 Then
            Skin_Panel2_DisconnectButton_Color = PictureBox1.BackColor
        ElseIf Edit_type = 5 Then
            Skin_Panel2_DisconnectButton_TextColor = PictureBox1.BackColor
        ElseIf Edit_type = 6 Then
            Skin_Panel3_Color = PictureBox1.BackColor
        ElseIf Edit_type = 7 Then
            Skin_Panel3_Text_Color = PictureBox1.BackColor
        ElseIf Edit_type = 8 Then
            Skin_Panel3_Button_Color = PictureBox1.BackColor
        ElseIf Edit_type = 9 Then
            Skin_Panel3_ButtonText_Color = PictureBox1.BackColor
        ElseIf Edit_type = 10 Then
            Skin_LibraryPanel_Color = PictureBox1.BackColor
        ElseIf Edit_type = 11 Then
            Skin_Treeview1_Background_Color = PictureBox1.BackColor
        ElseIf Edit_type = 12 Then
            Skin_Treeview1_Text_Color = PictureBox1.BackColor
        ElseIf Edit_type2 = 13 Then
            Skin_LibraryPanel_Text_Color = PictureBox1.BackColor
        End If
        ApplySkin()
        Panel1.Visible = False
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The box holds the signed ToArgb value, so a typed number must include the alpha byte.
        ' 255 gives blue with alpha 0, while -16776961 gives opaque blue. Val stops at the first
        ' character it cannot read and returns 0 for an empty box. A number beyond the Integer
        ' range cannot be converted, and the swatch then keeps its color.
        On Error Resume Next
        PictureBox1.BackColor = Color.FromArgb(Val(TextBox1.Text))
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        ' Color.FromArgb raises ArgumentException for a channel outside 0 to 255, and the swatch
        ' then keeps its color until the entry is valid. An empty box counts as 0.
        On Error Resume Next
        PictureBox1.BackColor = Color.FromArgb(Val(TextBox2.Text), Val(TextBox3.Text), Val(TextBox4.Text))
    End Sub

    ''' <summary>
    ''' All three channel boxes are read each time, so a change in any one rebuilds the color from
    ''' the current values of all three.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        On Error Resume Next
        PictureBox1.BackColor = Color.FromArgb(Val(TextBox2.Text), Val(TextBox3.Text), Val(TextBox4.Text))
    End Sub

    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        On Error Resume Next
        PictureBox1.BackColor = Color.FromArgb(Val(TextBox2.Text), Val(TextBox3.Text), Val(TextBox4.Text))
    End Sub

    ''' <summary>
    ''' Setting TrackBar.Value in code raises ValueChanged, not Scroll. These handlers therefore run
    ''' only when the user drags, and they do not loop with PictureBox1_BackColorChanged.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        Call ApplySliderColor()
    End Sub

    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
        Call ApplySliderColor()
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        Call ApplySliderColor()
    End Sub
    ''' <summary>
    ''' TrackBar1, 2 and 3 are red, green and blue in that order, matching
    ''' PictureBox1_BackColorChanged. The three-argument FromArgb makes the color opaque.
    ''' </summary>
    Public Sub ApplySliderColor()
        PictureBox1.BackColor = Color.FromArgb(TrackBar1.Value, TrackBar2.Value, TrackBar3.Value)
    End Sub
    ''' <summary>
    ''' Records the target code and loads the field's current value into the first swatch, whose
    ''' change handler then fills the text boxes, sliders and hex box. If the swatch already holds
    ''' an equal color, no change event fires and those controls keep their values.
    ''' </summary>
    Public Sub LoadTheOldColor(ByVal Color2Edit As Color, ByVal Edit_Type1 As Integer)
        Edit_type = Edit_Type1
        refreshColorControls = True
        PictureBox1.BackColor = Color2Edit
    End Sub
    ''' <summary>
    ''' Does the same for the second editor. It also sets refreshColorControls to True, so
    ''' PictureBox3_BackColorChanged refreshes even when an earlier change left the flag False.
    ''' </summary>
    Public Sub LoadTheOldColor2(ByVal Color2Edit As Color, ByVal Edit_Type1 As Integer)
        Edit_type2 = Edit_Type1
        refreshColorControls = True
        PictureBox3.BackColor = Color2Edit
    End Sub

    ''' <summary>
    ''' Pushes the first swatch's color into every other control of its editor: the ARGB box, the
    ''' three channel boxes, the three sliders and the hex box. It ignores refreshColorControls.
    ''' Each Text assignment raises that box's TextChanged handler, which sets the swatch again from
    ''' partly updated boxes, so this handler can run again before it finishes. The later writes
    ''' here still use the channel values captured at the top.
    ''' </summary>
    Private Sub PictureBox1_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.BackColorChanged

        Dim Red As Integer = PictureBox1.BackColor.R
        Dim Green As Integer = PictureBox1.BackColor.G
        Dim Blue As Integer = PictureBox1.BackColor.B

        refreshColorControls = False
        TextBox1.Text = PictureBox1.BackColor.ToArgb
        TextBox2.Text = Red
        TextBox3.Text = Green
        TextBox4.Text = Blue
        TrackBar1.Value = Red
        TrackBar2.Value = Green
        TrackBar3.Value = Blue

        Dim Red1, Green1, Blue1 As String

        ' Hex adds no leading zero, so single digits are padded. Red 10, green 255 and blue 0 give
        ' A, FF and 0, which become 0AFF00.
        Red1 = Hex(Red)
        Green1 = Hex(Green)
        Blue1 = Hex(Blue)
        If Len(Red1) = 1 Then Red1 = "0" & Red1
        If Len(Green1) = 1 Then Green1 = "0" & Green1
        If Len(Blue1) = 1 Then Blue1 = "0" & Blue1
        TextBox9.Text = Red1 & Green1 & Blue1
    End Sub

    ''' <summary>
    ''' FullOpen shows the custom color section at once. Cancel leaves the swatch as it was.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim TheDialog As New ColorDialog
        TheDialog.FullOpen = True
        If TheDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            refreshColorControls = True
            PictureBox1.BackColor = TheDialog.Color
        End If
    End Sub

    ''' <summary>
    ''' Unlike PictureBox1's handler, this one honours refreshColorControls. It sets the flag False
    ''' while it writes the boxes and sliders, so the swatch changes those writes cause through the
    ''' TextChanged handlers skip a second refresh, and then it sets the flag True again. In the
    ''' Else branch, the one skipped refresh uses up the flag and restores it to True.
    ''' </summary>
    Private Sub PictureBox3_BackColorChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.BackColorChanged
        If refreshColorControls = True Then
            Dim Red As Integer = PictureBox3.BackColor.R
            Dim Green As Integer = PictureBox3.BackColor.G
            Dim Blue As Integer = PictureBox3.BackColor.B

            refreshColorControls = False
            TextBox11.Text = PictureBox3.BackColor.ToArgb
            TextBox12.Text = Red
            TextBox13.Text = Green
            TextBox14.Text = Blue
            ' The second editor's sliders run in reverse order, TrackBar6 red, TrackBar5 green and
            ' TrackBar4 blue, matching ApplySliderColor2.
            TrackBar6.Value = Red
            TrackBar5.Value = Green
            TrackBar4.Value = Blue

            Dim Red1, Green1, Blue1 As String

            Red1 = Hex(Red)
            Green1 = Hex(Green)
            Blue1 = Hex(Blue)
            If Len(Red1) = 1 Then Red1 = "0" & Red1
            If Len(Green1) = 1 Then Green1 = "0" & Green1
            If Len(Blue1) = 1 Then Blue1 = "0" & Blue1
            TextBox8.Text = Red1 & Green1 & Blue1
            refreshColorControls = True
        Else
            refreshColorControls = True
        End If
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Dim TheDialog As New ColorDialog
        TheDialog.FullOpen = True
        If TheDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            refreshColorControls = True
            PictureBox3.BackColor = TheDialog.Color
        End If
    End Sub

    ''' <summary>
    ''' This mirrors TextBox1 for the second swatch and takes the same signed ARGB input.
    ''' </summary>
    Private Sub TextBox11_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox11.TextChanged
        On Error Resume Next
        PictureBox3.BackColor = Color.FromArgb(Val(TextBox11.Text))
    End Sub

    ''' <summary>
    ''' Clearing the flag makes PictureBox3_BackColorChanged skip the refresh for this change, so
    ''' the sliders are not rewritten while being dragged. The text boxes keep their earlier values
    ''' until the next refreshed change.
    ''' </summary>
    Public Sub ApplySliderColor2()
        refreshColorControls = False
        PictureBox3.BackColor = Color.FromArgb(TrackBar6.Value, TrackBar5.Value, TrackBar4.Value)
    End Sub

    Private Sub TrackBar6_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar6.Scroll
        Call ApplySliderColor2()
    End Sub

    Private Sub TrackBar5_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar5.Scroll
        Call ApplySliderColor2()
    End Sub

    Private Sub TrackBar4_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar4.Scroll
        Call ApplySliderColor2()
    End Sub

    ''' <summary>
    ''' Rebuilds the color from all three channel boxes. A channel outside 0 to 255 makes FromArgb
    ''' fail, and the swatch then keeps its color.
    ''' </summary>
    Private Sub TextBox12_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox12.TextChanged
        On Error Resume Next
        PictureBox3.BackColor = Color.FromArgb(Val(TextBox12.Text), Val(TextBox13.Text), Val(TextBox14.Text))
    End Sub

    Private Sub TextBox13_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox13.TextChanged
        On Error Resume Next
        PictureBox3.BackColor = Color.FromArgb(Val(TextBox12.Text), Val(TextBox13.Text), Val(TextBox14.Text))
    End Sub

    Private Sub TextBox14_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox14.TextChanged
        On Error Resume Next
        PictureBox3.BackColor = Color.FromArgb(Val(TextBox12.Text), Val(TextBox13.Text), Val(TextBox14.Text))
    End Sub

    ''' <summary>
    ''' Writes the second editor's swatch into the field chosen by Edit_type2, covering codes 0 to
    ''' 13. It then repaints the preview and hides Panel4, leaving Panel1 as it was.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Edit_type2 = 0 Then
            Skin_Panel2_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 1 Then
            Skin_Panel2_Text_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 2 Then
            Skin_Panel2_Button_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 3 Then
            Skin_Panel2_ButtonText_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 4 Then
            Skin_Panel2_DisconnectButton_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 5 Then
            Skin_Panel2_DisconnectButton_TextColor = PictureBox3.BackColor
        ElseIf Edit_type2 = 6 Then
            Skin_Panel3_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 7 Then
            Skin_Panel3_Text_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 8 Then
            Skin_Panel3_Button_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 9 Then
            Skin_Panel3_ButtonText_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 10 Then
            Skin_LibraryPanel_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 11 Then
            Skin_Treeview1_Background_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 12 Then
            Skin_Treeview1_Text_Color = PictureBox3.BackColor
        ElseIf Edit_type2 = 13 Then
            Skin_LibraryPanel_Text_Color = PictureBox3.BackColor
        End If
        Call ApplySkin()
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' Every preview click calls this first, so only the panels for the latest click stay visible.
    ''' </summary>
    Public Sub HideEditors()
        Panel1.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the skin information panel. The three boxes keep their text for the next save.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call HideEditors()
        Panel5.Visible = False
    End Sub

    Private Sub SkinInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SkinInformationToolStripMenuItem.Click
        Call HideEditors()
        Panel5.Visible = True
    End Sub

    ''' <summary>
    ''' Each channel is drawn from 0 to 254 and passed to the three-argument FromArgb, so every
    ''' color is opaque. Skin_LibraryPanel_Text_Color is not drawn and keeps its current value.
    ''' Nothing is written to disk until a skin file is saved.
    ''' </summary>
    Private Sub RandomColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomColorsToolStripMenuItem.Click
        Call HideEditors()
        Skin_Panel2_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel2_Text_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel2_Button_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel2_ButtonText_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel2_DisconnectButton_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel2_DisconnectButton_TextColor = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel3_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel3_Text_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel3_Button_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Panel3_ButtonText_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_LibraryPanel_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Treeview1_Background_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        Skin_Treeview1_Text_Color = Color.FromArgb(GetRandomNumber(0, 254), GetRandomNumber(0, 254), GetRandomNumber(0, 254))
        ApplySkin()
    End Sub

    ''' <summary>
    ''' Random.Next excludes its upper bound, so adding 1 makes High reachable, and the defaults
    ''' give 0 to 254 inclusive. A High equal to Integer.MaxValue would overflow the addition.
    ''' </summary>
    Function GetRandomNumber(Optional ByVal Low As Integer = 0, Optional ByVal High As Integer = 254) As Integer
        Return objRandom.Next(Low, High + 1)
    End Function

    ''' <summary>
    ''' Reads the six-character hex box two characters at a time, using Mid and Val with an &amp;H
    ''' prefix, so 0AFF00 becomes red 10, green 255 and blue 0. Two hex digits never exceed 255, so
    ''' each channel stays within FromArgb's range, and the result is opaque.
    ''' </summary>
    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        Dim Red = Val("&H" & Mid(TextBox8.Text, 1, 2))
        Dim Green = Val("&H" & Mid(TextBox8.Text, 3, 2))
        Dim Blue = Val("&H" & Mid(TextBox8.Text, 5, 2))

        PictureBox3.BackColor = Color.FromArgb(Red, Green, Blue)
    End Sub

    ''' <summary>
    ''' Uses the same parsing for the first editor. PictureBox1_BackColorChanged writes this box
    ''' last, and this handler then sets the swatch to the opaque color the digits describe.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged

        Dim Red = Val("&H" & Mid(TextBox9.Text, 1, 2))
        Dim Green = Val("&H" & Mid(TextBox9.Text, 3, 2))
        Dim Blue = Val("&H" & Mid(TextBox9.Text, 5, 2))

        PictureBox1.BackColor = Color.FromArgb(Red, Green, Blue)
    End Sub

    ''' <summary>
    ''' The library list opens both editors: code 10 for the panel background and code 13 for its
    ''' text color. Code 13 is set only here.
    ''' </summary>
    Private Sub references_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles references.MouseClick
        Call HideEditors()
        Panel1.Visible = True
        Call LoadTheOldColor(Skin_LibraryPanel_Color, 10)
        Panel4.Visible = True
        Call LoadTheOldColor2(Skin_LibraryPanel_Text_Color, 13)
    End Sub
End Class
