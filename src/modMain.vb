' Holds the program's shared state and its helpers: OS codes and globals, three parameter
' structures held in SP, VP and SYS, and functions for settings, time strings, paths, ffmpeg,
' Dropbox upload and video length. Main fills the screen, OS and settings globals before it shows
' the startup form, so code started from that form can read them. ReadSystemSettings loads SYS
' from a text file with one value per line, and SaveSystemSettings writes the same fields in the
' same order, so the two must change together. Time helpers convert between HH:mm:ss text and
' second counts through Date arithmetic, and path helpers pass fixed Windows paths through
' fnLocalPath.
Imports System.IO

Module modMain

    ''' <summary>
    ''' GetOSInfo stores one of these codes in gUserOs, and fnGetDuration branches on them to choose
    ''' a shell detail column.
    ''' </summary>
    Public cOSIsUnknown As Short = 0
    Public cOSIsXP As Short = 1
    Public cOSIsVista As Short = 2
    Public cOSIsWin7 As Short = 3
    Public cOSIsWin8 As Short = 4
    Public cOSIsWin10 As Short = 5

    ''' <summary>
    ''' fnVideoProcessedTime reads this as its reference time, but nothing in this module assigns
    ''' it, so it must be set before that call.
    ''' </summary>
    Public gdOrigStartTime As Date
    Public gScreenWidthResolution As Integer
    Public gScreenHeightResolution As Integer
    Public gUserOs As Short
    Public gbOSIs64Bit As Boolean
    ''' <summary>
    ''' CheckScreenResolution sets this when more than one screen is attached.
    ''' </summary>
    Public gbDualMonitorsDetected As Boolean
    Public gbDualMonitorModeEnabled As Boolean
    ''' <summary>
    ''' fnValidateSerial writes this from the serial's date field once the checksum matches.
    ''' </summary>
    Public gdExpireDate As Date

    Public Const cDemoMode As Short = 1
    Public Const cEvalMode As Short = 2
    Public gProgramRunMode As Short

    ''' <summary>
    ''' Assigning one of these structures copies its value fields, while its array and Image fields
    ''' still refer to the same objects; edits made on a local copy of SYS do not reach the global.
    ''' </summary>
    Public SP As StudyParameters
    Public VP As VideoParameters
    Public SYS As SystemParms

    Public gbEnableMapOptions As Boolean = False

    Public Structure VideoParameters
        Dim StartDate As Date
        Dim StartTime As Date
        Dim StudyName As String
        Dim EndTime As Date
        Dim VideoDuration As Integer
        Dim VideoFileFullPath As String
        Dim VideoFileName As String
        Dim CurVideoTime As Date
        Dim CurVideoID As Long
    End Structure

    Public Structure StudyParameters
        Dim CameraNum As Short
        Dim NumCameras As Short
        Dim MaxNumVideosPerCamera As Short
        Dim StudyName As String
        Dim StartDate As Date
        Dim StartTime As Date
        Dim EndTime As Date
        Dim VideoDuration As Integer
        Dim VideoFileName As String
        Dim OrigVideoFileFullPath As String
        ''' <summary>
        ''' Array fields start as Nothing and must be sized with ReDim before any element is used.
        ''' </summary>
        Dim ComputerVideoFileFullPath() As String
        Dim CameraFullPath() As String
        Dim StudyLatitude As Double
        Dim StudyLongitude As Double
        Dim OrigVideoList() As String
        Dim OrigVideoLength() As Long
        Dim CompVideoList() As String
        Dim CompVideoLength() As Long
        Dim CameraVolumeLabel() As String
        Dim FromStartupOptionScreen As Boolean
        Dim ProcessFromCameraMode As Boolean
        Dim JoinVideosMode As Boolean
        Dim CameraDataProcessed() As Boolean
        Dim NumVideosToMove As Short
        Dim NumVideosToCompress() As Short
        Dim VideosToMove() As String
        Dim CurSelectedVideoNum As Short
        Dim VideosToCompressPath(,) As String
        Dim VideosToCompressLength(,) As String
        Dim FileToUploadToDropbox As String
        Dim SnappedImage As Image
        Dim ReturningFromEnterStudyParms As Boolean
        Dim ReturningFromSnapVideoImage As Boolean
        Dim ReturningFromCompressVideos As Boolean
        Dim UploadingToDropbox As Boolean
        Dim UploadFileName() As String
        Dim UploadPath As String
        Dim OrderNumber As String
        Dim IntersectionName As String
        Dim FileToTrim As String
        Dim NumVideosLastSelected As Short
        Dim BackEnabled As Boolean
    End Structure

    ''' <summary>
    ''' SaveSystemSettings and ReadSystemSettings persist every field here except VideoAspectRatio
    ''' and DateFormat. When DateFormat is unset, fnDateMask falls back to month/day/year.
    ''' </summary>
    Public Structure SystemParms
        Dim LocalVideoFilePath As String
        Dim VideoAspectRatio As Single
        Dim TopOfTreePath As String
        Dim DateFormat As String
        Dim StartLatitude As Double
        Dim StartLongitude As Double
        Dim StartZoom As Single
        Dim AccountID As String
        Dim AverageCompressionRate As Integer
        Dim DeleteOrigVideos As Boolean
        Dim DeleteCompressedVideos As Boolean
        Dim UploadFilesToDropbox As Boolean
        Dim CreateSubFolderForEachStudy As Boolean
        Dim UseHardwareAcceleration As Boolean
        Dim FFMPEG_CRF_Value As Short
        Dim FFMPEG_CQ_Value As Short
        Dim DropboxAccessToken As String
        Dim DropboxChunkSize As Short
    End Structure


    ''' <summary>
    ''' STAThread is needed for Windows Forms dialogs and for the Shell.Application COM object that
    ''' fnGetDuration uses. Main returns, and the program ends, when the modal startup dialog
    ''' closes.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        Dim sC2Files() As String, lCnt As Long
        sC2Files = Environment.GetCommandLineArgs()
        For Each sF As String In sC2Files
        Next

        ' The order matters: GetOSInfo must run before fnGetDuration, and ReadSystemSettings must
        ' run before any use of SYS, including the Dropbox upload.
        CheckScreenResolution()
        GetOSInfo()
        ReadSystemSettings()

        frmStartup.ShowDialog()

    End Sub


    ''' <summary>
    ''' Bounds gives the full pixel size of the primary screen, including the taskbar area, rather
    ''' than its working area.
    ''' </summary>
    Public Sub CheckScreenResolution()
        Dim iWidth As Integer, iHeight As Integer

        iWidth = Screen.PrimaryScreen.Bounds.Width
        gScreenWidthResolution = iWidth

        iHeight = Screen.PrimaryScreen.Bounds.Height
        gScreenHeightResolution = iHeight


        Dim scr As Screen() = Screen.AllScreens
        If scr.Length > 1 Then
            gbDualMonitorsDetected = True
        Else
            gbDualMonitorsDetected = False
        End If

    End Sub


    ''' <summary>
    ''' Reads one value per line, in the order SaveSystemSettings writes them. A missing file or any
    ''' conversion that throws sends control to the Catch, which creates the folders, sets every
    ''' field to its default and rewrites the file. No mix of file values and defaults is left
    ''' behind.
    ''' </summary>
    Public Sub ReadSystemSettings()
        Dim sPath As String, sFolder As String
        Try
            sPath = fnLocalPath("C:\Users\Public\Documents\COUNTcam\COUNTcam.bin")
            ' Using closes the file also when a line fails, so the defaults below can replace it.
            Using fs As New FileStream(sPath, FileMode.Open), sr As New StreamReader(fs)
                SYS.TopOfTreePath = sr.ReadLine()
                SYS.LocalVideoFilePath = sr.ReadLine()
                SYS.StartLatitude = CDbl(sr.ReadLine())
                SYS.StartLongitude = CDbl(sr.ReadLine())
                SYS.StartZoom = CSng(sr.ReadLine())
                SYS.AccountID = sr.ReadLine()
                ' Lines without a conversion function rely on implicit conversion from String. The
                ' Boolean fields expect the True/False text that SaveSystemSettings writes.
                ' Numbers are written and parsed in the current culture's format.
                SYS.AverageCompressionRate = sr.ReadLine()
                SYS.DeleteOrigVideos = sr.ReadLine()
                SYS.DeleteCompressedVideos = sr.ReadLine()
                SYS.CreateSubFolderForEachStudy = sr.ReadLine()
                SYS.UploadFilesToDropbox = sr.ReadLine()
                SYS.UseHardwareAcceleration = sr.ReadLine()
                SYS.FFMPEG_CRF_Value = CShort(sr.ReadLine())
                SYS.FFMPEG_CQ_Value = CShort(sr.ReadLine())
                SYS.DropboxAccessToken = sr.ReadLine()
                SYS.DropboxChunkSize = sr.ReadLine()
            End Using
        Catch
            '** file does not exist
            '** create folders if needed
            sPath = fnLocalPath("C:\Users\Public\Documents\COUNTcam\")
            If Not Directory.Exists(sPath) Then
                Directory.CreateDirectory(sPath)
            End If

            ' sPath keeps its trailing separator through fnLocalPath, so appending the name gives
            ' the Videos subfolder.
            sFolder = "Videos"
            If Not Directory.Exists(sPath & sFolder) Then
                Directory.CreateDirectory(sPath & sFolder)
            End If

            '** populate system defaults parms
            SYS.TopOfTreePath = fnLocalPath("C:\Users\Public\Documents\COUNTcam\")
            SYS.LocalVideoFilePath = fnLocalPath("C:\Users\Public\Documents\COUNTcam\Videos\")
            SYS.StartLatitude = 28.04
            SYS.StartLongitude = -82.4
            SYS.StartZoom = 10
            SYS.AccountID = "A9999"
            SYS.AverageCompressionRate = 200
            SYS.DeleteOrigVideos = False
            SYS.DeleteCompressedVideos = False
            SYS.CreateSubFolderForEachStudy = True
            SYS.UploadFilesToDropbox = False
            SYS.UseHardwareAcceleration = False
            SYS.FFMPEG_CRF_Value = 32
            SYS.FFMPEG_CQ_Value = 32
            SYS.DropboxAccessToken = "YOUR_DROPBOX_ACCESS_TOKEN"
            SYS.DropboxChunkSize = 10
            ' Writing the defaults at once means the next start reads them instead of taking this
            ' path again.
            Call SaveSystemSettings()
        End Try
    End Sub



    ''' <summary>
    ''' Rewrites the file with one CRLF-terminated line per SYS field. Adding a field means adding
    ''' it at the same position here and in ReadSystemSettings.
    ''' </summary>
    Public Sub SaveSystemSettings()
        Dim sPath As String
        sPath = fnLocalPath("C:\Users\Public\Documents\COUNTcam\COUNTcam.bin")
        ' The file is deleted first because OpenOrCreate does not truncate; otherwise a shorter
        ' new file would leave old trailing lines behind.
        If File.Exists(sPath) Then
            File.Delete(sPath)
        End If
        Dim fs As New FileStream(sPath, FileMode.OpenOrCreate)
        Dim sw As New StreamWriter(fs)

        sw.Write(SYS.TopOfTreePath & vbCrLf)
        sw.Write(SYS.LocalVideoFilePath & vbCrLf)
        sw.Write(SYS.StartLatitude & vbCrLf)
        sw.Write(SYS.StartLongitude & vbCrLf)
        sw.Write(SYS.StartZoom & vbCrLf)
        sw.Write(SYS.AccountID & vbCrLf)
        sw.Write(SYS.AverageCompressionRate & vbCrLf)
        sw.Write(SYS.DeleteOrigVideos & vbCrLf)
        sw.Write(SYS.DeleteCompressedVideos & vbCrLf)
        sw.Write(SYS.CreateSubFolderForEachStudy & vbCrLf)
        sw.Write(SYS.UploadFilesToDropbox & vbCrLf)
        sw.Write(SYS.UseHardwareAcceleration & vbCrLf)
        sw.Write(SYS.FFMPEG_CRF_Value & vbCrLf)
        sw.Write(SYS.FFMPEG_CQ_Value & vbCrLf)
        sw.Write(SYS.DropboxAccessToken & vbCrLf)
        sw.Write(SYS.DropboxChunkSize & vbCrLf)

        ' Closing the writer flushes its buffer into the file; without this the file could stay
        ' empty.
        sw.Close()
        fs.Close()

    End Sub

    ''' <summary>
    ''' Adds the seconds to midnight of a fixed day and formats the result, so 3725 gives
    ''' "01:02:05". The hour wraps past a day: 90000 gives "01:00:00".
    ''' </summary>
    Public Function fnVidDurationTime(NumSecs As Integer) As String
        Dim dStartTime As Date, dCalcTime As Date
        dStartTime = "1/1/2011 0:0:0"
        dCalcTime = DateAdd(DateInterval.Second, NumSecs, dStartTime)
        fnVidDurationTime = Format(dCalcTime, "HH:mm:ss")
    End Function


    ''' <summary>
    ''' Reverses fnVidDurationTime. It parses the time on the same fixed day and counts seconds from
    ''' midnight, so "01:02:05" gives 3725. Text that is not a time throws InvalidCastException.
    ''' </summary>
    Function fnVidNumSecs(ByVal sVidTime As String) As Long
        Dim dStartTime As Date, dEndTime As Date
        dEndTime = "1/1/2011 " & sVidTime
        dStartTime = "1/1/2011 00:00:00"
        fnVidNumSecs = DateDiff(DateInterval.Second, dStartTime, dEndTime)
    End Function

    ''' <summary>
    ''' Pads on the left by prefixing zeros and keeping the last two characters: "7" gives "07",
    ''' while "123" gives "23".
    ''' </summary>
    Function fn2Places(ByVal sT As String) As String
        sT = "00" & sT
        fn2Places = sT.Substring(sT.Length - 2, 2)
    End Function

    ''' <summary>
    ''' Returns the seconds from midnight to the time in sT, so "00:01:30" gives 90. It returns -1
    ''' for text that cannot be parsed and for exactly midnight, because the result must be above
    ''' zero. A time-only string gets the same default date as the start; text that includes a date
    ''' would count from that default date.
    ''' </summary>
    Function fnNumSecsSinceMidnite(ByVal sT As String) As Long
        Dim dStartTime As Date, dEndTime As Date
        fnNumSecsSinceMidnite = -1

        dStartTime = "00:00:00"

        Try
            dEndTime = sT
            Dim iResult As Long = DateDiff(DateInterval.Second, dStartTime, dEndTime)
            If iResult > 0 Then
                fnNumSecsSinceMidnite = iResult
            End If

        Catch
            fnNumSecsSinceMidnite = -1
        End Try

    End Function

    ''' <summary>
    ''' Returns the parent folder with a trailing separator: "C:\a\b.mp4" gives "C:\a\". A root path
    ''' has no parent and throws.
    ''' </summary>
    Function fnPathName(ByVal sFN As String) As String
        Dim iLen As Short, iPos As Short

        ' DirectoryInfo only handles the string here, so the path does not need to exist.
        Dim sPath As New DirectoryInfo(sFN)
        fnPathName = sPath.Parent.FullName
        iLen = Len(fnPathName)

        Dim sT As String
        ' A parent's FullName normally lacks a trailing separator, so one is added; the check
        ' stops a root such as C:\ from getting a second one.
        sT = Mid(fnPathName, iLen, 1)
        If sT <> IO.Path.DirectorySeparatorChar Then
            fnPathName = fnPathName & IO.Path.DirectorySeparatorChar
        End If

    End Function

    ''' <summary>
    ''' Drops the last four characters, which fits a three-letter extension with its dot: "clip.mp4"
    ''' gives "clip", while "clip.mpeg" gives "clip.". Input shorter than four characters makes Mid
    ''' throw.
    ''' </summary>
    Function fnFileName(ByVal sFN As String) As String
        Dim iLen As Short
        iLen = Len(sFN)
        fnFileName = Mid(sFN, 1, iLen - 4)
    End Function

    ''' <summary>
    ''' Replaces each space with an underscore rather than removing it, so "My Study 1" becomes
    ''' "My_Study_1".
    ''' </summary>
    Function fnStripSpaces(ByVal sS As String) As String
        fnStripSpaces = Replace(sS, " ", "_")
    End Function


    ''' <summary>
    ''' Takes the whole seconds between gdOrigStartTime and the given time and formats them with
    ''' fnSecs2Time. On the same day, a start of 08:00:00 and an input of 09:15:30 give "01:15:30".
    ''' </summary>
    Function fnVideoProcessedTime(ByVal sCurVideoTime As String) As String
        'compares current video time to total video start time to get clock time

        Dim iCurVideoTime As Long, dTime As Date
        dTime = sCurVideoTime
        iCurVideoTime = DateDiff("S", gdOrigStartTime, dTime)
        fnVideoProcessedTime = fnSecs2Time(iCurVideoTime)
    End Function


    ''' <summary>
    ''' Same conversion as fnVidDurationTime, but it starts from the default date and takes a Long.
    ''' 3725 gives "01:02:05". A negative count would fall before the earliest Date and throws.
    ''' </summary>
    Function fnSecs2Time(ByVal NumSecs As Long) As String
        Dim dStartTime As Date, dCalcTime As Date
        dStartTime = "00:00:00"
        dCalcTime = DateAdd("S", NumSecs, dStartTime)
        fnSecs2Time = Format(dCalcTime, "HH:mm:ss")
    End Function

    ''' <summary>
    ''' Only shows the runtime's OS version fields in a message box; unlike GetOSInfo, it sets no
    ''' globals.
    ''' </summary>
    Sub DisplayOperatingSystemInformation()
        Dim osInfo As OperatingSystem = Environment.OSVersion
        Dim vers As Version = osInfo.Version
        Dim sMsg As String

        sMsg = "Major Version   = " & vers.Major & vbCrLf &
          "Minor Version   = " & vers.Minor & vbCrLf &
          "Revision        = " & vers.Revision & vbCrLf &
          "Build           = " & vers.Build & vbCrLf &
          "Platform        = " & osInfo.Platform & vbCrLf &
          "Platform String = " & osInfo.VersionString

        MessageBox.Show(sMsg, "Operating System Information",
        MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    ''' <summary>
    ''' Classifies the OS by a substring of its full name, so "Windows 8.1" matches the Windows 8
    ''' test. Any other name becomes cOSIsUnknown, which leaves fnGetDuration reading column 0.
    ''' </summary>
    Sub GetOSInfo()
        Dim sOS As String

        sOS = My.Computer.Info.OSFullName


        If sOS.Contains("Windows 8") Then
            gUserOs = cOSIsWin8
        ElseIf sOS.Contains("Windows 10") Then
            gUserOs = cOSIsWin10
        ElseIf sOS.Contains("Windows 7") Then
            gUserOs = cOSIsWin7
        ElseIf sOS.Contains("Windows Vista") Then
            gUserOs = cOSIsVista
        ElseIf sOS.Contains("Windows XP") Then
            gUserOs = cOSIsXP
        Else
            gUserOs = cOSIsUnknown
        End If

        If Environment.Is64BitOperatingSystem Then
            gbOSIs64Bit = True
        Else
            gbOSIs64Bit = False
        End If

    End Sub

    ''' <summary>
    ''' Trims the serial, upper-cases it and removes dashes, then requires 20 characters. The fourth
    ''' character selects an edition name: only "6" gives an empty name and continues, and every
    ''' other value shows the wrong-serial message and returns False. The first three characters are
    ''' read as a hex checksum. Characters 13 to 16 are read as hex and become an OLE Automation day
    ''' number stored in gdExpireDate; that date is not compared with today here.
    ''' </summary>
    Public Function fnValidateSerial(ByVal SerialNumber As String) As Boolean
        'Where xxx is hex encoded Checksum

        Dim sTrim As String, sSwitch As String, i As Integer
        Dim iChecksumOrig As Integer, iChecksumNew As Integer
        Dim sExpireDate As String
        Dim sEdition As String, dExpDate As Date, sTitle As String

        Dim sMsg As String, sDemoMode As String = ""

        sTrim = UCase(Trim(SerialNumber))
        sTrim = Replace(sTrim, "-", "")

        If Not Len(sTrim) = 20 Then
            Return False
        End If

        ' This test uses the untrimmed input, so case and leading spaces matter. Exit Function
        ' leaves the default return value, False.
        If Left(SerialNumber, 4) = "DEMO" Then
            Exit Function
        End If

        sSwitch = Mid(sTrim, 4, 1)
        Select Case sSwitch
            Case "1"
                sEdition = "PETRA"
            Case "2"
                sEdition = "TRAXPro"
            Case "3"
                sEdition = "PC-Warrants"
            Case "4"
                sEdition = "PC-Travel Ver 1"
            Case "5"
                sEdition = "PC-Travel Ver 2"
            Case "6"
                sEdition = ""
            Case "7"
                sEdition = "WinRAC"
            Case Else
                sEdition = "unknown"
        End Select

        If sEdition <> "" Then
            sMsg = "It appears as though you are attempting to use a" & vbCrLf
            sMsg = sMsg & sEdition & " serial number. Contact Northwind Traffic Systems." & vbCrLf
            sMsg = sMsg & "to receive a valid COUNTpro serial number."
            MsgBox(sMsg, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Wrong Serial Number")
            Return False
        End If

        iChecksumOrig = Val("&H" & Left(sTrim, 3))

        'get new checksum from SN and verify

        iChecksumNew = 0
        ' The checksum is the sum of each character code from position 4 to 20 times its position.
        For i = 4 To 20
            iChecksumNew = iChecksumNew + (Asc(Mid(sTrim, i, 1)) * i)
        Next i

        ' Masking keeps the sum within 0 to 4095 to match three hex digits; a sum of 5000 becomes
        ' 904.
        iChecksumNew = iChecksumNew And (&HFFF)
        If Not iChecksumOrig = iChecksumNew Then
            Return False
        End If


        '**decode expire date from SN
        Dim sJulianDate As String
        Dim dExpireDate As Date

        sJulianDate = "&h" + Mid(sTrim, 13, 4)
        ' The "&h" prefix lets VB's String-to-Double conversion read the four characters as a hex
        ' day count of 0 to 65535.
        dExpireDate = Date.FromOADate(sJulianDate)

        gdExpireDate = dExpireDate

        If sDemoMode = "3007" Then
            Return False
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' Busy-waits on DateAndTime.Timer, which counts seconds since midnight. It does not call
    ''' DoEvents, so windows are not repainted during the pause; starting at 10.0 with x = 2.5, it
    ''' loops until the timer reaches 12.5.
    ''' </summary>
    Sub DelayXSec(ByVal x As Single)
        '  pause processing for X seconds
        Dim fTimer As Single
        Dim fSTime As Single

        fSTime = DateAndTime.Timer
        fTimer = fSTime + x
        ' After midnight the timer starts again from 0, so a day's seconds are added back.
        Do Until DateAndTime.Timer + If(DateAndTime.Timer < fSTime, 86400, 0) >= fTimer
        Loop

    End Sub

    ''' <summary>
    ''' Turns the stored mask into .NET format text, where MM is the month and lower-case dd and yy
    ''' are the day and year. Unknown and unset values fall to MM/dd/yy.
    ''' </summary>
    Function fnDateMask() As String
        fnDateMask = ""

        Select Case SYS.DateFormat
            Case "MM/DD/YY"
                fnDateMask = "MM/dd/yy"
            Case "DD/MM/YY"
                fnDateMask = "dd/MM/yy"
            Case "YY/MM/DD"
                fnDateMask = "yy/MM/dd"
            Case Else
                fnDateMask = "MM/dd/yy"
        End Select


    End Function


    ''' <summary>
    ''' Returns False, without parsing, when sT1 is "Total", empty (Nothing also compares equal to
    ''' "") or a single space. Otherwise both strings are converted, and either one failing to parse
    ''' throws. Equal Dates match, so "8:00" and "08:00:00" compare as the same time.
    ''' </summary>
    Public Function fnSameTime(ByVal sT1 As String, ByVal sT2 As String) As Boolean
        Dim dTm1 As Date
        Dim dTm2 As Date

        If sT1 = "Total" Then
            Return False
        End If
        If sT1 = "" Then
            Return False
        End If
        If sT1 = " " Then
            Return False
        End If

        dTm1 = CDate(sT1)
        dTm2 = CDate(sT2)

        If DateTime.Compare(dTm1, dTm2) = 0 Then
            Return True
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Removes one trailing separator, so "C:\a\" gives "C:\a". An empty string makes Mid get a
    ''' start of 0 and throw.
    ''' </summary>
    Public Function fnStripTrailingSlash(ByVal sPath As String) As String
        Dim iLen As Short
        iLen = Len(sPath)
        If Mid(sPath, iLen, 1) = IO.Path.DirectorySeparatorChar Then
            fnStripTrailingSlash = Mid(sPath, 1, iLen - 1)
        Else
            fnStripTrailingSlash = sPath
        End If

    End Function

    ''' <summary>
    ''' Returns the last folder name: "C:\a\b\" and "C:\a\b" both give "b", a file path gives the
    ''' file name, and empty input gives an empty string.
    ''' </summary>
    Public Function fnLastDir(ByVal sF As String) As String
        Dim di As DirectoryInfo, iLen As Short
        iLen = Len(sF)
        If iLen > 0 Then
            ' Only one trailing separator is removed, so DirectoryInfo.Name returns the last
            ' folder rather than an empty name.
            If Mid(sF, iLen, 1) = IO.Path.DirectorySeparatorChar Then
                sF = Mid(sF, 1, iLen - 1)
            End If
            di = New DirectoryInfo(sF)

            fnLastDir = di.Name
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' "C:\a" gives "C:\a\"; a path that already ends in a separator is returned as it is, and
    ''' empty input makes Mid throw.
    ''' </summary>
    Public Function fnCheckForTrailingSlash(ByVal sPath As String) As String
        'make sure that sPath has a trailing slash
        Dim iLen As Short
        iLen = Len(sPath)
        If Not Mid(sPath, iLen, 1) = IO.Path.DirectorySeparatorChar Then
            fnCheckForTrailingSlash = sPath & IO.Path.DirectorySeparatorChar
        Else
            fnCheckForTrailingSlash = sPath
        End If

    End Function

    ''' <summary>
    ''' Turns the "\" of a fixed Windows path into the system's separator, as a full path; on Linux
    ''' "C:\a\b" becomes "C:/a/b" below the folder the program starts in.
    ''' </summary>
    Public Function fnLocalPath(ByVal sPath As String) As String
        ' On Windows the separator is already "\", so the Replace changes nothing and GetFullPath
        ' only resolves the path against the current directory.
        Return IO.Path.GetFullPath(sPath.Replace("\"c, IO.Path.DirectorySeparatorChar))
    End Function

    ''' <summary>
    ''' Shortens a path under the public documents folder to "..." plus the rest, so
    ''' ...Documents\COUNTcam\Videos\x.mp4 gives ...\COUNTcam\Videos\x.mp4. InStr returns 0 when the
    ''' prefix is absent, which makes iPos equal the prefix length, and the test treats that as not
    ''' found.
    ''' </summary>
    Public Function fnShortenedPathName(ByVal sFullPath As String) As String
        Dim sToRemove As String, iLen As Short, iPos As Short
        sToRemove = fnLocalPath("C:\Users\Public\Documents\")
        iLen = Len(sFullPath)
        iPos = InStr(sFullPath, sToRemove) + Len(sToRemove)
        If iPos > Len(sToRemove) Then
            fnShortenedPathName = "..." & IO.Path.DirectorySeparatorChar & Mid(sFullPath, iPos, (iLen - iPos) + 1)
        Else
            Return sFullPath
        End If

    End Function


    ''' <summary>
    ''' Runs the ffmpeg.exe beside the program with the arguments and waits for it, keeping the
    ''' windows painted; True when ffmpeg ends without an error.
    ''' </summary>
    Public Function fnRunFFMPEG(ByVal sArguments As String) As Boolean
        Dim process As New Process
        process.StartInfo.FileName = fnLocalPath(My.Application.Info.DirectoryPath & "\ffmpeg.exe")
        ' These options suppress ffmpeg's banner and all messages below error level; its output is
        ' not redirected.
        process.StartInfo.Arguments = "-hide_banner -loglevel error " & sArguments
        process.StartInfo.UseShellExecute = False
        process.StartInfo.CreateNoWindow = True
        ' Start throws when the executable is missing, and this function does not catch that, so
        ' the exception reaches the caller.
        process.Start()
        ' Polling with DoEvents keeps the windows responsive, but user actions can also run other
        ' event handlers while ffmpeg works.
        While Not process.HasExited
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
        fnRunFFMPEG = (process.ExitCode = 0)
        process.Dispose()
    End Function

    ''' <summary>
    ''' Joins the videos in order into sOutput with ffmpeg, streams copied; True when it worked.
    ''' </summary>
    Public Function fnJoinVideos(ByVal sVideos As List(Of String), ByVal sOutput As String) As Boolean
        ' The list file sits beside the output, so "out.mp4" uses "out.mp4.txt".
        Dim sListFile As String = sOutput & ".txt"
        ' ffmpeg's concat list quotes each name; a quote inside a name is written as '\''.
        File.WriteAllLines(sListFile, sVideos.Select(Function(s) "file '" & s.Replace("'", "'\''") & "'"))
        ' -safe 0 lets the list hold absolute paths, -c copy joins without re-encoding and so
        ' needs inputs with matching stream formats, and -y overwrites sOutput.
        fnJoinVideos = fnRunFFMPEG("-f concat -safe 0 -i " & Chr(34) & sListFile & Chr(34) & " -c copy -y " & Chr(34) & sOutput & Chr(34))
        File.Delete(sListFile)
    End Function

    ''' <summary>
    ''' Uploads the file to Dropbox at /AccountID/file name with the access token, in an upload
    ''' session: started, appended in chunks of DropboxChunkSize MB and finished with the last chunk.
    ''' Returns whether it worked.
    ''' </summary>
    Public Function fnUploadFileToDropbox(ByVal sFile As String) As Boolean
        ' A DropboxChunkSize of 10 gives 10,485,760 bytes, and one buffer is reused for every
        ' chunk.
        Dim iChunkSize As Integer = SYS.DropboxChunkSize * 1024 * 1024
        Dim Chunk(iChunkSize - 1) As Byte
        Dim iRead As Integer
        Dim lOffset As Long = 0
        Try
            Using dbx As New Dropbox.Api.DropboxClient(SYS.DropboxAccessToken)
                Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                    ' The session starts with an empty body, so offset 0 is the first byte of the
                    ' file.
                    Dim sSessionId As String = dbx.Files.UploadSessionStartAsync(body:=New MemoryStream()).Result.SessionId
                    Do
                        ' With 10 MB chunks, a 25 MB file appends at offsets 0 and 10 MB and
                        ' finishes at 20 MB with 5 MB. An empty file reads 0 bytes and finishes
                        ' with an empty body.
                        iRead = fs.Read(Chunk, 0, iChunkSize)
                        ' The last chunk goes with the finish below.
                        If fs.Position >= fs.Length Then Exit Do
                        ' Wait blocks the calling thread until each request ends; a failed request
                        ' surfaces as an exception caught below.
                        dbx.Files.UploadSessionAppendV2Async(New Dropbox.Api.Files.UploadSessionCursor(sSessionId, lOffset), body:=New MemoryStream(Chunk, 0, iRead)).Wait()
                        lOffset += iRead
                    Loop
                    Dim Commit As New Dropbox.Api.Files.CommitInfo("/" & SYS.AccountID & "/" & Path.GetFileName(sFile))
                    dbx.Files.UploadSessionFinishAsync(New Dropbox.Api.Files.UploadSessionCursor(sSessionId, lOffset), Commit, body:=New MemoryStream(Chunk, 0, iRead)).Wait()
                End Using
            End Using
            Return True
        Catch ex As Exception
            ' Any failure, such as a missing file, a rejected token or a network error, returns
            ' False and the exception is discarded.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads the video's length from the Windows shell's folder detail columns through a late-bound
    ''' Shell.Application object. The column index depends on gUserOs, so GetOSInfo must run first.
    ''' The detail text, for example "00:01:30", is parsed by fnNumSecsSinceMidnite and gives 90. It
    ''' returns -1 for a missing file, an unlisted item or text that cannot be parsed.
    ''' </summary>
    Public Function fnGetDuration(ByVal MovieFullPath As String) As Integer

        Dim sDur As String, iDur As Integer
        Dim objShell As Object, objFolder As Object, colItems As Object, objItem As Object
        Dim iPropertyNumber As Integer

        If gUserOs = cOSIsXP Then
            iPropertyNumber = 21   'XP
        ElseIf gUserOs = cOSIsWin7 Then
            iPropertyNumber = 27   'WIN7
        ElseIf gUserOs = cOSIsVista Then
            iPropertyNumber = 36   'Vista
        ElseIf gUserOs = cOSIsWin8 Then
            iPropertyNumber = 27
        ElseIf gUserOs = cOSIsWin10 Then
            iPropertyNumber = 27
        End If


        If IO.File.Exists(MovieFullPath) Then
            objShell = CreateObject("Shell.Application")
            objFolder = objShell.Namespace(IO.Path.GetDirectoryName(MovieFullPath))
            ' The folder is scanned by name because GetDetailsOf takes a folder item, not a path.
            For Each objItem In objFolder.Items
                If objItem.Name = IO.Path.GetFileName(MovieFullPath) Then
                    sDur = objFolder.GetDetailsOf(objItem, iPropertyNumber).ToString
                    iDur = fnNumSecsSinceMidnite(sDur)
                    Return iDur
                End If
            Next
            Return -1
        Else
            Return -1
        End If

    End Function

End Module
