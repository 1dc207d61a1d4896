''' <summary>
''' A modal-style editor window for one row of Form1.ListViewM1: it lets the user change the title,
''' rich-text message, picture and star rating, then writes them back. While it is open,
''' Form1.Form5Box1 holds "1", and on close it returns to "0" and the window's bounds are copied
''' into Form1's text boxes. OkayTimer1 keeps checking the title to enable UpdateButton1, and Timer0
''' keeps the edit menu in step with the focused control. Update_Click writes the row, saves and
''' reloads through Form1, then starts a fresh process of the application and ends the current one.
''' </summary>
Public Class Form5
#Region "Aero_FadeOut-Bypass"

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            ' The drop shadow is added only to the class style, so it applies when the window
            ' class is created and not to a window that already exists.
            Dim cp As CreateParams = MyBase.CreateParams
            If DropShadowSupported Then
                cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            End If
            Return cp
        End Get
    End Property
    Public Shared ReadOnly Property DropShadowSupported() As Boolean
        Get
            Return IsWindowsXPOrAbove
        End Get
    End Property
    Public Shared ReadOnly Property IsWindowsXPOrAbove() As Boolean
        Get
            Dim Env As OperatingSystem = System.Environment.OSVersion

            ' The check fails for a non-NT platform or a version below 5.1. For example, 5.0
            ' returns False, while 5.1 and 6.1 return True.
            If Env.Platform <> PlatformID.Win32NT OrElse Env.Version.CompareTo(New Version(5, 1, 0, 0)) < 0 Then
                Return False
            End If

            Return True

        End Get
    End Property
    Const CS_DROPSHADOW As Integer = 131072

#End Region

    Private Sub Form5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Form1 reads Form5Box1 as the open or closed flag for this window, and FormClosed resets
        ' it to "0".
        Me.TopMost = True

        'form1 window active?
        Form1.Form5Box1.Text = "1"
    End Sub

    Private Sub Form5_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Form1 and its RollTimer1 are enabled again here, so this handler is the single point
        ' where control returns to the main form.
        Form1.Enabled = True
        Form1.RollTimer1.Enabled = True
        Form1.Form5Box1.Focus()
        Form1.Form5Box1.Text = "0"

        ' The bounds are stored before the fade-out, so the values Form1 receives are the window's
        ' final position and size.
        Form1.Form5LBox1.Text = Me.Left
        Form1.Form5TBox1.Text = Me.Top
        Form1.Form5WBox1.Text = Me.Width
        Form1.Form5HBox1.Text = Me.Height


        'fadeout
        TimerO.Enabled = False
        ' The loop sets opacity to 1.0, 0.9 and so on down to 0.1, which is ten steps of 5 ms
        ' each. The UI thread blocks for about 50 ms, and Refresh forces each step to paint.
        ' TimerO is stopped first so a fade-in that is still running cannot raise opacity during
        ' the loop.
        Dim ovalue As Int32
        ovalue = 100
        While ovalue >= 10
            Me.Opacity = ovalue / 100
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
            ovalue = ovalue - 10
        End While

    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Each tick raises opacity by 0.25, so a fade starting at 0 reaches full opacity on the
        ' fourth tick, when the timer stops itself.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then
            TimerO.Enabled = False
        End If
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' TextBox and RichTextBox both derive from TextBoxBase, but neither derives from the
        ' other, so at most one of these two lines acts on the focused control.
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Undo()
        If TypeOf Me.ActiveControl Is TextBox Then CType(Me.ActiveControl, TextBox).Undo()
    End Sub


