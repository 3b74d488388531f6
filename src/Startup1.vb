''' <summary>
''' Help > About: shows Icon_about with Form1's title, version, copyright and description. OK
''' closes it.
''' </summary>
Public Class Startup1

    Private Sub Startup1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PictureBox1.Image = My.Resources.Icon_about
        Me.Text = "About " & Form1.AppTitle
        TitleLabel1.Text = Form1.AppTitle & " " & Form1.AppVersion
        CopyrightLabel1.Text = Form1.AppCopyright
        DescriptionLabel1.Text = Form1.AppDescription
    End Sub

End Class
