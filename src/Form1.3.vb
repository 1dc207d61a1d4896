' Runs the main window's lifetime. On load it exits unless the current time falls inside a fixed
' range, creates the per-user folders under roaming application data, loads picture and message
' data when their XML files exist, and restores the saved window position. Moving the window, or
' finishing a resize, writes its position or size back into the settings XML named by
' settingsxml0. A timer keeps the cut, copy, paste, select-all, undo and redo menu items in step
' with whichever text control has focus, and the click handlers forward those commands to that
' control. Closing and Exit fade the window's opacity before ending the process.
Imports System.IO
Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Order matters here. The folders must exist before CreateSettings and the data loads run, and
    ''' ReadSettings runs before set0a and set0b are applied, so whatever it assigns to them is what
    ''' positions the window.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim winver1 As DateTime = New DateTime(1980, 1, 1, 0, 0, 0)
        Dim winver2 As DateTime = DateTime.Now()
        ' The span is measured from midnight on 1 January 1980, local time, so the comparison
        ' below works on whole seconds since that moment.
        Dim winver3 As TimeSpan = winver2.Subtract(winver1)
        ' The Double of total seconds is rounded when it is converted to ULong. A clock set before
        ' 1980 gives a negative value, and that conversion overflows and throws.
        Dim winver4 As ULong = winver3.TotalSeconds
        ' End stops the process at once, so the application runs only while the count is at least
        ' the lower bound and below the upper bound.
        Select Case winver4
            ' Day of App's launch; subtract 2 from latest code number at 12 o'clock midnight with 1 added to last compiled number before Day of App's launch.
            Case Is >= 1020351584
                End
            Case Is < 1010674784
                End
            ' Label 30 is the next step anyway, so this only continues into folder creation.
            Case Else : GoTo 30
        End Select

        ' Create Company folder if it does not exist.

30:     Dim dir1 As String = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder)
        ' GetFullPath turns the concatenated pieces into one absolute path, and the nested folders
        ' below reuse the same prefix.
        If Not System.IO.Directory.Exists(dir1) Then
            My.Computer.FileSystem.CreateDirectory(dir1)
            ' Each of these jumps lands on the label that follows straight after, so the same
            ' steps run whether or not the folder already existed.
            GoTo 31
        End If

        ' Create Application folder if it does not exist.

31:     Dim dir2 As String = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder)
        ' This folder sits inside dir1, which is why the steps run from the outermost folder
        ' inwards.
        If Not System.IO.Directory.Exists(dir2) Then
            My.Computer.FileSystem.CreateDirectory(dir2)
            GoTo 32
        End If

        ' Create "Pictures" folder if it does not exist.

32:     Dim dir3 As String = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\Pictures")
        ' The Pictures folder is the innermost level and is only ever created after its two
        ' parents.
        If Not System.IO.Directory.Exists(dir3) Then
            My.Computer.FileSystem.CreateDirectory(dir3)
            GoTo 34
        End If

        ' Load SettingsB01 file for relocation to...
        ' AppData\Roaming\Company Folder\Appliction Folder\ consolidated place
