' Applies an encoding preset whenever a file type is picked in the toolbar combo box, and then
' renames the pending output files to match. The handler first resets every video and audio box to
' fixed defaults. A Select on the combo's text then sets the shared presetargument field and
' overwrites only the boxes that preset cares about. A second pass walks lvMain's rows. For each
' row whose subitem 4 is not "success", it rewrites subitem 2 as the row's own name with the
' extension tied to the chosen label. Both Selects key on the same display strings, so a label
' gets options and an extension only where it is spelled identically in each.
Partial Public Class frmMain
    Private Sub tstrcboFiletype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles tstrcboFiletype.SelectedIndexChanged
        ' Starts one below the first index because it is incremented at the top of each loop pass.
        ' With three rows it takes 0, 1 and 2, so lvMain.Items(countera) is always the row x
        ' currently holds.
        Dim countera As Integer = -1
        ' Every box is reset before the preset Select runs, so each preset only lists the values
        ' it changes and nothing carries over from the previous choice. For example, switching
        ' from "AVI - XVID Widescreen Anamorphic" (size "640x272", crop top "58") to "MP3 - MP3
        ' Audio" puts the size back to "480x360" and the crop top back to "0".
        tstrcboVideoSize.Text = "480x360"
        tstrcboVideoFramerate.Text = "25"
        tstrcboVideoBitrate.Text = "200"
        ' Start and end seconds, the four padding boxes and the four crop boxes all return to "0"
        ' here. Only the anamorphic presets below set a crop value again.
        tstrtxtVideoStartsec.Text = "0"
        tstrtxtVideoEndsec.Text = "0"
        tstrtxtVideoPaddingleft.Text = "0"
        tstrtxtVideoPaddingright.Text = "0"
        tstrtxtVideoPaddingtop.Text = "0"
        tstrtxtVideoPaddingbottom.Text = "0"
        tstrtxtVideoCropleft.Text = "0"
        tstrtxtVideoCropright.Text = "0"
        tstrtxtVideoCroptop.Text = "0"
        tstrtxtVideoCropbottom.Text = "0"
        ' These audio defaults survive for any preset that leaves the audio boxes alone. For
        ' example, "Wav - CDs" changes only the sampling rate to "44100", so the audio bitrate
        ' stays "56".
        tstrcboAudioSamplingrate.Text = "22050"
        tstrcboAudioBitrate.Text = "56"
        ' Declared outside the loop and used as the For Each variable, so it holds the last row
        ' visited when the loop ends.
        Dim x As ListViewItem
        ' Everything from the preset Select to the end of the rename loop runs inside one Try
        ' whose Catch is empty. If a step throws partway through the loop, the rows after it keep
        ' their old target names, while the preset boxes set before the loop stay as assigned.
        Try

            ' Matches on the combo's displayed text, not its index. A label with no matching Case
            ' only gets the defaults above and leaves presetargument unchanged.
            Select Case tstrcboFiletype.Text
                ' This branch assigns nothing. The boxes keep the defaults from the top, and
                ' presetargument keeps whatever value the previously chosen preset stored, because
                ' the field is not reset at the start of the handler.
                Case Is = "FLV - Flash Video File"
                Case Is = "Ac3 DVD - Stereo"
                    ' Only the two audio boxes are changed here. The video boxes keep their
                    ' defaults, such as "480x360" and "200".
                    presetargument = "-f ac3 -acodec ac3 -ac 2"
                    tstrcboAudioBitrate.Text = "384"
                    tstrcboAudioSamplingrate.Text = "48000"

                ' No assignments, so, as with the first branch, the defaults apply and
                ' presetargument is left as it was.
                Case Is = "ASF - Advanced Systems Format"

                Case Is = "AVI - Microsoft compatible"
                    ' The option string names the codecs but no container or aspect. Size and
                    ' bitrates come from the boxes set below.
                    presetargument = "-acodec libmp3lame -vcodec msmpeg4"
                    tstrcboAudioBitrate.Text = "192"
                    tstrcboAudioSamplingrate.Text = "44100"
                    tstrcboVideoBitrate.Text = "1000"
                    tstrcboVideoSize.Text = "640x480"

                Case Is = "AVI - XVID Fullscreen"
                    ' The three XVID AVI branches share the same long option string apart from the
                    ' aspect value. A change to the encoder options has to be copied into each of
                    ' them, and into the two similar strings further down.
                    presetargument = "-f avi -vcodec libxvid -vtag XVID -aspect 4:3 -maxrate 1800kb -qmin 3 -qmax 5 -bufsize 4096 -mbd 2 -bf 2 -flags +4mv -trellis -aic -cmp 2 -subcmp 2 -g 300 -acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1500"
                    tstrcboVideoSize.Text = "640x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "AVI - XVID Widescreen"
                    presetargument = "-f avi -vcodec libxvid -vtag XVID -aspect 16:9 -maxrate 1800k -qmin 3 -qmax 5 -bufsize 4096 -mbd 2 -bf 2 -flags +4mv -trellis -aic -cmp 2 -subcmp 2 -g 300 -acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1500"
                    tstrcboVideoSize.Text = "704x384"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "AVI - XVID Widescreen Anamorphic"
                    ' The only XVID preset that crops. Only the top is set to "58"; the bottom
                    ' keeps the "0" from the reset above.
                    presetargument = "-f avi -vcodec libxvid -vtag XVID -aspect 2.35 -maxrate 1800kb -qmin 3 -qmax 5 -bufsize 4096 -mbd 2 -bf 2 -flags +4mv -trellis -aic -cmp 2 -subcmp 2 -g 300 -acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1800"
                    tstrcboVideoSize.Text = "640x272"
                    tstrcboVideoFramerate.Text = "29.97"
                    tstrtxtVideoCroptop.Text = "58"

                Case Is = "Blackberry Music"
                    ' Audio-only branch. It leaves every video box at its default and sets a
                    ' stereo option with a higher bitrate and sampling rate.
                    presetargument = "-acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "160"
                    tstrcboAudioSamplingrate.Text = "44100"

                Case Is = "Blackberry Video Fullscreen"
                    ' The fullscreen and widescreen branches in this pair differ only in the
                    ' aspect option and the size box ("240x180" versus "320x180"). All other
                    ' values match.
                    presetargument = "-f mp4 -vcodec libx264 -aspect 4:3 -maxrate 800kb -bufsize 80k -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "80"
                    tstrcboAudioSamplingrate.Text = "44100"
                    tstrcboVideoBitrate.Text = "400"
                    tstrcboVideoSize.Text = "240x180"
                    tstrcboVideoFramerate.Text = "24"

                Case Is = "Blackberry Video Widescreen"
                    presetargument = "-f mp4 -vcodec libx264 -aspect 16:9 -maxrate 800kb -bufsize 80k -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "80"
                    tstrcboAudioSamplingrate.Text = "44100"
                    tstrcboVideoBitrate.Text = "400"
                    tstrcboVideoSize.Text = "320x180"
                    tstrcboVideoFramerate.Text = "24"

                Case Is = "DV for NTSC Fullscreen"
                    ' Both DV branches set only presetargument, so every box keeps the values from
                    ' the reset above, for example framerate "25" and video bitrate "200".
                    presetargument = "-target ntsc-dv -aspect 4:3 -f dv"

                Case Is = "DV for PAL Fullscreen"
                    presetargument = "-target pal-dv -aspect 4:3 -f dv"

                Case Is = "DVD - NTSC Normal Quality Fullscreen"
                    ' The DVD branches differ in option string, bitrate and size. Normal-quality
                    ' NTSC uses "352x480" at "4000", while high-quality NTSC fullscreen uses
                    ' "720x480" at "8000".
                    presetargument = "-f dvd -target ntsc-dvd -aspect 4:3 -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"
                    tstrcboVideoBitrate.Text = "4000"
                    tstrcboVideoSize.Text = "352x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "DVD - NTSC Normal Quality Widescreen"
                    presetargument = "-f dvd -target ntsc-dvd -aspect 16:9 -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"
                    tstrcboVideoBitrate.Text = "4000"
                    tstrcboVideoSize.Text = "352x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "DVD - NTSC High Quality Fullscreen"
                    presetargument = "-f dvd -target ntsc-dvd -aspect 4:3 -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"
                    tstrcboVideoBitrate.Text = "8000"
                    tstrcboVideoSize.Text = "720x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "DVD - NTSC High Quality Widescreen"
                    ' Unlike the other NTSC branches, this one names its codecs and audio channels
                    ' in the option string rather than using a target option, and it also sets the
                    ' audio boxes to "192" and "48000".
                    presetargument = "-f dvd -vcodec mpeg2video -aspect 16:9 -mbd rd -trellis -mv0 -cmp 2 -subcmp 2 -acodec mp2 -ac 2"
                    tstrcboAudioBitrate.Text = "192"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "4000"
                    tstrcboVideoSize.Text = "352x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "DVD - PAL Normal Quality Fullscreen"
                    presetargument = "-f dvd -vcodec mpeg2video -aspect 4:3 -mbd rd -trellis -mv0 -cmp 2 -subcmp 2 -acodec mp2 -ac 2"
                    tstrcboAudioBitrate.Text = "192"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "4000"
                    tstrcboVideoSize.Text = "352x576"
                    tstrcboVideoFramerate.Text = "25.00"

                Case Is = "DVD - PAL High Quality Fullscreen"
                    ' No framerate is set here, so the box keeps "25" from the reset above.
                    presetargument = "-f dvd -target pal-dvd -aspect 4:3 -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"
                    tstrcboVideoBitrate.Text = "8000"
                    tstrcboVideoSize.Text = "720x576"

                Case Is = "DVD - PAL High Quality Widescreen"
                    ' Only the video bitrate changes here. Size stays "480x360" and framerate
                    ' stays "25" from the defaults at the top.
                    presetargument = "-f dvd -target pal-dvd -aspect 16:9 -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"
                    tstrcboVideoBitrate.Text = "8000"

                Case Is = "DVD - PAL Normal Quality Widescreen"
                    presetargument = "-f dvd -vcodec mpeg2video -aspect 16:9 -mbd rd -trellis -mv0 -cmp 2 -subcmp 2 -acodec mp2 -ac 2"
                    tstrcboAudioBitrate.Text = "192"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "4000"
                    tstrcboVideoSize.Text = "352x576"
                    tstrcboVideoFramerate.Text = "25.00"

                Case Is = "iPod Small Fullscreen"
                    ' The six branches from here through the TV-out anamorphic case use one long
                    ' option string that varies only in the aspect value. Their differences
                    ' otherwise live in the size, audio and crop boxes.
                    presetargument = "-vcodec libx264 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -crf 21 -bt 256k -refs 1 -coder 0 -me_method full -me_range 16 -subq 5 -partitions +parti4x4+parti8x8+partp8x8 -g 250 -keyint_min 25 -level 30 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -aspect 4:3 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoSize.Text = "320x240"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "iPod Small Widescreen"
                    presetargument = "-vcodec libx264 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -crf 21 -bt 256k -refs 1 -coder 0 -me_method full -me_range 16 -subq 5 -partitions +parti4x4+parti8x8+partp8x8 -g 250 -keyint_min 25 -level 30 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -aspect 16:9 -acodec libfaac -ac 2"
                    ' The sampling rate is not set in this branch, so it stays at the default
                    ' "22050" instead of the "48000" its neighbours assign.
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboVideoSize.Text = "320x176"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "iPod Small Widescreen Anamorphic"
                    presetargument = "-vcodec libx264 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -crf 21 -bt 256k -refs 1 -coder 0 -me_method full -me_range 16 -subq 5 -partitions +parti4x4+parti8x8+partp8x8 -g 250 -keyint_min 25 -level 30 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -aspect 2.35 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoSize.Text = "320x144"
                    tstrcboVideoFramerate.Text = "29.97"
                    ' Crops 60 from both top and bottom, with a "320x144" output size.
                    tstrtxtVideoCroptop.Text = "60"
                    tstrtxtVideoCropbottom.Text = "60"
                Case Is = "iPod TV Out Fullscreen"
                    presetargument = "-vcodec libx264 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -crf 21 -bt 256k -refs 1 -coder 0 -me_method full -me_range 16 -subq 5 -partitions +parti4x4+parti8x8+partp8x8 -g 250 -keyint_min 25 -level 30 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -aspect 4:3 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoSize.Text = "512x384"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "iPod TV Out Widescreen"
                    presetargument = "-vcodec libx264 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -crf 21 -bt 256k -refs 1 -coder 0 -me_method full -me_range 16 -subq 5 -partitions +parti4x4+parti8x8+partp8x8 -g 250 -keyint_min 25 -level 30 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -aspect 16:9 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoSize.Text = "624x352"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "iPod TV Out Widescreen Anamorphic"
                    presetargument = "-vcodec libx264 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -crf 21 -bt 256k -refs 1 -coder 0 -me_method full -me_range 16 -subq 5 -partitions +parti4x4+parti8x8+partp8x8 -g 250 -keyint_min 25 -level 30 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -aspect 2.35 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoSize.Text = "640x272"
                    tstrcboVideoFramerate.Text = "29.97"
                    ' Same 60-and-60 crop as the small anamorphic branch, but with a "640x272"
                    ' output size.
                    tstrtxtVideoCroptop.Text = "60"
                    tstrtxtVideoCropbottom.Text = "60"
                Case Is = "Microsoft Powerpoint"
                    ' Sets all four of the main audio and video values but leaves framerate at the
                    ' default "25".
                    presetargument = "-vcodec wmv2  -acodec wmav2 -aspect 4:3 -ac 1"
                    tstrcboAudioBitrate.Text = "32"
                    tstrcboAudioSamplingrate.Text = "22050"
                    tstrcboVideoBitrate.Text = "500"
                    tstrcboVideoSize.Text = "320x240"

                Case Is = "Microsoft Xbox 360"
                    ' The sampling rate is not set here, so it stays "22050". This branch and the
                    ' one below share an option string and differ only in the box values.
                    presetargument = "-vcodec wmv2  -acodec wmav2"
                    tstrcboAudioBitrate.Text = "160"
                    tstrcboVideoBitrate.Text = "1200"
                    tstrcboVideoSize.Text = "720x480"
                    tstrcboVideoFramerate.Text = "25.00"

                Case Is = "Microsoft Zune"
                    presetargument = "-vcodec wmv2  -acodec wmav2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboVideoBitrate.Text = "640"
                    tstrcboVideoSize.Text = "320x240"
                    tstrcboVideoFramerate.Text = "23.97"

                Case Is = "Mobile Phones - CDMA Phone Audio (3g2)"
                    ' Sets a fractional framerate of "14.985" and audio values, but leaves the
                    ' size box at "480x360"; the option string carries its own size value.
                    presetargument = "-f 3g2 -acodec libfaac -s qcif -vn"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "22050"
                    tstrcboVideoFramerate.Text = "14.985"

                Case Is = "Mobile Phones - MP3 (Mono)"
                    ' Audio-only mono branch. Only the audio bitrate and sampling rate change from
                    ' the defaults.
                    presetargument = "-acodec libmp3lame -ac 1"
                    tstrcboAudioBitrate.Text = "32"
                    tstrcboAudioSamplingrate.Text = "22050"

                Case Is = "MOV - Apple QuickTime"
                    presetargument = "-f mov -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboVideoBitrate.Text = "1250"
                    tstrcboVideoSize.Text = "640x480"
                    tstrcboVideoFramerate.Text = "25"

                Case Is = "MPEG4 Audio"
                    ' Changes only the audio bitrate. The sampling rate stays at the default
                    ' "22050".
                    presetargument = "-vn -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"

                Case Is = "MP3 - MP3 Audio"
                    presetargument = "-acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "160"
                    tstrcboAudioSamplingrate.Text = "44100"

                Case Is = "MP4 Fullscreen"
                    ' The two MP4 branches share this option string apart from the aspect value,
                    ' and differ in the size box ("640x480" versus "704x384").
                    presetargument = "-f mp4 -vcodec libx264 -aspect 4:3 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -b 1250k -maxrate 1500k -bufsize 4M -bt 256k -refs 1 -bf 3 -coder 1 -me_method umh -me_range 16 -subq 7 -partitions +parti4x4+parti8x8+partp8x8+partb8x8 -g 250 -keyint_min 25 -level 30 -qmin 10 -qmax 51 -qcomp 0.6 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1000"
                    tstrcboVideoSize.Text = "640x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "MP4 Widescreen"
                    presetargument = "-f mp4 -vcodec libx264 -aspect 16:9 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0 -b 1250k -maxrate 1500k -bufsize 4M -bt 256k -refs 1 -bf 3 -coder 1 -me_method umh -me_range 16 -subq 7 -partitions +parti4x4+parti8x8+partp8x8+partb8x8 -g 250 -keyint_min 25 -level 30 -qmin 10 -qmax 51 -qcomp 0.6 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "112"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1000"
                    tstrcboVideoSize.Text = "704x384"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "OGG Vorbis"
                    ' Sets only presetargument. The option string contains its own quality value,
                    ' and no box is changed.
                    presetargument = "-acodec vorbis -aq 60 -vn -ac 2"

                Case Is = "Palm Fullscreen"
                    ' The two branches in this pair differ in aspect ("4:3" versus "3:2"),
                    ' maxrate, video bitrate ("500" versus "430") and size.
                    presetargument = "-f mp4 -vcodec libxvid -aspect 4:3 -maxrate 550kb -qmin 3 -qmax 5 -bufsize 4096 -mbd 2 -flags +4mv -trellis -aic -cmp 2 -subcmp 2 -g 300 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "80"
                    tstrcboAudioSamplingrate.Text = "44100"
                    tstrcboVideoBitrate.Text = "500"
                    tstrcboVideoSize.Text = "428x320"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "Palm Widescreen"
                    presetargument = "-f mp4 -vcodec libxvid -aspect 3:2 -maxrate 450kb -qmin 3 -qmax 5 -bufsize 4096 -mbd 2 -flags +4mv -trellis -aic -cmp 2 -subcmp 2 -g 300 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "80"
                    tstrcboAudioSamplingrate.Text = "44100"
                    tstrcboVideoBitrate.Text = "430"
                    tstrcboVideoSize.Text = "480x320"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "PS3 (720P) Fullscreen MPEG-4 (*.mp4)"
                    ' The two 720-line branches set the same "1280x720" size and identical box
                    ' values. Only the aspect inside the option string differs.
                    presetargument = "-f mp4 -vcodec libx264 -aspect 4:3 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0  -maxrate 3500k -bufsize 4M -bt 256k -refs 1 -bf 3 -coder 1 -me_method umh -me_range 16 -subq 7 -partitions +parti4x4+parti8x8+partp8x8+partb8x8 -g 250 -keyint_min 25 -level 30 -qmin 10 -qmax 51 -qcomp 0.6 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "384"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "3000"
                    tstrcboVideoSize.Text = "1280x720"
                    tstrcboVideoFramerate.Text = "23.976"

                Case Is = "PS3 (720P) Widescreen MPEG-4 (*.mp4)"
                    presetargument = "-f mp4 -vcodec libx264 -aspect 16:9 -flags +loop -cmp +chroma -deblockalpha 0 -deblockbeta 0  -maxrate 3500k -bufsize 4M -bt 256k -refs 1 -bf 3 -coder 1 -me_method umh -me_range 16 -subq 7 -partitions +parti4x4+parti8x8+partp8x8+partb8x8 -g 250 -keyint_min 25 -level 30 -qmin 10 -qmax 51 -qcomp 0.6 -trellis 2 -sc_threshold 40 -i_qfactor 0.71 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "384"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "3000"
                    tstrcboVideoSize.Text = "1280x720"
                    tstrcboVideoFramerate.Text = "23.976"

                Case Is = "PSP Fullscreen"
                    ' The two branches here differ only in aspect and size ("640x480" versus
                    ' "480x272"). Both set video bitrate "1250", matching the -bt value in the
                    ' string.
                    presetargument = "-f mp4 -vcodec libx264 -aspect 4:3 -maxrate 4M -bufsize 4M -flags +loop -cmp +chroma -partitions +parti4x4+partp8x8+partb8x8 -me_method umh -subq 6 -trellis 1 -refs 2 -bf 1 -coder 1 -me_range 16 -g 300 -keyint_min 25 -sc_threshold 40 -i_qfactor 0.71 -bt 1250k -qcomp 0.6 -qmin 10 -qmax 51 -qdiff 4 -level 21 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1250"
                    tstrcboVideoSize.Text = "640x480"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "PSP Widescreen"
                    presetargument = "-f mp4 -vcodec libx264 -aspect 16:9 -maxrate 4M -bufsize 4M -flags +loop -cmp +chroma -partitions +parti4x4+partp8x8+partb8x8 -me_method umh -subq 6 -trellis 1 -refs 2 -bf 1 -coder 1 -me_range 16 -g 300 -keyint_min 25 -sc_threshold 40 -i_qfactor 0.71 -bt 1250k -qcomp 0.6 -qmin 10 -qmax 51 -qdiff 4 -level 21 -acodec libfaac -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1250"
                    tstrcboVideoSize.Text = "480x272"
                    tstrcboVideoFramerate.Text = "29.97"

                ' No assignments; the defaults apply and presetargument is left unchanged.
                Case Is = "RM - RealMedia Files"

                Case Is = "VCD - NTSC VCD High Quality"
                    ' Both VCD branches set only presetargument, so all boxes keep their defaults.
                    presetargument = "-f vcd -target ntsc-vcd -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"

                Case Is = "VCD - PAL VCD High Quality"
                    presetargument = "-f vcd -target pal-vcd -mbd rd -trellis -mv0 -cmp 0 -subcmp 2"

                Case Is = "Wav - CDs"
                    ' The option string holds only the video-drop flag, so the codec and container
                    ' are not named here. Only the sampling rate box changes.
                    presetargument = "-vn"
                    tstrcboAudioSamplingrate.Text = "44100"

                Case Is = "WMA - Microsoft Windows Media Audio"
                    presetargument = "-vn  -acodec wmav2"
                    tstrcboAudioBitrate.Text = "160"

                Case Is = "Zen Fullscreen"
                    ' The two branches in this pair share the size "320x240". They differ in the
                    ' aspect option and in audio bitrate ("80" versus "128").
                    presetargument = "-f avi -vcodec libxvid -vtag XVID -aspect 4:3 -maxrate 1800kb -acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "80"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1500"
                    tstrcboVideoSize.Text = "320x240"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "Zen Widescreen"
                    presetargument = "-f avi -vcodec libxvid -vtag XVID -aspect 16:9 -maxrate 1800kb -acodec libmp3lame -ac 2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboAudioSamplingrate.Text = "48000"
                    tstrcboVideoBitrate.Text = "1500"
                    tstrcboVideoSize.Text = "320x240"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "WMV - Microsoft Windows Metafile"
                    presetargument = "-vcodec wmv2  -acodec wmav2"
                    tstrcboAudioBitrate.Text = "128"
                    tstrcboVideoBitrate.Text = "640"
                    tstrcboVideoSize.Text = "320x240"
                    tstrcboVideoFramerate.Text = "29.97"

                Case Is = "WMV2 Generic - Microsoft Windows Metafile"
                    ' No size is set, so the box stays "480x360", unlike the branch above, which
                    ' sets "320x240".
                    presetargument = "-vcodec wmv2  -acodec wmav2"
                    tstrcboAudioBitrate.Text = "160"
                    tstrcboVideoBitrate.Text = "1000"
                    tstrcboVideoFramerate.Text = "25.00"
            End Select
            ' Runs after the preset is applied. It uses the same combo text to choose each row's
            ' new extension, so changing the selection renames every row that has not finished.
            For Each x In lvMain.Items
                countera += 1
                ' Takes everything after the last dot of the row's name. With no dot, LastIndexOf
                ' gives -1, so the whole name becomes the extension and the rename below keeps
                ' nothing of it. For example, "clip" becomes just "flv".
                extension = x.Text.Substring(x.Text.LastIndexOf(".") + 1)
                ' Rows whose subitem 4 reads "success" keep their current target name. Every other
                ' row, including one with an empty status, is renamed. A row with fewer than five
                ' subitems throws here and ends the loop through the empty Catch.
                If lvMain.Items(countera).SubItems(4).Text <> "success" Then
                    ' Maps each label only to an extension; the options were already set above.
                    ' Labels with no Case here leave subitem 2 as it was.
                    Select Case tstrcboFiletype.Text
                        Case Is = "FLV - Flash Video File"
                            ' The new target name is built from the item's own text (column 0),
                            ' not from the current target in column 2. extension.Length characters
                            ' are cut from the end and the new extension is appended without a
                            ' dot, so the kept part must already end in one. For example,
                            ' "clip.avi" with an extension length of 3 gives "clip." & "flv" =
                            ' "clip.flv". extension is set from each row's own name above.
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "flv"
                        ' Each Case below repeats the same rebuild as the FLV case and differs
                        ' only in the appended extension.
                        Case Is = "WMV - Microsoft Windows Metafile"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wmv"
                        Case Is = "ASF - Advanced Systems Format"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "asf"
                        Case Is = "AVI - Audio Video Interleave"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "RM - RealMedia Files"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "rm"
                        Case Is = "DV - Digital Video"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "dv"
                        Case Is = "MP3 - MP3 Audio"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp3"
                        ' Audio presets append their own extensions ("ac3", "m4a", "ogg", "wav",
                        ' "wma"), so a video input row gets an audio target name.
                        Case Is = "Ac3 DVD - Stereo"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "ac3"
                        Case Is = "MPEG4 Audio"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4a"
                        Case Is = "OGG Vorbis"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "ogg"
                        Case Is = "Wav - CDs"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wav"
                        Case Is = "WMA - Microsoft Windows Media Audio"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wma"
                        ' All three XVID AVI labels and the "Microsoft compatible" label produce
                        ' the same "avi" extension.
                        Case Is = "AVI - Microsoft compatible"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "AVI - XVID Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "AVI - XVID Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "AVI - XVID Widescreen Anamorphic"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "Blackberry Music"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp3"
                        Case Is = "Blackberry Video Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "Blackberry Video Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "Zen Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "Zen Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "avi"
                        Case Is = "DV for NTSC Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "dv"
                        Case Is = "DV for PAL Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "dv"
                        ' Every DVD label, in both NTSC and PAL and in every quality, maps to
                        ' "mpg".
                        Case Is = "DVD - NTSC Normal Quality Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - NTSC Normal Quality Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - NTSC High Quality Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - NTSC High Quality Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - NTSC High Quality Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - PAL Normal Quality Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - PAL High Quality Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - PAL High Quality Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "DVD - PAL Normal Quality Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        ' All six labels sharing the long encoder string above map to "m4v", not
                        ' "mp4".
                        Case Is = "iPod Small Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4v"
                        Case Is = "iPod Small Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4v"
                        Case Is = "iPod Small Widescreen Anamorphic"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4v"
                        Case Is = "iPod TV Out Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4v"
                        Case Is = "iPod TV Out Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4v"
                        Case Is = "iPod TV Out Widescreen Anamorphic"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "m4v"
                        ' These labels all map to "wmv", matching the wmv2 codec named in their
                        ' option strings.
                        Case Is = "Microsoft Powerpoint"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wmv"
                        Case Is = "WMV for Web Use"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wmv"
                        Case Is = "WMV2 Generic - Microsoft Windows Metafile"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wmv"
                        Case Is = "Microsoft Xbox 360"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wmv"
                        Case Is = "Microsoft Zune"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "wmv"
                        Case Is = "Mobile Phones - CDMA Phone Audio (3g2)"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "3g2"
                        Case Is = "Mobile Phones - MP3 (Mono)"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp3"
                        ' The MP4, Palm, PS3 and PSP labels all map to "mp4".
                        Case Is = "MP4 Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "MP4 Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "Palm Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "Palm Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "PS3 (720P) Fullscreen MPEG-4 (*.mp4)"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "PS3 (720P) Widescreen MPEG-4 (*.mp4)"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "PSP Fullscreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "PSP Widescreen"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mp4"
                        Case Is = "MOV - Apple QuickTime"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mov"
                        ' Both VCD labels map to "mpg", the same extension as the DVD labels.
                        Case Is = "VCD - NTSC VCD High Quality"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                        Case Is = "VCD - PAL VCD High Quality"
                            lvMain.Items(countera).SubItems(2).Text = x.Text.Substring(0, x.Text.Length - extension.Length) & "mpg"
                    End Select
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
