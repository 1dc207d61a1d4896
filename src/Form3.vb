Public Class Form3
    Dim img1 As Image
    Dim myFName1 As String

    'This function applies a white border of specified int Border dimension
    'to the inserted Image and returns it as an Image.
    '-----------------------------------------------------------------------------------
    Private Function RectFrame(ByVal Source As Image, ByVal Border As Integer, Optional ByVal Quality As Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        'Verify whether all required variables are defined...
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        ' The result is Border pixels larger on every side. For example, 400x200 with Border 5
        ' gives 410x210, and with Border 0 the size stays 400x200.
        Dim rct As Rectangle
        ' define size of result
        rct.Width = Source.Width + (Border * 2)
        rct.Height = Source.Height + (Border * 2)
        Dim Result As New Bitmap(rct.Width, rct.Height)
        ' define the size and location of the input within the result
        Dim rctSource As New Rectangle(Border, Border, Source.Width, Source.Height)
        ' fill the result with the Frame color
        Dim g As Graphics = Graphics.FromImage(Result)
        ' set interpolation mode for resizing
        g.Clear(Color.White)
        ' The white Clear runs before DrawImage, so only the border strip stays white and the
        ' source covers the rest.
        g.InterpolationMode = Quality
        ' paint Source onto Result
        g.DrawImage(Source, rctSource)
        g.Dispose()
        Return Result
    End Function

    'This function resizes the inserted Image without distortion (built-in AspectRatio correction)
    'and returns it as an Image.
    '-----------------------------------------------------------------------------------
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer, Optional ByVal Quality As Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        'Verify whether all required variables are defined...
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        ' Scales by whichever side must shrink more, so the result fits inside SizeW x SizeH with
        ' its aspect ratio kept. For example, 400x200 into 96x96: 400/96 = 4.17 beats 200/96 =
        ' 2.08, so the factor is 96/400 = 0.24 and the result is 96x48. Smaller sources are
        ' enlarged the same way, so 48x24 also becomes 96x48.
        Dim myI1, myI2 As Double ' with decimals
        Dim rct As Rectangle
        'Is the reduction factor for the width higher than for the height ?
        '(Does a square result from input or is there a stretch inwards ?)
        If (Source.Size.Width / SizeW > Source.Size.Height / SizeH) Then
            myI2 = SizeW / Source.Size.Width
            myI1 = Source.Size.Height * myI2
            rct.Width = SizeW       ' use reduction factor for width
            rct.Height = CInt(myI1) ' use reduction factor for width for height, too
        ElseIf (Source.Size.Width / SizeW < Source.Size.Height / SizeH) Then
            myI1 = SizeH / Source.Size.Height
            myI2 = Source.Size.Width * myI1
            rct.Width = CInt(myI2)  ' use reduction factor for height for width, too
            rct.Height = SizeH      ' use reduction factor for height
        Else
            rct.Width = SizeW       ' if reduction factors are identical, you can
            rct.Height = SizeH      ' choose any of the two...
        End If
        ' define size of result
        Dim Result As New Bitmap(rct.Width, rct.Height)
        ' create area for resizing
        Dim g As Graphics = Graphics.FromImage(Result)
        ' set interpolation mode for resizing
        g.InterpolationMode = Quality
        ' resize Source to Result
        g.DrawImage(Source, rct)
        g.Dispose()
        Return Result
    End Function
    '-----------------------------------------------------------------------------------
    '-----------------------------------------------------------------------------------

    Private Sub Form3_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        QuitToolStripMenuItem.Enabled = False
        Text = "Adding message pictures..."
        TopMost = True
        ' "1" marks this dialog as open. FormClosed sets it back to "0".
        Form1.Form3Box1.Text = "1"
    End Sub

    Private Sub Form3_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        'Lese Positionsdaten aus...
        'Speichere Positionsdaten...
        Preferences1.TopMost = True
        Preferences1.Enabled = True
        Form1.Form3Box1.Text = "0" 'Will be read in "Preferences1".
        ' The window bounds are stored in Form1 text boxes as text.
        Form1.Form3LBox1.Text = Left
        Form1.Form3TBox1.Text = Top
        Form1.Form3WBox1.Text = Width
        Form1.Form3HBox1.Text = Height
        ' The fade-in timer is stopped first so its ticks cannot raise Opacity during the
        ' fade-out.
        TimerO.Enabled = False
        Dim mP As Integer = 100
        ' mP steps 100, 90, ..., 10, so Opacity falls from 1.0 to 0.1 in ten steps with at least 5
        ' ms each. The loop ends once mP reaches 0.
        Do
            Opacity = mP / 100
            Refresh()
            Threading.Thread.Sleep(5)
            mP = mP - 10
        Loop Until mP < 10
    End Sub

    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        ' Opacity starts at 0 in the designer. Adding 0.25 every 50 ms reaches full opacity after
        ' four ticks, about 200 ms.
        Opacity = Opacity + 0.25
        If Opacity >= 1 Then TimerO.Enabled = False
    End Sub

#Region "Menu stuff"

    ''' <summary>
    ''' RichTextBox and TextBox are separate types, so at most one of these two lines acts.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Cut()
        If TypeOf Me.ActiveControl Is TextBox Then CType(ActiveControl, TextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Copy()
        If TypeOf Me.ActiveControl Is TextBox Then CType(ActiveControl, TextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Paste()
        If TypeOf Me.ActiveControl Is TextBox Then CType(ActiveControl, TextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).SelectAll()
        If TypeOf Me.ActiveControl Is TextBox Then CType(ActiveControl, TextBox).SelectAll()
    End Sub
    Private Sub UndoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Undo()
        If TypeOf Me.ActiveControl Is TextBox Then CType(ActiveControl, TextBox).Undo()
    End Sub
    Private Sub RedoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem.Click
        ' Only RichTextBox offers Redo, so the TextBox case is not handled here.
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Redo()
    End Sub
    Private Sub CutToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CutToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Cut()
    End Sub
    Private Sub CopyToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles CopyToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Copy()
    End Sub
    Private Sub PasteToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles PasteToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Paste()
    End Sub
    Private Sub SelectAllToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles SelectAllToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).SelectAll()
    End Sub
    Private Sub UndoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles UndoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Undo()
    End Sub
    Private Sub RedoToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles RedoToolStripMenuItem1.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then CType(ActiveControl, RichTextBox).Redo()
    End Sub

    ''' <summary>
    ''' Polls the focused control at the timer's default interval and updates the edit items in both
    ''' menus to match it. Any other control type disables all of them.
    ''' </summary>
    Private Sub Timer0_Tick(sender As System.Object, e As System.EventArgs) Handles Timer0.Tick

        If TypeOf Me.ActiveControl Is TextBox Then 'Controls ActiveControl are TypeOf TextBox

            If CType(ActiveControl, TextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
            End If
            If CType(ActiveControl, TextBox).CanSelect Then
                SelectAllToolStripMenuItem.Enabled = True
            Else
                SelectAllToolStripMenuItem.Enabled = False
            End If
            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True
        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then 'Controls ActiveControl are TypeOf RichTextBox

            If CType(ActiveControl, RichTextBox).CanUndo Then
                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True
            Else
                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False
            End If
            If CType(ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem.Enabled = True
            Else
                RedoToolStripMenuItem.Enabled = False
            End If
            If CType(ActiveControl, RichTextBox).CanRedo Then
                RedoToolStripMenuItem1.Enabled = True
            Else
                RedoToolStripMenuItem1.Enabled = False
            End If
            If CType(ActiveControl, RichTextBox).CanSelect Then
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
        Else 'Controls ActiveControl neither TextBox nor RichTextBox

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

    Private Sub MenuItems1_Tick(sender As System.Object, e As System.EventArgs) Handles MenuItems1.Tick
    End Sub
#End Region

#Region "openSelect"
    '#######################################################################
    ' Button for selecting files via openFileDialog
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        Dim dlg1 As New OpenFileDialog
        Dim myDirInit1 As String
        'Filters
        dlg1.Filter = "Image Files (bmp, jpg, png, tif)|*.bmp;*.jpg; *.jpeg; *.png; *.tif; *.tiff"

        'Ordner, in dem die gewählte Datei liegt
        myDirInit1 = B02_Read.set002
        ' Falls back to the Desktop when the stored folder no longer exists.
        If Not IO.Directory.Exists(myDirInit1) Then dlg1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop) Else dlg1.InitialDirectory = myDirInit1
        ' PathBoxR1 is filled only once the picture has loaded, so a file that fails to load leaves
        ' it as it was and the Add button does not take that file.
        If (dlg1.ShowDialog = DialogResult.OK) Then
            Try
                myFName1 = dlg1.FileName

                Dim tmpImg As Image = Image.FromFile(myFName1) 'Lock this file
                ' The pixels are copied into a new Bitmap held in img1, which OkayButton1_Click
                ' rescales again when saving; disposing tmpImg releases the file.
                img1 = New Bitmap(tmpImg)
                tmpImg.Dispose()
                ' Add image to picturebox
                PictureBox2.Image = Rescale(RectFrame(img1, 0), 96, 96)

                PathBoxR1.Text = myFName1
            Catch ex As IO.FileNotFoundException
                MsgBox(Form1.AppTitle & " cannot locate the selected file.")
            Catch ex As IO.FileLoadException
                MsgBox(Form1.AppTitle & " cannot load the selected file.")
            Catch ex As Exception
                MsgBox(Form1.AppTitle & " cannot load the selected file.")
            End Try
        End If
    End Sub
#End Region

#Region "Canceling"
    ''' <summary>
    ''' Preferences1 is brought back to the front before this dialog closes.
    ''' </summary>
    Private Sub CancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton1.Click
        Preferences1.TopMost = True
        Close()
    End Sub
#End Region
#Region "Okaying"
    Private Sub OkayTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkayTimer1.Tick
        'Check, if values in input field are valid and enable OkayButton1 if required
        Dim sTitle As String = NameBoxR1.Text
        Dim titleOk As Integer
        Dim pathOk As Integer
        Dim charsOk As Integer
        ' Rules for the Add button: the title has at least three characters (Len of an empty box
        ' is 0), a file has been chosen, and the title has no double quote, ampersand or
        ' apostrophe. This check reruns every 250 ms.
        If Len(sTitle) >= 3 Then titleOk = 1 Else titleOk = 0
        If PathBoxR1.Text = "" Then pathOk = 0 Else pathOk = 1
        If sTitle.Contains("""") Or sTitle.Contains("&") Or sTitle.Contains("'") Then
            charsOk = 0 : Label3.Visible = True
        Else
            charsOk = 1 : Label3.Visible = False
        End If
        If titleOk = 1 And pathOk = 1 And charsOk = 1 Then OkayButton1.Enabled = True Else OkayButton1.Enabled = False
    End Sub


    Private Sub OkayButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkayButton1.Click
        Dim myPicPath As String = ""
        Dim myPicFName As String
        Dim myPicExt As String = ".jpg"
        'Karteien im lokalen Ordner erzeugen...
        Dim appFolder1 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\Pictures"
        Dim picFolder1 As String = IO.Path.GetFullPath(appFolder1)
        Dim ts1 As DateTime = Date.Now()
        ' Year, month, day and Environment.TickCount are joined as plain digits, with no padding
        ' or separators. The same string feeds both the file name and the list entry.
        myPicFName = ts1.Year & ts1.Month & ts1.Day & Environment.TickCount
        myPicPath = IO.Path.Combine(picFolder1, myPicFName & myPicExt)
        Try
            Dim Ptmp As Image = Nothing
            ' If no image has been loaded, img1 is Nothing and RectFrame throws. The Catch below
            ' turns that into the error message.
            Dim Pframe As Image = RectFrame(img1, 0)
            Ptmp = Rescale(Pframe, 96, 96)
            Pframe.Dispose()

            ' Save throws if the Pictures folder does not exist. That is caught, and no list item
            ' is added.
            Ptmp.Save(myPicPath, System.Drawing.Imaging.ImageFormat.Jpeg)
            Ptmp.Dispose()

            'convert date and time to seconds...
            Dim dT1 As New DateTime(1980, 1, 1)
            Dim dT2 As DateTime = DateTime.Now()
            Dim sD As TimeSpan = dT2.Subtract(dT1)
            Dim myS As Long = CLng(sD.TotalSeconds)
            'Add ListView item data to the picture list...
            Dim lvi As New ListViewItem
            lvi.Text = NameBoxR1.Text
            lvi.SubItems.Add(myPicPath)
            ' Seconds since the dT1 epoch, prefixed with "3". For example, 1000 seconds is stored
            ' as "31000".
            lvi.SubItems.Add("3" & myS)
            lvi.SubItems.Add("0")
            lvi.SubItems.Add("0")
            lvi.SubItems.Add("0")
            ' The item is added after Save succeeds, so the list never points to a file that
            ' failed to save.
            Form1.ListViewP1.Items.Add(lvi)
        Catch ex As Exception
            MsgBox("An error has occured, " & Form1.AppTitle & " cannot save a picture.")
        Finally
            ' The Finally block runs even after an error, so Form1 saves and reloads its list,
            ' Preferences1 refreshes, and the dialog closes either way.
            Form1.pSave()
            Form1.pLoad()
            Preferences1.xLoad() 'Reload listview to show added picture
            Preferences1.TopMost = True
            Close()
        End Try
    End Sub
#End Region
End Class
