Imports System.Collections.Concurrent
Imports System.IO
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test body on one STA thread, as the program runs its forms, and answers the modal
''' dialogs that the program opens from a timer on that thread.
''' </summary>
Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly uiThread As Thread = StartUiThread()

    Public ReadOnly Property Settings As Global.ZalveRo.My.MySettings
        Get
            Return Global.ZalveRo.My.MySettings.Default
        End Get
    End Property

    Private Function StartUiThread() As Thread
        Dim thread As New Thread(Sub()
                                     For Each body As Action In work.GetConsumingEnumerable()
                                         body()
                                     Next
                                 End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    ''' <summary>Runs body on the UI thread, after a reset of the settings, and rethrows what it threw.</summary>
    Public Sub OnUiThread(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             Settings.Reset()
                             ApplyApplicationSettings()
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                             open.Dispose()
                         Next
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Applies the applicationSettings of the test project's App.config. Mono's settings provider
    ''' reads them from the entry assembly's config, and the test domain has no entry assembly.
    ''' </summary>
    Private Sub ApplyApplicationSettings()
        Dim section = DirectCast(Configuration.ConfigurationManager.GetSection("applicationSettings/ZalveRo.My.MySettings"), Configuration.ClientSettingsSection)
        For Each setting As Configuration.SettingElement In section.Settings
            Settings(setting.Name) = setting.Value.ValueXml.InnerText
        Next
    End Sub

    ''' <summary>
    ''' Hands each modal dialog that opens from now on to the next answer, in order; an answer
    ''' reads the dialog and closes it.
    ''' </summary>
    Public Sub Answer(ByVal ParamArray answers As Action(Of Form)())
        Dim pending As New Queue(Of Action(Of Form))(answers)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If dialog Is Nothing OrElse answered.Contains(dialog) Then Return
                                   answered.Add(dialog)
                                   ' Run from the dialog's own loop, not inside this tick, so that the
                                   ' timer goes on ticking for the dialogs that the answer opens.
                                   dialog.BeginInvoke(pending.Dequeue(), dialog)
                                   If pending.Count = 0 Then timer.Dispose()
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>Closes a message box that the program shows, and returns its text.</summary>
    Public Function CloseMessage(ByVal box As Form) As String
        Dim text As String = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        box.Close()
        Return text
    End Function

    ''' <summary>Clicks the button with the given text on a dialog.</summary>
    Public Sub Click(ByVal dialog As Form, ByVal text As String)
        Controls(dialog).OfType(Of Button).First(Function(b) b.Text = text).PerformClick()
    End Sub

    Public Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    ''' <summary>Shows the main form as the program does and lets its Load run.</summary>
    Public Function ShowMain() As Global.ZalveRo.frmMain
        Dim main As New Global.ZalveRo.frmMain()
        main.Show()
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>Chooses files of a folder in the Add Files dialog, by name as a user types them.</summary>
    Public Sub AddFiles(ByVal main As Global.ZalveRo.frmMain, ByVal folder As String, ByVal ParamArray names As String())
        Answer(Sub(dialog)
                   Dim name As ComboBox = Controls(dialog).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown)
                   name.Text = folder
                   Click(dialog, "Open")
                   name.Text = String.Join(" ", names.Select(Function(n) """" & n & """"))
                   Click(dialog, "Open")
               End Sub)
        main.tstrbtnAddfiles.PerformClick()
    End Sub

    ''' <summary>The rows of the list, their columns joined by "|".</summary>
    Public Function Rows(ByVal main As Global.ZalveRo.frmMain) As String()
        Return main.lvMain.Items.Cast(Of ListViewItem).Select(Function(r) String.Join("|", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))).ToArray()
    End Function

    ''' <summary>A new empty folder for one test.</summary>
    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "zalvero-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Makes a test clip with a sine tone, two seconds long unless told, with Debian's ffmpeg.</summary>
    Public Function MakeClip(ByVal file As String, Optional ByVal seconds As Integer = 2) As String
        Dim ffmpeg As Process = Process.Start(New ProcessStartInfo("/usr/bin/ffmpeg", "-nostdin -loglevel error -y -f lavfi -i testsrc=duration=" & seconds & ":size=320x240:rate=25 -f lavfi -i sine=duration=" & seconds & " -shortest -c:v mpeg4 -c:a mp3 """ & file & """") With {.UseShellExecute = False})
        ffmpeg.WaitForExit()
        Return file
    End Function
End Module
