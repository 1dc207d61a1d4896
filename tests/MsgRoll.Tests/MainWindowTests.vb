''' <summary>
''' Drives Form1 and the Preferences1 and Form3 editors through the Harness helpers, and checks the
''' edit menus, the saved window place, the help prompts and Exit. Each test calls NewHome and then
''' Start, so it gets a fresh application-data folder, fresh default forms and a settings.xml before
''' any control is touched. Exit ends the program, so that test runs ExitChild in a child process.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub EditMenuWorksOnTheFocusedTextBox()
        NewHome()
        Start()
        Click(Forms.Form1.ToolButton1)
        Dim prefs As MsgRoll.Preferences1 = Forms.Preferences1
        ' Timer0's tick sets the edit items from the active control, so ActiveControl is set by
        ' hand and the tick is raised at once rather than waited for.
        prefs.ActiveControl = prefs.PathBox1
        Raise(prefs.Timer0, "OnTick")
        Assert.True(prefs.SelectAllToolStripMenuItem.Enabled)
        Assert.True(prefs.CopyToolStripMenuItem.Enabled)
        Assert.False(prefs.UndoToolStripMenuItem.Enabled)
        prefs.SelectAllToolStripMenuItem.PerformClick()
        Assert.Equal(prefs.PathBox1.Text, prefs.PathBox1.SelectedText)
        prefs.CopyToolStripMenuItem.PerformClick()
        Assert.Equal(prefs.PathBox1.Text, Clipboard.GetText())

        ' A button is not a text box, so the same tick turns Select All, Copy and Paste off.
        prefs.ActiveControl = prefs.OKButton1
        Raise(prefs.Timer0, "OnTick")
        Assert.False(prefs.SelectAllToolStripMenuItem.Enabled)
        Assert.False(prefs.CopyToolStripMenuItem.Enabled)
        Assert.False(prefs.PasteToolStripMenuItem1.Enabled)
    End Sub

    <Fact>
    Sub EditAndContextMenusWorkOnTheFocusedRichTextBox()
        NewHome()
        Start()
        Click(Forms.Form1.ToolButton1)
        Forms.Preferences1.TabControl1.SelectedIndex = 1
        Forms.Preferences1.AddButton2.PerformClick()
        Dim add As MsgRoll.Form3 = Forms.Form3
        add.ActiveControl = add.NameBoxR1
        add.NameBoxR1.Text = "Sunset"
        ' Items with and without the trailing 1 are mixed so that both menus named in the test act
        ' on NameBoxR1; two pastes, one from each, give SunsetSunset.
        add.SelectAllToolStripMenuItem1.PerformClick()
        add.CutToolStripMenuItem.PerformClick()
        Assert.Equal("", add.NameBoxR1.Text)
        Assert.Equal("Sunset", Clipboard.GetText())
        Raise(add.Timer0, "OnTick")
        Assert.True(add.UndoToolStripMenuItem.Enabled)
        Assert.True(add.UndoToolStripMenuItem1.Enabled)
        add.UndoToolStripMenuItem.PerformClick()
        Assert.Equal("Sunset", add.NameBoxR1.Text)
        Raise(add.Timer0, "OnTick")
        Assert.True(add.RedoToolStripMenuItem1.Enabled)
        add.RedoToolStripMenuItem1.PerformClick()
        Assert.Equal("", add.NameBoxR1.Text)
        add.PasteToolStripMenuItem1.PerformClick()
        add.PasteToolStripMenuItem.PerformClick()
        Assert.Equal("SunsetSunset", add.NameBoxR1.Text.TrimEnd())
        add.SelectAllToolStripMenuItem.PerformClick()
        add.CopyToolStripMenuItem1.PerformClick()
        Assert.Equal("SunsetSunset", Clipboard.GetText().TrimEnd())
    End Sub

    <Fact>
    Sub MovingTheWindowSavesItsPlace()
        Dim home As String = NewHome()
        Dim f As MsgRoll.Form1 = Start()
        ' Moving is enough: settings.xml is read straight after, with no close or save, so the
        ' place is written as the window moves.
        f.Location = New Point(150, 90)
        Dim settings As XmlDocument = ReadXml(Path.Combine(AppDir(home), "settings.xml"))
        Assert.Equal("150", settings.SelectSingleNode("Data/WinLeft").InnerText)
        Assert.Equal("90", settings.SelectSingleNode("Data/WinTop").InnerText)
    End Sub

    <Fact>
    Sub HelpLinksAskFirstAndNoOpensNothing()
        NewHome()
        Dim f As MsgRoll.Form1 = Start()
        For Each link As ToolStripMenuItem In {f.MyAppsWebsiteToolStripMenuItem, f.UsersGuideToolStripMenuItem,
                                               f.VersionHistoryToolStripMenuItem, f.SupportToolStripMenuItem}
            ' A new Answer is queued for each link, because each wait answers one message box and
            ' then disposes its timer.
            Dim said As List(Of String) = Answer(DialogResult.No)
            Click(link)
            Assert.Equal({"Access developer's web site?"}, said)
        Next
    End Sub

    Public Shared Sub ExitChild()
        ' Exit has to end the process inside Click; the marker below is written only if control
        ' comes back.
        Click(Start().ExitToolStripMenuItem)
        File.WriteAllText(Path.Combine(Environment.GetEnvironmentVariable("XDG_CONFIG_HOME"), "still-running"), "")
    End Sub

    <Fact>
    Sub ExitEndsTheProgram()
        Dim home As String = NewHome()
        ' Exit code 0 without the marker shows that the child ended through Exit and not by
        ' finishing ExitChild.
        Assert.Equal(0, RunChild("MainWindowTests.ExitChild"))
        Assert.False(File.Exists(Path.Combine(home, "still-running")))
    End Sub

End Class
