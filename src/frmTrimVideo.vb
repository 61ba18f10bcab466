' Lets the user pick a folder of video files, load one into the VLC ActiveX control to find its
' length, and cut a section out of it with FFmpeg. Loading the form starts a one-shot timer whose
' tick builds a folder tree under the video root, selects a folder and lists its .mp4/.asf files
' in the grid. Clicking a grid row loads that file and stores its duration. Edits to the original
' start time then fill the original and trimmed start/end boxes. Trim turns those boxes into a
' seek offset and length for FFmpeg. SP.OrigVideoFileFullPath, which keeps a trailing separator so
' file names can be appended, is shared by the tree, the grid, the duration lookup and the trim.
' gbExitClicked and the wait cursor tie Exit to a running trim.
Imports System.Globalization
Imports System.IO
Public Class frmTrimVideo
    ''' <summary>
    ''' When True, the tree's AfterSelect and AfterLabelEdit handlers return at once; Init sets it
    ''' False after the tree is built.
    ''' </summary>
    Private gbDisableEvents As Boolean
    ''' <summary>
    ''' Root folder of the tree; empty until LoadTree fills it from SYS.LocalVideoFilePath or
    ''' ChangeTopOfTreeFolder stores a chosen folder.
    ''' </summary>
    Private gsCurTopOfTreeFolder As String
    Private gbEditFolderNameMode As Boolean
    Private gsCompressedVideoPath(,) As String
    ''' <summary>
    ''' Set by Exit and polled by both trim wait loops, which then stop FFmpeg; TrimVideo calls the
    ''' Exit handler again once FFmpeg has stopped.
    ''' </summary>
    Private gbExitClicked As Boolean
    ''' <summary>
    ''' Toggled by clicking the status label; decides whether FFmpeg's error stream is redirected
    ''' and copied into a .log file.
    ''' </summary>
    Private gbLogOutput As Boolean
    Private gInIDE As Boolean
    ''' <summary>
    ''' Node highlighted by the previous UpdateTree call, so the next call can repaint it in the
    ''' unselected colours.
    ''' </summary>
    Private gLastNode As System.Windows.Forms.TreeNode = Nothing
    Private gCurSelectedStudyNum As Short
    Private gLastSelectedStudyNum As Short
    ''' <summary>
    ''' Node LoadTree selects after filling the tree: the root, unless PopulateTreeView finds a
    ''' child folder named after the current folder.
    ''' </summary>
    Private gCurDataFileNode As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Zero-based grid row of the last clicked video; fnSelectedVideo reads the file name from
    ''' column 0 of this row.
    ''' </summary>
    Private gSelectedRow As Short
    ''' <summary>
    ''' Duration in seconds copied from SP.VideoDuration by FindVidLength;
    ''' UpdateTrimmedStartEndDateTime adds it to the trimmed start to give the trimmed end.
    ''' </summary>
    Private gVidLength As Long
    Private gbVideoIsPlaying As Boolean

    Public gFontNormal As Font = New Font("Arial", 9, FontStyle.Bold)
    Public gFontSelected As Font = New Font("Arial", 11, FontStyle.Bold)
    Public gFontFilename As Font = New Font("Arial", 8.25, FontStyle.Bold)
    ''' <summary>
    ''' Background colour UpdateTree gives the selected tree node.
    ''' </summary>
    Public gTreeSelectedBackColor As System.Drawing.Color = Color.FromArgb(51, 153, 255)

    Private Sub frmTrimVideo_Load(sender As Object, e As EventArgs) Handles Me.Load
        ShowStatusMessage(1)
        txtCurVideoFolderPath.Text = fnStripTrailingSlash(SYS.LocalVideoFilePath)
        ' Tree building and file listing run from this one-shot 1000 ms timer, so they happen
        ' after Load has returned.
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled first so Init runs only once.
        Timer1.Enabled = False
        Init()
    End Sub

    Private Sub Init()
        ' The tree has to exist before UpdateTree highlights the selected node and sets
        ' SP.OrigVideoFileFullPath, which LoadCOUNTcamVideosToGrid then lists.
        LoadTree()
        UpdateTree(TreeView1.SelectedNode)
        ' Replaces the folder text set by UpdateTree with the tree's root folder.
        txtCurVideoFolderPath.Text = gsCurTopOfTreeFolder
        gbDisableEvents = False
        LoadCOUNTcamVideosToGrid()
        ' Sets the picker to today at midnight; if the value changes, its ValueChanged handler
        ' fills the original start date box.
        DateTimePicker1.Value = Format(Now, "MM/dd/yyyy")
    End Sub

    Private Sub LoadTree()
        Dim RootNode As New TreeNode
        Dim NewNode As New TreeNode

        If gsCurTopOfTreeFolder = "" Then gsCurTopOfTreeFolder = SYS.LocalVideoFilePath
        TreeView1.Nodes.Clear()
        ' With the platform separator, a node's FullPath is a usable folder path.
        TreeView1.PathSeparator = IO.Path.DirectorySeparatorChar
        ' The root text has no trailing separator, so FullPath joins the root and child names with
        ' one separator each. For example, root "D:\Vid" with children "A" and then "B" gives
        ' "D:\Vid\A\B".
        RootNode = TreeView1.Nodes.Add(fnStripTrailingSlash(gsCurTopOfTreeFolder))
        gCurDataFileNode = RootNode
        PopulateTreeView(gsCurTopOfTreeFolder, TreeView1.Nodes(0))
        ' Setting SelectedNode raises AfterSelect, which updates the highlight and lists the
        ' folder unless gbDisableEvents is True.
        TreeView1.SelectedNode = gCurDataFileNode
        TreeView1.ExpandAll()
    End Sub

    Private Sub PopulateTreeView(ByVal dir As String, ByVal parentNode As TreeNode)
        Dim childDirectory As String = String.Empty
        Try
            Dim curDayOfWk As String
            ' Holds what fnLastDir returns for SP.OrigVideoFileFullPath; a child folder with that
            ' name becomes the node to select.
            curDayOfWk = fnLastDir(SP.OrigVideoFileFullPath)
            ' Only UnauthorizedAccessException is caught below; any other exception from
            ' GetDirectories reaches the caller.
            Dim childDirectoryArr As String() = System.IO.Directory.GetDirectories(dir)
            If childDirectoryArr.Length <> 0 Then
                Dim childNode As TreeNode = Nothing
                Dim childNodeName As String = String.Empty
                For Each childDirectory In childDirectoryArr
                    childNodeName = System.IO.Path.GetFileName(childDirectory)
                    childNode = parentNode.Nodes.Add(childNodeName)
                    ' The Tag holds the child's full path.
                    childNode.Tag = childDirectory
                    ' The tree is filled depth first, so if several folders share that name, the
                    ' last one visited wins.
                    If childNodeName = curDayOfWk Then gCurDataFileNode = childNode
                    ' Recurses so the whole folder hierarchy below the root appears.
                    PopulateTreeView(childDirectory, childNode)
                Next
            End If
        Catch UAEx As UnauthorizedAccessException
            ' An unreadable folder gets a placeholder child; its FullPath is not a folder, so
            ' AfterSelect ignores it.
            parentNode.Nodes.Add("Access Denied")
        End Try
    End Sub

    Private Sub UpdateTree(ByVal NewNode As TreeNode)
        Dim sStudyFullPath As String = ""

        ' On the first call there is no previous node to repaint.
        If IsNothing(gLastNode) Then
        Else
            gLastNode.BackColor = Color.LightYellow
            gLastNode.ForeColor = Color.Blue
        End If
        '***** Select new node and change properties
        NewNode.BackColor = gTreeSelectedBackColor
        NewNode.ForeColor = Color.LightYellow
        sStudyFullPath = NewNode.FullPath
        ' The folder path goes through fnCheckForTrailingSlash before it is stored, because later
        ' code appends bare file names to SP.OrigVideoFileFullPath.
        SP.OrigVideoFileFullPath = fnCheckForTrailingSlash(sStudyFullPath)
        txtCurVideoFolderPath.Text = SP.OrigVideoFileFullPath
        gLastNode = NewNode
    End Sub

    Private Sub ChangeTopOfTreeFolder()
        '***** Ask user what top-level folder they want to use as default (should have sub-folders
        '***** in in yyyy-MM-dd format in the lowest folder).
        diaVideoStudyPath.SelectedPath = fnLocalPath("C:\")
        If diaVideoStudyPath.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Dim sNewTopOfTreeFolder As String = diaVideoStudyPath.SelectedPath
            ' Example: "D:\Vid" has length 6 and its 6th character is "d", not a separator, so it
            ' becomes "D:\Vid\"; "C:\" is left as it is.
            Dim iLen As Short = Len(sNewTopOfTreeFolder)
            ' Adds a trailing separator; LoadTree strips it again for the root node text.
            If Mid(sNewTopOfTreeFolder, iLen, 1) <> IO.Path.DirectorySeparatorChar Then sNewTopOfTreeFolder = sNewTopOfTreeFolder & IO.Path.DirectorySeparatorChar
            gsCurTopOfTreeFolder = sNewTopOfTreeFolder
            ' Rebuilds the tree from the new root.
            LoadTree()
        End If
    End Sub

    Private Sub LoadCOUNTcamVideosToGrid()
        Dim VIDCell As FarPoint.Win.Spread.Cell
        Dim VIDrow As Short
        Dim VIDcol As Short
        Dim sOrigVideoPath As String

        ' GetFiles lists only files directly in this folder, not in its subfolders.
        sOrigVideoPath = SP.OrigVideoFileFullPath
        Dim dir = New DirectoryInfo(sOrigVideoPath)

        ' The extension comparison is case-sensitive, so only these four spellings are listed; for
        ' example, ".Mp4" is skipped.
        Dim query = From f In dir.GetFiles() _
                      Where f.Extension = ".mp4" Or
                            f.Extension = ".asf" Or
                            f.Extension = ".MP4" Or
                            f.Extension = ".ASF" _
                      Order By f.Name _
                      Select f

        vaSelectVideos.Visible = True
        Dim currentSheet As FarPoint.Win.Spread.SheetView = vaSelectVideos.ActiveSheet
        ' Setting the row count to the number of matches drops rows left over from the previous
        ' folder.
        currentSheet.RowCount = query.Count
        Dim fi As FileInfo
        For Each fi In query
            ' VIDrow starts at 0 and is incremented before use, so files fill rows 0 to count
            ' minus 1.
            VIDrow = VIDrow + 1
            VIDcol = 0
            VIDCell = currentSheet.Cells(VIDrow - 1, VIDcol)
            VIDCell.Text = fi.Name
            VIDcol = 1
            VIDCell = currentSheet.Cells(VIDrow - 1, VIDcol)
            ' Size in whole decimal megabytes, truncated: 2,499,999 bytes gives 2.499999 and then
            ' 2.
            VIDCell.Text = Int(fi.Length / 1000000)
        Next
        currentSheet = Nothing
    End Sub

    '***********************************************************
    'Sr - LoadVideo
    'Desc - used to add the file to the ActionX VLC control
    '***********************************************************
    Private Sub LoadVideo()
        ' Empties the playlist, so the file added below is item 0.
        EndVideo() ' Stop so media is loaded and ready to play
        Dim CurVideoFile = fnSelectedVideo()
        Dim sVLCVersion As String = AxVLC.VersionInfo
        Dim URL As String
        Dim ItemNum As Integer
        If Val(Mid(sVLCVersion, 1, 1)) > 1 Then
            'Code for v2+ control
            URL = "file:///" + CurVideoFile
            ItemNum = AxVLC.playlist.add(URL) 'Add this file to the playlist
        Else
            'Code for v1
            ItemNum = AxVLC.playlist.add(CurVideoFile) 'Add this file to the playlist
        End If
        ' Item 0 is the file just added, because EndVideo emptied the playlist.
        StartVideo(0)
        '***** Shows first video - really just gets it ready to play.
        '***** But causes video panel to open with first frame of 
        '***** video in it and all time and date data loaded into boxes and
        '***** ready to use.
        DelayXSec(2)
        ' After DelayXSec(2), sound is muted and ResetVideo pauses and rewinds, so the first frame
        ' stays shown.
        MuteAudio()
        ResetVideo()
        ' Runs last because its fallback reads the length from the loaded media.
        FindVidLength()
    End Sub

    Private Sub FindVidLength()
        ' The shell details lookup comes first; it gives -1 when the file is missing or not found
        ' in its folder.
        SP.VideoDuration = fnGetDuration(SP.OrigVideoFileFullPath & SP.FileToTrim)
        Dim bOK As Boolean
        If SP.VideoDuration = -1 Then
            FindVideoDuration(bOK)
            If Not bOK Then
                StopVideo()
                MsgBox("Can't find length of video. Can't proceed. Contact Tech Support.")
                ' The form closes when neither the shell nor the control gives a length.
                Me.Close()
            End If
        End If
        gVidLength = SP.VideoDuration
    End Sub

    Private Function fnGetDuration(ByVal MovieFullPath As String) As Integer
        Dim ListItemName As Object
        ' Index of the details column read by GetDetailsOf.
        Dim index As Integer = 27
        Dim objShell As Object
        Dim objFolder As Object

        If File.Exists(MovieFullPath) = False Then Return -1
        ' Late-bound Shell COM object; the loop walks the folder's items until one has the file's
        ' name.
        objShell = CreateObject("Shell.Application")
        objFolder = objShell.Namespace(Path.GetDirectoryName(MovieFullPath))
        For Each ListItemName In objFolder.Items
            If ListItemName.Name = Path.GetFileName(MovieFullPath) Then
                Dim FileLength As String = objFolder.GetDetailsOf(ListItemName, index).ToString
                Dim iVidLen As Integer
                ' The detail text goes through fnNumSecsSinceMidnite, and the result is used
                ' elsewhere as a number of seconds.
                iVidLen = fnNumSecsSinceMidnite(FileLength)
                Return iVidLen
            End If
        Next
        ' With no matching item, -1 sends FindVidLength to its fallback.
        Return -1
    End Function

    ''' <summary>
    ''' Reads the control's length until it is nonzero. Four zero readings, with DelayXSec(0.25)
    ''' after each of the first three, give up with bOk False; the caller's flag starts False.
    ''' </summary>
    Private Sub FindVideoDuration(ByRef bOk As Boolean)
        Dim iNumTries As Short
        Do
            SP.VideoDuration = fnVideoLength()
            If SP.VideoDuration = 0 Then
                'fine, check again if number of seconds
                'is not valid
                iNumTries = iNumTries + 1
                ' The count reaches 4 on the fourth zero reading, so the fourth read is the last.
                If iNumTries = 4 Then
                    bOk = False
                    Exit Do
                End If
            Else
                'fine, exit the loop
                bOk = True
                Exit Do
            End If
            DelayXSec(0.25)
        Loop
    End Sub

    '***********************************************************
    'StartVideo - Start playback of a playlist item
    '***********************************************************
    Private Sub StartVideo(ByVal CurVideoID As Integer)
        'Code for v1
        AxVLC.playlist.playItem(CurVideoID)
        ' Each routine below keeps gbVideoIsPlaying in step with the command it sends.
        gbVideoIsPlaying = True
    End Sub

    '***********************************************************
    'ResumeVideo - Resume playback from paused
    '***********************************************************
    Private Sub ResumeVideo()
        AxVLC.playlist.play() 'Play the current selected item
        gbVideoIsPlaying = True
    End Sub

    '***********************************************************
    'StopVideo - Stop playback
    '***********************************************************
    Private Sub StopVideo()
        AxVLC.playlist.stop()
        gbVideoIsPlaying = False
    End Sub


    '***********************************************************
    'EndVideo - Cleaup
    '***********************************************************
    Private Sub EndVideo()
        ' After clear, the loop polls the item count with no pause until it reads 0, holding the
        ' UI thread until the control has emptied.
        AxVLC.playlist.items.clear()
        Dim iNumItems As Short
        Do
            iNumItems = AxVLC.playlist.items.count
        Loop While iNumItems <> 0
    End Sub

    '***********************************************************
    'ResetVideo - Reset the position to the start of video
    '***********************************************************
    Private Sub ResetVideo()
        ' A playing video is paused first, so after the rewind it stays on the first frame.
        If AxVLC.playlist.isPlaying() = True Then ' Fix for VLC pause behaviour
            AxVLC.playlist.togglePause()
        End If
        ' Position is a fraction of the media, so 0 is the start.
        AxVLC.input.position = 0
        gbVideoIsPlaying = False
        ' Lets the control and form repaint before the caller continues.
        Application.DoEvents()
    End Sub

    '***********************************************************
    'TogglePauseVideo - Pause or resume the video
    '***********************************************************
    Private Sub TogglePauseVideo()
        AxVLC.playlist.togglePause()
    End Sub

    '***********************************************************
    'Sr - MuteAudio
    'Desc - Turn of the audio, you can just use mute
    '***********************************************************
    Private Sub MuteAudio()
        AxVLC.audio.mute = True
    End Sub

    '***********************************************************
    'SetCurVideoPosition - sets the point in the video, MS 
    '***********************************************************
    Private Sub SetCurVideoPosition(ByVal NumMS As Long)
        AxVLC.input.time = NumMS
    End Sub

    '***********************************************************
    'SetVideoWindowSize - sets the video playback window size
    '***********************************************************
    Private Sub SetVideoWindowSize(ByVal VHeight As Short, ByVal VWidth As Short)
        AxVLC.Height = VHeight
        AxVLC.Width = VWidth
    End Sub

    '***********************************************************
    'SetVideoPlaybackRate
    '***********************************************************
    Private Sub SetVideoPlaybackRate(ByVal dPR As Double)
        AxVLC.input.rate = dPR
    End Sub


    '***********************************************************
    'fnVideoLength - Length of video in seconds
    '***********************************************************
    Private Function fnVideoLength() As Integer
        ' The control reports milliseconds. CInt rounds half to even, so 90500 gives 90 and 91500
        ' gives 92.
        fnVideoLength = CInt(AxVLC.input.length / 1000)
    End Function

    '***********************************************************
    'iVideoTime - Returns the current video time
    '***********************************************************
    Private Function fnVideoTime() As Integer
        ' Same millisecond-to-second conversion as fnVideoLength, applied to the current play
        ' time.
        fnVideoTime = CInt(AxVLC.input.time / 1000)
    End Function

    '***********************************************
    'Auto Stop Video when end event fires
    '***********************************************
    Private Sub AxVLC_MediaPlayerEndReached(sender As Object, e As EventArgs)
        StopVideo()
    End Sub


    ''' <summary>
    ''' Runs on every change of the original start time. Any text that CDate cannot read, such as a
    ''' half-typed time, ends in the empty Catch and leaves the boxes as they were.
    ''' </summary>
    Private Sub UpdateTrimmedStartEndDateTime()
        Try
            Dim sDate As String
            Dim sTime As String
            sDate = mtxtOrigVidStartDate.Text
            sTime = mtxtOrigVidStartTime.Text
            Dim dt As Date
            dt = CDate(sDate & " " & sTime)

            Dim newdt As Date
            ' Example: a start of 10:00:00 plus 125 seconds gives 10:02:05; 23:59:00 plus 120
            ' seconds gives 00:01:00 with the date moved to the next day.
            newdt = DateAdd("s", SP.VideoDuration, dt)

            mtxtOrigVidEndDate.Text = Format(DateValue(newdt), "MM/dd/yyyy")
            mtxtOrigVidEndTime.Text = Format(TimeValue(newdt), "HH:mm:ss")

            mtxtTrimmedVidStartDate.Visible = True
            mtxtTrimmedVidStartTime.Visible = True
            mtxtTrimmedVidEndDate.Visible = True
            mtxtTrimmedVidEndTime.Visible = True
            lblTrimmedVidStartDateTimeT.Visible = True
            lblTrimmedVidEndDateTimeT.Visible = True

            ' The trimmed range starts out as the whole video. The start is copied, reparsed and
            ' written back in the fixed date and time formats.
            mtxtTrimmedVidStartDate.Text = mtxtOrigVidStartDate.Text
            mtxtTrimmedVidStartTime.Text = mtxtOrigVidStartTime.Text
            sDate = mtxtTrimmedVidStartDate.Text
            sTime = mtxtTrimmedVidStartTime.Text
            Dim dt1 As Date
            dt1 = CDate(sDate & " " & sTime)
            mtxtTrimmedVidStartDate.Text = Format(DateValue(dt1), "MM/dd/yyyy")
            mtxtTrimmedVidStartTime.Text = Format(TimeValue(dt1), "HH:mm:ss")

            Dim newdtTrimEnd As Date
            ' After FindVidLength, gVidLength equals SP.VideoDuration, so the trimmed end starts
            ' out equal to the original end.
            newdtTrimEnd = DateAdd("s", gVidLength, dt1)

            mtxtTrimmedVidEndDate.Text = Format(DateValue(newdtTrimEnd), "MM/dd/yyyy")
            mtxtTrimmedVidEndTime.Text = Format(TimeValue(newdtTrimEnd), "HH:mm:ss")

            ' Trim becomes available only once all four times have been computed.
            btnTrim.Visible = True

            ShowStatusMessage(3)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TrimVideo()
        Dim sDirectoryPath As String = My.Application.Info.DirectoryPath
        Dim VideoOutputPath As String
        Dim GeneratedVidCmdStr As String
        Dim FullInputPath As String
        Dim sStartPos As String = ""
        Dim sNewVidLength As String = ""
        Dim output As String = ""
        Dim CreateFileOK As Boolean = True
        Dim lTimeLimit As Integer

        ' Trimming goes ahead only if the trimmed range lies inside the original range.
        If fnCheckSelectedTimes() Then
            ' The box text is converted to Integer; 0 means no practical limit, so 100000 seconds
            ' is used instead.
            lTimeLimit = txtTrimTime.Text
            If lTimeLimit = 0 Then lTimeLimit = 100000
            '***** lTimeLimit is number of seconds that process is given.
            '***** If it hits this limit, it just stops and aborts.
            FindStartPositionAndVidLength(sStartPos, sNewVidLength)
            FullInputPath = fnSelectedVideo()
            ShowStatusMessage(5)
            '***** Trim the vid
            Dim sVidExt As String = System.IO.Path.GetExtension(FullInputPath)  '***** Get ".mp4", etc.
            ' The output name is fnFileName's result plus "-t" and the input's extension; for
            ' example, "clip" and ".mp4" give "clip-t.mp4".
            Dim sShortName As String = fnFileName(FullInputPath)
            VideoOutputPath = sShortName & "-t" & sVidExt
            ' An earlier output is removed so that, after the run, an existing file shows that
            ' this run made it.
            If File.Exists(VideoOutputPath) Then
                File.Delete(VideoOutputPath)
            End If
            ' Quotes keep paths with spaces as single arguments.
            Dim sIFP As String = Chr(34) & FullInputPath & Chr(34)
            Dim sOFP As String = Chr(34) & VideoOutputPath & Chr(34)
            ' Example: an offset of 30 and a length of 60 give -ss 30 -i "in" -to 60 -c copy
            ' "out". -ss before -i seeks the input, and -c copy copies the streams without
            ' re-encoding.
            GeneratedVidCmdStr = "-ss " & sStartPos & " -i " & sIFP &
                                    " -to " & sNewVidLength & " -c copy " & sOFP

            Me.Cursor = Cursors.WaitCursor
            Dim process As New Process
            ' FFmpeg is expected in the application folder, passed through fnLocalPath.
            process.StartInfo.FileName = fnLocalPath(sDirectoryPath & "\ffmpeg.exe")
            process.StartInfo.Arguments = GeneratedVidCmdStr
            ' UseShellExecute must be False for RedirectStandardError to work. Only a logged trim
            ' reads FFmpeg's messages; unread, a redirected stream would fill and stall FFmpeg.
            process.StartInfo.UseShellExecute = False
            process.StartInfo.CreateNoWindow = True
            process.StartInfo.RedirectStandardError = gbLogOutput
            process.Start()
            Dim StreamReader As StreamReader = If(gbLogOutput, process.StandardError, Nothing)
            'So we can debug errors in FFmpeg processing, write output to a Log file...
            Dim sDebugLogFile As String
            If gbLogOutput Then
                ' The log sits beside the output and is named from fnFileName of the output name
                ' plus ".log".
                sDebugLogFile = Path.GetDirectoryName(VideoOutputPath) & IO.Path.DirectorySeparatorChar
                Dim sLogFileName As String = Path.GetFileName(VideoOutputPath)
                sLogFileName = fnFileName(sLogFileName) & ".log"
                sDebugLogFile = sDebugLogFile & sLogFileName
                If File.Exists(sDebugLogFile) Then
                    File.Delete(sDebugLogFile)
                End If
                Dim s As New FileStream(sDebugLogFile, FileMode.OpenOrCreate)
                Dim writer As New StreamWriter(s)
                ' Timer gives seconds since midnight; the difference from this value is checked
                ' against the limit on each pass.
                Dim StartTime As Double = DateAndTime.Timer
                Dim CurrentCheckTime As Double
                While (Not process.HasExited)
                    If gbExitClicked Then
                        CreateFileOK = False
                        Exit While
                    Else
                        CurrentCheckTime = DateAndTime.Timer
                        If (CurrentCheckTime - StartTime) > lTimeLimit Then
                            MsgBox("Trimming taking too long. Try again.")
                            CreateFileOK = False
                            Exit While
                        End If
                        Application.DoEvents()
                        ' ReadLine waits for FFmpeg's next line, so the exit and timeout checks
                        ' run between lines; it returns Nothing once the stream ends.
                        output = StreamReader.ReadLine()
                        If output Is Nothing = False Then
                            writer.Write(output & vbCrLf)
                        End If
                    End If
                End While
                writer.Close()
                writer.Dispose()
                s.Dispose()
                Me.Cursor = Cursors.Default

                If CreateFileOK = True Then
                    ' The elapsed seconds go back into txtTrimTime, which the next trim reads as
                    ' its limit.
                    txtTrimTime.Text = CInt(CurrentCheckTime - StartTime)
                    process.Close()
                    process.Dispose()
                Else
                    ' An abort from Exit or the timeout kills FFmpeg rather than waiting for it.
                    process.Kill()
                    process.Dispose()
                End If
            Else
                'These nr of lines below just keep the app active until 
                'output check process finished.
                Dim StartTime1 As Double = DateAndTime.Timer
                Dim CurrentCheckTime1 As Double
                While (Not process.HasExited)
                    If gbExitClicked Then
                        CreateFileOK = False
                        Exit While
                    Else
                        CurrentCheckTime1 = DateAndTime.Timer
                        If (CurrentCheckTime1 - StartTime1) > lTimeLimit Then
                            MsgBox("Trimming taking too long. Try again.")
                            CreateFileOK = False
                            Exit While
                        End If
                    End If
                    Application.DoEvents()
                End While
                Me.Cursor = Cursors.Default

                If CreateFileOK = True Then
                    txtTrimTime.Text = CInt(CurrentCheckTime1 - StartTime1)
                    process.Close()
                    process.Dispose()
                Else
                    process.Kill()
                    process.Dispose()
                End If

            End If
            ' A finished FFmpeg is judged by the output file existing; the part that a stopped trim
            ' leaves is not listed.
            If CreateFileOK And Not File.Exists(VideoOutputPath) Then
                MsgBox("Problem trimming video. Contact Tech Support for help.")
            ElseIf CreateFileOK Then
                ' The grid is listed again so the new "-t" file shows.
                LoadCOUNTcamVideosToGrid()
            End If
        Else
            MsgBox("Trim Times don't work. Please check.")
        End If
        ShowStatusMessage(9)
        ' Exit clicked during the trim leaves the screen now that FFmpeg has stopped.
        If gbExitClicked Then btnExit_Click(btnExit, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Three rules, each allowing equal times: trim start not after trim end, trim end not after
    ''' original end, and original start not after trim start. Example: original 10:00:00 to
    ''' 10:05:00 with trim 10:01:00 to 10:06:00 fails the second rule. Text that CDate cannot read
    ''' throws from here.
    ''' </summary>
    Private Function fnCheckSelectedTimes() As Boolean
        fnCheckSelectedTimes = True
        Dim dtOrigStart As Date = CDate(mtxtOrigVidStartDate.Text & " " & mtxtOrigVidStartTime.Text)
        Dim dtOrigEnd As Date = CDate(mtxtOrigVidEndDate.Text & " " & mtxtOrigVidEndTime.Text)
        Dim dtTrimStart As Date = CDate(mtxtTrimmedVidStartDate.Text & " " & mtxtTrimmedVidStartTime.Text)
        Dim dtTrimEnd As Date = CDate(mtxtTrimmedVidEndDate.Text & " " & mtxtTrimmedVidEndTime.Text)

        If DateDiff("s", dtTrimStart, dtTrimEnd) < 0 Then
            fnCheckSelectedTimes = False
            Exit Function
        End If
        If DateDiff("s", dtTrimEnd, dtOrigEnd) < 0 Then
            fnCheckSelectedTimes = False
            Exit Function
        End If
        If DateDiff("s", dtOrigStart, dtTrimStart) < 0 Then
            fnCheckSelectedTimes = False
            Exit Function
        End If
    End Function

    Private Function fnSelectedVideo() As String
        Dim VIDCell As FarPoint.Win.Spread.Cell
        Dim VIDrow As Short
        Dim VIDcol As Short
        Dim ds As FarPoint.Win.Spread.SheetView

        ds = vaSelectVideos.ActiveSheet
        VIDrow = gSelectedRow
        VIDcol = 0
        VIDCell = ds.Cells(VIDrow, VIDcol)
        ' Also sets SP.FileToTrim, which FindVidLength uses to build the file path.
        SP.FileToTrim = VIDCell.Text

        Return SP.OrigVideoFileFullPath & SP.FileToTrim
    End Function

    ''' <summary>
    ''' Gives the seek offset as trim start minus original start, and the length as trim end minus
    ''' trim start, both in whole seconds as strings. Example: original 10:00:00 with trim 10:00:30
    ''' to 10:01:30 gives "30" and "60". On an exception the ByRef strings keep the caller's values,
    ''' which are empty in TrimVideo.
    ''' </summary>
    Private Sub FindStartPositionAndVidLength(ByRef sStartPos As String, ByRef sNewVidLength As String)
        Try
            Dim sDT As String
            Dim sD As String
            Dim sT As String

            sD = mtxtOrigVidStartDate.Text
            sT = mtxtOrigVidStartTime.Text
            sDT = sD & " " & sT
            Dim dt As Date = CDate(sDT)

            sD = mtxtTrimmedVidStartDate.Text
            sT = mtxtTrimmedVidStartTime.Text
            sDT = sD & " " & sT
            Dim dt1 As Date = CDate(sDT)

            Dim lTrimStart As Long
            lTrimStart = DateDiff("s", dt, dt1)

            sD = mtxtTrimmedVidEndDate.Text
            sT = mtxtTrimmedVidEndTime.Text
            sDT = sD & " " & sT
            Dim dt2 As Date = CDate(sDT)

            Dim lNewVidLength As Long
            lNewVidLength = DateDiff("s", dt1, dt2)

            sStartPos = lTrimStart
            sNewVidLength = lNewVidLength

        Catch ex As Exception
            Debugger.Break()
        End Try
    End Sub

    ''' <summary>
    ''' Tries a general parse in the current culture, then exact "MM/dd/yy" in en-US, then the same
    ''' format in en-CA. If all three fail, it returns the current date and time.
    ''' </summary>
    Private Function fnToDate(ByVal sD As String) As Date
        Dim TempCult As CultureInfo = New CultureInfo("en-US")
        Dim dt1 As Date
        Dim dt2 As Date
        Dim sFormatType1 As String = "MM/dd/yy"
        Dim sFormatType2 As String = "MM/dd/yy"

        Try
            dt1 = Date.Parse(sD)
            Return dt1
        Catch
            Try
                dt1 = Date.ParseExact(sD, sFormatType1, TempCult)
                Return dt1
            Catch
                Try
                    Dim TempCult1 As CultureInfo = New CultureInfo("en-CA")
                    dt2 = Date.ParseExact(sD, sFormatType2, TempCult1)
                    Return dt2
                Catch ex As Exception
                    Return Now()
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' Codes with an empty text, including any unlisted code, hide the label. DoEvents repaints it
    ''' at once, even when a long step follows, as in TrimVideo.
    ''' </summary>
    Private Sub ShowStatusMessage(ByVal MsgNum As Short)
        Dim sMsg As String
        Select Case MsgNum
            Case 0
                sMsg = ""
            Case 1 ' Load and select video file to trim
                sMsg = "Select file to trim."
            Case 2 ' Select file, send to MMPlayer
                sMsg = "Enter starting date/time of video you want to trim."
            Case 3
                sMsg = "Enter starting and ending date/time of trimmed video and then click Trim."
            Case 4
                sMsg = ""
            Case 5
                sMsg = "Trimming video, please wait..."
            Case 6
                sMsg = ""
            Case 7
                sMsg = ""
            Case 9
                sMsg = "Click Exit to return to Startup Options screen."
            Case Else
                sMsg = ""
        End Select
        If sMsg = "" Then
            lblStatus.Visible = False
            lblStatus.Text = ""
        Else
            lblStatus.Visible = True
            lblStatus.Text = sMsg
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Editing a label creates a new folder with that name inside the current folder, the edited
    ''' node, which keeps its name; the new folder gets a node below it. The Tag holds only the
    ''' label, unlike the full paths set in PopulateTreeView.
    ''' </summary>
    Private Sub TreeView1_AfterLabelEdit(sender As Object, e As NodeLabelEditEventArgs) Handles TreeView1.AfterLabelEdit
        If gbDisableEvents = True Then Exit Sub
        ' Label is Nothing when the edit is cancelled or the text is left unchanged, so no folder
        ' is made.
        If e.Label Is Nothing Then Exit Sub
        Dim sNewFolderName As String
        ' Relies on SP.OrigVideoFileFullPath ending in a separator, so the label becomes a
        ' subfolder name.
        sNewFolderName = SP.OrigVideoFileFullPath & e.Label
        FileIO.FileSystem.CreateDirectory(sNewFolderName)
        SP.OrigVideoFileFullPath = sNewFolderName
        txtCurVideoFolderPath.Text = SP.OrigVideoFileFullPath
        Dim tmpNode As TreeNode = e.Node.Nodes.Add(e.Label)
        ' Cancelling the edit keeps the edited node's old text, which still matches its folder.
        e.CancelEdit = True
        tmpNode.Tag = e.Label
        tmpNode.Text = e.Label
        ' Selecting the new node rebuilds SP.OrigVideoFileFullPath from its FullPath, the folder
        ' made above, and lists it.
        TreeView1.SelectedNode = tmpNode
    End Sub

    Private Sub TreeView1_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles TreeView1.AfterSelect
        If gbDisableEvents = True Then Exit Sub
        ' The Access Denied placeholder is no folder, so there is nothing to list.
        If Not Directory.Exists(e.Node.FullPath) Then Exit Sub
        UpdateTree(e.Node)
        Dim sStudyFullPath1 As String = e.Node.FullPath
        SP.OrigVideoFileFullPath = fnCheckForTrailingSlash(sStudyFullPath1)
        ' The same folder is also stored in the ComputerVideoFileFullPath slot indexed by
        ' SP.CameraNum.
        SP.ComputerVideoFileFullPath(SP.CameraNum) = SP.OrigVideoFileFullPath
        '***** Set to cam 1 by default when loading trees.
        txtCurVideoFolderPath.Text = sStudyFullPath1
        ' Lists the newly selected folder's videos.
        LoadCOUNTcamVideosToGrid()
    End Sub

    Private Sub vaSelectVideos_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles vaSelectVideos.CellClick
        If e.ColumnHeader Then
            ' A header click sorts by that column; the selected row is only set by a cell click.
            vaSelectVideos.ActiveSheet.AutoSortColumn(e.Column)
        Else
            ' The clicked row is recorded before LoadVideo, since fnSelectedVideo reads it.
            gSelectedRow = e.Row
            frVideoParms.Visible = True

            LoadVideo()
            ShowStatusMessage(2)
        End If
    End Sub

    Private Sub mtxtOrigVidStartTime_TextChanged(sender As Object, e As EventArgs) Handles mtxtOrigVidStartTime.TextChanged
        ' Each keystroke recomputes the start/end boxes; incomplete times fail quietly inside
        ' UpdateTrimmedStartEndDateTime.
        UpdateTrimmedStartEndDateTime()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        Dim sSel As String = DateTimePicker1.Text
        ' The picker's text is parsed by fnToDate and written as eight digits, month-day-year with
        ' no separators.
        mtxtOrigVidStartDate.Text = Format(fnToDate(sSel), "MMddyyyy")
    End Sub

    Private Sub txtTrimTime_Click(sender As Object, e As EventArgs)
        ' Each click adds 30 seconds to the trim time limit; text that is not a number makes CInt
        ' throw.
        txtTrimTime.Text = CInt(txtTrimTime.Text) + 30
    End Sub

    Private Sub lblStatus_Click(sender As Object, e As EventArgs) Handles lblStatus.Click

        ' The status label's background shows the state: salmon while logging is on, blue when it
        ' is off.
        If gbLogOutput = False Then
            gbLogOutput = True
            lblStatus.BackColor = Color.LightSalmon
        Else
            gbLogOutput = False
            lblStatus.BackColor = Color.LightBlue
        End If
    End Sub

    Private Sub btnTrim_Click(sender As Object, e As EventArgs) Handles btnTrim.Click
        ' TrimVideo blocks this handler until FFmpeg finishes or is stopped.
        TrimVideo()
    End Sub

    ''' <summary>
    ''' Setting the flag first stops a running trim loop, which then calls this again once FFmpeg has
    ''' stopped. frmStartup is then shown modally from this handler.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        gbExitClicked = True
        ' The wait cursor shows a trim is running.
        If Me.Cursor = Cursors.WaitCursor Then Exit Sub
        Me.Close()
        Me.Dispose()
        frmStartup.ShowDialog()
    End Sub
End Class
