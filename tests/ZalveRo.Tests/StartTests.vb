Imports System.IO

Public Class StartTests
    <Fact>
    Public Sub FirstRunStartsTrialCountsSessionAndWritesEncoder()
        OnUiThread(Sub()
                       Dim encoder As String = Path.Combine(FileIO.SpecialDirectories.CurrentUserApplicationData, "ffmpeg.exe")
                       File.Delete(encoder)
                       Dim before As Date = Date.Now
                       ShowMain()
                       Assert.NotEqual(0, Settings.clientnumber)
                       Assert.InRange(Settings.Evaluationstartdate, before, Date.Now)
                       Assert.Equal(Settings.Evaluationstartdate.AddDays(30), Settings.Evaluationenddate)
                       Assert.Equal(1, Settings.Session)
                       Assert.False(Settings.Timeexpired)
                       Assert.Equal(File.ReadAllBytes("../../../../../stubs/ffmpeg/bin/ffmpeg.exe"), File.ReadAllBytes(encoder))
                   End Sub)
    End Sub

    ' An end date already past, and one more than 30 days ahead (a clock set back), both expire;
    ' OK ends the program as it starts, and the settings are written on the way out.
    <Theory>
    <InlineData(-1)>
    <InlineData(40)>
    Public Sub TrialOutsideThirtyDaysIsExpiredAtStartAndOkEndsTheProgram(ByVal daysLeft As Integer)
        OnUiThread(Sub()
                       Settings.clientnumber = 1
                       Settings.Evaluationenddate = Date.Now.AddDays(daysLeft)
                       Dim eval As String = Nothing
                       ' OK is pressed from a paint message, which the dialog's loop dispatches as it
                       ' does a real click; Mono runs a posted call, such as this answer, inside its
                       ' wait for the next message instead.
                       Answer(Sub(shareware)
                                  eval = DirectCast(shareware, Global.ZalveRo.frmShareware).lblEval.Text
                                  Dim press As PaintEventHandler = Nothing
                                  press = Sub()
                                              RemoveHandler shareware.Paint, press
                                              Click(shareware, "OK")
                                          End Sub
                                  AddHandler shareware.Paint, press
                                  shareware.Invalidate()
                              End Sub)
                       Global.ZalveRo.My.MyProject.Application.Run({})
                       Assert.Equal(0, Application.OpenForms.Count)
                       Settings.Reload()
                       Assert.Equal("Your evaluation time of 30 days has expired, please register online now!", eval)
                       Assert.True(Settings.Timeexpired)
                       Assert.Equal(1, Settings.Session)
                   End Sub)
    End Sub
End Class