34:     CreateSettings()

        ' Backup and load next PictData1.xml and MsgData1.xml files if PictData1.xml & MsgData1.xml files exists...
        ' to AppData\Roaming\Company Folder\Appliction Folder\ consolidated place.

        settingsxml1 = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\PictData1.xml")
        ' Both paths are stored in fields so the loaders can use them. pLoad runs only when
        ' PictData1.xml exists, and mDisplay runs only after mLoad has run on an existing
        ' MsgData1.xml.
        settingsxml2 = System.IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & CompanyFolder & "\" & AppFolder & "\MsgData1.xml")

        ' Load Picture Data First Time when program is launchec and if PictData1.xml file exists...
        If File.Exists(settingsxml1) = True Then : pLoad()
        End If

        ' Load Message Data First Time, then display data when program is launchec and if MsgData1.xml file exists...
        If File.Exists(settingsxml2) = True Then : mLoad() : mDisplay()
        End If

        ' AppTitle is applied to the caption before the saved settings are read.
        Me.Text = AppTitle

        ' ReadSettings comes after the data loads and before the window is positioned.
        ReadSettings()

        ' Load the last window's location for START UP, but not WindowState (Normally or Maximized and ...
        ' ... no need for windowstate save and restore...
        Me.Left = set0a
        ' Left is set first, then Top, and each assignment raises Move. Form1_Move then writes the
        ' new position back to the settings file.
        Me.Top = set0b

        ' Default window's width & height per entry in settings.xml file.
        set0c = "606"
        ' These fixed strings replace any width and height read earlier; nothing in this method
        ' applies them to the form.
        set0d = "540"

        ' ControlsOver has to run before the window is shown so the overlaid controls appear in
        ' their final place.
        ControlsOver()

        ' Redo starts disabled; Timer1_Tick later enables it when a focused RichTextBox can redo.
        RedoToolStripMenuItem.Enabled = False

        Exit Sub


    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' The fade-in timer is stopped first so its ticks cannot raise opacity again while the
        ' fade-out loop lowers it.
        TimerO.Enabled = False

        ' The loop takes 17 steps, from 1.0 down to 0.20 in steps of 0.05. Each step sleeps about
        ' 5 ms, and End then terminates the process before opacity reaches zero.
        For intcount As Integer = 100 To 20 Step -5
            Opacity = intcount / 100
            Refresh()
            System.Threading.Thread.Sleep(5)
        Next

        End

    End Sub

    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub
    ''' <summary>
    ''' Runs once, when a drag-resize ends. The whole settings file is loaded, its two size nodes
    ''' are rewritten and the file is saved again.
    ''' </summary>
    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd

        ' Save current window's current size if maximized per entry in settings.xml file.
        Dim winxml As New XmlDocument()

        Try
            winxml.Load(settingsxml0)
            Dim node1 As XmlNode = winxml.SelectSingleNode("Data/WinWidth")
            Dim node2 As XmlNode = winxml.SelectSingleNode("Data/WinHeight")
            ' If either node is missing, SelectSingleNode returns Nothing and this line throws.
            ' The general Catch swallows that, and the file is not saved.
            node1.InnerText = CStr(Me.Width)
            node2.InnerText = CStr(Me.Height)
            winxml.Save(settingsxml0)

        Catch ex As FileNotFoundException

            ' Only a missing file shows a message; any other failure leaves the settings file as
            ' it was, without notice.
            MsgBox("Application has encountered an error in reading its file")

        Catch ex As Exception

        Finally

        End Try


    End Sub
    ''' <summary>
    ''' Move fires for every position change, including the Left and Top assignments in Form1_Load,
    ''' so the file is loaded and saved once per event.
    ''' </summary>
    Private Sub Form1_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move

        ' Save current window's current left & top location if moved per entry in settings.xml file.
        Dim winxml As New XmlDocument()

        Try
            winxml.Load(settingsxml0)
            ' A missing WinLeft or WinTop node ends in the silent general Catch below, with
            ' nothing saved.
            Dim node1 As XmlNode = winxml.SelectSingleNode("Data/WinLeft")
            Dim node2 As XmlNode = winxml.SelectSingleNode("Data/WinTop")
            node1.InnerText = CStr(Me.Left)
            node2.InnerText = CStr(Me.Top)
            winxml.Save(settingsxml0)

        Catch ex As FileNotFoundException

            MsgBox("Application has encountered an error in reading its file")

        Catch ex As Exception

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Each tick adds 0.25 to opacity, so starting from 0 the window is fully opaque after four
    ''' ticks. The timer then stops itself at 1 or above.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerO.Tick

        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False

    End Sub

    ''' <summary>
    ''' Stops the fade-in and then lowers opacity from 1.0 to 0 in 101 steps. Sleep(0) only gives up
    ''' the rest of the time slice, so the fade is as fast as repainting allows. End follows.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click

        TimerO.Enabled = False

        For intcount As Integer = 100 To 0 Step -1
            Opacity = intcount / 100
            Refresh()
            System.Threading.Thread.Sleep(0)
        Next

        End

    End Sub

    Private Sub MyAppsWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyAppsWebsiteToolStripMenuItem.Click

        ' When set001 is "1" the page opens straight away in the default browser. Any other value
        ' asks first, and only Yes opens it.
        If set001 = "1" Then

            System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/msgroll.php")

        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/msgroll.php")
            End If
        End If

    End Sub



    ''' <summary>
    ''' Follows the same confirm-unless-set001 rule as the other web menu items, with a different
    ''' page.
    ''' </summary>
    Private Sub UsersGuideToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersGuideToolStripMenuItem.Click

        If set001 = "1" Then

            System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/msgroll/usersguide.php")

        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/msgroll/usersguide.php")
            End If
        End If

    End Sub

    Private Sub VersionHistoryToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VersionHistoryToolStripMenuItem.Click

        If set001 = "1" Then

            System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/msgroll.php#history")

        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://www.developer.example/quicktime/eng/msgroll.php#history")
            End If
        End If

    End Sub

    Private Sub SupportToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportToolStripMenuItem.Click

        If set001 = "1" Then

            System.Diagnostics.Process.Start("http://support.developer.example/?p=2409")

        Else
            If MessageBox.Show("Access developer's web site?", "Accessing the web", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                System.Diagnostics.Process.Start("http://support.developer.example/?p=2409")
            End If
        End If

    End Sub

    Private Sub PreferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreferencesToolStripMenuItem.Click

        ' The settings file is loaded only to prove it can be read. If it is missing, the
        ' FileNotFoundException is thrown before Preferences1 is shown.
        Try

            Dim bwinxml As New XmlDocument()
            bwinxml.Load(settingsxml0)
            Preferences1.Show()

            ' With no stored position, Preferences1 is top-aligned with this form and centred
            ' across it. For example, Left 100, Width 606 and a Preferences width of 400 give 100
            ' + (606 - 400) / 2 = 203.
            If FormPLBox1.Text = "" Or FormPTBox1.Text = "" Then
                Preferences1.Top = Me.Top
                If Me.Width >= Preferences1.Width Then
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)
                Else
                    ' A wider Preferences window sticks out equally on both sides. For example,
                    ' Left 100, Width 606 and a width of 700 give 100 - 47 = 53. Odd differences
                    ' give a .5 that is rounded when assigned to Left.
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else
                ' The stored text is converted to Integer. Non-numeric text throws after
                ' Preferences1 is already visible, so the error message appears while this form is
                ' still enabled.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If
            ' Preferences1 is shown modelessly, so the main form is disabled to stop it taking
            ' input while Preferences is open.
            Me.Enabled = False

        Catch ex As FileNotFoundException


            MsgBox("An error has occurred reading application's file")
        Catch ex As Exception

            MsgBox("An error has occurred reading application's file")

        Finally

        End Try
        Exit Sub

    End Sub

    Private Sub AboutMyAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMyAppToolStripMenuItem.Click

        ' Places the About window 100 pixels below this form's top and centres it horizontally.
        ' ShowDialog blocks here until the window closes.
        Startup1.Top = Me.Top + 100
        Startup1.Left = Me.Left + ((Me.Width - Startup1.Width) / 2)
        Startup1.ShowDialog()


    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        ' RichTextBox and TextBox are separate classes, so at most one of the two checks matches.
        ' Any other focused control makes this a no-op.
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Cut()
        End If


        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl(), TextBox).Cut()
        End If


    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Copy()
        End If


        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl(), TextBox).Copy()
        End If

    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Paste()
        End If


        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl(), TextBox).Paste()
        End If

    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).SelectAll()
        End If


        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl(), TextBox).SelectAll()
        End If

    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Undo()
        End If


        If TypeOf (Me.ActiveControl) Is TextBox Then
            CType(Me.ActiveControl(), TextBox).Undo()
        End If

    End Sub

    ''' <summary>
    ''' TextBox has no Redo, so only a focused RichTextBox is handled.
    ''' </summary>
    Private Sub RedoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Redo()
        End If


    End Sub
    ''' <summary>
    ''' The items ending in 1 act only on a RichTextBox.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Cut()
        End If

    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Copy()
        End If


    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Paste()
        End If


    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).SelectAll()
        End If


    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Undo()
        End If


    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then
            CType(Me.ActiveControl(), RichTextBox).Redo()
        End If


    End Sub
    ''' <summary>
    ''' The timer polls the focused control and enables or disables menu items to match it. A
    ''' TextBox leaves the items ending in 1 and the main Redo item as they were.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If TypeOf (Me.ActiveControl) Is TextBox Then
            If CType(Me.ActiveControl, TextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True

            Else
                UndoToolStripMenuItem.Enabled = False
            End If

            If CType(Me.ActiveControl, TextBox).CanSelect = True Then
                SelectAllToolStripMenuItem.Enabled = True

            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If


            ' Cut, Copy and Paste are enabled whenever a TextBox has focus, whether or not text is
            ' selected or the clipboard holds text.
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True

        ElseIf TypeOf (Me.ActiveControl) Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).CanUndo = True Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True

            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False

            End If

            ' The main Redo item and the Redo item ending in 1 are set by two separate checks of
            ' the same CanRedo value.
            If CType(Me.ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem.Enabled = True

            Else
                RedoToolStripMenuItem.Enabled = False
            End If

            If CType(Me.ActiveControl, RichTextBox).CanRedo = True Then
                RedoToolStripMenuItem1.Enabled = True

            Else
                RedoToolStripMenuItem1.Enabled = False
            End If

            If CType(Me.ActiveControl, RichTextBox).CanSelect = True Then
                SelectAllToolStripMenuItem1.Enabled = True

            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If


            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
            SelectAllToolStripMenuItem.Enabled = True
            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True

        Else

            ' With no text control focused, every item is disabled, including those ending in 1.
            UndoToolStripMenuItem.Enabled = False
            RedoToolStripMenuItem.Enabled = False
            CopyToolStripMenuItem.Enabled = False
            CutToolStripMenuItem.Enabled = False
            PasteToolStripMenuItem.Enabled = False
            SelectAllToolStripMenuItem.Enabled = False
            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Reparenting onto PictureBoxT makes each Transparent background show the picture box behind
    ''' it. The Point values are therefore offsets inside PictureBoxT, not inside the form.
    ''' </summary>
    Sub ControlsOver()

        ToolButton1.Parent = PictureBoxT
        ToolButton1.BackColor = Color.Transparent
        ToolButton1.Location = New Point(20, 6)

        ToolButton2.Parent = PictureBoxT
        ToolButton2.BackColor = Color.Transparent
        ToolButton2.Location = New Point(120, 6)

        Label30.Parent = PictureBoxT
        Label30.BackColor = Color.Transparent
        Label30.Location = New Point(0, 45)

        Label31.Parent = PictureBoxT
        Label31.BackColor = Color.Transparent
        Label31.Location = New Point(100, 45)

    End Sub

End Class
