' Runs the main form's toolbar and menus for a batch media converter: it fills the file list,
' copies toolbar choices into My.Settings, and runs ffmpeg once per row. Adding files puts one row
' per picked file into lvMain, with the file's directory in the row's Tag and an output name taken
' from the current preset. Encode later reads those same rows, their Tag and the output-name cell,
' to build each command line. Encoding runs one row at a time on BackgroundWorker1 through the
' shared mybackgroundworkerpassobject, while the UI thread pumps messages until the worker is
' done. The settings handlers only copy control text into settings as the user edits or picks.
Imports System.IO
Imports System.ComponentModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared state for the batch: the full path of the source file, set for each row during
    ''' encoding. The other batch fields are declared in frmMain.vb.
    ''' </summary>
    Public originalfilenamewithpath As String

    Private Sub OpenFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' FilterIndex is 1-based, so picking the first filter stores 1; the add-files handler
        ' stores the same index again under Selectedfiletype after the dialog closes.
        My.Settings.Addfilefilterindex = OpenFileDialog1.FilterIndex
    End Sub

    Private Sub btnEncode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' KeyUp fires after the pressed key has reached the text, so the saved value holds the last
    ''' key typed. SelectedIndexChanged covers picks made from the list.
    ''' </summary>
    Private Sub tstrcboVideoSize_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstrcboVideoSize.KeyUp
        My.Settings.Videosize = tstrcboVideoSize.Text

    End Sub

    Private Sub tstrcboVideoSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboVideoSize.SelectedIndexChanged
        My.Settings.Videosize = tstrcboVideoSize.Text

    End Sub

    ''' <summary>
    ''' The framerate text is saved exactly as typed, and Encode later places it after -r without
    ''' any conversion.
    ''' </summary>
    Private Sub tstrcboVideoFramerate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstrcboVideoFramerate.KeyUp
        My.Settings.Videoframerate = tstrcboVideoFramerate.Text

    End Sub

    Private Sub tstrcboVideoFramerate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboVideoFramerate.SelectedIndexChanged
        My.Settings.Videoframerate = tstrcboVideoFramerate.Text

    End Sub

    ''' <summary>
    ''' Saved as typed; Encode passes Val of this text times 1000 to -b, so 800 becomes 800000.
    ''' </summary>
    Private Sub tstrcboVideoBitrate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstrcboVideoBitrate.KeyUp
        My.Settings.Videobitrate = tstrcboVideoBitrate.Text

    End Sub

    Private Sub tstrcboVideoBitrate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboVideoBitrate.SelectedIndexChanged
        My.Settings.Videobitrate = tstrcboVideoBitrate.Text

    End Sub

    ''' <summary>
    ''' Saved on every keystroke, so intermediate text such as an empty box also reaches the
    ''' setting.
    ''' </summary>
    Private Sub tstrtxtVideoStartsec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrtxtVideoStartsec.TextChanged
        My.Settings.Videostartsec = tstrtxtVideoStartsec.Text

    End Sub

    Private Sub tstrtxtVideoEndsec_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrtxtVideoEndsec.TextChanged
        My.Settings.Videoendsec = tstrtxtVideoEndsec.Text

    End Sub

    ''' <summary>
    ''' Padding text is saved unchanged, and Encode copies it straight after the matching -pad
    ''' option.
    ''' </summary>
    Private Sub tstrtxtVideoPaddingleft_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrtxtVideoPaddingleft.TextChanged
        My.Settings.Videopaddingleft = tstrtxtVideoPaddingleft.Text

    End Sub

    Private Sub tstrtxtVideoPaddingright_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrtxtVideoPaddingright.TextChanged
        My.Settings.Videopaddingright = tstrtxtVideoPaddingright.Text

    End Sub

    Private Sub tstrtxtVideoPaddingtop_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrtxtVideoPaddingtop.TextChanged
        My.Settings.Videopaddingtop = tstrtxtVideoPaddingtop.Text

    End Sub
    ''' <summary>
    ''' The sampling rate is also saved from a KeyUp handler near the end of the class, so both
    ''' typing and picking reach the setting.
    ''' </summary>
    Private Sub tstrcboAudioSamplingrate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboAudioSamplingrate.SelectedIndexChanged
        My.Settings.AudioSamplingrate = tstrcboAudioSamplingrate.Text

    End Sub

    Private Sub tstrcboAudioBitrate_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tstrcboAudioBitrate.KeyUp
        My.Settings.AudioBitrate = tstrcboAudioBitrate.Text

    End Sub
    Private Sub tstrcboAudioBitrate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboAudioBitrate.SelectedIndexChanged
        My.Settings.AudioBitrate = tstrcboAudioBitrate.Text

    End Sub
    Private Sub tstrddbtnAudioChannels_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrddbtnAudioChannels.DropDownClosed
        ' The menu clicks save the channel choice too: Mono closes the drop-down before the click
        ' sets the button text.
        My.Settings.AudioChannels = tstrddbtnAudioChannels.Text

    End Sub
    Private Sub tstrtxtVideoPaddingbottom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrtxtVideoPaddingbottom.TextChanged
        My.Settings.Videopaddingbottom = tstrtxtVideoPaddingbottom.Text

    End Sub
    ''' <summary>
    ''' Handles both the toolbar button and the menu item. Each picked file becomes one row of six
    ''' cells: the name, its size in KB, an output name from the current preset, and three blank
    ''' cells; Encode checks the fifth of these cells for "success".
    ''' </summary>
    Private Sub tstrbtnAddfiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnAddfiles.Click, tstrmnuAddfiles.Click
        Dim filename As String
        Try
            ' The dialog starts on the desktop; if that folder cannot be resolved, the error is
            ' ignored and the dialog opens in its default place.
            OpenFileDialog1.InitialDirectory = FileIO.SpecialDirectories.Desktop

        Catch ex As Exception

        End Try
        Try
            ' The order of these entries fixes the FilterIndex values saved to settings, so
            ' inserting or reordering entries changes which filter a stored index selects.
            OpenFileDialog1.Filter = "Flash Video File (*.flv)|*.flv|All files (*.*)|*.*|Mobile Phones - CDMA Phone Audio (*.3g2)|*.3g2|Ac3 DVD - Stereo (*.ac3)|*.ac3|Audio Video Interleave (*.avi)|*.avi|Digital Video (*.dv)|*.dv|MPEG4 Audio (*.m4a)|*.m4a|iPod Video (*.m4v)|*.m4v|QuickTime Movie (*.mov)|*.mov|Mp3 music (*.mp3)|*.mp3|MPEG4 Video (*.mp4)|*.mp4|MPEG Video (*.mpg)|*.mpg|OGG Vorbis (*.ogg)|*.ogg|RealMedia Files (*.rm)|*.rm|Waveform Audio (*.wav)|*.wav|Windows Media Audio (*.wma)|*.wma|Windows Media File (*.wmv)|*.wmv"
        Catch ex As Exception

        End Try
        Dim counter As Integer
        Try
            ' counter holds the index of the current last row, so the increment before each add
            ' points it at the new row: with 3 rows it starts at 2 and the first new row is index
            ' 3.
            If lvMain.Items.Count = 0 Then
                counter = -1
            Else
                counter = lvMain.Items.Count - 1
            End If
        Catch ex As Exception

        End Try
        If (OpenFileDialog1.ShowDialog() = DialogResult.OK) Then
            Try
                My.Settings.Selectedfiletype = OpenFileDialog1.FilterIndex
            Catch ex As Exception

            End Try
            For Each filename In OpenFileDialog1.FileNames
                Dim getMovieitem As New FileInfo(filename)
            Next
            Dim destinationfile As FileInfo
            For Each filename In OpenFileDialog1.FileNames
                destinationfile = New FileInfo(filename)
                ' filename is reused for the bare name: C:\v\clip.avi gives the row text clip.avi
                ' and the directory C:\v\.
                filename = destinationfile.Name
                ' Each row keeps its own directory in its Tag, and the encode resolves the row
                ' against it; lastaddeddirectory holds the directory of the most recently added file.
                selecteddirectory = destinationfile.DirectoryName & "\"
                counter = counter + 1
                Try
                    lastaddeddirectory = selecteddirectory
                Catch ex As Exception

                End Try
                Try
                    ' The Tag keeps the directory with its trailing backslash, and Encode joins it
                    ' to the row text to rebuild the full source path.
                    lvMain.Items.Add(filename).Tag = selecteddirectory
                Catch ex As Exception

                End Try
                Try
                    ' Size is bytes divided by 1000, rounded to no decimals with digit grouping in
                    ' the current culture, so 2,500,000 bytes shows as 2,500 KB. The path uses
                    ' lastaddeddirectory, which equals this file's directory at this point.
                    lvMain.Items(counter).SubItems.Add(FormatNumber(FileIO.FileSystem.GetFileInfo(lastaddeddirectory & filename).Length / 1000, 0, , , TriState.True) & " KB")
                Catch ex As Exception

                End Try
                Dim i As Integer
                Try
                    ' Takes everything after the last dot, so clip.final.mp4 gives mp4. A name
                    ' with no dot makes LastIndexOf return -1, and the whole name becomes the
                    ' extension.
                    i = filename.LastIndexOf(".")
                    extension = filename.Substring(i + 1, filename.Length - i - 1)

                Catch ex As Exception

                End Try
                Dim outputextension As String
                Try
                    ' flv is the fallback, so a preset text that matches no case below yields a
                    ' .flv output name. Many presets share one extension, so an output name alone
                    ' does not show which preset was chosen.
                    outputextension = "flv"
                    Select Case tstrcboFiletype.Text
                        Case "FLV - Flash Video File"
                            outputextension = "flv"
                        Case "ASF - Advanced Systems Format"
                            outputextension = "asf"
                        Case "Ac3 DVD - Stereo"
                            outputextension = "ac3"
                        Case "MPEG4 Audio"
                            outputextension = "m4a"
                        Case "OGG Vorbis"
                            outputextension = "ogg"
                        Case "Wav - CDs"
                            outputextension = "wav"
                        Case "WMA - Microsoft Windows Media Audio"
                            outputextension = "wma"
                        Case "AVI - Microsoft compatible"
                            outputextension = "avi"
                        Case "AVI - XVID Fullscreen"
                            outputextension = "avi"
                        Case "AVI - XVID Widescreen"
                            outputextension = "avi"
                        Case "AVI - XVID Widescreen Anamorphic"
                            outputextension = "avi"
                        Case "Blackberry Music"
                            outputextension = "mp3"
                        Case "Blackberry Video Fullscreen"
                            outputextension = "mp4"
                        Case "Blackberry Video Widescreen"
                            outputextension = "mp4"
                        Case "Zen Fullscreen"
                            outputextension = "avi"
                        Case "Zen Widescreen"
                            outputextension = "avi"
                        Case "DV for NTSC Fullscreen"
                            outputextension = "dv"
                        Case "DV for PAL Fullscreen"
                            outputextension = "dv"
                        Case "DVD - NTSC Normal Quality Fullscreen"
                            outputextension = "mpg"
                        Case "DVD - NTSC Normal Quality Widescreen"
                            outputextension = "mpg"
                        Case "DVD - NTSC High Quality Fullscreen"
                            outputextension = "mpg"
                        Case "DVD - NTSC High Quality Widescreen"
                            outputextension = "mpg"
                        Case "DVD - NTSC High Quality Widescreen"
                            outputextension = "mpg"
                        Case "DVD - PAL Normal Quality Fullscreen"
                            outputextension = "mpg"
                        Case "DVD - PAL High Quality Fullscreen"
                            outputextension = "mpg"
                        Case "DVD - PAL High Quality Widescreen"
                            outputextension = "mpg"
                        Case "DVD - PAL Normal Quality Widescreen"
                            outputextension = "mpg"
                        Case "iPod Small Fullscreen"
                            outputextension = "m4v"
                        Case "iPod Small Widescreen"
                            outputextension = "m4v"
                        Case "iPod Small Widescreen Anamorphic"
                            outputextension = "m4v"
                        Case "iPod TV Out Fullscreen"
                            outputextension = "m4v"
                        Case "iPod TV Out Widescreen"
                            outputextension = "m4v"
                        Case "iPod TV Out Widescreen Anamorphic"
                            outputextension = "m4v"
                        Case "Microsoft Powerpoint"
                            outputextension = "wmv"
                        Case "WMV - Microsoft Windows Metafile"
                            outputextension = "wmv"
                        Case "WMV2 Generic - Microsoft Windows Metafile"
                            outputextension = "wmv"
                        Case "Microsoft Xbox 360"
                            outputextension = "wmv"
                        Case "Microsoft Zune"
                            outputextension = "wmv"
                        Case "Mobile Phones - CDMA Phone Audio (3g2)"
                            outputextension = "3g2"
                        Case "Mobile Phones - MP3 (Mono)"
                            outputextension = "mp3"
                        Case "MP4 Fullscreen"
                            outputextension = "mp4"
                        Case "MP4 Widescreen"
                            outputextension = "mp4"
                        Case "Palm Fullscreen"
                            outputextension = "mp4"
                        Case "Palm Widescreen"
                            outputextension = "mp4"
                        Case "PS3 (720P) Fullscreen MPEG-4 (*.mp4)"
                            outputextension = "mp4"
                        Case "PS3 (720P) Widescreen MPEG-4 (*.mp4)"
                            outputextension = "mp4"
                        Case "PSP Fullscreen"
                            outputextension = "mp4"
                        Case "PSP Widescreen"
                            outputextension = "mp4"
                        Case "MOV - Apple QuickTime"
                            outputextension = "mov"
                        Case "VCD - NTSC VCD High Quality"
                            outputextension = "mpg"
                        Case "VCD - PAL VCD High Quality"
                            outputextension = "mpg"
                        Case "MP3 - MP3 Audio"
                            outputextension = "mp3"
                        Case "RM - RealMedia Files"
                            outputextension = "rm"
                    End Select
                    ' Swaps the extension but keeps the dot: clip.avi with the preset MP4
                    ' Fullscreen gives clip.mp4. The name is fixed when the row is added, so
                    ' changing the preset afterwards leaves rows already in the list unchanged.
                    lvMain.Items(counter).SubItems.Add(filename.Substring(0, filename.Length - extension.Length) & outputextension)
                Catch ex As Exception

                End Try

                Try
                    ' These blank cells bring the row to six cells, so Encode's read of
                    ' SubItems(4) finds a cell; a new row holds a space there rather than
                    ' "success", so Encode processes it.
                    lvMain.Items(counter).SubItems.Add(" ")
                    lvMain.Items(counter).SubItems.Add(" ")
                Catch ex As Exception

                End Try
                Try
                    lvMain.Items(counter).SubItems.Add(" ")
                Catch ex As Exception

                End Try
            Next
            counter = -1

        End If
    End Sub

    Private Sub tstrbtnOutputfolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (FolderBrowserDialog1.ShowDialog() = DialogResult.OK) Then
            MessageBox.Show(FolderBrowserDialog1.SelectedPath)
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles the button and the menu item. Rows whose fifth cell reads "success" are skipped, so
    ''' running Encode again only processes the rest. For every other row it backs up the source,
    ''' makes sure ffmpeg.exe exists, builds one ffmpeg command line from the toolbar, and waits for
    ''' the worker before moving to the next row.
    ''' </summary>
    Private Sub tstrbtnEncode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnEncode.Click, tstrmnuEncode.Click
        tstrslblMain.Text = ""
        ' A click that arrives while the worker is busy, including one handled during the DoEvents
        ' wait below, only clears the status text.
        If BackgroundWorker1.IsBusy <> True Then
            Dim myListViewItem As ListViewItem
            For Each myListViewItem In lvMain.Items
                ' Incremented before use, so it equals the index of myListViewItem and reaches the
                ' same row through lvMain.Items.
                filestoencodecounter = filestoencodecounter + 1
                If Not lvMain.Items(filestoencodecounter).SubItems(4).Text = "success" Then
                    originalfilenamewithpath = myListViewItem.Tag & myListViewItem.Text
                    ' The backup folder sits inside the row's own source directory, next to where
                    ' the output is written.
                    If Not FileIO.FileSystem.DirectoryExists(myListViewItem.Tag & "\backup") Then

                        FileIO.FileSystem.CreateDirectory(myListViewItem.Tag & "\backup")

                    End If


                    ' Overwrite is True, so encoding the same file again replaces its earlier
                    ' backup instead of failing.
                    FileIO.FileSystem.CopyFile(originalfilenamewithpath, myListViewItem.Tag & "\backup\" & myListViewItem.Text, True)
                    Try
                        ' ffmpeg.exe is kept in the per-user application data folder and written
                        ' from the embedded resource only when it is missing, so later rows and
                        ' later runs reuse the same copy.
                        ffmpegPath = FileIO.SpecialDirectories.CurrentUserApplicationData
                    Catch ex As Exception

                    End Try
                    Try
                        'Check for ffmpeg.exe in the Files and Settings path in C/Users....
                        'If file not available write the ffmpeg.exe from the resources file...
                        If Not File.Exists(ffmpegPath & "\ffmpeg.exe") Then
                            File.WriteAllBytes(ffmpegPath & "\ffmpeg.exe", My.Resources.ffmpeg)
                        End If

                    Catch ex As Exception

                    End Try

                    ' -y lets ffmpeg overwrite an existing output without asking, which a repeat
                    ' run on the same row needs.
                    arguments = " -y "

                    arguments += " -s " & tstrcboVideoSize.Text & " "
                    ' Val reads only the leading number, so both 800 and 800k give 800000, and
                    ' text that does not start with a number gives 0.
                    arguments += " -b " & (Val(tstrcboVideoBitrate.Text) * 1000).ToString & " "
                    arguments += " -r " & tstrcboVideoFramerate.Text & " "

                    arguments += " -ar " & tstrcboAudioSamplingrate.Text & " "
                    arguments += " -ab " & (Val(tstrcboAudioBitrate.Text) * 1000).ToString & " "
                    arguments += " -padleft " & tstrtxtVideoPaddingleft.Text & " "
                    arguments += " -padright " & tstrtxtVideoPaddingright.Text & " "
                    arguments += " -padtop " & tstrtxtVideoPaddingtop.Text & " "
                    arguments += " -padbottom " & tstrtxtVideoPaddingbottom.Text & " "
                    arguments += " -cropleft " & tstrtxtVideoCropleft.Text & " "
                    arguments += " -cropright " & tstrtxtVideoCropright.Text & " "
                    arguments += " -croptop " & tstrtxtVideoCroptop.Text & " "
                    arguments += " -cropbottom " & tstrtxtVideoCropbottom.Text & " "


                    ' The start is compared as text, so only exactly "0" leaves out -ss; "0.0"
                    ' still adds it.
                    If Not tstrtxtVideoStartsec.Text = "0" Then
                        arguments += " -ss " & tstrtxtVideoStartsec.Text & " "
                    End If
                    ' -t takes a duration rather than an end point, so it is end minus start:
                    ' start 10 and end 70 give -t 60. An end of 0, or text Val reads as 0, leaves
                    ' the length unlimited.
                    If Not Val(tstrtxtVideoEndsec.Text) = 0 Then
                        arguments += " -t " & (Val(tstrtxtVideoEndsec.Text) - Val(tstrtxtVideoStartsec.Text)).ToString & " "
                    End If

                    originalfilenamewithoutpath = myListViewItem.Text
                    ' The row's directory, kept in its Tag, always ends in "\".
                    Dim originalDirectoryPath As String = myListViewItem.Tag
                    ' The final order is input, then presetargument, then the toolbar options,
                    ' then the quoted output path made from the row's directory and its
                    ' output-name cell, for example -i "C:\v\clip.avi" followed by the options and
                    ' "C:\v\clip.mp4".
                    arguments = "-i " & chr(34) & originalfilenamewithpath & chr(34) & " " & presetargument & arguments & " " & chr(34) & originalDirectoryPath & lvMain.Items(filestoencodecounter).SubItems(2).Text & chr(34)
                    mybackgroundworkerpassobject.argument = arguments
                    ' Cleared before each run so the object does not hold the previous row's
                    ' output when the worker starts.
                    mybackgroundworkerpassobject.processoutput = Nothing
                    If Not BackgroundWorker1.IsBusy Then
                        ' Restarted for each row, so it measures only this file's encode.
                        mystopwatch.Restart()
                        Try
                            ' If the worker cannot start, the handler returns at once, and the
                            ' status, progress bar and counter resets after the loop are not
                            ' reached.
                            BackgroundWorker1.RunWorkerAsync(mybackgroundworkerpassobject)
                        Catch ex As Exception
                            Exit Sub
                        End Try
                    End If
                    ' Waiting here with DoEvents keeps the rows strictly one after another, while
                    ' the form keeps repainting and handling input.
                    While BackgroundWorker1.IsBusy
                        Try
                            Application.DoEvents()
                        Catch ex As Exception

                        End Try
                    End While
                End If
            Next

            tstrslblMain.Text = "Done"
            ToolStripProgressBar1.Visible = False
            ' Restores the -1 starting value that the increment at the top of the loop depends on,
            ' and clears a Stop, so the next Encode runs.
            filestoencodecounter = -1
            cancel = False
        End If
    End Sub

    ''' <summary>
    ''' The button text and the setting are both written here because, on Mono, the drop-down's
    ''' closing handler runs before this click.
    ''' </summary>
    Private Sub tstrmnuMono_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuMono.Click
        tstrddbtnAudioChannels.Text = tstrmnuMono.Text
        My.Settings.AudioChannels = tstrmnuMono.Text
    End Sub

    Private Sub tstrmnuStereo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuStereo.Click
        tstrddbtnAudioChannels.Text = tstrmnuStereo.Text
        My.Settings.AudioChannels = tstrmnuStereo.Text
    End Sub

    ''' <summary>
    ''' Same pattern as the channel items: the drop-down button shows the chosen text and the
    ''' setting keeps it.
    ''' </summary>
    Private Sub tstrmnuDeinterlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuDeinterlace.Click
        tstrddbtnVideoInterlace.Text = tstrmnuDeinterlace.Text
        My.Settings.Videointerlace = tstrmnuDeinterlace.Text
    End Sub

    Private Sub tstrmnuInterlace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrmnuInterlace.Click
        tstrddbtnVideoInterlace.Text = tstrmnuInterlace.Text
        My.Settings.Videointerlace = tstrmnuInterlace.Text
    End Sub


    ''' <summary>
    ''' All six widths are saved together whenever any column changes, so indexes 0 to 5 must match
    ''' the columns the add-files handler fills.
    ''' </summary>
    Private Sub lvMain_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnWidthChangedEventArgs) Handles lvMain.ColumnWidthChanged
        ' Mono raises this while InitializeComponent sets the widths; Windows only once the list has its handle.
        If Not lvMain.IsHandleCreated Then Return
        My.Settings.Inputfilenamecolumnwidth = lvMain.Columns(0).Width
        My.Settings.Inputsizecolumnwidth = lvMain.Columns(1).Width
        My.Settings.Outputfilenamecolumnwidth = lvMain.Columns(2).Width
        My.Settings.Outputsizecolumnwidth = lvMain.Columns(3).Width
        My.Settings.Resultcolumnwidth = lvMain.Columns(4).Width
        My.Settings.Timecolumnwidth = lvMain.Columns(5).Width
    End Sub

    Private Sub lvMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lvMain.SelectedIndexChanged
        ' Shows a 1-based position, so selecting index 2 of 5 rows shows File 3/5. With several
        ' rows selected, the last one visited sets the text.
        If lvMain.Items.Count > 0 Then
            Dim listviewitem As ListViewItem
            For Each listviewitem In lvMain.SelectedItems
                tstrslblMain.Text = "File " & (listviewitem.Index + 1).ToString & "/" & (lvMain.Items.Count.ToString)
            Next
        End If
    End Sub

    Private Sub tstrbtnOpenoutputfolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tstrbtnOpenoutputfolder.Click
        ' Opens the directory of the most recently added files, which is also where their outputs
        ' and backup folder are written.
        ' The trailing backslash is left out: Mono reads it as an unfinished escape and starts nothing.
        System.Diagnostics.Process.Start("explorer.exe", lastaddeddirectory?.TrimEnd("\"c))
    End Sub

    ''' <summary>
    ''' Removing a row also discards the directory in its Tag; lastaddeddirectory keeps its value.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Dim myListViewItem As ListViewItem
        For Each myListViewItem In lvMain.SelectedItems
            lvMain.Items.Remove(myListViewItem)
        Next
    End Sub

    ''' <summary>
    ''' The handler takes plain EventArgs, which Handles accepts for KeyUp through relaxed delegate
    ''' conversion, since KeyEventArgs derives from EventArgs.
    ''' </summary>
    Private Sub tstrcboAudioSamplingrate_KeyUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboAudioSamplingrate.KeyUp
        My.Settings.AudioSamplingrate = tstrcboAudioSamplingrate.Text

    End Sub

    Private Sub tstrcboVideoSize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboVideoSize.Click

    End Sub

    Private Sub tstrcboVideoFramerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboVideoFramerate.Click

    End Sub

    Private Sub tstrcboVideoBitrate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tstrcboVideoBitrate.Click

    End Sub
End Class
