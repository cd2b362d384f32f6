<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own Form1 as a user does: menu items, buttons and boxes, and the events
''' that its Handles clauses listen to. Modal dialogs are answered as a user would answer them.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private Const Hidden As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
    Private ReadOnly Form As New Form1()
    ''' <summary>
    ''' Each test instance gets its own randomly named folder under the temp path, and Dispose
    ''' deletes it along with every skin file written there.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' A WinForms timer polls every 50 ms. A modal dialog pumps its own message loop, so Tick still
    ''' fires while ShowDialog or MsgBox blocks the test, and that is how AnswerDialogs gets to run.
    ''' </summary>
    Private ReadOnly Answerer As New Timer With {.Interval = 50}
    ''' <summary>The dialogs answered so far, by type: DialogForm for a file dialog, MessageBoxForm for MsgBox.</summary>
    Private ReadOnly Answered As New List(Of String)
    ''' <summary>What the user types as the file name in a file dialog.</summary>
    Private FileName As String

    ''' <summary>
    ''' The handler is attached and the timer started before any test acts, so no dialog can open
    ''' unanswered. Showing the form matters because a panel reports Visible as true only while its
    ''' parent form is visible.
    ''' </summary>
    Public Sub New()
        AddHandler Answerer.Tick, AddressOf AnswerDialogs
        Answerer.Start()
        Form.Show()
    End Sub

    ''' <summary>
    ''' The timer goes first so that no late Tick walks the open forms while Form is being disposed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Answerer.Dispose()
        Form.Dispose()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Types FileName into an open file dialog, then presses the accept button of each dialog shown.</summary>
    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        ' Forms are snapshotted with ToList because pressing accept closes the dialog and changes
        ' OpenForms mid-loop. Every Form1 is excluded, including the second window opened in the
        ' Start test, so only dialogs are answered.
        For Each dialog In Application.OpenForms.Cast(Of Form)().Where(Function(d) Not TypeOf d Is Form1 AndAlso d.Visible).ToList()
            Answered.Add(dialog.GetType().Name)
            ' Only editable combo boxes (DropDown style) receive FileName, which is where a file
            ' dialog takes the typed name. Message boxes have none and are just accepted.
            For Each box In dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                box.Text = FileName
            Next
            CType(dialog.AcceptButton, Button).PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Designer controls are reached by name as non-public instance properties of Form1 and cast to
    ''' the caller's type.
    ''' </summary>
    Private Function Part(Of T)(name As String) As T
        Return CType(GetType(Form1).GetProperty(name, Hidden).GetValue(Form), T)
    End Function

    ''' <summary>Clicks a menu item, or a control as the mouse does, raising its Click and MouseClick.</summary>
    Private Sub ClickOn(name As String)
        ' Tool strip items use their own PerformClick. Other controls get the protected OnClick
        ' and then OnMouseClick, so both Click and MouseClick handlers run as for a real left
        ' click at (5, 5) with no wheel delta.
        Dim target = GetType(Form1).GetProperty(name, Hidden).GetValue(Form)
        If TypeOf target Is ToolStripItem Then
            CType(target, ToolStripItem).PerformClick()
        Else
            GetType(Control).GetMethod("OnClick", Hidden).Invoke(target, {EventArgs.Empty})
            GetType(Control).GetMethod("OnMouseClick", Hidden).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        End If
    End Sub

    ''' <summary>
    ''' Assigning Text raises TextChanged, which is what drives the form's entry handlers.
    ''' </summary>
    Private Sub Type(box As String, text As String)
        Part(Of TextBox)(box).Text = text
    End Sub

    ''' <summary>
    ''' Assigning Value raises only ValueChanged, so OnScroll is invoked as well to reach handlers
    ''' that listen to Scroll as a drag would.
    ''' </summary>
    Private Sub Slide(bar As String, value As Integer)
        Part(Of TrackBar)(bar).Value = value
        GetType(TrackBar).GetMethod("OnScroll", Hidden).Invoke(Part(Of TrackBar)(bar), {EventArgs.Empty})
    End Sub

    Private Function Texts(ParamArray boxes As String()) As String()
        Return boxes.Select(Function(b) Part(Of TextBox)(b).Text).ToArray()
    End Function

    Private Function Values(ParamArray bars As String()) As Integer()
        Return bars.Select(Function(b) Part(Of TrackBar)(b).Value).ToArray()
    End Function

    ''' <summary>
    ''' Colours are compared as ARGB integers because Color equality also compares whether a colour
    ''' is named, so SteelBlue and the same value read back from a number would differ.
    ''' </summary>
    Private Function Argb(name As String) As Integer
        Return CType(GetType(Form1).GetField(name).GetValue(Form), Color).ToArgb()
    End Function

    ''' <summary>
    ''' Collects every public Color field of Form1, used as a before-and-after snapshot of the whole
    ''' skin.
    ''' </summary>
    Private Function SkinColours() As Integer()
        Return GetType(Form1).GetFields().Where(Function(f) f.FieldType Is GetType(Color)).Select(Function(f) Argb(f.Name)).ToArray()
    End Function

    ''' <summary>
    ''' Settings are inserted raw, so callers escape XML themselves, as with &amp;amp; below.
    ''' </summary>
    Private Function WriteSkin(name As String, settings As String) As String
        Dim file = Path.Combine(Folder, name)
        IO.File.WriteAllText(file, "<skin><settings>" & settings & "</settings></skin>")
        Return file
    End Function

    <Fact>
    Public Sub Start_OpensTheWindowRegistersEsfAndSeedsTheSkinFromTheDesigner()
        ' The association key is removed first so the assertions observe a registration made by
        ' this start.
        Registry.ClassesRoot.DeleteSubKeyTree(".esf", False)
        Dim window As Form1 = Nothing
        ' Main is invoked synchronously on this thread. This one-shot timer fires inside it, finds
        ' the new Form1 (not the fixture's Form), and closes it so the Invoke returns.
        Dim starter As New Timer With {.Interval = 50}
        AddHandler starter.Tick, Sub()
                                     starter.Dispose()
                                     window = Application.OpenForms.OfType(Of Form1)().Single(Function(f) f IsNot Form AndAlso Not f.IsDisposed)
                                     window.Close()
                                 End Sub
        starter.Start()
        GetType(Form1).GetMethod("Main", BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)

        Assert.Equal("Entity Skin Editor", window.Text)
        Assert.Equal("EntitySkinEditor", Registry.ClassesRoot.OpenSubKey(".esf").GetValue(""))
        ' The open command must end with the shell's %1 placeholder so the opened file's path is
        ' passed on.
        Assert.EndsWith(" %1", Registry.ClassesRoot.OpenSubKey("EntitySkinEditor\shell\open\command").GetValue(""))
        Assert.Equal(Color.SteelBlue, window.Skin_Panel2_Color)
        Assert.Equal(Color.OrangeRed, window.Skin_Panel2_DisconnectButton_Color)
        Assert.Equal(Color.CornflowerBlue, window.Skin_Panel2_Button_Color)
        Assert.Equal(Color.WhiteSmoke, window.Skin_Panel3_Color)
    End Sub

    ''' <summary>
    ''' Unix libc call that changes the process's effective user id.
    ''' </summary>
    <DllImport("libc")>
    Private Shared Function seteuid(uid As Integer) As Integer
    End Function

    <Fact>
    Public Sub Start_WithoutTheRightToRegister_StillSeedsTheSkin()
        ' Only the ProgId key is removed, so the assertion below shows whether Show managed to
        ' recreate it.
        Registry.ClassesRoot.DeleteSubKeyTree("EntitySkinEditor", False)
        Using window As New Form1()
            ' Asserting 0 confirms the switch actually happened, so a missing key means writing
            ' was refused rather than skipped. The Finally restores uid 0 even if Show throws,
            ' keeping later tests' registry access intact.
            Assert.Equal(0, seteuid(65534))
            Try
                window.Show()
            Finally
                seteuid(0)
            End Try
            Assert.Null(Registry.ClassesRoot.OpenSubKey("EntitySkinEditor"))
            Assert.Equal(Color.SteelBlue, window.Skin_Panel2_Color)
        End Using
    End Sub

    <Fact>
    Public Sub OpenSkinFile_AppliesEachSkinsColoursAndInformation()
        ' &amp; must come back as a plain & in TextBox5. Colours are signed ARGB: -65536 is
        ' 0xFFFF0000 (opaque red) and -16711936 is 0xFF00FF00.
        FileName = WriteSkin("red one.esf", "<Skin_Name>Red &amp; Co</Skin_Name><Skin_Author>Ann</Skin_Author><Skin_Version>1</Skin_Version>" &
                             "<Skin_Panel2_Color>-65536</Skin_Panel2_Color><Skin_Treeview1_Text_Color>-16711936</Skin_Treeview1_Text_Color>")
        ClickOn("OpenSkinFileToolStripMenuItem")
        Assert.Equal({"Red & Co", "Ann", "1"}, Texts("TextBox5", "TextBox6", "TextBox7"))
        Assert.Equal(-65536, Part(Of Panel)("panel2").BackColor.ToArgb())
        Assert.Equal(-16711936, Part(Of TreeView)("treeView1").ForeColor.ToArgb())

        ' A second open must overwrite the first: -16776961 is 0xFF0000FF. The
        ' Skin_Panel3_Button_Color value -256 (0xFFFFFF00) lands on loadMetaButton.
        FileName = WriteSkin("blue.esf", "<Skin_Name>Blue</Skin_Name><Skin_Author>Bo</Skin_Author><Skin_Version>2</Skin_Version>" &
                             "<Skin_Panel2_Color>-16776961</Skin_Panel2_Color><Skin_Panel3_Button_Color>-256</Skin_Panel3_Button_Color>")
        ClickOn("OpenSkinFileToolStripMenuItem")
        Assert.Equal({"Blue", "Bo", "2"}, Texts("TextBox5", "TextBox6", "TextBox7"))
        Assert.Equal(-16776961, Part(Of Panel)("panel2").BackColor.ToArgb())
        Assert.Equal(-256, Part(Of Button)("loadMetaButton").BackColor.ToArgb())
    End Sub

    <Fact>
    Public Sub OpenSkinFile_KeepsAMissingOrNonNumberFieldAndAppliesTheRest()
        ' "blue" is not a number, so Skin_Panel3_Color keeps its designer WhiteSmoke. The absent
        ' Skin_Panel2_Color keeps SteelBlue, while the valid text colour still reaches label6.
        FileName = WriteSkin("half.esf", "<Skin_Panel3_Color>blue</Skin_Panel3_Color><Skin_Panel2_Text_Color>-65536</Skin_Panel2_Text_Color>")
        ClickOn("OpenSkinFileToolStripMenuItem")
        Assert.Equal(Color.SteelBlue, Form.Skin_Panel2_Color)
        Assert.Equal(Color.WhiteSmoke, Form.Skin_Panel3_Color)
        Assert.Equal(-65536, Part(Of Label)("label6").ForeColor.ToArgb())
    End Sub

    <Fact>
    Public Sub SaveSkinFile_WritesASkinThatOpensToTheSameColoursAndText()
        ' Randomizing first makes the saved file differ from the defaults. The texts carry &, <,
        ' >, double quotes and an apostrophe to prove the writer escapes them and the reader
        ' restores them.
        ClickOn("RandomColorsToolStripMenuItem")
        Dim saved = SkinColours()
        Type("TextBox5", "Mine & <yours>")
        Type("TextBox6", "Ann ""A"" O'Neil")
        Type("TextBox7", "1.0")
        FileName = Path.Combine(Folder, "saved.esf")
        ClickOn("SaveSkinFileToolStripMenuItem")
        ' A save must show exactly one file dialog and then one message box, in that order.
        Assert.Equal({"DialogForm", "MessageBoxForm"}, Answered)

        ' Everything is changed again so the reopen must restore it. FileName still names
        ' saved.esf, so the open dialog picks that file.
        ClickOn("RandomColorsToolStripMenuItem")
        Type("TextBox5", "other")
        ClickOn("OpenSkinFileToolStripMenuItem")
        Assert.Equal(saved, SkinColours())
        Assert.Equal({"Mine & <yours>", "Ann ""A"" O'Neil", "1.0"}, Texts("TextBox5", "TextBox6", "TextBox7"))
    End Sub

    <Fact>
    Public Sub SaveSkinFile_WithAnEmptyInformationBox_AsksForItAndWritesNothing()
        ' TextBox7 is left untouched, so the save asks for it with a message box and Panel5
        ' instead of showing a file dialog.
        Type("TextBox5", "Mine")
        Type("TextBox6", "Ann")
        FileName = Path.Combine(Folder, "unsaved.esf")
        ClickOn("SaveSkinFileToolStripMenuItem")
        Assert.Equal({"MessageBoxForm"}, Answered)
        Assert.True(Part(Of Panel)("Panel5").Visible)
        Assert.False(File.Exists(FileName))
    End Sub

    <Fact>
    Public Sub SkinInformation_OpensThePanelAndCloseHidesIt()
        ClickOn("SkinInformationToolStripMenuItem")
        Assert.True(Part(Of Panel)("Panel5").Visible)
        ClickOn("Button4")
        Assert.False(Part(Of Panel)("Panel5").Visible)
    End Sub

    <Fact>
    Public Sub RandomColors_ChangesAndAppliesEveryColourButTheLibraryText()
        Dim before = SkinColours()
        Dim libraryText = Form.Skin_LibraryPanel_Text_Color
        ClickOn("RandomColorsToolStripMenuItem")
        Assert.Equal(libraryText, Form.Skin_LibraryPanel_Text_Color)
        ' Exactly one colour field, the library text colour checked above, is left unchanged by
        ' the randomizer.
        Assert.Equal(before.Length - 1, before.Zip(SkinColours(), Function(a, b) a <> b).Count(Function(changed) changed))
        Assert.Equal(Form.Skin_Panel2_Color, Part(Of Panel)("panel2").BackColor)
        Assert.Equal(Form.Skin_Panel3_ButtonText_Color, Part(Of Button)("saveMetaButton").ForeColor)
        Assert.Equal(Form.Skin_Treeview1_Text_Color, Part(Of TreeView)("treeView1").ForeColor)
    End Sub

    ''' <summary>
    ''' Panel1 edits a part's colour and Panel4 a button's or the tree's text colour. Each box lists the
    ''' editor's ARGB, red, green, blue and hex boxes, then its red, green and blue sliders.
    ''' </summary>
    <Theory>
    <InlineData("panel2", "BackColor", "Panel1", "TextBox1 TextBox2 TextBox3 TextBox4 TextBox9 TrackBar1 TrackBar2 TrackBar3",
                "PictureBox1", "Button2", "Skin_Panel2_Color", "-12156236 70 130 180 4682B4")>
    <InlineData("buttDisconnect", "ForeColor", "Panel4", "TextBox11 TextBox12 TextBox13 TextBox14 TextBox8 TrackBar6 TrackBar5 TrackBar4",
                "PictureBox3", "Button3", "Skin_Panel2_DisconnectButton_TextColor", "-16777216 0 0 0 000000")>
    Public Sub ColourEditors_LoadTheClickedPartTakeEachEntryAndApplyIt(clicked As String, colour As String, editor As String, boxes As String,
                                                                      swatchName As String, apply As String, field As String, loaded As String)
        ' The first five names are the ARGB, red, green, blue and hex boxes, and the last three
        ' are the sliders. SteelBlue loads as -12156236 = 0xFF4682B4, giving 70, 130, 180 and hex
        ' 4682B4.
        Dim box = boxes.Split(" "c)
        ClickOn(clicked)
        Assert.True(Part(Of Panel)(editor).Visible)
        Assert.Equal(loaded.Split(" "c), Texts(box.Take(5).ToArray()))
        Assert.Equal(loaded.Split(" "c).Skip(1).Take(3).Select(AddressOf Integer.Parse), Values(box.Skip(5).ToArray()))
        Dim swatch = Part(Of PictureBox)(swatchName)
        ' -14774017 is 0xFF1E90FF, so the swatch shows 30, 144, 255.
        Type(box(0), "-14774017")
        Assert.Equal(Color.FromArgb(30, 144, 255), swatch.BackColor)
        Type(box(1), "10")
        Type(box(2), "20")
        Type(box(3), "30")
        Assert.Equal(Color.FromArgb(10, 20, 30), swatch.BackColor)
        ' 300 is outside a channel's 0–255 range and 4294967296 overflows Integer, so both entries
        ' are ignored and the swatch keeps 10, 20, 30.
        Type(box(2), "300")
        Type(box(0), "4294967296")
        Assert.Equal(Color.FromArgb(10, 20, 30), swatch.BackColor)
        ' The hex digits split into pairs: C8, 64 and 32 become 200, 100 and 50.
        Type(box(4), "C86432")
        Assert.Equal(Color.FromArgb(200, 100, 50), swatch.BackColor)
        Slide(box(5), 1)
        Slide(box(6), 2)
        Slide(box(7), 3)
        Assert.Equal(Color.FromArgb(1, 2, 3), swatch.BackColor)

        ClickOn(apply)
        Assert.Equal(Color.FromArgb(1, 2, 3).ToArgb(), Argb(field))
        ' CallByName reads BackColor or ForeColor, whichever the clicked part uses, to show the
        ' colour was applied to the control itself.
        Assert.Equal(Color.FromArgb(1, 2, 3), CallByName(Part(Of Control)(clicked), colour, CallType.Get))
        Assert.False(Part(Of Panel)(editor).Visible)
    End Sub

    <Fact>
    Public Sub HexEntries_FillMissingChannelsWithZero()
        ' The hex text is read in pairs from the left: "1E" gives 30 and "9" gives 9, and blue has
        ' no digits, so it becomes 0.
        Type("TextBox9", "1E9")
        Assert.Equal(Color.FromArgb(30, 9, 0), Part(Of PictureBox)("PictureBox1").BackColor)
        Type("TextBox8", "1E9")
        Assert.Equal(Color.FromArgb(30, 9, 0), Part(Of PictureBox)("PictureBox3").BackColor)
    End Sub

    <Theory>
    <InlineData("panel2", "Skin_Panel2_Color", Nothing)>
    <InlineData("label6", "Skin_Panel2_Text_Color", Nothing)>
    <InlineData("signMapButton", "Skin_Panel2_Button_Color", "Skin_Panel2_ButtonText_Color")>
    <InlineData("buttDisconnect", "Skin_Panel2_DisconnectButton_Color", "Skin_Panel2_DisconnectButton_TextColor")>
    <InlineData("panel3", "Skin_Panel3_Color", Nothing)>
    <InlineData("label2", "Skin_Panel3_Text_Color", Nothing)>
    <InlineData("saveMetaButton", "Skin_Panel3_Button_Color", "Skin_Panel3_ButtonText_Color")>
    <InlineData("references", "Skin_LibraryPanel_Color", "Skin_LibraryPanel_Text_Color")>
    <InlineData("treeView1", "Skin_Treeview1_Background_Color", "Skin_Treeview1_Text_Color")>
    Public Sub ApplyButtons_WriteTheSkinFieldOfTheClickedPart(clicked As String, colourField As String, textField As String)
        ' Each click opens the editor for that part, and Button2 must write the hex entry into
        ' that part's colour field. Parts with a text colour are checked again through TextBox8
        ' and Button3.
        ClickOn(clicked)
        Type("TextBox9", "123456")
        ClickOn("Button2")
        Assert.Equal(Color.FromArgb(&H12, &H34, &H56).ToArgb(), Argb(colourField))
        If textField Is Nothing Then Return
        Type("TextBox8", "654321")
        ClickOn("Button3")
        Assert.Equal(Color.FromArgb(&H65, &H43, &H21).ToArgb(), Argb(textField))
    End Sub

    <Fact>
    Public Sub PanelThreeCheckBoxes_SwallowTheDesignersEventThenOpenTheTextColourEditorAndStayAsTheyWere()
        ' The ready flag must already be set after Show, or the designer's own CheckedChanged
        ' would open the editor. Panel1 is asserted hidden first so its opening comes from the
        ' click.
        Assert.True(Form.checkBoxesReady)
        Assert.False(Part(Of Panel)("Panel1").Visible)
        ClickOn("recursiveCheckBox")
        Assert.False(Part(Of CheckBox)("recursiveCheckBox").Checked)
        Assert.True(Part(Of Panel)("Panel1").Visible)
        ' The editor opens loaded with Panel3's text colour, compared as ARGB, and the click
        ' leaves the checkbox's checked state where it was.
        Assert.Equal(Form.Skin_Panel3_Text_Color.ToArgb(), Part(Of PictureBox)("PictureBox1").BackColor.ToArgb())
        ClickOn("scanbspwithifp")
        Assert.True(Part(Of CheckBox)("scanbspwithifp").Checked)
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        ' Exit must dispose the form, not just hide it.
        ClickOn("ExitToolStripMenuItem")
        Assert.True(Form.IsDisposed)
    End Sub
End Class
