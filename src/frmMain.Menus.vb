' Handles the main form's menu and toolbar clicks. Three of them open a dialog modally, one opens
' a web page, and the stop button raises the cancel flag. Each dialog is created fresh on every
' click, so none keeps state between openings.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub tstrcboFiletype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrcboFiletype.Click
      
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Dim options As New frmOptions()
        ' ShowDialog blocks until the options form closes, and its result is discarded.
        options.ShowDialog()
    End Sub

    Private Sub tstrbtnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnStop.Click
        ' This only sets the flag and returns at once; it does not stop anything directly.
        cancel = True
    End Sub

    Private Sub ReportProblemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportProblemsToolStripMenuItem.Click
        Dim Report As New frmProblems
        Report.ShowDialog()

    End Sub

    Private Sub tstrmnuPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuPurchase.Click
        Try
            ' Any exception from starting the browser is caught below, so the click cannot crash
            ' the form.
            VisitLink()
        Catch ex As Exception
            MessageBox.Show("Unable to open link that was clicked.")
        End Try
    End Sub
    Sub VisitLink()
        ' Passing a web address to Process.Start makes the shell open it with the default browser.
        System.Diagnostics.Process.Start("http://www.videotools.example/products/software/flvconverter/info.htm")
    End Sub

    Private Sub tstrmnuRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuRate.Click
        Dim rate As New frmRate
        rate.ShowDialog()
    End Sub

End Class
''' <summary>
''' Holds an input string and a result string together in one object. Both fields are public and
''' start as Nothing.
''' </summary>
Class backgroundworkerpassobject
    Public argument As String
    Public processoutput As String
End Class
