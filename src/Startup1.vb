Public Class Startup1

    ''' <summary>
    ''' The About box: it shows the title, version, copyright and description that Form1 holds.
    ''' </summary>
    Private Sub Startup1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Text = "About " & Form1.AppTitle
        Label1.Text = Form1.AppTitle
        Label2.Text = "Version " & Form1.AppVersion
        Label3.Text = Form1.AppCopyright
        Label4.Text = Form1.AppDescription
    End Sub

    Private Sub OKButton1_Click(sender As System.Object, e As System.EventArgs) Handles OKButton1.Click
        Close()
    End Sub

End Class
