Imports System
Imports System.Windows.Forms
Imports System.Drawing

Public Class frmShareware

    Private Sub lnkWebsite_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnkWebsite.LinkClicked

        Try
            VisitLinkHomepage()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try

    End Sub

    Public Sub VisitLinkHomepage()

        ' Set before navigating, so the link shows as visited even if Process.Start then throws.
        lnkWebsite.LinkVisited = True

        ' Navigate to a URL.
        System.Diagnostics.Process.Start("http://www.calsavo.example")

    End Sub
    
    Private Sub lblShareware_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblShareware.Click

    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        ' Navigate to a URL.

        System.Diagnostics.Process.Start("http://www.calsavo.example/products/software/flvconverter/info.htm")

        ' Set a value that indicates the link has been visited. 
        lnkWebsite.LinkVisited = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Check the evaluation time and stop the program running
        Dim TimeRemaining As Integer = DateDiff(DateInterval.Hour, Date.Now, My.Settings.Evaluationenddate)

        ' 720 hours is the 30-day trial (30 × 24). This test and the one below are exact
        ' complements, so OK either closes only this dialog or ends the whole program.
        If TimeRemaining > 0 And TimeRemaining <= 720 Then
            Me.Close()
        End If

        ' More than 720 hours left counts as expired, the same as zero or a past end date.
        ' Posted to the main form, so that it runs once the main form's Load is over: under Mono,
        ' Application.Exit inside Load leaves the form disposed while it is being shown.
        If TimeRemaining <= 0 Or TimeRemaining > 720 Then
            Me.Close()
            Application.OpenForms(0).BeginInvoke(New MethodInvoker(AddressOf Application.Exit))
        End If
    End Sub

    Private Sub frmShareware_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Check the evaluation time and show the remaining days
        Dim TimeRemaining As Integer = DateDiff(DateInterval.Hour, Date.Now, My.Settings.Evaluationenddate)

        If TimeRemaining > 0 And TimeRemaining <= 720 Then
            ' Math.Round rounds halves to even: 60 hours gives 2.5 and shows "2 days", 708 hours
            ' gives 29.5 and shows "30 days".
            lblEvaluationtime.Text = Math.Round(TimeRemaining / 24) & " days"
            btnRegister.Visible = True
            lblEvaluationtime.Visible = True
            lblEval.Visible = True
            Me.Size = New System.Drawing.Size(486, 303)
            Me.MaximumSize = New System.Drawing.Size(486, 303)
            Me.MinimumSize = New System.Drawing.Size(486, 303)
        End If

        If TimeRemaining <= 0 Or TimeRemaining > 720 Then
            lblEvaluationtime.Visible = False
            btnRegister.Visible = True

            lblEval.Text = "Your evaluation time of 30 days has expired, please register online now!"

            Me.Size = New System.Drawing.Size(486, 329)
            Me.MaximumSize = New System.Drawing.Size(486, 303)
            Me.MinimumSize = New System.Drawing.Size(486, 303)
        End If

    End Sub

    Private Sub lblEvaluationtime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
