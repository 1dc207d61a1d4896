' Stores and restores two lists of records as XML settings files, opens the preferences window and
' a second form from toolbar buttons, and scales images to fit a box. pLoad and mLoad rebuild
' ListViewP1 and ListViewM1 from settingsxml1 and settingsxml2, and pSave and mSave write the same
' rows back. Each pair depends on matching column positions: the child element read into column n
' is the one written from SubItems(n). Both toolbar click handlers disable this form while the
' child window is open. The toolbar buttons swap background images on press and release.
Imports System
Imports System.Text
Imports System.IO

Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Graphics
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Imports System.Xml

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub MenuItems1_Tick(sender As Object, e As EventArgs) Handles MenuItems1.Tick

    End Sub

    ''' <summary>
    ''' Shows the pressed image while the button is held; the MouseUp handler below restores the
    ''' normal image.
    ''' </summary>
    Private Sub ToolButton1_MouseDown(sender As Object, e As MouseEventArgs) Handles ToolButton1.MouseDown
        ToolButton1.BackgroundImage = My.Resources.ToolPrefs2
    End Sub
    Private Sub ToolButton1_MouseUp(sender As Object, e As MouseEventArgs) Handles ToolButton1.MouseUp
        ToolButton1.BackgroundImage = My.Resources.ToolPrefs1
    End Sub
    ''' <summary>
    ''' Same pressed and released image swap as ToolButton1, using the quick toolbar images.
    ''' </summary>
    Private Sub ToolButton2_MouseDown(sender As Object, e As MouseEventArgs) Handles ToolButton2.MouseDown
        ToolButton2.BackgroundImage = My.Resources.ToolbarQuick2
    End Sub
    Private Sub ToolButton2_MouseUp(sender As Object, e As MouseEventArgs) Handles ToolButton2.MouseUp
        ToolButton2.BackgroundImage = My.Resources.ToolbarQuick1
    End Sub

    ''' <summary>
    ''' Loads settingsxml0 only to check that it can be read and parsed; the parsed document is not
    ''' used further.
    ''' </summary>
    Private Sub ToolButton1_Click(sender As Object, e As EventArgs) Handles ToolButton1.Click
        Try
            Dim xmlerror As New XmlDocument()   'detects and reports error 
            ' With no resolver, external resources such as DTDs are not fetched while loading.
            xmlerror.XmlResolver = Nothing
            ' Loading happens before the form is disabled, so a missing or malformed file shows
            ' the message while this form stays enabled.
            xmlerror.Load(settingsxml0)

            Me.Enabled = False
            Preferences1.Show()

            ' FormPLBox1 and FormPTBox1 hold the last left and top position as text; if either is
            ' empty, the window is centered horizontally and aligned to this form's top.
            If (FormPLBox1.Text = "") Or (FormPTBox1.Text = "") Then       'center over owner form if inside box is empty 
                Preferences1.Top = Me.Top 'align top
                If Me.Width >= Preferences1.Width Then 'align left
                    ' For example, with this form 800 wide and Preferences1 400 wide, Left becomes
                    ' Me.Left + 200.
                    Preferences1.Left = Me.Left + ((Me.Width - Preferences1.Width) / 2)

                Else
                    ' When Preferences1 is wider, it extends past both edges equally; with this
                    ' form 300 wide and Preferences1 500 wide, Left becomes Me.Left - 100.
                    Preferences1.Left = Me.Left - ((Preferences1.Width - Me.Width) / 2)
                End If
            Else                                                           'else set at last position
                ' The text is implicitly converted to an integer; non-numeric text raises an
                ' exception that the general handler below reports with the same message.
                Preferences1.Left = FormPLBox1.Text
                Preferences1.Top = FormPTBox1.Text
            End If

        Catch FNF As FileNotFoundException
            MsgBox("An error has occurred reading application's file")
        Catch eu As Exception
            MsgBox("An error has occurred reading application's file")
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Returns a new bitmap that fits inside SizeW by SizeH and keeps the source aspect ratio.
    ''' Throws if Source is Nothing.
    ''' </summary>
    Private Function Rescale(ByVal Source As Image, ByVal SizeW As Integer, ByVal SizeH As Integer, Optional ByVal Quality As System.Drawing.Drawing2D.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic) As Image
        If IsNothing(Source) Then Throw New NullReferenceException("Error: Source not defined...")
        Dim wRatio As Double = Source.Size.Width / SizeW
        Dim hRatio As Double = Source.Size.Height / SizeH
        Dim destRect As Rectangle
        ' The side with the larger shrink ratio limits the size. For example, a 400x200 source
        ' into 100x100 gives wRatio 4 and hRatio 2, so the result is 100x50.
        If (wRatio > hRatio) Then
            Dim adaptH As Double = SizeW / Source.Size.Width
            Dim H As Double = Source.Size.Height * adaptH
            ' The Double height is converted to Integer when the Rectangle is built, so fractional
            ' sizes are rounded.
            destRect = New Rectangle(0, 0, SizeW, H)
        ElseIf (wRatio < hRatio) Then
            Dim adaptW As Double = SizeH / Source.Size.Height
            Dim Wi As Double = Source.Size.Width * adaptW
            destRect = New Rectangle(0, 0, Wi, SizeH)
        Else
            destRect = New Rectangle(0, 0, SizeW, SizeH)
        End If
        ' The output bitmap is exactly destRect's size, with no padding to SizeW by SizeH. Only
        ' the Graphics object is disposed here; the caller owns the returned image.
        Dim output As New Bitmap(destRect.Width, destRect.Height)
        Dim gr As Graphics = Graphics.FromImage(output)
        gr.InterpolationMode = Quality
        gr.DrawImage(Source, destRect)
        gr.Dispose()
        Return output
    End Function

    Sub pLoad()

        ' Clearing first means the list view mirrors the file exactly instead of accumulating
        ' duplicates on repeated loads.
        ListViewP1.Items.Clear() 'clear listview

        Dim xmlRead As New XmlDocument()
        xmlRead.XmlResolver = Nothing
        xmlRead.Load(settingsxml1)

        Dim nList As XmlNodeList = xmlRead.SelectNodes("PictData/MsgPictures") 'load data
        Dim node As XmlNode
        ' Every MsgPictures element must contain all six child elements; if one is missing,
        ' SelectSingleNode returns Nothing and reading InnerText throws.
        For Each node In nList
            Dim pTitle As String = node.SelectSingleNode("pTitle").InnerText
            Dim pFile As String = node.SelectSingleNode("pFile").InnerText
            Dim pSecs As String = node.SelectSingleNode("pSecs").InnerText
            Dim pX1 As String = node.SelectSingleNode("X1").InnerText
            Dim pX2 As String = node.SelectSingleNode("X2").InnerText
            Dim pX3 As String = node.SelectSingleNode("X3").InnerText
            ListViewP1.Items.Add(New ListViewItem(New String() {pTitle, pFile, pSecs, pX1, pX2, pX3})) 'listview add
        Next

    End Sub

    Sub pSave()
        ' Overwrites settingsxml1 completely with the current rows. Each row needs at least six
        ' subitems, or SubItems(n) throws partway through the write.
        Dim pWriter As New XmlTextWriter(settingsxml1, System.Text.Encoding.UTF8)
        With pWriter
            .Formatting = Formatting.Indented
            .WriteStartDocument()    'Write the Xml declaration 
            .WriteStartElement("PictData")    'Write root element
            Dim Itm As New ListViewItem
            For Each Itm In ListViewP1.Items
                .WriteStartElement("MsgPictures")
                .WriteElementString("pTitle", Itm.Text)
                .WriteElementString("pFile", Itm.SubItems(1).Text)
                .WriteElementString("pSecs", Itm.SubItems(2).Text)
                .WriteElementString("X1", Itm.SubItems(3).Text)
                .WriteElementString("X2", Itm.SubItems(4).Text)
                .WriteElementString("X3", Itm.SubItems(5).Text)
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteEndDocument()
            .Flush()
            ' Close releases the file so pLoad can read it again afterwards.
            .Close()
        End With
    End Sub

    Private Sub ToolButton2_Click(sender As Object, e As EventArgs) Handles ToolButton2.Click
        ' Nothing happens while Form2Box1 holds "1".
        If Form2Box1.Text <> "1" Then   'this is anti freeze array error
            RollTimer1.Enabled = False
            ' Stops RollTimer1, then blocks the UI thread for half a second before Form2 appears.
            System.Threading.Thread.Sleep(500)

            Form2.Show()
            Form2.Left = Me.Left + ((Me.Width - Form2.Width) / 2)
            ' Places Form2 27 pixels below the bottom of PictureBoxT, measured from this form's
            ' top.
            Form2.Top = Me.Top + (PictureBoxT.Top + PictureBoxT.Height) + 27

            ' Both branches add the same six fixed entries. When picture rows exist, their titles
            ' follow, so combo index 6 corresponds to ListViewP1 row 0.
            If ListViewP1.Items.Count = 0 Then                 'add filetitles to combobox
                Form2.ComboBox2.Items.Add("- Choose one -")
                Form2.ComboBox2.Items.Add("Watching TV")
                Form2.ComboBox2.Items.Add("Messaging")
                Form2.ComboBox2.Items.Add("Talking on the phone")
                Form2.ComboBox2.Items.Add("Gaming")
                Form2.ComboBox2.Items.Add("Going home")
                Form2.ComboBox2.SelectedIndex = 0
            Else
                Form2.ComboBox2.Items.Add("- Choose one -")
                Form2.ComboBox2.Items.Add("Watching TV")
                Form2.ComboBox2.Items.Add("Messaging")
                Form2.ComboBox2.Items.Add("Talking on the phone")
                Form2.ComboBox2.Items.Add("Gaming")
                Form2.ComboBox2.Items.Add("Going home")
                For CbI = 0 To (ListViewP1.Items.Count - 1)
                    Form2.ComboBox2.Items.Add(ListViewP1.Items.Item(CbI).SubItems(0).Text)
                Next CbI
                ' Index 0 is the placeholder entry, so no real choice is preselected.
                Form2.ComboBox2.SelectedIndex = 0
            End If

            Me.Enabled = False
            ListViewP1.Focus()        'keeps focus to prevent exceptions error
        End If
    End Sub

    ''' <summary>
    ''' Works like pLoad, but for messages. Each Messages element must supply all ten child
    ''' elements, which become columns 0 to 9 in this order.
    ''' </summary>
    Sub mLoad()

        ListViewM1.Items.Clear() 'clear listview

        Dim xmlRead As New XmlDocument()
        xmlRead.XmlResolver = Nothing
        xmlRead.Load(settingsxml2)

        Dim nList As XmlNodeList = xmlRead.SelectNodes("MsgData/Messages") 'load data
        Dim node As XmlNode
        For Each node In nList
            Dim mTitle As String = node.SelectSingleNode("mTitle").InnerText
            Dim mMessage As String = node.SelectSingleNode("mMessage").InnerText
            Dim mTSecs As String = node.SelectSingleNode("mTSecs").InnerText
            Dim mDate As String = node.SelectSingleNode("mDate").InnerText
            Dim pPath As String = node.SelectSingleNode("pPath").InnerText
            Dim pTSecs As String = node.SelectSingleNode("pTSecs").InnerText
            Dim mStars As String = node.SelectSingleNode("mStars").InnerText
            Dim mX1 As String = node.SelectSingleNode("X1").InnerText
            Dim mX2 As String = node.SelectSingleNode("X2").InnerText
            Dim mX3 As String = node.SelectSingleNode("X3").InnerText
            ListViewM1.Items.Add(New ListViewItem(New String() {mTitle, mMessage, mTSecs, mDate, pPath, pTSecs, mStars, mX1, mX2, mX3})) 'listview add
        Next

    End Sub

    ''' <summary>
    ''' Writes SubItems 1 to 9 under the same element names and in the same order that mLoad reads
    ''' them, so every row needs ten subitems.
    ''' </summary>
    Sub mSave()
        Dim pWriter As New XmlTextWriter(settingsxml2, System.Text.Encoding.UTF8)
        With pWriter
            .Formatting = Formatting.Indented
            .WriteStartDocument()    'Write the Xml declaration 
            .WriteStartElement("MsgData")    'Write root element

            Dim Itm As New ListViewItem
            For Each Itm In ListViewM1.Items
                .WriteStartElement("Messages")
                .WriteElementString("mTitle", Itm.Text)
                .WriteElementString("mMessage", Itm.SubItems(1).Text)
                .WriteElementString("mTSecs", Itm.SubItems(2).Text)
                .WriteElementString("mDate", Itm.SubItems(3).Text)
                .WriteElementString("pPath", Itm.SubItems(4).Text)
                .WriteElementString("pTSecs", Itm.SubItems(5).Text)
                .WriteElementString("mStars", Itm.SubItems(6).Text)
                .WriteElementString("X1", Itm.SubItems(7).Text)
                .WriteElementString("X2", Itm.SubItems(8).Text)
                .WriteElementString("X3", Itm.SubItems(9).Text)
                .WriteEndElement()
            Next
            .WriteEndElement()
            .WriteEndDocument()
            .Flush()
            .Close()
        End With
    End Sub

End Class
