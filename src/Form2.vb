' A dialog for composing one entry (a title, a rich-text message, a picture choice and a 0–5 star
' rating) and appending it as a new row to Form1.ListViewM1. While it is open, Form1.Form2Box1
' holds "1". On close, Form1 is re-enabled, this form's bounds are written back into Form1's text
' boxes, and the window fades out. Timers do the polling work: OkayTimer1 validates the title,
' Timer0 syncs the edit menu with the focused control, and TimerO raises opacity. Adding an entry
' always ends by calling Form1.mSave and mLoad, starting a new copy of the executable and ending
' this process.
Imports System.Threading
Public Class Form2

    ''' <summary>
    ''' The window class style is read when the handle is created, so the drop-shadow bit must be
    ''' added here rather than set later.
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            If DropShadowSupported Then
                cp.ClassStyle = cp.ClassStyle Or CS_DROPSHADOW
            End If

            Return cp
        End Get
    End Property


    Private Const CS_DROPSHADOW As Integer = &H20000
    Shared ReadOnly Property DropShadowSupported() As Boolean
        Get
            Return IsWindowsXPOrAbove
        End Get
    End Property
    ''' <summary>
    ''' Version.CompareTo compares component by component, so 6.1 passes and 5.0 fails; any non-NT
    ''' platform returns False whatever its version.
    ''' </summary>
    Shared ReadOnly Property IsWindowsXPOrAbove() As Boolean
        Get
            Dim os As OperatingSystem = Environment.OSVersion
            Return (os.Platform = PlatformID.Win32NT) AndAlso (os.Version.CompareTo(New Version(5, 1, 0, 0)) >= 0)
        End Get
    End Property

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.TopMost = True
        ' This is set to "1" here and back to "0" in FormClosed, so its text tracks whether this
        ' form is open.
        Form1.Form2Box1.Text = "1"
    End Sub
  
    Private Sub Form2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Form1 is re-enabled before Form2Box1.Focus is called, because a control on a disabled
        ' form cannot take focus.
        Form1.Enabled = True
        Form1.RollTimer1.Enabled = True
        Form1.Form2Box1.Focus()
        Form1.Form2Box1.Text = "0"
        ' The final bounds are stored as text through implicit Integer-to-String conversion.
        Form1.Form2LBox1.Text = Me.Left
        Form1.Form2TBox1.Text = Me.Top
        Form1.Form2WBox1.Text = Me.Width
        Form1.Form2HBox1.Text = Me.Height
        ' The fade-in timer is stopped so that a late tick cannot raise opacity during the
        ' fade-out.
        TimerO.Enabled = False
        ' i runs 100, 90, …, 10, so opacity steps from 1.0 down to 0.1 in ten steps. The loop
        ' blocks the UI thread, so Refresh forces each step to paint before the 5 ms sleep.
        For i = 100 To 10 Step -10
            Me.Opacity = i / 100
            Me.Refresh()
            Thread.Sleep(5)
        Next
    End Sub

    Private Sub TimerO_Tick(sender As Object, e As EventArgs) Handles TimerO.Tick
        ' Each tick adds 0.25. Starting from 0, the fade takes four ticks (0.25, 0.5, 0.75, 1.0)
        ' before the timer stops itself.
        Me.Opacity = Me.Opacity + 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False
    End Sub

    Private Sub CutToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        ' RichTextBox does not derive from TextBox (both derive from TextBoxBase), so both checks
        ' are needed, and at most one of them matches.
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
        If TypeOf (Me.ActiveControl) Is TextBox Then CType(Me.ActiveControl, TextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
        If TypeOf (Me.ActiveControl) Is TextBox Then CType(Me.ActiveControl, TextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
        If TypeOf (Me.ActiveControl) Is TextBox Then CType(Me.ActiveControl, TextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
        If TypeOf (Me.ActiveControl) Is TextBox Then CType(Me.ActiveControl, TextBox).SelectAll()
    End Sub
    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Undo()
        If TypeOf (Me.ActiveControl) Is TextBox Then CType(Me.ActiveControl, TextBox).Undo()
    End Sub

    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        ' These menu handlers act only when a RichTextBox has focus; for any other control they do
        ' nothing.
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).SelectAll()
    End Sub
    Private Sub UndoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Undo()
    End Sub
    Private Sub RedoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf (Me.ActiveControl) Is RichTextBox Then CType(Me.ActiveControl, RichTextBox).Redo()
    End Sub

    Private Sub Timer0_Tick(sender As Object, e As EventArgs) Handles Timer0.Tick
        ' When a TextBox is active, nothing is changed, so the menu items keep whatever state an
        ' earlier tick left.
        If TypeOf (Me.ActiveControl) Is TextBox Then
        ElseIf TypeOf (Me.ActiveControl) Is RichTextBox Then
            If CType(Me.ActiveControl, RichTextBox).CanUndo = True Then UndoToolStripMenuItem1.Enabled = True Else UndoToolStripMenuItem1.Enabled = False
            If CType(Me.ActiveControl, RichTextBox).CanRedo = True Then RedoToolStripMenuItem1.Enabled = True Else RedoToolStripMenuItem1.Enabled = False
            If CType(Me.ActiveControl, RichTextBox).CanSelect = True Then SelectAllToolStripMenuItem1.Enabled = True Else SelectAllToolStripMenuItem1.Enabled = False
            ' Cut, copy and paste are enabled whenever a RichTextBox has focus, without checking
            ' the selection or the clipboard.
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

    Private Sub MenuItems1_Tick(sender As Object, e As EventArgs) Handles MenuItems1.Tick

    End Sub

    Private Sub CancelButton1_Click(sender As Object, e As EventArgs) Handles CancelButton1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Index 0 clears the picture, and 1–5 show built-in label images. Index 6 and up map to
    ''' Form1.ListViewP1 rows at index minus 6, so index 8 reads row 2, using subitem 1 as the image
    ''' path and subitem 2 for pTSecsBox1.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        If ComboBox2.SelectedIndex() = 0 Then
            PictureBox2.Image = Nothing
        ElseIf ComboBox2.SelectedIndex() = 1 Then
            PictureBox2.Image = My.Resources.LabelsTV
        ElseIf ComboBox2.SelectedIndex() = 2 Then
            PictureBox2.Image = My.Resources.LabelsMsg
        ElseIf ComboBox2.SelectedIndex() = 3 Then
            PictureBox2.Image = My.Resources.LabelsPhone
        ElseIf ComboBox2.SelectedIndex() = 4 Then
            PictureBox2.Image = My.Resources.LabelsGame
        ElseIf ComboBox2.SelectedIndex() = 5 Then
            PictureBox2.Image = My.Resources.LabelsHome
        Else
            Try
                Dim num As Integer = ComboBox2.SelectedIndex() - 6
                Dim dpBmp As System.Drawing.Bitmap
                ' The file-backed bitmap is copied and then disposed, so the image file is not
                ' kept locked while the copy is shown.
                Dim pathBmp As New System.Drawing.Bitmap(Form1.ListViewP1.Items(num).SubItems(1).Text)
                dpBmp = New System.Drawing.Bitmap(pathBmp)
                pathBmp.Dispose()
                ' The previous image is disposed before it is replaced, to release its resources.
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = dpBmp
                pPathBox1.Text = Form1.ListViewP1.Items(num).SubItems(1).Text
                pTSecsBox1.Text = Form1.ListViewP1.Items(num).SubItems(2).Text
            Catch ex As Exception
                PictureBox2.Image = Nothing
                pPathBox1.Text = ""
                pTSecsBox1.Text = ""
            End Try
        End If
    End Sub

    Private Sub OkayTimer1_Tick(sender As Object, e As EventArgs) Handles OkayTimer1.Tick
        ' The title is valid only with at least 3 characters and none of the characters double
        ' quote, ampersand or apostrophe. "ab" disables AddButton1; "Tom's" shows Label4 and also
        ' disables it.
        Dim item4 As String = Me.TitleBoxR1.Text : Dim onType As Integer
        If Len(item4) >= 3 Then onType = 1 Else onType = 0
        Dim onChar As Integer
        If (item4.Contains(ControlChars.Quote)) Or (item4.Contains("&")) Or (item4.Contains("'")) Then
            onChar = 0
            Me.Label4.Visible = True
        Else
            onChar = 1
            Me.Label4.Visible = False
        End If
        If onType = 1 And onChar = 1 Then
            AddButton1.Enabled = True
        Else
            AddButton1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The row holds the title as its text, then these subitems: the message RTF, a seconds count,
    ''' a comma date string, two picture fields, the rating and three "0" fields. The column order
    ''' here is the layout that ListViewM1 rows take.
    ''' </summary>
    Private Sub AddButton1_Click(sender As Object, e As EventArgs) Handles AddButton1.Click
        Try : Dim sDate As String
            Dim itmA As ListViewItem
            Dim startDate As Date = New DateTime(1980, 1, 1, 0, 0, 0)                         'START DATE/TIME

            ' lTime is the whole number of seconds from the fixed start date to now; CLng rounds
            ' the fractional TotalSeconds to the nearest integer.
            Dim dtCurrent As Date = DateTime.Now : Dim tsSpan As TimeSpan = dtCurrent.Subtract(startDate) : Dim lTime As Long = CLng(tsSpan.TotalSeconds)
            ' Components are joined without zero padding, so a time of 9:05:07 becomes "9,5,7".
            sDate = "" & dtCurrent.Year & "," & dtCurrent.Month & "," & dtCurrent.Day & "," & dtCurrent.Hour & "," & dtCurrent.Minute & "," & dtCurrent.Second
            itmA = New ListViewItem
            itmA.Text = TitleBoxR1.Text
            itmA.SubItems.Add(MsgBoxR1.Rtf)
            itmA.SubItems.Add(lTime)
            itmA.SubItems.Add(sDate)
            ' For built-in choices 0–5, the index is stored in both picture fields. Otherwise the
            ' path and the pTSecsBox1 text filled in by ComboBox2_SelectedIndexChanged are stored.
            If ComboBox2.SelectedIndex = 0 Then
                itmA.SubItems.Add("0") : itmA.SubItems.Add("0")
            ElseIf ComboBox2.SelectedIndex = 1 Then
                itmA.SubItems.Add("1") : itmA.SubItems.Add("1")
            ElseIf ComboBox2.SelectedIndex = 2 Then
                itmA.SubItems.Add("2") : itmA.SubItems.Add("2")
            ElseIf ComboBox2.SelectedIndex = 3 Then
                itmA.SubItems.Add("3") : itmA.SubItems.Add("3")
            ElseIf ComboBox2.SelectedIndex = 4 Then
                itmA.SubItems.Add("4") : itmA.SubItems.Add("4")
            ElseIf ComboBox2.SelectedIndex = 5 Then
                itmA.SubItems.Add("5") : itmA.SubItems.Add("5")
            Else
                itmA.SubItems.Add(pPathBox1.Text) : itmA.SubItems.Add(pTSecsBox1.Text)
            End If
            itmA.SubItems.Add(TrackBar1.Value) : itmA.SubItems.Add("0") : itmA.SubItems.Add("0") : itmA.SubItems.Add("0")
            Form1.ListViewM1.Items.Add(itmA)
        Catch ex As Exception
            MsgBox("An error has occured.")
        Finally
            ' Finally runs on success or error alike. The End statement stops this process at
            ' once, so no later form events run.
            Form1.mSave() : Form1.mLoad() : System.Diagnostics.Process.Start(System.Windows.Forms.Application.ExecutablePath) : End
        End Try
    End Sub

    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        ' Values 0–5 pick the matching star image; any other value leaves the current image
        ' unchanged.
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
