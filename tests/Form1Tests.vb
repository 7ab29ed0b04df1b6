''' <summary>
''' Drives Form1 as the program shows it, under Mono on Xvfb, with the stand-ins in stubs/bin on
''' PATH and a registry of its own (build.sh). Message boxes and Form3 are answered from a timer.
''' </summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class Form1Tests
    Private Const BinKey As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}"
    Private Const IconKey As String = BinKey & "\DefaultIcon"
    Private Const SoundKey As String = "AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current"
    ''' <summary>
    ''' The tests read dfull.ico, the toilets folder and toilet.chm from this folder, and expect the
    ''' registry to point at dticon.dll here.
    ''' </summary>
    Private Shared ReadOnly ProgramFolder As String = TestContext.CurrentContext.TestDirectory

    ' The keys that a Windows user already has, as the start command imports them.
    <SetUp>
    Public Sub ImportWindowsUserKeys()
        ' Four levels up from the test output folder is where the stubs folder holds
        ' windows-user.reg.
        Dim reg = Path.GetFullPath(Path.Combine(ProgramFolder, "..", "..", "..", "..", "stubs", "windows-user.reg"))
        ' The test waits for the import so that the icon, caption and sound keys exist before
        ' Form1 loads and the assertions read them.
        Process.Start("regedit", "/s """ & reg & """").WaitForExit()
    End Sub

    <Test>
    Public Sub Start_ShowsBarsCaptionPanelsBannerAndDisabledSound()
        Using form = ShowForm()
            Assert.That(form.Bar1.Visible And form.Bar2.Visible)
            Assert.That(form.TextBoxItem1.TextBox.Text, [Is].EqualTo("Toilet"))
            Assert.That(form.ExpandablePanel1.Visible And form.ExpandablePanel2.Visible And form.ExpandablePanel3.Visible)
            Assert.That(form.PictureBox3.Visible, "banner")
            Assert.That(form.PictureBox1.Image IsNot Nothing And form.PictureBox2.Image IsNot Nothing, "dfull.ico and dempty.ico")
            ' Or joins the three, so the check passes only when the sound button, ButtonItem7 and
            ' the sound combo box are all disabled.
            Assert.That(form.ButtonItem1.Enabled Or form.ButtonItem7.Enabled Or form.ComboBoxItem1.ComboBoxEx.Enabled, [Is].False, "sound")
        End Using
    End Sub

    <Test>
    Public Sub Load_ListsTheFirstFourStylesAndSkipsFilesWithoutExtension()
        Dim toilets = Path.Combine(ProgramFolder, "toilets")
        ' The real styles folder is moved aside and put back in Finally, so each test after this
        ' one sees the original files even if an assertion fails.
        Directory.Move(toilets, toilets & ".saved")
        Try
            Directory.CreateDirectory(toilets)
            File.WriteAllText(Path.Combine(toilets, "README"), "")
            For i = 1 To 3
                File.Copy(Path.Combine(ProgramFolder, "dfull.ico"), Path.Combine(toilets, "Style " & i & ".ico"))
            Next
            Using form = ShowForm()
                ' The README has no extension, so it must not be listed. EquivalentTo ignores the
                ' order of the three style names.
                Assert.That(form.lvwPathFiles.Items.Cast(Of ListViewItem).Select(Function(item) item.Text),
                            [Is].EquivalentTo({"Style 1.ico", "Style 2.ico", "Style 3.ico"}))
            End Using
            ' With Style 4 to Style 6 added there are six .ico files, and only four may be listed.
            For i = 4 To 6
                File.Copy(Path.Combine(ProgramFolder, "dfull.ico"), Path.Combine(toilets, "Style " & i & ".ico"))
            Next
            Using form = ShowForm()
                Assert.That(form.lvwPathFiles.Items.Count, [Is].EqualTo(4))
            End Using
        Finally
            Directory.Delete(toilets, True)
            Directory.Move(toilets & ".saved", toilets)
        End Try
    End Sub

    <Test>
    Public Sub Slots_TakeTheSelectedStyleFromTextDragsOnly()
        Using form = ShowForm()
            Dim full = form.PictureBox1.Image
            ' Index -1 selects nothing, so the drop must keep the image, and lastfullnum keeps 1,
            ' the value it has after Load.
            Drop(form, form.PictureBox1, -1)
            Assert.That(form.PictureBox1.Image, [Is].SameAs(full))
            Assert.That(desktoptoilet6.lastfullnum, [Is].EqualTo(1))

            Drop(form, form.PictureBox1, 2)
            Drop(form, form.PictureBox2, 3)
            ' Pixel (1, 1) of each slot is compared with the same pixel of the dropped style's
            ' file.
            Assert.That(ColourOf(form.PictureBox1.Image), [Is].EqualTo(StyleColour(form, 2)))
            Assert.That(ColourOf(form.PictureBox2.Image), [Is].EqualTo(StyleColour(form, 3)))
            Assert.That({desktoptoilet6.lastfullnum, desktoptoilet6.lastemptynum}, [Is].EqualTo({2, 3}))

            For Each slot In {form.PictureBox1, form.PictureBox2}
                ' Only text data is accepted. A file drop must give None even though the args
                ' start at Copy.
                Assert.That(DragEnter(slot, New DataObject(DataFormats.Text, "lvwPathFiles")), [Is].EqualTo(DragDropEffects.Copy))
                Assert.That(DragEnter(slot, New DataObject(DataFormats.FileDrop, {"x.ico"})), [Is].EqualTo(DragDropEffects.None))
            Next
        End Using
    End Sub

    <Test>
    Public Sub ApplyYes_WritesTheDroppedIconsAndCaptionAndLeavesTheSound()
        ' The sound is set before Apply, so the last assertion shows that Apply leaves it as it
        ' was.
        Registry.CurrentUser.OpenSubKey(SoundKey, True).SetValue("", "keep.wav")
        Using form = ShowForm()
            Drop(form, form.PictureBox1, 2)
            Drop(form, form.PictureBox2, 3)
            form.TextBoxItem1.TextBox.Text = "My Toilet"
            ' Answer must start its timer before Click, because Click returns only after the modal
            ' message box closes, and the timer's ticks run inside that box's message loop.
            Answer("Yes")
            Click(form, " Apply")
        End Using
        Dim dll = ProgramFolder & "\dticon.dll,"
        ' Style 3 went to the empty slot and style 2 to the full one, so Empty ends in ",3" and
        ' Full in ",2". The default value is expected to match Empty.
        Assert.That({Value(IconKey, ""), Value(IconKey, "Empty"), Value(IconKey, "Full")}, [Is].EqualTo({dll & "3", dll & "3", dll & "2"}))
        Assert.That(Value(BinKey, ""), [Is].EqualTo("My Toilet"))
        Assert.That(Value(SoundKey, ""), [Is].EqualTo("keep.wav"))
    End Sub

    <Test>
    Public Sub ApplyNo_ChangesNothing()
        Using form = ShowForm()
            form.TextBoxItem1.TextBox.Text = "My Toilet"
            Answer("No")
            Click(form, " Apply")
        End Using
        ' These are the values imported from windows-user.reg in SetUp, unchanged because the
        ' answer was No.
        Assert.That(Value(IconKey, "Full"), [Is].EqualTo("%SystemRoot%\System32\imageres.dll,-54"))
        Assert.That(Value(BinKey, ""), [Is].EqualTo("Recycle Bin"))
    End Sub

    <Test>
    Public Sub Apply_WithoutTheIconKey_SaysTheRegistryCouldNotBeAccessed()
        Registry.CurrentUser.DeleteSubKeyTree(IconKey)
        Dim messages As List(Of String)
        Using form = ShowForm()
            ' Yes confirms the apply and OK closes the error box, so the last recorded text is the
            ' error message.
            messages = Answer("Yes", "OK")
            Click(form, " Apply")
        End Using
        Assert.That(messages.Last(), [Is].EqualTo("The registry could not be accessed."))
    End Sub

    <Test>
    Public Sub UndoYes_BringsBackTheSystemIconsCaptionAndSilence()
        Using key = Registry.CurrentUser.OpenSubKey(IconKey, True)
            key.SetValue("Full", "x.dll,2")
            key.SetValue("Empty", "x.dll,3")
        End Using
        Registry.CurrentUser.OpenSubKey(BinKey, True).SetValue("", "My Toilet")
        Registry.CurrentUser.OpenSubKey(SoundKey, True).SetValue("", "flush1.wav")
        Using form = ShowForm()
            Answer("Yes")
            Click(form, " Undo")
        End Using
        Assert.That({Value(IconKey, "Empty"), Value(IconKey, "Full")},
                    [Is].EqualTo({"%SystemRoot%\System32\imageres.dll,-55", "%SystemRoot%\System32\imageres.dll,-54"}).After(5000, 100))
        Assert.That(Value(BinKey, ""), [Is].EqualTo("Recycle Bin"))
        Assert.That(Value(SoundKey, ""), [Is].EqualTo(""))
    End Sub

    <Test>
    Public Sub About_OpensForm3Modally()
        Dim answered As List(Of String)
        Using form = ShowForm()
            answered = Answer("OK")
            Click(form, " About")
        End Using
        ' The one answered window is recorded by its Name plus " modal", so this proves About
        ' opened Form3 with ShowDialog.
        Assert.That(answered, [Is].EqualTo({"Form3 modal"}))
    End Sub

    <Test>
    Public Sub Help_ProgramFolderHoldsTheHelpPage()
        Dim chm = File.ReadAllBytes(Path.Combine(ProgramFolder, "toilet.chm"))
        ' ITSF is the signature at the start of a compiled HTML Help file.
        Assert.That(Text.Encoding.ASCII.GetString(chm, 0, 4), [Is].EqualTo("ITSF"))
        Assert.That(Text.Encoding.ASCII.GetString(chm), Does.Contain("/toilet.html"))
        Using form = ShowForm()
            Assert.That(Sub() Click(form, " Help"), Throws.Nothing, "no viewer here: the error is skipped")
        End Using
    End Sub

    <Test>
    Public Sub Banner_ReleaseSkipsTheMissingBrowser()
        Using form = ShowForm()
            ' Reflection calls the protected OnMouseUp, which raises the banner's MouseUp handlers
            ' without a real mouse.
            Dim raise = GetType(Control).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance)
            Assert.That(Sub() raise.Invoke(form.PictureBox3, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)}), Throws.Nothing)
        End Using
    End Sub

    Private Shared Function ShowForm() As desktoptoilet6.Form1
        Dim form As New desktoptoilet6.Form1()
        form.Show()
        ' DoEvents handles the window messages queued by Show before the test reads the form.
        Application.DoEvents()
        Return form
    End Function

    Private Shared Sub Click(form As desktoptoilet6.Form1, text As String)
        ' Single throws unless exactly one Bar2 button has this text. The captions start with a
        ' space, as in " Apply".
        form.Bar2.Controls.OfType(Of Button)().Single(Function(button) button.Text = text).PerformClick()
    End Sub

    ' Selects the list item at index (none for -1) and drops the list's drag text onto the slot.
    Private Shared Sub Drop(form As desktoptoilet6.Form1, slot As PictureBox, index As Integer)
        form.lvwPathFiles.SelectedItems.Clear()
        If index >= 0 Then form.lvwPathFiles.Items(index).Selected = True
        Dim args As New DragEventArgs(New DataObject(DataFormats.Text, "lvwPathFiles"), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        ' Calling the protected OnDragDrop raises the slot's DragDrop handlers directly, so no
        ' real drag and drop loop is needed.
        GetType(Control).GetMethod("OnDragDrop", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slot, {args})
    End Sub

    Private Shared Function DragEnter(slot As PictureBox, data As DataObject) As DragDropEffects
        Dim args As New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragEnter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(slot, {args})
        ' The args start with Effect set to Copy, so the result stays Copy unless the DragEnter
        ' handler sets another effect.
        Return args.Effect
    End Function

    Private Shared Function ColourOf(image As Image) As Color
        Return DirectCast(image, Bitmap).GetPixel(1, 1)
    End Function

    Private Shared Function StyleColour(form As desktoptoilet6.Form1, index As Integer) As Color
        Using style = Image.FromFile(Path.Combine(ProgramFolder, "toilets", form.lvwPathFiles.Items(index).Text))
            ' The colour is read before Using disposes the image. Color is a value, so it outlives
            ' the image.
            Return ColourOf(style)
        End Using
    End Function

    Private Shared Function Value(key As String, name As String) As Object
        Using opened = Registry.CurrentUser.OpenSubKey(key)
            Return opened.GetValue(name)
        End Using
    End Function

    ''' <summary>
    ''' Answers the next modal windows, one reply each, by clicking the button with the reply's text.
    ''' Keeps what each said: a message box's text, or another form's type and whether it is modal.
    ''' </summary>
    Private Shared Function Answer(ParamArray replies As String()) As List(Of String)
        Dim answered As New List(Of Form)
        Dim said As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' The timer runs on the UI thread. Each tick takes the first visible open form
                ' that is not Form1 and has not been answered yet.
                Dim window = Application.OpenForms.Cast(Of Form)().FirstOrDefault(
                    Function(open) TypeOf open IsNot desktoptoilet6.Form1 AndAlso open.Visible AndAlso Not answered.Contains(open))
                If window Is Nothing Then Return
                answered.Add(window)
                ' The timer is disposed when the last reply is taken, so no later window is
                ' clicked.
                If answered.Count = replies.Length Then timer.Dispose()
                ' A form with a non-public msgbox_text field is treated as a message box and its
                ' text is recorded. Any other form gives its Name, plus " modal" when shown
                ' modally.
                Dim text = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                said.Add(If(text IsNot Nothing, CStr(text.GetValue(window)), window.Name & If(window.Modal, " modal", "")))
                ' Replies pair with windows in the order they appear. Single throws inside the
                ' tick if no button has the reply's text.
                window.Controls.OfType(Of Button)().Single(Function(button) button.Text = replies(answered.Count - 1)).PerformClick()
            End Sub
        timer.Start()
        ' The list fills as windows are answered, so callers read it after the Click that opened
        ' them returns.
        Return said
    End Function
End Class
