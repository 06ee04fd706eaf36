Imports System.Net.Sockets

''' <summary>
''' Each test drives the real forms inside OnUiThread. The checks for a modal dialog are handed to
''' Answer before the click that opens it, because PerformClick does not return until that dialog
''' has closed; the handlers take the dialogs in the order they appear.
''' </summary>
Public Class DialogTests
    <Fact>
    Public Sub AboutShowsTheDaysLeftAndOkClosesOnlyTheDialog()
        OnUiThread(Sub()
                       Dim main = ShowMain()
                       Dim daysLeft As String = Nothing
                       ' The label is read inside the handler while About is still open. OK then
                       ' closes it, which lets PerformClick return.
                       Answer(Sub(about)
                                  daysLeft = DirectCast(about, Global.ZalveRo.frmShareware).lblEvaluationtime.Text
                                  Click(about, "OK")
                              End Sub)
                       main.tstrmnuAbout.PerformClick()
                       Assert.Equal("30 days", daysLeft)
                       Assert.True(main.Visible)
                       ' A count of one means OK closed only About, and the main window stayed up.
                       Assert.Equal(1, Application.OpenForms.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutOnceExpiredSaysSoAndOkEndsTheProgram()
        OnUiThread(Sub()
                       ' A client number with an end date an hour in the past makes the copy
                       ' expired. Such a copy shows a dialog as the main window starts, and the
                       ' first handler simply closes it.
                       Settings.clientnumber = 1
                       Settings.Evaluationenddate = Date.Now.AddHours(-1)
                       Dim eval As String = Nothing
                       Answer(Sub(atStart) atStart.Close(),
                              Sub(about)
                                  eval = DirectCast(about, Global.ZalveRo.frmShareware).lblEval.Text
                                  Click(about, "OK")
                              End Sub)
                       Dim main = ShowMain()
                       main.tstrmnuAbout.PerformClick()
                       ' DoEvents processes the queued close messages that OK set off, so the
                       ' open-form count is read only after the program has shut down.
                       Application.DoEvents()
                       Assert.Equal("Your evaluation time of 30 days has expired, please register online now!", eval)
                       Assert.Equal(0, Application.OpenForms.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub AboutOfARegisteredCopyShowsTheRegisteredName()
        OnUiThread(Sub()
                       ' A registered copy with a name opens frmAboutfull rather than
                       ' frmShareware, as the casts in these two tests show.
                       Settings.registered = True
                       Settings.Fullname = "Ada Lovelace"
                       Dim main = ShowMain()
                       Dim registeredTo As String = Nothing
                       Answer(Sub(about)
                                  registeredTo = DirectCast(about, Global.ZalveRo.frmAboutfull).lblRegisteredto.Text
                                  Click(about, "OK")
                              End Sub)
                       main.tstrmnuAbout.PerformClick()
                       Assert.Equal("Ada Lovelace", registeredTo)
                   End Sub)
    End Sub

    ' The stand-in mail server prints each mail it receives.
    <Fact>
    Public Sub ReportProblemsChecksItsFieldsThenMailsTheReport()
        ' Python's aiosmtpd module is run without changing user (-n) and listens on local port 25.
        ' The -u option keeps its output unbuffered, so everything it printed can still be read
        ' after it is killed.
        Dim server As Process = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-u -m aiosmtpd -n -l 127.0.0.1:25") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            Dim waited As Stopwatch = Stopwatch.StartNew()
            ' The test polls for up to ten seconds, until the port accepts a connection, so the
            ' send does not race the server's start-up.
            While Not Listening() And waited.Elapsed.TotalSeconds < 10
                Threading.Thread.Sleep(100)
            End While
            Dim messages As New List(Of String)
            OnUiThread(Sub()
                           Dim main = ShowMain()
                           Dim report As Global.ZalveRo.frmProblems = Nothing
                           ' The form is sent three times. The first send has no reply address,
                           ' the second has an empty message, and only the third is complete. Each
                           ' failed check must leave the form open for the next attempt.
                           Answer(Sub(form)
                                      report = DirectCast(form, Global.ZalveRo.frmProblems)
                                      report.rtfMessagebody.Text = "It broke"
                                      report.btnSend.PerformClick()
                                      report.txtReplyaddress.Text = "me@here.example"
                                      report.rtfMessagebody.Text = ""
                                      report.btnSend.PerformClick()
                                      report.rtfMessagebody.Text = "It broke"
                                      report.btnSend.PerformClick()
                                  End Sub,
                                  Sub(box) messages.Add(CloseMessage(box) & "|" & report.Visible),
                                  Sub(box) messages.Add(CloseMessage(box) & "|" & report.Visible),
                                  Sub(box) messages.Add(CloseMessage(box)))
                           main.ReportProblemsToolStripMenuItem.PerformClick()
                           ' After the successful send, the report form is no longer visible.
                           Assert.False(report.Visible)
                       End Sub)
            Assert.Equal({"Please enter email address to which we should reply|True", "Please enter your message|True", "OK - Message Sent"}, messages)
        Finally
            ' The server is killed in Finally, so it never outlives the test, even when an
            ' assertion above fails.
            server.Kill()
        End Try
        ' ReadToEnd returns once the killed process's output closes. It therefore holds every mail
        ' the server printed.
        Dim mail As String = server.StandardOutput.ReadToEnd()
        ' Exactly one mail arrived, which shows that the two rejected sends mailed nothing.
        Assert.Single(Text.RegularExpressions.Regex.Matches(mail, "MESSAGE FOLLOWS"))
        ' Sender, recipient and subject are fixed. The reply address the user typed goes only into
        ' the body, as the next assertion shows.
        Assert.Contains("From: sender@mail.example" & vbLf & "To: webmaster@mail.example" & vbLf & "Subject: Problem - FLV Converter" & vbLf, mail)
        Assert.Contains(vbLf & "From: me@here.example" & vbLf & " Message: It broke" & vbLf, mail)
    End Sub

    <Fact>
    Public Sub ReportProblemsWithNoServerSaysItFailedAndStaysOpen()
        OnUiThread(Sub()
                       ' No mail server is started in this test, so the send fails. The form is
                       ' shown on its own, without the main window.
                       Dim report As New Global.ZalveRo.frmProblems()
                       Dim message As String = Nothing
                       Answer(Sub(form)
                                  report.txtReplyaddress.Text = "me@here.example"
                                  report.rtfMessagebody.Text = "It broke"
                                  report.btnSend.PerformClick()
                                  ' Visibility is checked here, while the dialog is still shown,
                                  ' because the failure box has already been answered by the
                                  ' second handler.
                                  Assert.True(report.Visible)
                                  ' Closing the form ends the ShowDialog call below.
                                  report.Close()
                              End Sub,
                              Sub(box) message = CloseMessage(box))
                       report.ShowDialog()
                       Assert.Equal("The application failed to send your message", message)
                   End Sub)
    End Sub

    <Fact>
    Public Sub RegistrationKeepsAWrongCodeOpenAndCancelEndsTheProgram()
        OnUiThread(Sub()
                       Dim main = ShowMain()
                       Dim openAfterWrongCode As Boolean
                       Answer(Sub(form)
                                  Dim register = DirectCast(form, Global.ZalveRo.frmRegister)
                                  register.tboxFullname.Text = "Ada Lovelace"
                                  register.tboxRegistrationcode.Text = "0000-0000-0000-0000-0000"
                                  Click(register, "OK")
                                  ' After an OK that the program rejects, the registration form is
                                  ' still visible.
                                  openAfterWrongCode = register.Visible
                                  Click(register, "Cancel")
                              End Sub)
                       ' Visual Basic needs Call to start a statement with a New expression. The
                       ' form is shown modally with no main window behind it.
                       Call New Global.ZalveRo.frmRegister().ShowDialog()
                       Assert.True(openAfterWrongCode)
                       Assert.False(Settings.registered)
                       ' Cancel ends the whole program, leaving no open forms and the copy
                       ' unregistered.
                       Assert.Equal(0, Application.OpenForms.Count)
                   End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAndRateOpenTheirDialogs()
        OnUiThread(Sub()
                       Dim main = ShowMain()
                       Dim seen As New List(Of String)
                       Answer(Sub(options)
                                  seen.Add(options.Text & "|" & DirectCast(options, Global.ZalveRo.frmOptions).CheckBox1.Checked)
                                  options.Close()
                              End Sub,
                              Sub(rate)
                                  ' The Rate dialog is recognised by its caption and its class.
                                  seen.Add(rate.Text & "|" & TypeOf rate Is Global.ZalveRo.frmRate)
                                  rate.Close()
                              End Sub)
                       main.OptionsToolStripMenuItem.PerformClick()
                       main.tstrmnuRate.PerformClick()
                       ' "Options|True" shows that CheckBox1 is already checked when Options
                       ' opens.
                       Assert.Equal({"Options|True", "Rate the application|True"}, seen)
                   End Sub)
    End Sub

    ''' <summary>
    ''' The method opens and drops a TCP connection. A SocketException, such as a refused
    ''' connection, means the server is not listening yet; any other exception is not caught.
    ''' </summary>
    Private Function Listening() As Boolean
        Try
            Using client As New TcpClient("127.0.0.1", 25)
                Return True
            End Using
        Catch ex As SocketException
            Return False
        End Try
    End Function
End Class