#Region "MENU INPUT BOX PROCEDURE"

    ''' <summary>
    ''' The menu commands act only on a focused RichTextBox, and they do nothing while any other
    ''' control has focus.
    ''' </summary>
    Private Sub CutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Paste()
        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).SelectAll()
        End If
    End Sub

    Private Sub UndoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Undo()
        End If
    End Sub

    Private Sub RedoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Redo()
        End If
    End Sub

    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        ' When a plain TextBox has focus, the items keep whatever state they last had. With a
        ' RichTextBox, undo, redo and select-all follow its Can* properties, and cut, copy and
        ' paste are always enabled. Any other focused control disables all six items.
        If TypeOf Me.ActiveControl Is TextBox Then
            'donothing
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then


            '*****UNDO****
            If CType(Me.ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem1.Enabled = False
            End If

            '*****REDO****
            If CType(Me.ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If

            '******SELECT ALL***
            If CType(Me.ActiveControl, RichTextBox).CanSelect Then
                SelectAllToolStripMenuItem1.Enabled = True
            Else
                SelectAllToolStripMenuItem1.Enabled = False
            End If

            CutToolStripMenuItem1.Enabled = True
            CopyToolStripMenuItem1.Enabled = True
            PasteToolStripMenuItem1.Enabled = True

        Else

            UndoToolStripMenuItem1.Enabled = False
            RedoToolStripMenuItem1.Enabled = False
            CutToolStripMenuItem1.Enabled = False
            CopyToolStripMenuItem1.Enabled = False
            PasteToolStripMenuItem1.Enabled = False
            SelectAllToolStripMenuItem1.Enabled = False

        End If
    End Sub

#End Region

    Private Sub MenuItems1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItems1.Tick

    End Sub


    Private Sub CancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Indexes 0 to 5 show built-in label images and set no path. Any other index, including -1 for
    ''' no selection, falls through to the user-picture branch.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex = 0 Then
            'FOR SINGLE SELECT
            PictureBox2.Image = Nothing
        ElseIf ComboBox2.SelectedIndex = 1 Then
            'FOR REPLACE TV
            PictureBox2.Image = My.Resources.LabelsTV
        ElseIf ComboBox2.SelectedIndex = 2 Then
            'FOR REPLACE EMAIL
            PictureBox2.Image = My.Resources.LabelsMsg
        ElseIf ComboBox2.SelectedIndex = 3 Then
            'FOR REPLACE PHONE
            PictureBox2.Image = My.Resources.LabelsPhone
        ElseIf ComboBox2.SelectedIndex = 4 Then
            'FOR REPLACE GAME
            PictureBox2.Image = My.Resources.LabelsGame
        ElseIf ComboBox2.SelectedIndex = 5 Then
            'FOR REPLACE HOME
            PictureBox2.Image = My.Resources.LabelsHome
        Else
            'FOR USER-END PICTURES
            Dim Pic As Bitmap
            Dim Pic2 As Bitmap
            Try
                'the first six options in the listbox are built-in pictures
                Dim selectedindex As Int32
                ' Built-in entries come first, so combo index 7 maps to row 1 of Form1.ListViewP1.
                ' SubItems(1) of that row is the picture path and SubItems(2) is its seconds
                ' value.
                selectedindex = ComboBox2.SelectedIndex - 6

                Pic = New Bitmap(Form1.ListViewP1.Items(selectedindex).SubItems(1).Text)
                ' The picture is copied into a second Bitmap and the file-backed one is disposed,
                ' so the image file is not held open. The old image in the box is disposed before
                ' being replaced.
                Pic2 = New Bitmap(Pic)

                Pic.Dispose()
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = Pic2

                pPathBox1.Text = Form1.ListViewP1.Items(selectedindex).SubItems(1).Text
                pTSecsBox1.Text = Form1.ListViewP1.Items(selectedindex).SubItems(2).Text
            Catch ex As Exception
                'not enough info available
                PictureBox2.Image = Nothing
                pPathBox1.Text = ""
                pTSecsBox1.Text = ""
            End Try
        End If
    End Sub


    Private Sub OkayTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkayTimer1.Tick
        'pre-scan to see if everything entered is all right
        Dim sTitle As String
        sTitle = TitleBoxR1.Text


        Dim vlength As Int32
        ' Both flags must be 1 to enable UpdateButton1. For example, "ab" fails the length test of
        ' at least three characters, and "Tom's" fails the character test and shows Label4.
        If Len(sTitle) >= 3 Then vlength = 1 Else vlength = 0

        Dim vchars As Int32

        ' A double quote, an ampersand or an apostrophe anywhere in the title rejects it.
        If sTitle.Contains("""") Or sTitle.Contains("&") Or sTitle.Contains("'") Then
            vchars = 0
            Label4.Visible = True
        Else
            vchars = 1
            Label4.Visible = False
        End If

        If vlength = 1 And vchars = 1 Then UpdateButton1.Enabled = True Else UpdateButton1.Enabled = False
    End Sub


    Private Sub Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateButton1.Click

        Try

            Dim DateText As String

            Dim startdate As DateTime
            ' The timestamp stored later is the whole number of seconds from this fixed start to
            ' the current local time.
            startdate = New DateTime(1980, 1, 1, 0, 0, 0)

            Dim currentdate As DateTime
            currentdate = DateTime.Now


            Dim totaltime As TimeSpan
            totaltime = currentdate.Subtract(startdate)

            Dim totalseconds As Int64
            totalseconds = totaltime.TotalSeconds


            ' The fields are joined with commas and no zero padding, so a time of 9:05:03 ends the
            ' string with "9,5,3".
            DateText = currentdate.Year & "," & currentdate.Month & "," & currentdate.Day & "," & currentdate.Hour & "," & currentdate.Minute & "," & currentdate.Second

            Dim lvItem As New ListViewItem()

            Dim zTitle As String
            Dim zMsg As String
            Dim zTStamp As String
            Dim zDate As String

            Dim zPicP As String
            Dim zPicT As String

            Dim zTrack As String
            Dim zStar As String
            Dim zCheck As String
            Dim zFav As String


            zTitle = TitleBoxR1.Text
            zMsg = MsgBoxR1.Rtf
            zTStamp = totalseconds
            zDate = DateText


            ' For built-in pictures, both the path field and the seconds field store the combo
            ' index as text. For user pictures, they take the values that
            ' ComboBox2_SelectedIndexChanged placed in pPathBox1 and pTSecsBox1.
            If ComboBox2.SelectedIndex = 0 Then
                'default
                zPicP = "0"
                zPicT = "0"

            ElseIf ComboBox2.SelectedIndex = 1 Then
                zPicP = "1"
                zPicT = "1"

            ElseIf ComboBox2.SelectedIndex = 2 Then
                zPicP = "2"
                zPicT = "2"

            ElseIf ComboBox2.SelectedIndex = 3 Then
                zPicP = "3"
                zPicT = "3"

            ElseIf ComboBox2.SelectedIndex = 4 Then
                zPicP = "4"
                zPicT = "4"

            ElseIf ComboBox2.SelectedIndex = 5 Then
                zPicP = "5"
                zPicT = "5"
            Else

                zPicP = pPathBox1.Text
                zPicT = pTSecsBox1.Text

            End If


            ' The star rating is stored as the trackbar value in text form. The star, check and
            ' favourite flags are always reset to "0" on every update.
            zTrack = TrackBar1.Value
            zStar = "0"
            zCheck = "0"
            zFav = "0"

            ' IndexBox1 must hold the row number of an existing item in ListViewM1. A non-numeric
            ' value or a row out of range throws and leads to the error message, and that row's
            ' columns 0 to 9 keep whatever was already written before the failure.
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(0).Text = zTitle
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(1).Text = zMsg
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(2).Text = zTStamp
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(3).Text = zDate

            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(4).Text = zPicP
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(5).Text = zPicT

            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(6).Text = zTrack
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(7).Text = zStar
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(8).Text = zCheck
            Form1.ListViewM1.Items(CInt(IndexBox1.Text)).SubItems(9).Text = zFav

        Catch ex As Exception
            MsgBox("An error has occured.")
        Finally
            ' The Finally block runs after success and after failure alike. Form1 saves and
            ' reloads its data, then a new instance of the executable starts and End stops this
            ' process at once, so no code after this point in any handler runs.
            Form1.mSave()
            Form1.mLoad()

            'restart
            Diagnostics.Process.Start(Application.ExecutablePath)
            End
        End Try

    End Sub


    Private Sub TrackBar1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' Trackbar values 0 to 5 each select the matching star image, and any other value leaves
        ' the current image in place.
        If TrackBar1.Value = 0 Then
            PictureBox3.Image = My.Resources.Star0
        ElseIf TrackBar1.Value = 1 Then
            PictureBox3.Image = My.Resources.Star1
        ElseIf TrackBar1.Value = 2 Then
            PictureBox3.Image = My.Resources.Star2
        ElseIf TrackBar1.Value = 3 Then
            PictureBox3.Image = My.Resources.Star3
        ElseIf TrackBar1.Value = 4 Then
            PictureBox3.Image = My.Resources.Star4
        ElseIf TrackBar1.Value = 5 Then
            PictureBox3.Image = My.Resources.Star5
        End If
    End Sub


End Class
