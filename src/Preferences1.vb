' Preferences dialog that keeps two things in step with the rest of the program: a settings XML
' file and the picture list held in Form1.ListViewP1. On load, B02_Read.ReadSettings fills the
' set001..set010 values, which are mapped onto checkboxes, two folder boxes and four radio
' buttons. xSave writes the controls back into the Data/SetNN nodes and then rereads the file so
' those values match what was stored. Image files dropped on PictureBoxB1 are framed, scaled,
' saved as JPEGs under the app-data Pictures folder, added to Form1.ListViewP1 and persisted with
' Form1.pSave. xLoad then mirrors that list into ListViewP8, and delete and edit rely on both
' lists sharing the same item indices.
Imports System.Xml
Imports System.IO
Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms

Public Class Preferences1

    ''' <summary>
    ''' Settings are read first so every setNNN value is current before it is mapped to a control;
    ''' the controls then show the file's state, not whatever an earlier read left behind.
    ''' </summary>
    Private Sub Preferences1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TopMost = True

        ToolTip1.SetToolTip(CheckBox01, "If this checkbox is enabled, " & Form1.AppTitle &
                            " will not prompt you with confirmation when accessing developer's web site")

        'Read settings.xml file
        B02_Read.ReadSettings()

        ' A flag counts as on only when its text is exactly "1"; an empty, "0" or any other value
        ' leaves the box unchecked, and xSave later writes it back as "0".
        If set001 = "1" Then
            CheckBox01.Checked = True
        Else
            CheckBox01.Checked = False
        End If

        ' An empty or "0" path falls back to the Desktop folder. Because xSave stores the box
        ' text, the next save writes that Desktop path explicitly instead of the empty or "0"
        ' value.
        If set002 = "" Or set002 = "0" Then
            PathBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            PathBox1.Text = set002
        End If

        If set003 = "" Or set003 = "0" Then
            PathBoxB1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Else
            PathBoxB1.Text = set003
        End If

        ' Values "1" to "4" each pick one radio button. Any other value clears all four, and xSave
        ' then stores "0" because none is checked, so an unknown value becomes "0" after one save.
        If set004 = "1" Then
            RadioButtonB1.Checked = True
        ElseIf set004 = "2" Then
            RadioButtonB2.Checked = True
        ElseIf set004 = "3" Then
            RadioButtonB3.Checked = True
        ElseIf set004 = "4" Then
            RadioButtonB4.Checked = True
        Else
            RadioButtonB1.Checked = False
            RadioButtonB2.Checked = False
            RadioButtonB3.Checked = False
            RadioButtonB4.Checked = False
        End If

        ' Same "1"/other convention as set001; set005 also decides whether DeleteButton2_Click
        ' asks for confirmation.
        If set005 = "1" Then
            CheckBox02.Checked = True
        Else
            CheckBox02.Checked = False
        End If

        If set006 = "1" Then
            CheckBox03.Checked = True
        Else
            CheckBox03.Checked = False
        End If

        If set007 = "1" Then
            CheckBox04.Checked = True
        Else
            CheckBox04.Checked = False
        End If

        If set008 = "1" Then
            CheckBox05.Checked = True
        Else
            CheckBox05.Checked = False
        End If

        If set009 = "1" Then
            CheckBox06.Checked = True
        Else
            CheckBox06.Checked = False
        End If

        If set010 = "1" Then
            CheckBox07.Checked = True
        Else
            CheckBox07.Checked = False
        End If

        QuitToolStripMenuItem.Enabled = False
        ' The path ends with a backslash. ShowButton1_Click relies on that: Path.GetDirectoryName
        ' of "...\AppFolder\" returns "...\AppFolder" itself, not its parent, so Explorer opens
        ' this folder.
        SystemPath1.Text = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" &
            Form1.CompanyFolder & "\" & Form1.AppFolder & "\"

        ' Form1.FormPBox1 holds "1" while this form is open; FormClosed sets it back to "0".
        Form1.FormPBox1.Text = "1"

        ' Needed for the DragEnter and DragDrop handlers of PictureBoxB1 to be raised.
        PictureBoxB1.AllowDrop = True

        ' Fills ListViewP8 from Form1's picture list so the list shows on first display.
        xLoad()
    End Sub

    ''' <summary>
    ''' Loads the whole settings file, rewrites the ten Data/SetNN nodes from the controls and saves
    ''' it. Each node must already exist: SelectSingleNode returns Nothing for a missing path, the
    ''' InnerText assignment then throws, and the general Catch reports the error and closes the
    ''' form.
    ''' </summary>
    Sub xSave()
        Dim xmlPDoc As New XmlDocument

        Try
            ' A missing file raises FileNotFoundException here, before any node is touched.
            xmlPDoc.Load(Form1.settingsxml0)

            Dim SetNode01 = xmlPDoc.SelectSingleNode("Data/Set01")
            If CheckBox01.Checked = True Then
                SetNode01.InnerText = "1"
            Else
                SetNode01.InnerText = "0"
            End If

            Dim SetNode02 = xmlPDoc.SelectSingleNode("Data/Set02")
            SetNode02.InnerText = PathBox1.Text

            Dim SetNode03 = xmlPDoc.SelectSingleNode("Data/Set03")
            SetNode03.InnerText = PathBoxB1.Text

            Dim SetNode04 = xmlPDoc.SelectSingleNode("Data/Set04")
            If RadioButtonB1.Checked = True Then
                SetNode04.InnerText = "1"
            ElseIf RadioButtonB2.Checked = True Then
                SetNode04.InnerText = "2"
            ElseIf RadioButtonB3.Checked = True Then
                SetNode04.InnerText = "3"
            ElseIf RadioButtonB4.Checked = True Then
                SetNode04.InnerText = "4"
            Else
                SetNode04.InnerText = "0"
            End If

            Dim Set05 = xmlPDoc.SelectSingleNode("Data/Set05")
            If CheckBox02.Checked = True Then
                Set05.InnerText = "1"
            Else
                Set05.InnerText = "0"
            End If

            Dim Set06 = xmlPDoc.SelectSingleNode("Data/Set06")
            If CheckBox03.Checked = True Then
                Set06.InnerText = "1"
            Else
                Set06.InnerText = "0"
            End If

            Dim Set07 = xmlPDoc.SelectSingleNode("Data/Set07")
            If CheckBox04.Checked = True Then
                Set07.InnerText = "1"
            Else
                Set07.InnerText = "0"
            End If

            Dim Set08 = xmlPDoc.SelectSingleNode("Data/Set08")
            If CheckBox05.Checked = True Then
                Set08.InnerText = "1"
            Else
                Set08.InnerText = "0"
            End If

            Dim Set09 = xmlPDoc.SelectSingleNode("Data/Set09")
            If CheckBox06.Checked = True Then
                Set09.InnerText = "1"
            Else
                Set09.InnerText = "0"
            End If

            Dim Set10 = xmlPDoc.SelectSingleNode("Data/Set10")
            If CheckBox07.Checked = True Then
                Set10.InnerText = "1"
            Else
                Set10.InnerText = "0"
            End If

            ' Save runs only after every node has been set, so an exception part way through
            ' leaves the file on disk as it was.
            xmlPDoc.Save(Form1.settingsxml0)

        Catch myex As FileNotFoundException
            ' Both handlers show the same message, re-enable Form1 and close this form.
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()
        Catch ex As Exception
            MsgBox("Application has encountered an error in reading its file")
            Form1.Enabled = True
            Me.Close()
        Finally

            'Re-Read settings.xml file
            B02_Read.ReadSettings()

        End Try
    End Sub

    ''' <summary>
    ''' Saves, re-enables Form1 and closes; FormClosed then records the position and fades the form
    ''' out.
    ''' </summary>
    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click
        xSave()
        Form1.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves first so the new instance starts with the stored settings. Process.Start launches the
    ''' same executable again, and End then stops this process at once.
    ''' </summary>
    Private Sub RestartButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestartButton1.Click
        xSave()
        Form1.Enabled = True
        Me.Hide()
        Process.Start(System.Windows.Forms.Application.ExecutablePath)
        End
    End Sub

    ''' <summary>
    ''' Opens Explorer on the folder shown in SystemPath1. Any failure to start Explorer ends in a
    ''' message box, not an exception.
    ''' </summary>
    Private Sub ShowButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowButton1.Click
        Dim systempath0 As String = SystemPath1.Text

        Try
            Process.Start("explorer.exe", Path.GetDirectoryName(systempath0))

        Catch myex As FileNotFoundException
            MsgBox("The system file cannot be found.")

        Catch ex As Exception
            MsgBox("An unknown error has occurred.")

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Re-enables Form1, clears the open flag and stores this form's Left and Top in Form1's text
    ''' boxes so its last position is kept there.
    ''' </summary>
    Private Sub Preferences1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Form1.Enabled = True
        Form1.FormPBox1.Text = "0"
        Form1.FormPLBox1.Text = Me.Left
        Form1.FormPTBox1.Text = Me.Top

        ' TimerO is stopped first so its fade-in tick cannot raise the opacity during the
        ' fade-out.
        TimerO.Enabled = False
        ' X steps 100, 90, ..., 10, giving opacity 1.0 down to 0.1. After the 0.1 step X becomes 0
        ' and the loop ends: ten steps with 5 ms sleeps, about 50 ms plus redraws.
        Dim X = 100
        Do
            Me.Opacity = (X / 100)
            Me.Refresh()
            System.Threading.Thread.Sleep(5)
            X = X - 10
        Loop Until X < 10
    End Sub

    ''' <summary>
    ''' Fade-in: each tick adds 0.25, so from 0 the form is fully opaque after four ticks, and the
    ''' timer then turns itself off.
    ''' </summary>
    Private Sub TimerO_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerO.Tick
        Me.Opacity += 0.25
        If Me.Opacity >= 1 Then TimerO.Enabled = False
    End Sub

    ''' <summary>
    ''' Two separate checks are used because RichTextBox and TextBox both derive from TextBoxBase
    ''' and neither derives from the other, so at most one branch runs for the focused control.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Cut()

        End If

        If TypeOf Me.ActiveControl Is TextBox Then
            CType(Me.ActiveControl, TextBox).Cut()

        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Copy()

        End If

        If TypeOf Me.ActiveControl Is TextBox Then

            CType(Me.ActiveControl, TextBox).Copy()

        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Paste()

        End If

        If TypeOf Me.ActiveControl Is TextBox Then

            CType(Me.ActiveControl, TextBox).Paste()

        End If
    End Sub

    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).SelectAll()

        End If

        If TypeOf Me.ActiveControl Is TextBox Then

            CType(Me.ActiveControl, TextBox).SelectAll()

        End If
    End Sub

    Private Sub UndoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UndoToolStripMenuItem.Click
        If TypeOf Me.ActiveControl Is RichTextBox Then

            CType(Me.ActiveControl, RichTextBox).Undo()

        End If

        If TypeOf Me.ActiveControl Is TextBox Then

            CType(Me.ActiveControl, TextBox).Undo()

        End If
    End Sub

    ''' <summary>
    ''' The second set of edit items (the ones ending in 1) acts only on a focused RichTextBox.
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

    ''' <summary>
    ''' Polls the focused control on every tick and enables the edit items that apply to it.
    ''' </summary>
    Private Sub Timer0_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer0.Tick
        ' For a plain TextBox only the first menu set changes; the items ending in 1 keep the
        ' state the last tick gave them.
        If TypeOf Me.ActiveControl Is TextBox Then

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

            CopyToolStripMenuItem.Enabled = True
            CutToolStripMenuItem.Enabled = True
            PasteToolStripMenuItem.Enabled = True

        ElseIf TypeOf Me.ActiveControl Is RichTextBox Then

            If CType(Me.ActiveControl, RichTextBox).CanUndo = True Then

                UndoToolStripMenuItem.Enabled = True
                UndoToolStripMenuItem1.Enabled = True

            Else

                UndoToolStripMenuItem.Enabled = False
                UndoToolStripMenuItem1.Enabled = False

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

            ' Neither kind of text box has focus, so both menu sets are fully disabled.
            UndoToolStripMenuItem.Enabled = False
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
    ''' The dialog opens at the current folder if one is set. On OK the box takes the chosen path;
    ''' on Cancel it is unchanged. Nothing is written to the file until xSave runs.
    ''' </summary>
    Private Sub OpenButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenButton1.Click
        Dim GetFolderP As New FolderBrowserDialog

        With GetFolderP
            If PathBox1.Text <> "" Then
                Try
                    .SelectedPath = PathBox1.Text

                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = 0

                End Try

            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = 0

            End If

            .Description = "Please choose a default open folder"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                PathBox1.Text = .SelectedPath
            End If

        End With

    End Sub

    ''' <summary>
    ''' Resets the open folder to the Desktop; it is stored only on the next save.
    ''' </summary>
    Private Sub DesktopButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopButton1.Click
        PathBox1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Sub

    ''' <summary>
    ''' Same flow as OpenButton1_Click, but for the export folder held in PathBoxB1.
    ''' </summary>
    Private Sub SelectButtonB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectButtonB1.Click
        Dim GetFolderP As New FolderBrowserDialog

        With GetFolderP
            If PathBoxB1.Text <> "" Then
                Try
                    .SelectedPath = PathBoxB1.Text

                Catch ex As Exception
                    .RootFolder = Environment.SpecialFolder.Desktop
                    .SelectedPath = 0

                End Try

            Else
                .RootFolder = Environment.SpecialFolder.Desktop
                .SelectedPath = 0

            End If

            .Description = "Please choose a default export folder"
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                PathBoxB1.Text = .SelectedPath
            End If
        End With
    End Sub

    Private Sub DesktopButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopButton2.Click
        PathBoxB1.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
    End Sub

    'Use this function to create a new working image from your original, with a rectangular frame.
    Private Function RectFrame(ByVal Source As Image, ByVal Border As Integer, Optional ByVal Quality As Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        ' The output is the source enlarged by Border on every side: a 100x80 source with Border 5
        ' gives a 110x90 bitmap with the image drawn at (5,5). With Border 0, as the drop handler
        ' uses, it is a same-size copy on white, so transparent pixels become white before the
        ' JPEG save.
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")

        ' Initialize the final bitmap with new sizes.
        Dim RectBounds As Rectangle
        RectBounds.Width = Source.Width + (Border * 2)
        RectBounds.Height = Source.Height + (Border * 2)

        Dim FinalBmp As New Bitmap(RectBounds.Width, RectBounds.Height)

        ' Define a new bounds for existing image, leaving borders
        Dim ImageBounds As New Rectangle(Border, Border, Source.Width, Source.Height)

        ' Get graphics from the final bitmap.
        Dim GfxFinal As Graphics = Graphics.FromImage(FinalBmp)

        ' Clear the FinalBmp background color.
        GfxFinal.Clear(Color.White)

        ' The interpolation settings.
        GfxFinal.InterpolationMode = Quality

        ' Draw the source picture on the final bitmap.
        GfxFinal.DrawImage(Source, ImageBounds)
        ' Only the Graphics is released; the returned bitmap belongs to the caller.
        GfxFinal.Dispose()

        Return FinalBmp
    End Function

    'Use this function to create a new image of a specific size, to save GDI handles.
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer,
                          Optional ByVal Quality As Drawing2D.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        ' Fits the source inside SizeW x SizeH and keeps its aspect ratio by comparing the two
        ' scale ratios. For 200x100 into 96x96 the ratios are 2.08 and 1.04, so it is wider: the
        ' scale is 0.48, giving 96x48. For 100x300 it is taller: the scale is 0.32, giving 32x96.
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")

        ' Height and Width variables.
        Dim ResizeMe As Rectangle
        Dim FinalHeight, FinalWidth As Double

        ' Find which side is longest.
        If (Source.Size.Width / SizeW) > (Source.Size.Height / SizeH) Then
            ' The image is wider.
            FinalWidth = SizeW / Source.Size.Width
            FinalHeight = Source.Size.Height * FinalWidth

            ResizeMe.Width = SizeW
            ' CInt rounds the fractional side to the nearest whole pixel.
            ResizeMe.Height = CInt(FinalHeight)

        ElseIf (Source.Size.Width / SizeW) < (Source.Size.Height / SizeH) Then
            ' The image is taller.
            FinalHeight = SizeH / Source.Size.Height
            FinalWidth = Source.Size.Width * FinalHeight

            ResizeMe.Width = CInt(FinalWidth)
            ResizeMe.Height = SizeH

        Else
            ' Same size
            ResizeMe.Width = SizeW
            ' Equal ratios, for example a 48x48 source into 96x96, give exactly SizeW x SizeH, so
            ' smaller images are scaled up too.
            ResizeMe.Height = SizeH

        End If

        ' Initialize the final bitmap with new sizes.
        Dim NewBmp As New Bitmap(ResizeMe.Width, ResizeMe.Height)

        ' Get a graphics object from the new image.
        Dim GetNewBmp As Graphics = Graphics.FromImage(NewBmp)

        ' The interpolation settings.
        GetNewBmp.InterpolationMode = Quality

        ' Draw the image.
        GetNewBmp.DrawImage(Source, ResizeMe)
        GetNewBmp.Dispose()

        Return NewBmp

    End Function

    ''' <summary>
    ''' Keeps column 0 as wide as the list minus 4 pixels and collapses columns 1 to 5. Those
    ''' columns still hold the path, time and other values that delete and edit read. The list must
    ''' have at least six columns.
    ''' </summary>
    Private Sub ColTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColTimer1.Tick
        ListViewP8.Columns(0).Width = ListViewP8.Width - 4

        ListViewP8.Columns(1).Width = 0
        ListViewP8.Columns(2).Width = 0
        ListViewP8.Columns(3).Width = 0
        ListViewP8.Columns(4).Width = 0
        ListViewP8.Columns(5).Width = 0

    End Sub

    ''' <summary>
    ''' Only a file-list drop gets the Copy effect; any other data keeps the default None, and the
    ''' drop is refused.
    ''' </summary>
    Private Sub PictureBoxB1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBoxB1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then e.Effect = DragDropEffects.Copy

    End Sub

    Private Sub PictureBoxB1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBoxB1.MouseDown
        ' The drag data is the form object, not a file list, so this box's own DragEnter does not
        ' offer Copy for it.
        DoDragDrop(Me, DragDropEffects.Copy)
    End Sub

    ''' <summary>
    ''' Processes the dropped paths in order. Each image is framed, scaled to fit 96x96, saved as a
    ''' JPEG in the Pictures folder and appended to Form1.ListViewP1; Form1's list is then saved and
    ''' this form's copy rebuilt.
    ''' </summary>
    Private Sub PictureBoxB1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles PictureBoxB1.DragDrop
        Dim table As Array = CType(e.Data.GetData(DataFormats.FileDrop), Array)

        Dim myPicExt As String
        Dim FileDest As String
        Dim newImage As Image

        For i = 0 To table.Length - 1
            Dim fi = New System.IO.FileInfo(table(i))
            ' A folder anywhere in the drop stops processing at that entry. Files before it are
            ' saved and listed.
            If (fi.Attributes And FileAttributes.Directory) = FileAttributes.Directory Then
                MsgBox("Please drag and drop an image file")
                Exit For
            Else
                ' The comparison ignores case, so ".JPG" or ".Png" is taken too. Any other
                ' extension falls to the Exit For below. That ends the drop there, and the
                ' files already added by it are saved.
                Dim fExt As String = LCase(fi.Extension)
                If fExt = ".bmp" Or fExt = ".jpg" Or fExt = ".jpeg" Or fExt = ".png" _
                    Or fExt = ".tif" Or fExt = ".tiff" Then

                    myPicExt = ".jpg"
                    Dim appFolder1 As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder &
                    "\" & Form1.AppFolder & "\" & "Pictures"
                    Dim picFolder1 As String = System.IO.Path.GetFullPath(appFolder1)

                    Dim dt As Date = System.DateTime.Now
                    ' The name joins the loop index, year, month, day and Environment.TickCount
                    ' with no separators or padding. The index keeps names distinct within one
                    ' drop when TickCount has not changed between files.
                    Dim myPicFName As String = i & dt.Year & dt.Month & dt.Day _
                        & Environment.TickCount

                    FileDest = IO.Path.Combine(picFolder1, myPicFName & myPicExt)

                    Try
                        'Create picture from Source and save to Destination
                        newImage = Nothing
                        ' Using disposes the source image, which releases the lock Image.FromFile
                        ' holds on the file, and the framed copy. Only the rescaled bitmap
                        ' outlives the block.
                        Using SourceImage As Image = Image.FromFile(fi.FullName), FramedImage As Image = RectFrame(SourceImage, 0, Drawing2D.InterpolationMode.HighQualityBicubic)
                            newImage = Rescale(FramedImage, 96, 96, Drawing2D.InterpolationMode.HighQualityBicubic)
                        End Using
                        ' Every source format is stored as JPEG under a ".jpg" name. If the
                        ' Pictures folder is missing, the save throws and the catch tells the user
                        ' that file is skipped.
                        newImage.Save(FileDest, Imaging.ImageFormat.Jpeg)
                        newImage.Dispose()

                        'Create ListViewItem
                        Dim d0 As New Date(1980, 1, 1, 0, 0, 0)
                        Dim t1 As Date = Date.Now
                        Dim t2 As TimeSpan = t1.Subtract(d0)
                        Dim Result1 As Long = t2.TotalSeconds

                        ' The layout is title, saved path, seconds, then three "0" fields. xLoad
                        ' copies exactly these six, and ListViewP8_SelectedIndexChanged reads the
                        ' path from index 1.
                        Dim pItm = New ListViewItem
                        pItm.Text = "Hello"
                        pItm.SubItems.Add(FileDest)
                        pItm.SubItems.Add(Result1)
                        pItm.SubItems.Add("0")
                        pItm.SubItems.Add("0")
                        pItm.SubItems.Add("0")

                        Form1.ListViewP1.Items.Add(pItm)


                    Catch ex As Exception
                        MsgBox(Form1.AppTitle & " cannot load " & fi.Name & ".")
                    End Try
                Else
                    Exit For
                End If
            End If
        Next

        ' Runs even after an Exit For, so pictures added before the stop are persisted and shown.
        Form1.pSave()
        xLoad() 'Reload listview to show dropped pictures

    End Sub

    ''' <summary>
    ''' Rebuilds ListViewP8 as a copy of Form1.ListViewP1, item for item, so an index in one list
    ''' names the same picture in the other. Every source item needs six sub-items, or SubItems(5)
    ''' throws.
    ''' </summary>
    Sub xLoad()
        ListViewP8.Items.Clear()

        For i = 0 To Form1.ListViewP1.Items.Count - 1
            Dim pItm = New ListViewItem
            pItm.Text = Form1.ListViewP1.Items(i).SubItems(0).Text
            pItm.SubItems.Add(Form1.ListViewP1.Items(i).SubItems(1).Text)
            pItm.SubItems.Add(Form1.ListViewP1.Items(i).SubItems(2).Text)
            pItm.SubItems.Add(Form1.ListViewP1.Items(i).SubItems(3).Text)
            pItm.SubItems.Add(Form1.ListViewP1.Items(i).SubItems(4).Text)
            pItm.SubItems.Add(Form1.ListViewP1.Items(i).SubItems(5).Text)
            ListViewP8.Items.Add(pItm)
        Next
    End Sub

    ''' <summary>
    ''' TopMost is turned off and this form disabled so Form3 can sit above it. Form3 is placed at a
    ''' remembered position or at this form's top, centred.
    ''' </summary>
    Private Sub AddButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddButton2.Click
        TopMost = False
        Me.Enabled = False
        Form3.Show()
        If Form1.Form3LBox1.Text = "" Or Form1.Form3TBox1.Text = "" Then
            Form3.Top = Me.Top
            If Me.Width >= Form3.Width Then
                ' Centring example: this form 500 wide and Form3 300 wide puts Form3 at Left +
                ' 100; the Else branch gives Left - 50 when Form3 is 400 wide and this form 300.
                Form3.Left = Me.Left + ((Me.Width - Form3.Width) / 2)
            Else
                Form3.Left = Me.Left - ((Form3.Width - Me.Width) / 2)
            End If

        Else
            Form3.Left = CInt(Form1.Form3LBox1.Text)
            Form3.Top = CInt(Form1.Form3TBox1.Text)
        End If
    End Sub

    ''' <summary>
    ''' Shows the selected picture in PictureBox2 and enables Edit and Delete only when it loads.
    ''' </summary>
    Private Sub ListViewP8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewP8.SelectedIndexChanged
        Dim DPicture0 As String
        Dim image As Bitmap
        Dim image0 As Bitmap

        If ListViewP8.SelectedItems.Count >= 1 Then
            Dim xOK As Boolean = False
            DPicture0 = ListViewP8.Items(ListViewP8.SelectedItems.Item(0).Index).SubItems(1).Text
            image = Nothing

            Try
                ' The file-backed Bitmap is copied and then disposed, so the file is not held open
                ' while shown; DeleteButton2_Click can then delete it.
                image = New Bitmap(DPicture0)
                image0 = New Bitmap(image)
                image.Dispose()
                ' The previous preview is disposed before being replaced so its GDI resources are
                ' not held until collection.
                If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
                PictureBox2.Image = image0

            Catch myex As FileNotFoundException
                MsgBox("The selected picture cannot be found.")
                Exit Sub
            Catch myex As FileLoadException
                MsgBox("The selected picture cannot be found.")
                Exit Sub
            Catch ex As Exception
                MsgBox("The selected picture cannot be found.")
                Exit Sub
            Finally
                xOK = True
            End Try

            ' Reached only after a successful load, because every Catch leaves with Exit Sub
            ' first.
            If xOK = True Then
                EditButton2.Enabled = True
                DeleteButton2.Enabled = True
            End If

        Else
            EditButton2.Enabled = False
            DeleteButton2.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Needs a selected item; the button is enabled only after a selection loaded. Confirmation is
    ''' skipped when set005 is "1".
    ''' </summary>
    Private Sub DeleteButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteButton2.Click
        Dim xConfirmed As Boolean = False

        Dim xIndex As Integer = 0
        xIndex = ListViewP8.SelectedItems.Item(0).Index

        Dim xOptions() As String = {ListViewP8.Items(ListViewP8.SelectedItems.Item(0).Index).SubItems(0).Text,
            ListViewP8.Items(ListViewP8.SelectedItems.Item(0).Index).SubItems(1).Text,
            ListViewP8.Items(ListViewP8.SelectedItems.Item(0).Index).SubItems(2).Text}

        If set005 <> "1" Then
            If MessageBox.Show("Are you sure you want to delete '" & xOptions(0) & "'?", "Confirm Closing",
                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        xConfirmed = True

        If xConfirmed = True Then

            ' The entry at the same index in Form1's list must still have the same title and
            ' seconds value. This guards against the two lists having drifted apart before
            ' anything is removed.
            If Form1.ListViewP1.Items(xIndex).SubItems(0).Text = xOptions(0) And Form1.ListViewP1.Items(xIndex).SubItems(2).Text = xOptions(2) Then
                Try
                    ' Order: remove from Form1's list, save, reload both lists, then delete the
                    ' file. If the delete throws, the entry is already gone and only the message
                    ' is shown.
                    Form1.ListViewP1.Items.RemoveAt(xIndex)
                    Form1.pSave()
                    Form1.pLoad()
                    xLoad()

                    'Delete the image file
                    Dim fi As New System.IO.FileInfo(xOptions(1))
                    fi.Delete()
                    PictureBox2.Image = Nothing

                Catch ex As Exception
                    MsgBox("The selected picture cannot be found.")

                End Try

            Else
                MsgBox("The selected picture cannot be found.")

            End If
        End If
    End Sub

    Private Sub EditButton2_Click(sender As Object, e As EventArgs) Handles EditButton2.Click
        ' Form4 edits the selected picture's title; the index is the same in Form1.ListViewP1.
        Dim xIndex As Integer = ListViewP8.SelectedItems.Item(0).Index
        TopMost = False
        Me.Enabled = False
        Form4.Show()
        ' The index goes to Form4 as text.
        Form4.IndexBox1.Text = xIndex
        Form4.NameBoxR1.Text = ListViewP8.Items(xIndex).SubItems(0).Text
        ' Form4 gets the same Image object shown in this form's preview, not a copy.
        Form4.PictureBox2.Image = PictureBox2.Image
        ' Placed as AddButton2 places Form3: at this form's top and centred, or where it last was.
        If Form1.Form4LBox1.Text = "" Or Form1.Form4TBox1.Text = "" Then
            Form4.Top = Me.Top
            Form4.Left = Me.Left + ((Me.Width - Form4.Width) / 2)
        Else
            Form4.Left = CInt(Form1.Form4LBox1.Text)
            Form4.Top = CInt(Form1.Form4TBox1.Text)
        End If
    End Sub

End Class
