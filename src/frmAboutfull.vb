Public Class frmAboutfull
    'When the website link is clicked
    Private Sub lnkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        Try
            VisitLinkHomepage()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    'When the OK button is clicked
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    'When the form is loading
    Private Sub frmAboutfull_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Replaces the designer's "Username" placeholder with the saved name.
        lblRegisteredto.Text = My.Settings.Fullname
    End Sub

    'Visit home page
    Sub VisitLinkHomepage()
        ' Marked visited before the browser launch, so it stays marked even when opening fails.
        lnkWebsite.LinkVisited = True
        System.Diagnostics.Process.Start("http://www.calsavo.example/products/software/flvconverter/info.htm")
    End Sub
End Class
