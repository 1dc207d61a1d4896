' Builds one scrolling row of controls in Panel1 for each ListViewM1 item (a picture, a date, a
' running number, a clickable title, a star rating and Edit/Delete buttons) and handles events
' from those controls. The per-row controls sit in class-level arrays indexed by row, and each
' control's Name ends in its row index so the handlers can recover the ListViewM1 row from the
' sender. Edit copies the row into Form5 and disables this form. Delete removes the row, saves and
' reloads, then starts a new instance and ends this one. Two timers drive a stepwise auto-scroll
' of the panel, with the position kept as text in CounterBox1.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the row controls from ListViewM1, and with an empty list only updates the count
    ''' box. It re-creates the arrays without Preserve, so Clear must run on the old arrays before
    ''' this is called again or the old controls stay in Panel1 with no reference to them.
    ''' </summary>
    Public Sub mDisplay()
        NumBox1.Text = ListViewM1.Items.Count
        If ListViewM1.Items.Count = 0 Then
            Exit Sub
        End If
        ' n is a class-level field, not a local, and holds the last row index used to size every
        ' array.
        n = ListViewM1.Items.Count - 1
        ReDim pBoxArray(n)
        ReDim dBoxArray(n)
        ReDim dLabelArray(n)
        ReDim nLabelArray(n)
        ReDim mLabelArray(n)
        ReDim rBoxArray(n)
        ReDim eButtonArray(n)
        ReDim dButtonArray(n)
        Dim DateFont As New Font("Arial", 9, FontStyle.Regular)
        Dim MsgFont As New Font("Arial", 16, FontStyle.Regular)
        For i As Integer = 0 To n
            ' Of the subitems, 0 is the title, 3 is the comma-separated date, 4 is the picture
            ' code or path, and 6 is the rating; subitem 1 is read only when the title is clicked.
            Dim articleArray() As String = New String() {ListViewM1.Items(i).SubItems(0).Text, ListViewM1.Items(i).SubItems(1).Text, ListViewM1.Items(i).SubItems(2).Text, ListViewM1.Items(i).SubItems(3).Text, ListViewM1.Items(i).SubItems(4).Text, ListViewM1.Items(i).SubItems(5).Text, ListViewM1.Items(i).SubItems(6).Text}
            pBoxArray(i) = New PictureBox
            Panel1.Controls.Add(pBoxArray(i))
            ' Rows are spaced 110 px apart for boxes 96 px high, so row 2 starts at y = 10 + 2 *
            ' 110 = 230.
            pBoxArray(i).Location = New Point(20, 10 + i * 110)
            pBoxArray(i).Width = 96
            pBoxArray(i).Height = 96
            pBoxArray(i).BackColor = Color.White
            pBoxArray(i).BorderStyle = BorderStyle.FixedSingle
            ' Codes "0" to "5" pick no picture or a built-in label image, and they match the first
            ' six ComboBox2 entries filled in eButtonArray_Click.
            If articleArray(4) = "0" Then
                pBoxArray(i).Image = Nothing
            ElseIf articleArray(4) = "1" Then
                pBoxArray(i).Image = My.Resources.LabelsTV
            ElseIf articleArray(4) = "2" Then
                pBoxArray(i).Image = My.Resources.LabelsMsg
            ElseIf articleArray(4) = "3" Then
                pBoxArray(i).Image = My.Resources.LabelsPhone
            ElseIf articleArray(4) = "4" Then
                pBoxArray(i).Image = My.Resources.LabelsGame
            ElseIf articleArray(4) = "5" Then
                pBoxArray(i).Image = My.Resources.LabelsHome
            ElseIf File.Exists(articleArray(4)) Then
                Dim srcBitmap As Bitmap = New Bitmap(articleArray(4))
                ' Copying the bitmap and disposing the source releases the image file, since a
                ' Bitmap loaded from a file keeps that file locked while it lives.
                Dim copyBitmap As Bitmap = New Bitmap(srcBitmap)
                srcBitmap.Dispose()
                pBoxArray(i).Image = copyBitmap
            Else
                pBoxArray(i).Image = Nothing
            End If
            dBoxArray(i) = New PictureBox
            Panel1.Controls.Add(dBoxArray(i))
            dBoxArray(i).Location = New Point(130, 10 + i * 110)
            dBoxArray(i).Width = 390
            dBoxArray(i).Height = 96
            dBoxArray(i).BorderStyle = BorderStyle.FixedSingle
            dBoxArray(i).BackColor = Color.FromArgb(240, 240, 240)
            ' The date, number, title, rating and buttons are children of dBoxArray(i), so their
            ' locations are relative to that box.
            dLabelArray(i) = New Label
            dBoxArray(i).Controls.Add(dLabelArray(i))
            dLabelArray(i).Location = New Point(15, 10)
            dLabelArray(i).Width = 200
            dLabelArray(i).ForeColor = Color.Tomato
            dLabelArray(i).Font = DateFont
            ' For "2011,5,9,15,5,9" this shows "2011/5/9  03:05:09 PM". If there are fewer than
            ' six fields, NthField returns "" and CInt in MakeDate throws.
            dLabelArray(i).Text = MakeDate(NthField(articleArray(3), ",", 1), NthField(articleArray(3), ",", 2), NthField(articleArray(3), ",", 3), NthField(articleArray(3), ",", 4), NthField(articleArray(3), ",", 5), NthField(articleArray(3), ",", 6))
            nLabelArray(i) = New Label
            dBoxArray(i).Controls.Add(nLabelArray(i))
            nLabelArray(i).Location = New Point(330, 10)
            nLabelArray(i).Width = 200
            nLabelArray(i).ForeColor = Color.LightBlue
            nLabelArray(i).Font = DateFont
            ' Row 0 is shown as "No. 001".
            nLabelArray(i).Text = "No. " & NumFix(i + 1)
            mLabelArray(i) = New Label
            dBoxArray(i).Controls.Add(mLabelArray(i))
            ' The three title handlers recover the row from the "tLabel" prefix set in Name below.
            AddHandler mLabelArray(i).MouseClick, AddressOf mLabelArray_MouseClick
            AddHandler mLabelArray(i).MouseEnter, AddressOf mLabelArray_MouseEnter
            AddHandler mLabelArray(i).MouseLeave, AddressOf mLabelArray_MouseLeave
            mLabelArray(i).Location = New Point(15, 30)
            mLabelArray(i).Width = 360
            mLabelArray(i).ForeColor = Color.Blue
            mLabelArray(i).Font = MsgFont
            mLabelArray(i).Text = articleArray(0)
            mLabelArray(i).Name = "tLabel" & i
            rBoxArray(i) = New PictureBox
            dBoxArray(i).Controls.Add(rBoxArray(i))
            rBoxArray(i).Location = New Point(15, 65)
            rBoxArray(i).Width = 110
            rBoxArray(i).Height = 20
            ' Ratings outside "0" to "5" leave the rating box empty.
            If articleArray(6) = "0" Then
                rBoxArray(i).Image = My.Resources.Star0
            ElseIf articleArray(6) = "1" Then
                rBoxArray(i).Image = My.Resources.Star1
            ElseIf articleArray(6) = "2" Then
                rBoxArray(i).Image = My.Resources.Star2
            ElseIf articleArray(6) = "3" Then
                rBoxArray(i).Image = My.Resources.Star3
            ElseIf articleArray(6) = "4" Then
                rBoxArray(i).Image = My.Resources.Star4
            ElseIf articleArray(6) = "5" Then
                rBoxArray(i).Image = My.Resources.Star5
            End If
            eButtonArray(i) = New Button
            dBoxArray(i).Controls.Add(eButtonArray(i))
            AddHandler eButtonArray(i).Click, AddressOf eButtonArray_Click
            eButtonArray(i).Location = New Point(220, 65)
            eButtonArray(i).Width = 66
            eButtonArray(i).Height = 23
            eButtonArray(i).Text = "Edit"
            ' The Edit and Delete handlers parse the index back out of these names, so the
            ' prefixes must stay in step with the Replace calls there.
            eButtonArray(i).Name = "eButton" & i
            dButtonArray(i) = New Button
            dBoxArray(i).Controls.Add(dButtonArray(i))
            AddHandler dButtonArray(i).Click, AddressOf dButtonArray_Click
            dButtonArray(i).Location = New Point(310, 65)
            dButtonArray(i).Width = 66
            dButtonArray(i).Height = 23
            dButtonArray(i).Text = "Delete"
            dButtonArray(i).Name = "dButton" & i
        Next i
    End Sub 'mDisplay
    ''' <summary>
    ''' Hour 15, minute 5, second 9 gives "03:05:09 PM", with two spaces after the date part; month
    ''' and day are not padded. Hour 12 becomes "12 PM" and hour 0 "12 AM".
    ''' </summary>
    Private Function MakeDate(ByVal y As String, ByVal m As String, ByVal d As String, ByVal h As String, ByVal n As String, ByVal s As String) As String
        Dim Slash As String = "/"
        Dim Colon As String = ":"
        Dim Half As String
        Dim Build As String = ""
        ' Hours 12 to 23 are reduced by 12 and marked PM, so 13 becomes "01 PM".
        If CInt(h) >= 12 Then
            h = CStr(CInt(h) - 12)
            Half = "PM"
        Else
            Half = "AM"
        End If
        ' After the reduction both noon and midnight are 0 here, and both become 12.
        If CInt(h) = 0 Then h = "12"
        ' Padding is decided by numeric value and adds a single zero, so it expects unpadded
        ' digits.
        If CInt(h) < 10 Then
            h = "0" & h
        End If
        If CInt(n) < 10 Then
            n = "0" & n
        End If
        If CInt(s) < 10 Then
            s = "0" & s
        End If
        Build = y & Slash & m & Slash & d & Space(2) & h & Colon & n & Colon & s & Space(1) & Half
        Return Build
    End Function
    ''' <summary>
    ''' Pads to at least three digits: 7 gives "007", 42 gives "042", and 123 stays "123".
    ''' </summary>
    Private Function NumFix(ByVal x As Integer) As String
        Dim Val As String = ""
        If x < 10 Then
            Val = "00" & x
        ElseIf x >= 10 And x < 100 Then
            Val = "0" & x
        Else
            Val = x
        End If
        Return Val
    End Function
    ''' <summary>
    ''' Field n of text split at delimiter, counted from 1: ("2011,5,9", ",", 2) gives "5". A field
    ''' past the end gives "".
    ''' </summary>
    Private Function NthField(ByVal text As String, ByVal delimiter As String, ByVal n As Integer) As String
        Dim fields() As String = Split(text, delimiter)
        If n < 1 Or n > fields.Length Then Return ""
        Return fields(n - 1)
    End Function
    ''' <summary>
    ''' Deletes the clicked row and restarts the application so the list is rebuilt from the saved
    ''' data.
    ''' </summary>
    Private Sub dButtonArray_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The auto-scroll is stopped while the prompt is open, and it is started again only if the
        ' user answers No.
        RollTimer1.Enabled = False
        System.Threading.Thread.Sleep(500)
        Dim confirmed As Boolean = False
        Dim idx As Integer = Replace(DirectCast(sender, Button).Name, "dButton", "")
        ' Only the title, element 0, is used here, for the prompt.
        Dim articleArray() As String = New String() {ListViewM1.Items(idx).SubItems(0).Text, ListViewM1.Items(idx).SubItems(1).Text, ListViewM1.Items(idx).SubItems(2).Text}
        Dim Result As DialogResult
        ' When set006 is "1", the row is deleted without asking.
        If set006 <> "1" Then
            Result = MessageBox.Show("Delete '" & articleArray(0) & "' ?", "Confirm Closing", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.No Then
                RollTimer1.Enabled = True
                Exit Sub
            Else
                confirmed = True
            End If
        Else
            confirmed = True
        End If
        If confirmed = True Then
            ' Clear must come before RemoveAt, because it loops over the current item count and
            ' would otherwise skip the last row's controls.
            Clear()
            ListViewM1.Items.RemoveAt(idx)
            mSave()
            mLoad()
            ' A new copy of the executable is launched, and End then stops this process at once.
            System.Diagnostics.Process.Start(Application.ExecutablePath)
            End
        End If
    End Sub
    ''' <summary>
    ''' Opens Form5 filled from the clicked row, unless Form5Box1 holds "1", in which case nothing
    ''' happens.
    ''' </summary>
    Private Sub eButtonArray_Click(ByVal sender As Object, ByVal e As EventArgs)
        If Form5Box1.Text <> "1" Then
            RollTimer1.Enabled = False
            System.Threading.Thread.Sleep(500)
            My.Forms.Form5.Show()
            ' Centres Form5 horizontally on this form and places it 27 px below the bottom of
            ' PictureBoxT.
            My.Forms.Form5.Left = Me.Left + (Me.Width - My.Forms.Form5.Width) / 2
            My.Forms.Form5.Top = Me.Top + PictureBoxT.Top + PictureBoxT.Height + 27
            Dim idx As Integer = Replace(DirectCast(sender, Button).Name, "eButton", "")
            Dim articleArray() As String = New String() {ListViewM1.Items(idx).SubItems(0).Text, ListViewM1.Items(idx).SubItems(1).Text, ListViewM1.Items(idx).SubItems(2).Text, ListViewM1.Items(idx).SubItems(3).Text, ListViewM1.Items(idx).SubItems(4).Text, ListViewM1.Items(idx).SubItems(5).Text, ListViewM1.Items(idx).SubItems(6).Text}
            ' The row index is passed to Form5 as text in IndexBox1.
            My.Forms.Form5.IndexBox1.Text = idx
            ' Both branches add the same six fixed entries. The list is enabled only when
            ' ListViewP1 has items to append after them, so appended items start at index 6.
            If ListViewP1.Items.Count = 0 Then
                My.Forms.Form5.ComboBox2.Items.Add("- Choose one -")
                My.Forms.Form5.ComboBox2.Items.Add("Watching TV")
                My.Forms.Form5.ComboBox2.Items.Add("Messaging")
                My.Forms.Form5.ComboBox2.Items.Add("Talking on the phone")
                My.Forms.Form5.ComboBox2.Items.Add("Gaming")
                My.Forms.Form5.ComboBox2.Items.Add("Going home")
                My.Forms.Form5.ComboBox2.SelectedIndex = 0
                My.Forms.Form5.ComboBox2.Enabled = False
            Else
                My.Forms.Form5.ComboBox2.Items.Add("- Choose one -")
                My.Forms.Form5.ComboBox2.Items.Add("Watching TV")
                My.Forms.Form5.ComboBox2.Items.Add("Messaging")
                My.Forms.Form5.ComboBox2.Items.Add("Talking on the phone")
                My.Forms.Form5.ComboBox2.Items.Add("Gaming")
                My.Forms.Form5.ComboBox2.Items.Add("Going home")
                For i As Integer = 0 To ListViewP1.Items.Count - 1
                    My.Forms.Form5.ComboBox2.Items.Add(ListViewP1.Items(i).SubItems(0).Text)
                Next i
                My.Forms.Form5.ComboBox2.Enabled = True
            End If
            My.Forms.Form5.TitleBoxR0.Text = articleArray(0)
            My.Forms.Form5.TitleBoxR1.Text = articleArray(0)
            ' Subitem 1 is loaded as RTF, the same text the title click shows in MsgBoxR1.
            My.Forms.Form5.MsgBoxR1.Rtf = articleArray(1)
            My.Forms.Form5.pPathBox1.Text = articleArray(4)
            My.Forms.Form5.pTSecsBox1.Text = articleArray(5)
            ' CInt throws if subitem 6 is not numeric, and TrackBar1 raises an error for a value
            ' outside its range.
            My.Forms.Form5.TrackBar1.Value = CInt(articleArray(6))
            ' A file path in subitem 4 is not one of the six codes, so it selects entry 0 and the
            ' path only reaches pPathBox1.
            If articleArray(4) = "0" Then
                My.Forms.Form5.ComboBox2.SelectedIndex = 0
            ElseIf articleArray(4) = "1" Then
                My.Forms.Form5.ComboBox2.SelectedIndex = 1
            ElseIf articleArray(4) = "2" Then
                My.Forms.Form5.ComboBox2.SelectedIndex = 2
            ElseIf articleArray(4) = "3" Then
                My.Forms.Form5.ComboBox2.SelectedIndex = 3
            ElseIf articleArray(4) = "4" Then
                My.Forms.Form5.ComboBox2.SelectedIndex = 4
            ElseIf articleArray(4) = "5" Then
                My.Forms.Form5.ComboBox2.SelectedIndex = 5
            Else
                My.Forms.Form5.ComboBox2.SelectedIndex = 0
            End If
            If My.Forms.Form5.TrackBar1.Value = 0 Then
                My.Forms.Form5.PictureBox3.Image = My.Resources.Star0
            ElseIf My.Forms.Form5.TrackBar1.Value = 1 Then
                My.Forms.Form5.PictureBox3.Image = My.Resources.Star1
            ElseIf My.Forms.Form5.TrackBar1.Value = 2 Then
                My.Forms.Form5.PictureBox3.Image = My.Resources.Star2
            ElseIf My.Forms.Form5.TrackBar1.Value = 3 Then
                My.Forms.Form5.PictureBox3.Image = My.Resources.Star3
            ElseIf My.Forms.Form5.TrackBar1.Value = 4 Then
                My.Forms.Form5.PictureBox3.Image = My.Resources.Star4
            ElseIf My.Forms.Form5.TrackBar1.Value = 5 Then
                My.Forms.Form5.PictureBox3.Image = My.Resources.Star5
            End If
            ' This form stays disabled after the handler returns while Form5 is open.
            Me.Enabled = False
            ListViewP1.Focus()
        End If
    End Sub
    Private Sub mLabelArray_MouseClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim idx As Integer = Replace(DirectCast(sender, Label).Name, "tLabel", "")
        ' Shows the row's message as RTF in MsgBoxR1.
        MsgBoxR1.Rtf = ListViewM1.Items(idx).SubItems(1).Text
    End Sub
    Private Sub mLabelArray_MouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        ' Underlines the title under the pointer; MouseLeave puts back the regular style at the
        ' same size.
        Dim MsgFont As New Font("Arial", 16, FontStyle.Underline)
        Dim idx As Integer = Replace(DirectCast(sender, Label).Name, "tLabel", "")
        mLabelArray(idx).Font = MsgFont
    End Sub
    Private Sub mLabelArray_MouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        Dim MsgFont As New Font("Arial", 16, FontStyle.Regular)
        Dim idx As Integer = Replace(DirectCast(sender, Label).Name, "tLabel", "")
        mLabelArray(idx).Font = MsgFont
    End Sub
    ''' <summary>
    ''' Removes the row controls for the current item count, so the arrays must still match
    ''' ListViewM1, as they do right after mDisplay.
    ''' </summary>
    Public Sub Clear()
        For i As Integer = 0 To ListViewM1.Items.Count - 1
            Panel1.Controls.Remove(pBoxArray(i))
            Panel1.Controls.Remove(dBoxArray(i))
            ' The labels, rating box and buttons are children of dBoxArray(i), not Panel1, so they
            ' leave the panel together with their box.
            Panel1.Controls.Remove(dLabelArray(i))
            Panel1.Controls.Remove(mLabelArray(i))
            Panel1.Controls.Remove(rBoxArray(i))
            Panel1.Controls.Remove(dBoxArray(i))
            Panel1.Controls.Remove(dButtonArray(i))
        Next i
    End Sub
    Private Sub RollTimer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RollTimer1.Tick
        ' With CheckBox1 checked, the auto-scroll stays paused.
        If CheckBox1.Checked = True Then Exit Sub
        ' Each RollTimer1 tick allows one scroll step, because RollTimer2 turns itself off again
        ' after a step.
        RollTimer2.Enabled = True
    End Sub
    Private Sub RollTimer2_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RollTimer2.Tick
        Dim v As Integer
        Dim w As Integer = ListViewM1.Items.Count
        ' Scrolling only runs when there are more than x = 3 rows; with fewer, CheckBox1 is
        ' disabled.
        Dim x As Integer = 3
        If CounterBox1.Text = "" Then CounterBox1.Text = "0"
        v = CounterBox1.Text
        If w > x Then
            CheckBox1.Enabled = True
            ' Each step moves the position on by 25 px. With a scroll maximum of 500, the value
            ' runs 0, 25 … 275, and 300 exceeds 280, so it wraps to 0.
            If Panel1.VerticalScroll.Maximum - 220 >= v Then
                Panel1.VerticalScroll.Value = v
                CounterBox1.Text = v + 25
                RollTimer2.Enabled = False
            Else
                ' On wrap, RollTimer2 is left enabled, so its next tick scrolls from the top
                ' without waiting for RollTimer1.
                CounterBox1.Text = "0"
                Panel1.VerticalScroll.Value = 0
            End If
        Else
            CheckBox1.Enabled = False
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            ' Showing the message box makes the form 48 px taller than the height held in set0d,
            ' and hiding it restores that height and empties the box.
            Me.Height = CInt(set0d) + 48
            MsgBoxR1.Visible = True
        Else
            Me.Height = CInt(set0d)
            MsgBoxR1.Visible = False
            MsgBoxR1.Text = ""
        End If
    End Sub
    Private Sub Panel1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel1.MouseClick
        ' Clicking empty panel space clears the message shown by a title click.
        MsgBoxR1.Text = ""
    End Sub
End Class
