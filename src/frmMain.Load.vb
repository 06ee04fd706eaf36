' Starts a 30-day evaluation window when the stored client number is zero, then shows a shareware
' dialog when the remaining hours fall outside 1 to 720. It shows a register dialog when
' fullversion is set without registration. On first run it writes the embedded ffmpeg bytes to
' disk and creates a videos folder.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        My.Settings.fullversion = False
        If My.Settings.clientnumber = 0 Then
            My.Settings.Evaluationstartdate = DateTime.Now
            My.Settings.Evaluationenddate = DateAdd(DateInterval.Day, 30, My.Settings.Evaluationstartdate)
            My.Settings.clientnumber = RandomNumber(0, 10000000)
        End If

        My.Settings.sessionstart = DateTime.Now

        ' Hours left until the evaluation end; a fresh window gives 720, and the value goes
        ' negative once the end date has passed.
        Dim counter As Integer = CInt(DateDiff(DateInterval.Hour, DateTime.Now, My.Settings.Evaluationenddate))

        ' A count above 720 means the end date lies more than 30 days ahead, as when the system
        ' clock was moved back.
        If counter <= 0 Or counter > 720 Then
            My.Settings.Timeexpired = True
            Dim shareware As New frmShareware
            shareware.ShowDialog()
        End If


        If My.Settings.fullversion And Not My.Settings.registered Then
            Dim register As New frmRegister
            register.ShowDialog()
        End If

        If My.Settings.Firstrun Then
            System.IO.File.WriteAllBytes(ffmpegPath & "\ffmpeg.exe", My.Resources.ffmpeg)
            If Not (My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\My videos")) Then
                My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\My videos")
            End If
        End If
        My.Settings.Session = My.Settings.Session + 1
    End Sub

    Private Function RandomNumber(ByVal min As Integer, ByVal max As Integer) As Integer
        Dim Generator As System.Random = New System.Random()
        ' The upper bound is exclusive, so 0 and 10000000 yield 0 to 9999999.
        Return Generator.Next(min, max)
    End Function


End Class
