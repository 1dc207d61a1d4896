''' <summary>
''' Seeds MsgData1.xml with WriteMessages, starts Form1 on it and checks the message rows, the clock
''' format, the message box, rolling, and the Quick Msg, Edit and Delete paths. Tests whose action
''' relaunches the program run a Child method through RunChild, then read the file it left and the
''' relaunch mark in the same application-data folder.
''' </summary>
Public Class MessageTests

    ''' <summary>
    ''' Fields in WriteMessages order: title, text, date, picture code, stars; Dentist has the time
    ''' 09:05:03, picture code 3 and five stars, and Football has picture code 0.
    ''' </summary>
    Shared ReadOnly Dentist As String() = {"Dentist", "At nine", "2011,5,9,9,5,3", "3", "5"}
    Shared ReadOnly Football As String() = {"Football", "Bring boots", "2011,5,10,15,30,0", "0", "2"}

    Shared Function MsgData(home As String) As String
        Return Path.Combine(AppDir(home), "MsgData1.xml")
    End Function

    <Fact>
    Sub TheListShowsOneRowAMessage()
        Dim home As String = NewHome()
        Dim picture As String = Path.Combine(home, "own.png")
        Using own As New Bitmap(40, 30)
            own.Save(picture, Imaging.ImageFormat.Png)
        End Using
        ' Party's picture column holds a file path rather than a code, so its row shows that 40 by
        ' 30 image.
        WriteMessages(home, Dentist, {"Party", "Cake", "2011,6,1,20,0,0", picture, "0"}, Football)
        Dim f As MsgRoll.Form1 = Start()

        Assert.Equal("3", f.NumBox1.Text)
        Assert.NotNull(f.pBoxArray(0).Image)
        Assert.Equal(New Size(40, 30), f.pBoxArray(1).Image.Size)
        ' Football's code 0 leaves its picture box empty, while Dentist's code 3 shows a picture.
        Assert.Null(f.pBoxArray(2).Image)
        Assert.Equal("2011/5/9  09:05:03 AM", f.dLabelArray(0).Text)
        Assert.Equal({"No. 001", "No. 002", "No. 003"}, f.nLabelArray.Select(Function(l) l.Text))
        Assert.Equal({"Dentist", "Party", "Football"}, f.mLabelArray.Select(Function(l) l.Text))
        Assert.All(f.rBoxArray, Sub(r) Assert.NotNull(r.Image))
        Assert.Equal("Edit", f.eButtonArray(2).Text)
        Assert.Equal("Delete", f.dButtonArray(2).Text)
        ' Rows 0 and 2 are 220 pixels apart down the panel.
        Assert.Equal(220, f.dBoxArray(2).Top - f.dBoxArray(0).Top)
    End Sub

    <Fact>
    Sub TheClockShowsTwelveAtNoonAndMidnight()
        Dim home As String = NewHome()
        ' Hours 12, 0 and 15 trace the 12-hour clock: 12 gives 12 PM, 0 gives 12 AM and 15 gives
        ' 03 PM, with each part padded to two digits.
        WriteMessages(home, {"Noon", "x", "2011,5,9,12,0,0", "0", "0"}, {"Midnight", "x", "2011,5,9,0,5,9", "0", "0"},
                      {"Afternoon", "x", "2011,5,9,15,5,9", "0", "0"})
        Dim f As MsgRoll.Form1 = Start()
        Assert.Equal("2011/5/9  12:00:00 PM", f.dLabelArray(0).Text)
        Assert.Equal("2011/5/9  12:05:09 AM", f.dLabelArray(1).Text)
        Assert.Equal("2011/5/9  03:05:09 PM", f.dLabelArray(2).Text)
    End Sub

    <Fact>
    Sub ClickingATitleShowsItsMessageAndTheBoxGrowsTheWindow()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football)
        Dim f As MsgRoll.Form1 = Start()
        ' Checking CheckBox2 shows the message box and adds 48 pixels, 540 from Start becoming
        ' 588; unchecking returns to 540.
        f.CheckBox2.Checked = True
        Assert.Equal(588, f.Height)
        Raise(f.mLabelArray(1), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("Bring boots", f.MsgBoxR1.Text.Trim())
        ' A click on the panel outside any title clears the box; the title clicked next is cleared
        ' again when CheckBox2 is unchecked.
        Raise(f.Panel1, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal("", f.MsgBoxR1.Text)
        Raise(f.mLabelArray(0), "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        f.CheckBox2.Checked = False
        Assert.Equal(540, f.Height)
        Assert.Equal("", f.MsgBoxR1.Text)
    End Sub

    <Fact>
    Sub MoreThanThreeMessagesRollAndHoldPausesThem()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football, Dentist, Football, Dentist)
        Dim f As MsgRoll.Form1 = Start()
        ' Panel1 scrolls only while it is on screen, and Form1 is not shown behind the check: a plain
        ' window holds the panel.
        Dim host As New Form()
        host.Controls.Add(f.Panel1)
        host.Show()
        ' Two RollTimer2 ticks scroll to 25 and leave CounterBox1 at 50, after which RollTimer2 is
        ' no longer enabled.
        Raise(f.RollTimer2, "OnTick")
        Raise(f.RollTimer2, "OnTick")
        Assert.Equal(25, f.Panel1.VerticalScroll.Value)
        Assert.Equal("50", f.CounterBox1.Text)
        Assert.False(f.RollTimer2.Enabled)

        ' While CheckBox1 is checked, RollTimer1's tick leaves RollTimer2 off; once unchecked, the
        ' next tick turns it back on.
        f.CheckBox1.Checked = True
        Raise(f.RollTimer1, "OnTick")
        Assert.False(f.RollTimer2.Enabled)
        f.CheckBox1.Checked = False
        Raise(f.RollTimer1, "OnTick")
        Assert.True(f.RollTimer2.Enabled)

        ' With the counter at the scroll maximum, one tick wraps both the position and the counter
        ' back to 0.
        f.CounterBox1.Text = CStr(f.Panel1.VerticalScroll.Maximum)
        Raise(f.RollTimer2, "OnTick")
        Assert.Equal(0, f.Panel1.VerticalScroll.Value)
        Assert.Equal("0", f.CounterBox1.Text)
        Assert.True(f.CheckBox1.Enabled)
        host.Dispose()
    End Sub

    <Fact>
    Sub ThreeMessagesDoNotRollAndHoldIsDisabled()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football, Dentist)
        Dim f As MsgRoll.Form1 = Start()
        ' With three messages, one tick leaves the position at 0 and turns CheckBox1 off.
        Raise(f.RollTimer2, "OnTick")
        Assert.False(f.CheckBox1.Enabled)
        Assert.Equal(0, f.Panel1.VerticalScroll.Value)
    End Sub

    <Fact>
    Sub QuickMsgOffersTheBuiltInPicturesAndCreateWantsALegalTitle()
        Dim home As String = NewHome()
        Dim f As MsgRoll.Form1 = Start()
        ' A row added straight to ListViewP1 comes after the six built-in pictures, at index 6.
        f.ListViewP1.Items.Add(New ListViewItem({"Cat", "cat.jpg", "31", "0", "0", "0"}))
        Click(f.ToolButton2)
        Dim quick As MsgRoll.Form2 = Forms.Form2
        Assert.True(quick.Visible)
        Assert.False(f.Enabled)
        Assert.Equal(7, quick.ComboBox2.Items.Count)
        Assert.Equal("Going home", quick.ComboBox2.Items(5))
        Assert.Equal("Cat", quick.ComboBox2.Items(6))

        ' Each title breaks one rule: ab is under three characters, and the others hold an
        ' ampersand, an apostrophe or a double quote.
        For Each bad As String In {"ab", "Tom & Jerry", "Don't", "Say ""hi"""}
            quick.TitleBoxR1.Text = bad
            Raise(quick.OkayTimer1, "OnTick")
            Assert.False(quick.AddButton1.Enabled, bad)
        Next
        ' Label4 is still shown from the last title, which held a quote, and hides once abc
        ' passes.
        Assert.True(quick.Label4.Visible)
        quick.TitleBoxR1.Text = "abc"
        Raise(quick.OkayTimer1, "OnTick")
        Assert.True(quick.AddButton1.Enabled)
        Assert.False(quick.Label4.Visible)
    End Sub

    ''' <summary>
    ''' AddButton1 appends to MsgData1.xml and the program relaunches itself, so this runs only in a
    ''' child process.
    ''' </summary>
    Public Shared Sub CreateChild()
        Dim f As MsgRoll.Form1 = Start()
        Click(f.ToolButton2)
        Dim quick As MsgRoll.Form2 = Forms.Form2
        quick.TitleBoxR1.Text = "Swimming"
        quick.MsgBoxR1.Text = "Towel"
        quick.ComboBox2.SelectedIndex = 2
        quick.TrackBar1.Value = 4
        Raise(quick.OkayTimer1, "OnTick")
        ' OkayTimer1's tick comes first because it is what enables AddButton1.
        quick.AddButton1.PerformClick()
    End Sub

    <Fact>
    Sub CreateAppendsTheMessageAndRelaunches()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football)
        Assert.Equal(0, RunChild("MessageTests.CreateChild"))
        Assert.Equal({"Dentist", "Football", "Swimming"}, Saved(MsgData(home), "mTitle"))
        Dim added As XmlNode = ReadXml(MsgData(home)).SelectNodes("MsgData/Messages")(2)
        ' Ten child nodes match the record shape WriteMessages writes; ComboBox2 index 2 is saved
        ' as pPath 2 and TrackBar value 4 as mStars 4.
        Assert.Equal(10, added.ChildNodes.Count)
        Assert.Contains("Towel", added("mMessage").InnerText)
        Assert.Equal("2", added("pPath").InnerText)
        Assert.Equal("4", added("mStars").InnerText)
        Assert.Equal(6, added("mDate").InnerText.Split(","c).Length)
        Assert.True(Relaunched(home))
    End Sub

    <Fact>
    Sub EditOpensTheRowInTheEditDialog()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football)
        Dim f As MsgRoll.Form1 = Start()
        Click(f.eButtonArray(0))
        Dim edit As MsgRoll.Form5 = Forms.Form5
        Assert.True(edit.Visible)
        ' Form5 gets the row index as text and the title twice; pPath 3 selects ComboBox2 index 3
        ' and mStars 5 sets the track bar.
        Assert.Equal("0", edit.IndexBox1.Text)
        Assert.Equal("Dentist", edit.TitleBoxR0.Text)
        Assert.Equal("Dentist", edit.TitleBoxR1.Text)
        Assert.Equal("At nine", edit.MsgBoxR1.Text.Trim())
        Assert.Equal(3, edit.ComboBox2.SelectedIndex)
        Assert.Equal(5, edit.TrackBar1.Value)

        edit.TitleBoxR1.Text = "No"
        Raise(edit.OkayTimer1, "OnTick")
        Assert.False(edit.UpdateButton1.Enabled)
    End Sub

    Public Shared Sub UpdateChild()
        Dim f As MsgRoll.Form1 = Start()
        Click(f.eButtonArray(1))
        Dim edit As MsgRoll.Form5 = Forms.Form5
        edit.TitleBoxR1.Text = "Football moved"
        ' Only the title, picture and stars change; row 1 keeps its message text and row 0 is left
        ' as it was.
        edit.ComboBox2.SelectedIndex = 4
        edit.TrackBar1.Value = 1
        Raise(edit.OkayTimer1, "OnTick")
        edit.UpdateButton1.PerformClick()
    End Sub

    <Fact>
    Sub UpdateRewritesThatRowAndRelaunches()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football)
        Assert.Equal(0, RunChild("MessageTests.UpdateChild"))
        Assert.Equal({"Dentist", "Football moved"}, Saved(MsgData(home), "mTitle"))
        Assert.Equal({"3", "4"}, Saved(MsgData(home), "pPath"))
        Assert.Equal({"5", "1"}, Saved(MsgData(home), "mStars"))
        Assert.Contains("Bring boots", Saved(MsgData(home), "mMessage")(1))
        Assert.True(Relaunched(home))
    End Sub

    <Fact>
    Sub DeleteAsksFirstAndNoKeepsTheMessage()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football)
        Dim f As MsgRoll.Form1 = Start()
        ' The answer is queued before the click, since the question blocks until it is answered.
        Dim said As List(Of String) = Answer(DialogResult.No)
        Click(f.dButtonArray(1))
        Assert.Equal({"Delete 'Football' ?"}, said)
        Assert.Equal({"Dentist", "Football"}, Saved(MsgData(home), "mTitle"))
        Assert.True(f.RollTimer1.Enabled)
    End Sub

    Public Shared Sub DeleteChild()
        Click(Start().dButtonArray(0))
    End Sub

    <Fact>
    Sub DeleteWithoutAskingRemovesTheRowAndRelaunches()
        Dim home As String = NewHome()
        WriteMessages(home, Dentist, Football)
        Start()
        ' Set06 is written in the parent's settings.xml, which the child reads through the
        ' inherited XDG_CONFIG_HOME; no answer is queued in the child, so the delete has to go
        ' ahead without a question.
        SetSetting("Set06", "1")
        Assert.Equal(0, RunChild("MessageTests.DeleteChild"))
        Assert.Equal({"Football"}, Saved(MsgData(home), "mTitle"))
        Assert.True(Relaunched(home))
    End Sub

End Class
