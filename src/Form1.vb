Imports System.IO
Imports Microsoft.Win32

Public Class Form1
    ''' <summary>
    ''' Load fills the style list from the toilets folder beside the executable, sets up the caption
    ''' and sound controls, shows the default full and empty pictures and positions the panels.
    ''' Under On Error Resume Next any failing line, such as a missing folder or icon file, is
    ''' skipped and the next one runs.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next

        ' registered is set to zero here, so every test of it below takes the unregistered branch:
        ' the banner shows, the list stops at four entries and the sound controls are disabled.
        registered = 0
        If registered = 0 Then PictureBox3.Visible = True

        ' mainpath is shared with the drop, Apply, Undo, help and sound handlers, which all build
        ' file paths from it.
        mainpath = My.Application.Info.DirectoryPath
        Dim directoryInfo As New DirectoryInfo(mainpath & "\toilets")

        Dim fileinfo As FileInfo
        Dim strfile As String
        Dim iconindex As Int32

        ' A file's position among the added items becomes its list index, and Apply later writes
        ' that index as the icon number in dticon.dll. The order GetFiles returns therefore
        ' decides which icon number each style maps to.
        For Each fileinfo In directoryInfo.GetFiles()

            'skip files that have no extension
            If fileinfo.Extension = String.Empty Then Continue For

            strfile = mainpath & "\" & fileinfo.Name
            ' The second argument is taken as an image key; setting ImageIndex on the next line
            ' picks the picture by position instead.
            lvwPathFiles.Items.Add(fileinfo.Name, strfile)
            ' iconindex counts only added items from zero, so it addresses the item just added
            ' even when files without an extension were skipped. For example, the third added file
            ' gets index 2 and image 2.
            lvwPathFiles.Items.Item(iconindex).ImageIndex = iconindex
            iconindex += 1

            ' With registered at zero the loop ends after four items, so a folder of ten icon
            ' files lists only the first four.
            If iconindex = 4 And registered = 0 Then Exit For
        Next

        SetListviewIconSpacing(Me.lvwPathFiles, 86, 86)

        ' Without AllowDrop the DragEnter and DragDrop handlers below would never fire for the two
        ' slots.
        PictureBox1.AllowDrop = True
        PictureBox2.AllowDrop = True

        TextBoxItem1.TextBox.Text = "Toilet"
        TextBoxItem1.TextBox.BackColor = Color.WhiteSmoke
        TextBoxItem1.TextBox.ForeColor = Color.Black

        ' Unregistered users get the sound combo fixed at " None" and both the stop and play
        ' buttons disabled. Apply also skips writing the sound in that case.
        If registered = 0 Then
            LabelItem5.Enabled = False
            ComboBoxItem1.ComboBoxEx.Text = " None"
            ComboBoxItem1.ComboBoxEx.Enabled = False
            ButtonItem1.Enabled = False
            ButtonItem7.Enabled = False
        Else
            ComboBoxItem1.ComboBoxEx.Text = " Flush 1"
        End If

        ComboBoxItem1.ComboBoxEx.BackColor = Color.WhiteSmoke
        ComboBoxItem1.ComboBoxEx.ForeColor = Color.Black

        ' dfull.ico and dempty.ico in the program folder are shown until a style is dropped onto a
        ' slot.
        PictureBox1.Image = Image.FromFile(Path.Combine(mainpath, "dfull.ico"))
        PictureBox2.Image = Image.FromFile(Path.Combine(mainpath, "dempty.ico"))

        ' These are the icon numbers Apply writes if nothing has been dropped: 0 for empty and 1
        ' for full.
        lastemptynum = 0
        lastfullnum = 1

        ' With the designer sizes, (456 - 43 - 378) / 2 + 43 = 60.5, which converts to 60 for Top.
        ' The full panel then sits at 60 + 16 + 90 = 166, below the empty one.
        ExpandablePanel3.Top = (Bar1.Top - Bar2.Height - ExpandablePanel3.Height) / 2 + Bar2.Height
        ExpandablePanel1.Top = ExpandablePanel3.Top
        ExpandablePanel2.Top = ExpandablePanel1.Top + 10 + 6 + ExpandablePanel1.Height
    End Sub

    ''' <summary>
    ''' The drop ignores the dragged data and reads the list selection instead. MultiSelect is
    ''' False, so at most one item supplies the file name and its index. With nothing selected,
    ''' selitem stays empty and the slot is left unchanged.
    ''' </summary>
    Private Sub PictureBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragDrop
        On Error Resume Next

        Dim selitem As String = ""
        If lvwPathFiles.SelectedItems.Count > 0 Then
            Dim current As ListViewItem
            For Each current In lvwPathFiles.SelectedItems
                selitem = current.Text
                lastfullnum = current.Index
            Next
        End If

        If selitem = "" Then
            Exit Sub
        Else
            ' The picture is loaded from the toilets subfolder, while lastfullnum keeps the list
            ' index that Apply writes as the Full icon number.
            PictureBox1.Image = Image.FromFile(Path.Combine(mainpath, "toilets", selitem))
            lastfull = selitem
        End If
    End Sub

    ''' <summary>
    ''' Only text data is accepted, which is what the list's ItemDrag supplies. Other data, such as
    ''' files dragged from Explorer, gets no drop effect and never reaches DragDrop.
    ''' </summary>
    Private Sub PictureBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox1.DragEnter
        On Error Resume Next

        'Make sure that the file is being filtered by drag and drop and is allowed:
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the Full slot's drop, but records lastemptynum and lastempty for the Empty icon.
    ''' </summary>
    Private Sub PictureBox2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox2.DragDrop
        On Error Resume Next

        Dim selitem As String = ""
        If lvwPathFiles.SelectedItems.Count > 0 Then
            Dim current As ListViewItem
            For Each current In lvwPathFiles.SelectedItems
                selitem = current.Text
                lastemptynum = current.Index
            Next
        End If

        If selitem = "" Then
            Exit Sub
        Else
            PictureBox2.Image = Image.FromFile(Path.Combine(mainpath, "toilets", selitem))
            lastempty = selitem
        End If
    End Sub

    Private Sub PictureBox2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBox2.DragEnter
        On Error Resume Next

        'Make sure that the file is being filtered by drag and drop and is allowed:
        If e.Data.GetDataPresent(DataFormats.Text) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Apply asks for confirmation and writes the icon values and caption under HKCU, plus the
    ''' sound when registered. It then starts n.exe with shellrefresh, opens the bin window
    ''' minimized and closes it once found by caption.
    ''' </summary>
    Private Sub ButtonItem3_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Dim result As MsgBoxResult = MsgBox("This command will set the Recycle Bin icon and caption to your choices." & vbCr & vbCr & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Toilet")
        Application.DoEvents()

        If result = Microsoft.VisualBasic.MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim regkey As RegistryKey
            ' OpenSubKey returns Nothing when the key is absent. SetValue then throws, and the
            ' Catch reports it.
            regkey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon", True) 'False = read only
            ' Each value is a module path plus an icon index. For example, mainpath C:\T with
            ' lastemptynum 2 gives "C:\T\dticon.dll,2". The default value matches Empty.
            regkey.SetValue("", mainpath & "\dticon.dll," + Format(lastemptynum, "0"))
            regkey.SetValue("Empty", mainpath & "\dticon.dll," + Format(lastemptynum, "0"))
            regkey.SetValue("Full", mainpath & "\dticon.dll," + Format(lastfullnum, "0"))

            regkey.Close()

            Dim regkey1 As RegistryKey
            regkey1 = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}", True) 'False = read only
            regkey1.SetValue("", TextBoxItem1.TextBox.Text)

            regkey1.Close()

            If registered <> 0 Then
                Dim selflush As String = ""
                ' The indexes follow the combo's six items in designer order. Index 0 and no
                ' selection both leave selflush empty, which clears the sound.
                If ComboBoxItem1.ComboBoxEx.SelectedIndex = 0 Then selflush = ""
                If ComboBoxItem1.ComboBoxEx.SelectedIndex = 1 Then selflush = mainpath & "\flush1.wav"
                If ComboBoxItem1.ComboBoxEx.SelectedIndex = 2 Then selflush = mainpath & "\flush2.wav"
                If ComboBoxItem1.ComboBoxEx.SelectedIndex = 3 Then selflush = mainpath & "\flush3.wav"
                If ComboBoxItem1.ComboBoxEx.SelectedIndex = 4 Then selflush = mainpath & "\fart.wav"
                If ComboBoxItem1.ComboBoxEx.SelectedIndex = 5 Then selflush = mainpath & "\pee.wav"

                Dim regkey3 As RegistryKey = Registry.CurrentUser.OpenSubKey("AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current", True)
                regkey3.SetValue("", selflush)
                regkey3.Close()
            End If
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("The registry could not be accessed.", MsgBoxStyle.Critical, Title:="Toilet")
            Exit Sub
        End Try
        Application.DoEvents()

        Dim p As New Process
        p.StartInfo.UseShellExecute = True
        p.StartInfo.Arguments = "shellrefresh"
        p.StartInfo.FileName = mainpath & "\n.exe"
        ' n.exe is started and not waited on, so the window search below may begin before it
        ' finishes.
        p.Start()

        Application.DoEvents()

        Dim p4 As New Process
        p4.StartInfo.UseShellExecute = True
        p4.StartInfo.Arguments = "/n, ::{645FF040-5081-101B-9F08-00AA002F954E}"
        p4.StartInfo.FileName = "explorer.exe"
        p4.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
        p4.Start()

        Application.DoEvents()

        Dim hwndt As IntPtr
        Dim caption As String
        Dim startimer As Long

        caption = TextBoxItem1.Text
        ' The timeout uses Date.Now.Second (0 to 59). Starting at second 10, the loop ends when
        ' the second reaches 14. Starting at 57, it ends at second 0, when the minute rolls over.
        startimer = Date.Now.Second

        Do
            ' FindWindow matches a top-level window of class CabinetWClass whose title equals the
            ' caption exactly. Once found, the message is sent to it and the loop stops.
            hwndt = FindWindow("CabinetWClass", caption)
            If hwndt <> 0 Then
                SendMessage(hwndt, &H112, &HF060, 0)
                Exit Do
            End If

            If Date.Now.Second >= startimer + 4 Or Date.Now.Second < startimer Then Exit Do

            ' DoEvents keeps the form responsive while the loop polls.
            Application.DoEvents()
        Loop

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Undo asks for confirmation, then silently imports currentuser.reg, resets the caption to
    ''' "Recycle Bin" and clears the emptying sound. It waits, refreshes, then opens the bin window
    ''' and closes it, matching the caption loaded from shell32.dll.
    ''' </summary>
    Private Sub ButtonItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        Dim result As MsgBoxResult = MsgBox("This command will set the Recycle Bin icon and caption to the system default." & vbCr & vbCr & "Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question, "Toilet")
        Application.DoEvents()

        If result = Microsoft.VisualBasic.MsgBoxResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim p As New Process
            p.StartInfo.UseShellExecute = True
            ' /s makes regedit import without its confirmation prompt. The caption write below
            ' runs without waiting for the import to finish.
            p.StartInfo.Arguments = "/s " & Chr(34) & mainpath & "\currentuser.reg" & Chr(34)
            p.StartInfo.FileName = "regedit"
            p.Start()

            Dim regkey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\CLSID\{645FF040-5081-101B-9F08-00AA002F954E}", True)
            regkey.SetValue("", "Recycle Bin")
            regkey.Close()

            Dim selflush As String = ""

            ' Unlike Apply, the sound is cleared whatever registered holds.
            Dim regkey2 As RegistryKey = Registry.CurrentUser.OpenSubKey("AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current", True)
            regkey2.SetValue("", selflush)
            regkey2.Close()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("The registry could not be accessed.", MsgBoxStyle.Critical, Title:="Toilet")
            Exit Sub
        End Try

        Application.DoEvents()

        ' Waits about two seconds using the same seconds-based check. Starting at second 58, the
        ' wait ends at second 0.
        Dim waitseconds As Integer = 2
        Dim waitstart As Long
        waitstart = Date.Now.Second
        Do
            Application.DoEvents()
        Loop Until Date.Now.Second >= waitstart + waitseconds Or Date.Now.Second < waitstart

        Dim p4 As New Process
        p4.StartInfo.UseShellExecute = True
        p4.StartInfo.Arguments = "shellrefresh"
        p4.StartInfo.FileName = mainpath & "\n.exe"
        p4.Start()

        Application.DoEvents()

        Dim p2 As New Process
        p2.StartInfo.UseShellExecute = True
        p2.StartInfo.Arguments = "/n, ::{645FF040-5081-101B-9F08-00AA002F954E}"
        p2.StartInfo.FileName = "explorer.exe"
        p2.StartInfo.WindowStyle = ProcessWindowStyle.Minimized
        p2.Start()

        Dim sFolder As String
        Dim retval As Integer
        Dim bincaption As String

        ' If shell32.dll cannot be loaded, the cursor is restored and the window is left open.
        m_hShell32 = LoadLibrary("shell32.dll")
        If m_hShell32.Equals(IntPtr.Zero) Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' LoadString fills the 255-space buffer and returns the character count. Left keeps only
        ' that many characters; a return of 11 keeps 11.
        sFolder = Space(255)
        retval = LoadString(m_hShell32, 8964, sFolder, 254)
        FreeLibrary(m_hShell32)
        bincaption = Strings.Left(sFolder, retval)

        Dim hwndt As IntPtr
        Dim startimer As Long

        startimer = Date.Now.Second

        Do
            ' Matches the caption from shell32.dll rather than the text box, since the custom
            ' caption has just been reset.
            hwndt = FindWindow("CabinetWClass", bincaption)
            If hwndt <> 0 Then
                SendMessage(hwndt, &H112, &HF060, 0)
                Exit Do
            End If

            If Date.Now.Second >= startimer + 4 Or Date.Now.Second < startimer Then Exit Do

            Application.DoEvents()
        Loop

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub ButtonItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        On Error Resume Next
        ' ShowDialog blocks this form until Form3 closes.
        Form3.ShowDialog()
    End Sub

    Private Sub ButtonItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        On Error Resume Next
        ' Starting a .chm path opens it with its associated viewer; errors are skipped.
        Process.Start(mainpath & "\toilet.chm")
    End Sub

    ''' <summary>
    ''' Preview plays the chosen sound. Index 0 returns at once, and any error from Audio.Play is
    ''' skipped.
    ''' </summary>
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        On Error Resume Next

        Dim selflush As String = ""
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 0 Then
            Exit Sub
        End If

        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 1 Then selflush = mainpath & "\flush1.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 2 Then selflush = mainpath & "\flush2.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 3 Then selflush = mainpath & "\flush3.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 4 Then selflush = mainpath & "\fart.wav"
        If ComboBoxItem1.ComboBoxEx.SelectedIndex = 5 Then selflush = mainpath & "\pee.wav"

        My.Computer.Audio.Play(selflush)
    End Sub

    Private Sub ButtonItem1_Click_4(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' Cuts short a preview started by ButtonItem7.
        My.Computer.Audio.Stop()
    End Sub

    Private Sub lvwPathFiles_ItemDrag(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles lvwPathFiles.ItemDrag
        ' The drag carries the ListView's ToString text only so DragEnter sees text data; the drop
        ' handlers read the selection.
        lvwPathFiles.DoDragDrop(sender.ToString(), DragDropEffects.Copy)
    End Sub

    Private Sub lvwPathFiles_MouseUp1(sender As Object, e As MouseEventArgs) Handles lvwPathFiles.MouseUp
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

    End Sub

    Private Sub PictureBox3_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox3.MouseUp
        On Error Resume Next
        ' Releasing the banner shown to unregistered users opens the product page in the default
        ' browser.
        Process.Start("https://www.vendor.example/toilet")
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click

    End Sub
End Class
