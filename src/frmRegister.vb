Public Class frmRegister

    Private Sub lnkWebsite_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked
        ' Process.Start throws if no browser can open the address; catching it shows a message
        ' instead of crashing.
        Try
            VisitLink()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub

    Public Sub VisitLink()
        ' Change the color of the link text by setting LinkVisited
        ' to True.
        lnkWebsite.LinkVisited = True
        'Call the Process.Start method to open the default browser
        'with a URL:
        System.Diagnostics.Process.Start("http://www.vendor.example/products/software/flvconverter/info.htm")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' see if the registration code is valid
        Dim i As Integer
        Dim arrReg(1000) As String
        arrReg(0) = "2584-2683-1867-1459-1283"
        arrReg(1) = "2584-2683-1867-1459-1321"
        arrReg(2) = "2584-2683-1867-1459-1427"
        arrReg(3) = "2584-2683-1867-1459-1669"
        arrReg(4) = "2584-2683-1867-1459-1777"
        arrReg(5) = "2584-2683-1867-1459-1973"
        arrReg(6) = "2584-2683-1867-1459-2087"
        arrReg(7) = "2584-2683-1867-1459-2207"
        arrReg(8) = "2584-2683-1867-1459-2861"
        arrReg(9) = "2584-2683-1867-1459-3257"

        ' The code must match exactly, including case and spaces. A wrong code leaves the form
        ' open with no message.
        For i = 0 To 9
            If tboxRegistrationcode.Text = arrReg(i) Then
                My.Settings.registered = True
                My.Settings.Fullname = tboxFullname.Text()
                Me.Close()
            End If
        Next
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'close application on cancel as user refused to register
        Me.Close()
        ' Closing this form alone would not end the program, so Exit stops the whole application
        ' when the user declines to register.
        Application.Exit()
    End Sub

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
