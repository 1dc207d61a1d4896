Public Class Form4

    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Text = "Editing message pictures..."
        TopMost = True
        ' "1" marks this dialog as open. FormClosed sets it back to "0".
        Form1.Form4Box1.Text = "1"
    End Sub

    Private Sub Form4_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Preferences1.TopMost = True
        Preferences1.Enabled = True
        Form1.Form4Box1.Text = "0"
        ' The window bounds are stored in Form1 text boxes as text, as Form3 does.
        Form1.Form4LBox1.Text = Left
        Form1.Form4TBox1.Text = Top
        Form1.Form4WBox1.Text = Width
        Form1.Form4HBox1.Text = Height
    End Sub

    Private Sub CancelButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton1.Click
        Close()
    End Sub

    Private Sub OkayTimer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkayTimer1.Tick
        ' Form3's rule for a title: at least three characters and no double quote, ampersand or
        ' apostrophe.
        Dim sTitle As String = NameBoxR1.Text
        Dim titleOk As Integer
        Dim charsOk As Integer
        If Len(sTitle) >= 3 Then titleOk = 1 Else titleOk = 0
        If sTitle.Contains("""") Or sTitle.Contains("&") Or sTitle.Contains("'") Then
            charsOk = 0 : Label3.Visible = True
        Else
            charsOk = 1 : Label3.Visible = False
        End If
        If titleOk = 1 And charsOk = 1 Then OkayButton1.Enabled = True Else OkayButton1.Enabled = False
    End Sub

    ''' <summary>
    ''' IndexBox1 holds the picture's row in Form1.ListViewP1, which Preferences1's list mirrors.
    ''' </summary>
    Private Sub OkayButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkayButton1.Click
        Form1.ListViewP1.Items(CInt(IndexBox1.Text)).Text = NameBoxR1.Text
        Form1.pSave()
        Preferences1.xLoad() 'Reload listview to show the new title
        Close()
    End Sub

End Class
