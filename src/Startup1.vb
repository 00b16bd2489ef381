''' <summary>
''' The about box: the title, version, copyright and description that Form1 holds.
''' </summary>
Public Class Startup1

    Private Sub Startup1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Text = "About " & Form1.AppTitle
        Label1.Text = Form1.AppTitle
        Label2.Text = "Version " & Form1.AppVersion
        Label3.Text = "Copyright " & Form1.AppCopyright
        Label4.Text = Form1.AppDescription
    End Sub

    Private Sub OKButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton1.Click
        Me.Close()
    End Sub

End Class
