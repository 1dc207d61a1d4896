''' <summary>
''' Runs MsgRoll both as a separate process and in-process through Start. Each test first gets a
''' fresh home folder from NewHome, then checks what startup writes or reads under AppDir(home): the
''' Pictures folder, the settings.xml defaults and the window position. The About test drives the
''' Startup1 box through a WhenShown callback, which is registered before the menu click.
''' </summary>
Public Class StartTests

    <Fact>
    Sub StartTodayEndsAtTheExpiryCheckBeforeWritingAnything()
        Dim home As String = NewHome()
        Dim exe As String = Path.Combine(Path.GetDirectoryName(GetType(MsgRoll.Form1).Assembly.Location), "MsgRoll.exe")
        ' The process must exit with code 0 and must not create a BelteZo folder under the fresh
        ' home.
        Assert.Equal(0, RunExe(exe))
        Assert.False(Directory.Exists(Path.Combine(home, "BelteZo")))
    End Sub

    <Fact>
    Sub StartOnAnEmptyFolderCreatesTheFoldersAndDefaultSettings()
        Dim home As String = NewHome()
        Start()
        Assert.True(Directory.Exists(Path.Combine(AppDir(home), "Pictures")))
        Dim doc As XmlDocument = ReadXml(Path.Combine(AppDir(home), "settings.xml"))
        Assert.Equal("606", doc.SelectSingleNode("Data/WinWidth").InnerText)
        Assert.Equal("540", doc.SelectSingleNode("Data/WinHeight").InnerText)
        Assert.Equal("0", doc.SelectSingleNode("Data/WinLeft").InnerText)
        ' The "00" format pads the index, so i = 1 reads Set01 and i = 10 reads Set10.
        For i As Integer = 1 To 10
            Assert.Equal("0", doc.SelectSingleNode("Data/Set" & i.ToString("00")).InnerText)
        Next
        Assert.Equal("MsgRoll", Forms.Form1.Text)
    End Sub

    <Fact>
    Sub StartPlacesTheWindowWhereSettingsSay()
        Dim home As String = NewHome()
        Directory.CreateDirectory(AppDir(home))
        ' All ten Set entries are written, with Set01 = 1 so that its value can be seen in
        ' B02_Read.set001.
        File.WriteAllText(Path.Combine(AppDir(home), "settings.xml"),
            "<Data><WinLeft>123</WinLeft><WinTop>45</WinTop><WinWidth>606</WinWidth><WinHeight>540</WinHeight>" &
            "<Set01>1</Set01><Set02>0</Set02><Set03>0</Set03><Set04>0</Set04><Set05>0</Set05><Set06>0</Set06>" &
            "<Set07>0</Set07><Set08>0</Set08><Set09>0</Set09><Set10>0</Set10></Data>")
        Dim f As MsgRoll.Form1 = Start()
        Assert.Equal(123, f.Left)
        Assert.Equal(45, f.Top)
        Assert.Equal("1", MsgRoll.B02_Read.set001)
    End Sub

    <Fact>
    Sub AboutShowsTheProgramsTitleVersionCopyrightAndDescriptionAndCloses()
        NewHome()
        Dim f As MsgRoll.Form1 = Start()
        Dim shown As New List(Of String)
        ' Collects every control's text, then clicks OK so the box closes, which the last
        ' assertion checks.
        WhenShown("Startup1", Sub(about)
                                  For Each c As Control In about.Controls
                                      shown.Add(c.Text)
                                  Next
                                  Forms.Startup1.OKButton1.PerformClick()
                              End Sub)
        Click(f.AboutMyAppToolStripMenuItem)
        ' Joining with "|" lets one Contains call check each value against all collected texts at
        ' once.
        Dim all As String = String.Join("|", shown)
        Assert.Contains(f.AppTitle, all)
        Assert.Contains(f.AppVersion, all)
        Assert.Contains(f.AppCopyright, all)
        Assert.Contains(f.AppDescription, all)
        Assert.False(Forms.Startup1.Visible)
    End Sub

End Class
