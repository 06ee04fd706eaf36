' Runs an encoder process on the background worker thread and reads its standard error line by
' line to find the start marker, the total duration and the current position, and it reports a
' percentage done. The ProgressChanged handler combines that percentage with the stopwatch's
' elapsed time to estimate the remaining time. It writes both values into the list view row at
' filestoencodecounter and the status bar. RunWorkerCompleted reads the processoutput flag the
' worker left and marks that same row success or failed, so filestoencodecounter must point at the
' encoding row until the worker finishes.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim ffmpeg As New Process
        Try
            ' Any exception raised while building the executable path is swallowed here.
            ffmpeg.StartInfo.FileName = ffmpegPath & "\ffmpeg.exe"
        Catch ex As Exception

        End Try

        ' The same object comes back as e.Result, so processoutput set in the loop is what
        ' RunWorkerCompleted sees.
        Dim myargument As backgroundworkerpassobject = e.Argument 'Cast the argument back to the original type
        ffmpeg.EnableRaisingEvents = True
        ffmpeg.StartInfo.RedirectStandardError = True
        ffmpeg.StartInfo.RedirectStandardOutput = True
        ffmpeg.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        ffmpeg.StartInfo.CreateNoWindow = True
        ffmpeg.StartInfo.Arguments = myargument.argument
        ' Redirecting the streams requires UseShellExecute to be False.
        ffmpeg.StartInfo.UseShellExecute = False
        ffmpeg.Start()
        Dim duration As String
        Dim hoursinst, minutesinst, secondsinst, framesinst As Integer


        Dim startpointarrayindex As Integer
        Dim endpointarrayindex As Integer
        Dim currentencodingpositionstring As String 'Holds the current encoding position for the currently encoding file



        ' The loop ends when the encoder closes standard error, which is where it writes its
        ' progress lines.
        While Not ffmpeg.StandardError.EndOfStream
            Dim outputline As String = ffmpeg.StandardError.ReadLine()

            ' Stop cancels the worker: the encoder is ended and the row is marked "failed".
            If BackgroundWorker1.CancellationPending Then
                ' Clearing the flag sends RunWorkerCompleted to the failed branch even if the
                ' start marker was already seen.
                myargument.processoutput = Nothing
                Try
                    ffmpeg.Kill()
                Catch ex As Exception

                End Try
                Exit While
            End If

            ' Once set, the flag stays "success" unless cancellation clears it.
            If outputline.Contains("Press [q] to stop encoding") Then
                myargument.processoutput = "success"
            End If

            If outputline.Contains("Duration:") Then ' Duration
                startpointarrayindex = outputline.IndexOf("Duration:")
                ' For "  Duration: 00:01:30.50, start...", the offset of 10 skips "Duration: " and
                ' takes "00:01:30.50", which gives hours 0, minutes 1, seconds 30 and framesinst
                ' 50.
                duration = outputline.Substring(startpointarrayindex + 10, 11) 'length of Duration is 11
                hoursinst = Val(duration.Substring(0, 2))
                minutesinst = Val(duration.Substring(3, 2))
                secondsinst = Val(duration.Substring(6, 2))
                framesinst = Val(duration.Substring(9, 2))
            End If

            ' This is recomputed on every line and stays 0 until a Duration line has been parsed,
            ' so the example gives 90.
            Dim totaltimeinseconds As Integer = hoursinst * 60 * 60 + minutesinst * 60 + secondsinst

            If outputline.Contains("kbits/s") And outputline.Contains("frame=") And outputline.Contains("fps=") Then
                startpointarrayindex = outputline.IndexOf("time=")
                endpointarrayindex = outputline.IndexOf("bitrate=")
                ' This takes the text between "time=" and "bitrate=", for example "45.00 ", which
                ' against 90 seconds gives 50%. Text the string-to-number conversion can't read
                ' throws, and the Catch drops that report.
                currentencodingpositionstring = outputline.Substring(startpointarrayindex + 5, (endpointarrayindex - startpointarrayindex) - 5)

                Try 'Prevent the crash of the whole program if the CPU jams in heavy workload while encoding. 
                    Dim percentagedone As Integer
                    percentagedone = Val((currentencodingpositionstring / totaltimeinseconds) * 100)

                    BackgroundWorker1.ReportProgress(percentagedone)
                Catch ex As Exception

                End Try

            End If


        End While
        ' The result is set only after standard error has closed or Stop has ended the encoder.
        e.Result = myargument
        ' After Kill this waits for the process to end before it is disposed.
        ffmpeg.WaitForExit()
        ffmpeg.Dispose()
    End Sub


    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ToolStripProgressBar1.Visible = True
        ' Cancellation is requested only here, so it waits for the next progress report after the
        ' cancel flag is set.
        If cancel = True Then
            BackgroundWorker1.CancelAsync()
            Exit Sub
        End If

        Dim numhours, numminutes, numseconds As Double
        Dim totaltimeremaining As Integer
        Dim remainingtimeinseconds As Integer
        ' At 60 seconds elapsed and 25%, the total is 240 and the remaining time is 180. Math.Max
        ' avoids dividing by zero at 0%.
        totaltimeremaining = mystopwatch.Elapsed.TotalSeconds * 100 / Math.Max(e.ProgressPercentage, 1)
        remainingtimeinseconds = totaltimeremaining - mystopwatch.Elapsed.TotalSeconds

        ' A remaining time of 3725 gives 1 hour, leaving 125, which gives 2 minutes and 5 seconds.
        numhours = Math.Truncate(remainingtimeinseconds / 3600)
        remainingtimeinseconds = remainingtimeinseconds - (numhours * 60 * 60)
        numminutes = Math.Truncate(remainingtimeinseconds / 60)
        numseconds = Math.Truncate(remainingtimeinseconds - (numminutes * 60))

        Try

            ' Column 4 holds the percentage and column 5 the remaining time. An invalid row index
            ' is swallowed by the Catch.
            lvMain.Items(filestoencodecounter).SubItems(4).Text = " " & e.ProgressPercentage.ToString & "%"
            Dim myoutputstring As String = Nothing
            If numhours > 0 Then
                myoutputstring += numhours.ToString & " hours "
            End If
            If numminutes > 0 Then
                myoutputstring += numminutes.ToString & " minutes "
            End If
            ' Seconds are shown even when zero, so the text is empty only when the estimate is
            ' negative.
            If numseconds >= 0 Then
                myoutputstring += numseconds.ToString & " seconds "
            End If
            lvMain.Items(filestoencodecounter).SubItems(5).Text = myoutputstring

        Catch ex As Exception

        End Try
        ToolStripProgressBar1.Visible = True
        Try
            ' A value outside the bar's Minimum to Maximum throws and is ignored.
            ToolStripProgressBar1.Value = e.ProgressPercentage
        Catch ex As Exception

        End Try

    End Sub


    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Dim myargument As backgroundworkerpassobject = e.Result 'Cast the argument back to the original type

        ' Only the exact string "success" counts, so Nothing or any other value marks the row
        ' failed.
        Select Case myargument.processoutput
            Case "success"
                Try
                    ' The row's folder and column 2 text are joined with no separator added. Size is
                    ' in units of 1000 bytes, with no decimals and grouped digits.
                    lvMain.Items(filestoencodecounter).SubItems(3).Text = FormatNumber(FileIO.FileSystem.GetFileInfo(lvMain.Items(filestoencodecounter).Tag & lvMain.Items(filestoencodecounter).SubItems(2).Text).Length / 1000, 0, , , TriState.True) & " KB"
                Catch ex As Exception

                End Try
                Try
                    lvMain.Items(filestoencodecounter).SubItems(4).Text = "success"
                    lvMain.Items(filestoencodecounter).SubItems(5).Text = " "
                Catch ex As Exception

                End Try

            Case Else
                Try
                    ' Clears the size column so no earlier value stays on a failed row.
                    lvMain.Items(filestoencodecounter).SubItems(3).Text = " "
                Catch ex As Exception

                End Try
                Try
                    lvMain.Items(filestoencodecounter).SubItems(4).Text = "failed"
                    lvMain.Items(filestoencodecounter).SubItems(5).Text = " "
                Catch ex As Exception
                End Try

        End Select

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The worker checks this request at its next standard error line and kills the encoder.
        BackgroundWorker1.CancelAsync()
    End Sub

    Private Sub tstrmnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuAbout.Click
        ' An unregistered copy shows the shareware dialog, and a registered one shows the full
        ' about box.
        If My.Settings.registered = False Then
            Dim frmshareware As New frmShareware
            frmshareware.ShowDialog()
        End If
        If My.Settings.registered = True Then
            Dim frmaboutfull As New frmAboutfull
            frmaboutfull.ShowDialog()
        End If
    End Sub

    Private Sub tstrcboAudioSamplingrate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstrcboAudioSamplingrate.KeyDown

    End Sub

    Private Sub OpenOutputFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenOutputFolderToolStripMenuItem.Click
        ' When lastaddeddirectory is Nothing, the null-conditional passes Nothing. Otherwise
        ' trailing backslashes are trimmed before Explorer gets the path.
        Process.Start("explorer.exe", lastaddeddirectory?.TrimEnd("\"c))
    End Sub

End Class
