''' <summary>
''' Opens Preferences1 on seeded settings and pictures and checks that it shows the settings, writes
''' them back on OK and Restart, picks folders, and adds, drops, previews, deletes and renames
''' pictures in PictData1.xml and the Pictures folder. Dialogs and message boxes are answered by
''' timers queued with WhenDialog and Answer before the click that shows them. Restart relaunches
''' the program, so it runs in a child process, and the process Show starts is caught by a script
''' put on PATH.
''' </summary>
Public Class PreferencesTests

    ''' <summary>
    ''' What PathBox1 shows while Set02 is 0, and what the two Desktop buttons fill in.
    ''' </summary>
    Shared ReadOnly Desktop As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

    Shared Function PictData(home As String) As String
        Return Path.Combine(AppDir(home), "PictData1.xml")
    End Function

    ''' <summary>
    ''' ToolButton1 opens the default Preferences1; tab 1 holds the picture list and tab 2
    ''' ShowButton1.
    ''' </summary>
    Shared Function OpenPreferences(Optional tab As Integer = 0) As MsgRoll.Preferences1
        Click(Forms.Form1.ToolButton1)
        Forms.Preferences1.TabControl1.SelectedIndex = tab
        Return Forms.Preferences1
    End Function

    ''' <summary>
    ''' Drops files or folders on the drop box as Explorer would.
    ''' </summary>
    Shared Sub Drop(prefs As MsgRoll.Preferences1, ParamArray paths As String())
        ' FileDrop data holds the paths as a string array, with Copy as both the allowed and the
        ' chosen effect.
        Dim data As New DataObject(DataFormats.FileDrop, paths)
        Raise(prefs.PictureBoxB1, "OnDragDrop", New DragEventArgs(data, 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
    End Sub

    <Fact>
    Sub PreferencesShowsTheSettingsAndPicturesAndReopensWhereItWas()
        Dim home As String = NewHome()
        WritePictures(home, "Cat", "Dog")
        Dim f As MsgRoll.Form1 = Start()
        ' Each SetSetting rewrites settings.xml and rereads it before Preferences opens: Set01 1
        ' checks CheckBox01, Set06 1 CheckBox03, Set10 1 CheckBox07, Set04 3 picks RadioButtonB3,
        ' and Set02, still 0, shows the desktop.
        SetSetting("Set01", "1")
        SetSetting("Set03", home)
        SetSetting("Set04", "3")
        SetSetting("Set06", "1")
        SetSetting("Set10", "1")
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences()
        Assert.True(prefs.Visible)
        Assert.False(f.Enabled)
        Assert.True(prefs.CheckBox01.Checked)
        Assert.False(prefs.CheckBox02.Checked)
        Assert.True(prefs.CheckBox03.Checked)
        Assert.True(prefs.CheckBox07.Checked)
        Assert.Equal(Desktop, prefs.PathBox1.Text)
        Assert.Equal(home, prefs.PathBoxB1.Text)
        Assert.True(prefs.RadioButtonB3.Checked)
        Assert.Equal({"Cat", "Dog"}, prefs.ListViewP8.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))

        ' After the dialog is moved and closed with OK, the next opening, this time from the menu
        ' item, comes back at 77, 66.
        prefs.Left = 77
        prefs.Top = 66
        prefs.OKButton1.PerformClick()
        Assert.True(f.Enabled)
        Click(f.PreferencesToolStripMenuItem)
        Assert.Equal(New Point(77, 66), Forms.Preferences1.Location)
        Assert.False(f.Enabled)
    End Sub

    <Fact>
    Sub CloseWritesEverySettingBack()
        Dim home As String = NewHome()
        Start()
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences()
        prefs.CheckBox01.Checked = True
        prefs.CheckBox02.Checked = True
        prefs.CheckBox05.Checked = True
        ' RadioButtonB2 is saved as Set04 2, CheckBox02 as Set05 and CheckBox05 as Set08; the
        ' untouched Set02 is now saved as the desktop path rather than 0.
        prefs.RadioButtonB2.Checked = True
        prefs.PathBoxB1.Text = home
        prefs.OKButton1.PerformClick()
        Dim settings As String = Path.Combine(AppDir(home), "settings.xml")
        Assert.Equal({"1", Desktop, home, "2", "1", "0", "0", "1", "0", "0"},
                     Enumerable.Range(1, 10).Select(Function(i) ReadXml(settings).SelectSingleNode("Data/Set" & i.ToString("00")).InnerText))
        ' OK updates the values B02_Read holds as well as the file.
        Assert.Equal("1", MsgRoll.B02_Read.set001)
        Assert.False(prefs.Visible)
    End Sub

    Public Shared Sub RestartChild()
        Dim prefs As MsgRoll.Preferences1
        Start()
        prefs = OpenPreferences()
        ' CheckBox03 is saved as Set06, which the parent then reads as 1.
        prefs.CheckBox03.Checked = True
        prefs.RestartButton1.PerformClick()
    End Sub

    <Fact>
    Sub RestartWritesTheSettingsAndRelaunches()
        Dim home As String = NewHome()
        Assert.Equal(0, RunChild("PreferencesTests.RestartChild"))
        Assert.Equal("1", ReadXml(Path.Combine(AppDir(home), "settings.xml")).SelectSingleNode("Data/Set06").InnerText)
        Assert.True(Relaunched(home))
    End Sub

    <Fact>
    Sub FolderButtonsChooseAFolderOrTheDesktop()
        Dim home As String = NewHome()
        Start()
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences()
        Dim asked As String = Nothing
        ' The folder dialog is worked from inside: its Description is recorded, the path set and
        ' its private okButton clicked.
        WhenDialog(Sub(d)
                       asked = CType(d, FolderBrowserDialog).Description
                       CType(d, FolderBrowserDialog).SelectedPath = home
                       Field(Of Button)(d, "okButton").PerformClick()
                   End Sub)
        prefs.OpenButton1.PerformClick()
        Assert.Equal("Please choose a default open folder", asked)
        Assert.Equal(home, prefs.PathBox1.Text)

        prefs.PathBoxB1.Text = home
        ' Cancel leaves PathBoxB1 as it was, and each Desktop button below fills only its own box.
        WhenDialog(Sub(d) Field(Of Button)(d, "cancelButton").PerformClick())
        prefs.SelectButtonB1.PerformClick()
        Assert.Equal(home, prefs.PathBoxB1.Text)
        prefs.DesktopButton2.PerformClick()
        Assert.Equal(Desktop, prefs.PathBoxB1.Text)
        prefs.DesktopButton1.PerformClick()
        Assert.Equal(Desktop, prefs.PathBox1.Text)
    End Sub

    <Fact>
    Sub AddSavesASmallJpegInPicturesAndListsIt()
        Dim home As String = NewHome()
        WritePictures(home, "Cat")
        Dim source As String = Path.Combine(home, "sunset.png")
        Using picture As New Bitmap(300, 150)
            picture.Save(source, Imaging.ImageFormat.Png)
        End Using
        Start()
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences(1)
        prefs.AddButton2.PerformClick()
        Dim add As MsgRoll.Form3 = Forms.Form3
        Assert.False(prefs.Enabled)
        ' Opens a file through Form3's menu; the fields are looked up on FileDialog because
        ' reflection on the derived dialog type does not return private fields declared in a base
        ' class.
        Dim pick = Sub(file As String)
                       WhenDialog(Sub(d)
                                      Field(Of ComboBox)(d, "fileNameComboBox", GetType(FileDialog)).Text = file
                                      Field(Of Button)(d, "openSaveButton", GetType(FileDialog)).PerformClick()
                                  End Sub)
                       Click(add.OpenToolStripMenuItem)
                   End Sub
        Dim broken As String = Path.Combine(home, "broken.png")
        File.WriteAllText(broken, "not a picture")
        ' OK answers the error box the unreadable file brings, and the path box stays empty.
        Dim said As List(Of String) = Answer(DialogResult.OK)
        pick(broken)
        Assert.Equal({"MsgRoll cannot load the selected file."}, said)
        Assert.Equal("", add.PathBoxR1.Text)
        pick(source)
        Assert.Equal(source, add.PathBoxR1.Text)
        Assert.NotNull(add.PictureBox2.Image)

        add.NameBoxR1.Text = "Sun & sea"
        Raise(add.OkayTimer1, "OnTick")
        Assert.False(add.OkayButton1.Enabled)
        add.NameBoxR1.Text = "Sunset"
        Raise(add.OkayTimer1, "OnTick")
        add.OkayButton1.PerformClick()

        Assert.Equal({"Cat", "Sunset"}, Saved(PictData(home), "pTitle"))
        Dim stored As String = Saved(PictData(home), "pFile")(1)
        ' The picture is saved in the Pictures folder and 300 by 150 becomes 96 by 48: the longer
        ' side is cut to 96 and the other keeps the 2:1 ratio.
        Assert.Equal(Path.Combine(AppDir(home), "Pictures"), Path.GetDirectoryName(stored))
        Using small As Image = Image.FromFile(stored)
            Assert.Equal(New Size(96, 48), small.Size)
            Assert.Equal(Imaging.ImageFormat.Jpeg, small.RawFormat)
        End Using
        Assert.Equal(2, prefs.ListViewP8.Items.Count)
        ' Preferences1, disabled while Form3 was open, is enabled again and lists the new row.
        Assert.True(prefs.Enabled)
    End Sub

    <Fact>
    Sub DroppedImagesBecomeSmallJpegsTitledHelloAndAFolderOrOtherFileEndsTheDrop()
        Dim home As String = NewHome()
        Dim camera As String = Path.Combine(home, "IMG_0001.JPG")
        Dim drawing As String = Path.Combine(home, "drawing.png")
        Using picture As New Bitmap(200, 400)
            picture.Save(camera, Imaging.ImageFormat.Jpeg)
            picture.Save(drawing, Imaging.ImageFormat.Png)
        End Using
        Dim notes As String = Path.Combine(home, "notes.txt")
        File.WriteAllText(notes, "")
        Start()
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences(1)
        Drop(prefs, camera, drawing, notes)
        ' No row comes from the text file; each image becomes one Hello row, and 200 by 400
        ' becomes 48 by 96 by the same longer-side rule.
        Assert.Equal({"Hello", "Hello"}, Saved(PictData(home), "pTitle"))
        For Each file As String In Saved(PictData(home), "pFile")
            Assert.Equal(Path.Combine(AppDir(home), "Pictures"), Path.GetDirectoryName(file))
            Using small As Image = Image.FromFile(file)
                Assert.Equal(New Size(48, 96), small.Size)
            End Using
        Next
        Assert.Equal(2, prefs.ListViewP8.Items.Count)

        ' A dropped folder brings the warning box, answered OK, and adds no row.
        Dim said As List(Of String) = Answer(DialogResult.OK)
        Drop(prefs, home)
        Assert.Equal({"Please drag and drop an image file"}, said)
        Assert.Equal(2, Saved(PictData(home), "pTitle").Count)
    End Sub

    <Fact>
    Sub SelectingAPicturePreviewsItAndDeleteRemovesItAndItsFile()
        Dim home As String = NewHome()
        Dim files As List(Of String) = WritePictures(home, "Cat", "Dog", "Owl")
        Start()
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences(1)
        ' Selecting a row loads its picture into the preview and enables Edit and Delete.
        prefs.ListViewP8.Items(1).Selected = True
        Assert.NotNull(prefs.PictureBox2.Image)
        Assert.True(prefs.EditButton2.Enabled)
        Assert.True(prefs.DeleteButton2.Enabled)

        ' No keeps all three records; Yes then removes Dog's record, its picture file and its list
        ' row.
        Dim said As List(Of String) = Answer(DialogResult.No)
        prefs.DeleteButton2.PerformClick()
        Assert.Equal({"Are you sure you want to delete 'Dog'?"}, said)
        Assert.Equal(3, Saved(PictData(home), "pTitle").Count)

        said = Answer(DialogResult.Yes)
        prefs.DeleteButton2.PerformClick()
        Assert.Equal({"Cat", "Owl"}, Saved(PictData(home), "pTitle"))
        Assert.False(File.Exists(files(1)))
        Assert.Equal(2, prefs.ListViewP8.Items.Count)

        ' Set05 1 skips the question, so the queued No is never used and its timer waits until the
        ' next NewHome.
        SetSetting("Set05", "1")
        prefs.ListViewP8.Items(0).Selected = True
        said = Answer(DialogResult.No)
        prefs.DeleteButton2.PerformClick()
        Assert.Empty(said)
        Assert.Equal({"Owl"}, Saved(PictData(home), "pTitle"))
        Assert.False(File.Exists(files(0)))
    End Sub

    <Fact>
    Sub EditRenamesTheSelectedPicture()
        Dim home As String = NewHome()
        WritePictures(home, "Cat", "Dog")
        Dim f As MsgRoll.Form1 = Start()
        Dim prefs As MsgRoll.Preferences1 = OpenPreferences(1)
        prefs.ListViewP8.Items(1).Selected = True
        prefs.EditButton2.PerformClick()
        Dim edit As MsgRoll.Form4 = Forms.Form4
        Assert.True(edit.Visible)
        Assert.False(prefs.Enabled)
        Assert.Equal("Dog", edit.NameBoxR1.Text)
        Assert.NotNull(edit.PictureBox2.Image)

        edit.NameBoxR1.Text = "Dog & co"
        Raise(edit.OkayTimer1, "OnTick")
        Assert.False(edit.OkayButton1.Enabled)
        Assert.True(edit.Label3.Visible)
        edit.NameBoxR1.Text = "Puppy"
        Raise(edit.OkayTimer1, "OnTick")
        edit.OkayButton1.PerformClick()

        Assert.Equal({"Cat", "Puppy"}, Saved(PictData(home), "pTitle"))
        ' The new title reaches the saved file, Form1.ListViewP1 and the list in Preferences1,
        ' which xLoad reloads.
        Assert.Equal("Puppy", f.ListViewP1.Items(1).Text)
        Assert.Equal("Puppy", prefs.ListViewP8.Items(1).Text)
        Assert.False(edit.Visible)
        Assert.True(prefs.Enabled)
        Assert.Equal("0", f.Form4Box1.Text)
    End Sub

    <Fact>
    Sub ShowHandsTheApplicationFolderToExplorer()
        Dim home As String = NewHome()
        Dim bin As String = Path.Combine(home, "bin")
        Directory.CreateDirectory(bin)
        Dim said As String = Path.Combine(home, "explorer.txt")
        ' A shell script named explorer.exe, placed first on PATH, writes the arguments it
        ' receives to explorer.txt, so the test sees the folder Show passes.
        File.WriteAllText(Path.Combine(bin, "explorer.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > '" & said & "'" & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(bin, "explorer.exe")).WaitForExit()
        Dim oldPath As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", bin & ":" & oldPath)
        Try
            Start()
            OpenPreferences(2).ShowButton1.PerformClick()
            ' Appears waits, because the started process writes the file in its own time.
            Assert.True(Appears(said))
            Assert.Equal(AppDir(home), File.ReadAllText(said).Trim())
        Finally
            ' Restoring PATH in Finally keeps the script off PATH for later tests even when an
            ' assertion fails.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
    End Sub

    <Fact>
    Sub LibraryPicturesFollowTheBuiltInOnesInQuickMsgAndEdit()
        Dim home As String = NewHome()
        Dim files As List(Of String) = WritePictures(home, "Cat", "Dog")
        WriteMessages(home, {"Vet", "Tuesday", "2011,5,9,9,5,3", "1", "3"})
        Dim f As MsgRoll.Form1 = Start()
        Click(f.ToolButton2)
        Dim quick As MsgRoll.Form2 = Forms.Form2
        ' Library titles follow the six built-in entries, so index 6 is Cat and 7 is Dog, and
        ' picking one puts its file path in pPathBox1.
        Assert.Equal({"Cat", "Dog"}, quick.ComboBox2.Items.Cast(Of String)().Skip(6))
        quick.ComboBox2.SelectedIndex = 7
        Assert.NotNull(quick.PictureBox2.Image)
        Assert.Equal(files(1), quick.pPathBox1.Text)
        quick.Close()

        Click(f.eButtonArray(0))
        Dim edit As MsgRoll.Form5 = Forms.Form5
        Assert.Equal({"Cat", "Dog"}, edit.ComboBox2.Items.Cast(Of String)().Skip(6))
        edit.ComboBox2.SelectedIndex = 6
        Assert.NotNull(edit.PictureBox2.Image)
        Assert.Equal(files(0), edit.pPathBox1.Text)
    End Sub

End Class
