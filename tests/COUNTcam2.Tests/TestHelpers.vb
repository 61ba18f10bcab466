''' <summary>
''' Each test works in a new data folder, the current folder, as the program does when the README's
''' start step has set one up: the templates and the placeholder for the VLC install in place.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable
    Protected ReadOnly gsDataFolder As String
    Protected ReadOnly gsVideoFolder As String

    Protected Sub New()
        gsDataFolder = Path.Combine(Path.GetTempPath(), "COUNTcam2.Tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(gsDataFolder)
        Environment.CurrentDirectory = gsDataFolder
        Dim sProgramData = fnLocalPath("C:\Users\Public\Documents\COUNTcam\")
        Directory.CreateDirectory(sProgramData)
        For Each sTemplate In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Templates"))
            File.Copy(sTemplate, sProgramData & Path.GetFileName(sTemplate))
        Next
        Directory.CreateDirectory(fnLocalPath("C:\Program Files\VideoLAN\VLC"))
        File.WriteAllText(fnLocalPath("C:\Program Files\VideoLAN\VLC\vlc.exe"), "")
        GetOSInfo()
        ReadSystemSettings()
        gsVideoFolder = Path.GetFullPath(SYS.LocalVideoFilePath)
        SP = New StudyParameters
        ReDim SP.ComputerVideoFileFullPath(4)
        ReDim SP.UploadFileName(4)
        ReDim SP.NumVideosToCompress(4)
        ReDim SP.CameraDataProcessed(4)
        SP.MaxNumVideosPerCamera = 700
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each F In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
            F.Dispose()
        Next
        Environment.CurrentDirectory = Path.GetTempPath()
        Try
            Directory.Delete(gsDataFolder, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Pumps the message loop until the condition holds; False when the time runs out.</summary>
    Public Shared Function WaitFor(bCondition As Func(Of Boolean), Optional dSeconds As Double = 30) As Boolean
        Dim dEnd = Now.AddSeconds(dSeconds)
        Do Until bCondition()
            If Now > dEnd Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>Makes a test video of the given seconds with Debian's ffmpeg.</summary>
    Public Shared Sub MakeVideo(sFile As String, iSeconds As Integer)
        Dim P = Process.Start(New ProcessStartInfo("ffmpeg", "-loglevel error -y -f lavfi -i testsrc=duration=" & iSeconds & ":size=320x240:rate=10 -g 10 """ & sFile & """") With {.UseShellExecute = False})
        P.WaitForExit()
    End Sub

    ''' <summary>The length in seconds that ffprobe reads.</summary>
    Public Shared Function fnProbeSeconds(sFile As String) As Double
        Dim P = Process.Start(New ProcessStartInfo("ffprobe", "-v error -show_entries format=duration -of csv=p=0 """ & sFile & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim sOut = P.StandardOutput.ReadToEnd()
        P.WaitForExit()
        Return Double.Parse(sOut.Trim(), Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Clicks the button; when a form of the class sFormName shows (modally, from the click), runs
    ''' onShown on it and closes it. Returns whether it showed (and stayed shown for dStaySeconds).
    ''' </summary>
    Public Shared Function ClickAndCatch(btn As Button, sFormName As String, Optional onShown As Action(Of Form) = Nothing, Optional dStaySeconds As Double = 0) As Boolean
        Dim Shown As Form = Nothing
        Dim dSeen As Date = Date.MaxValue
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               Dim F = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = sFormName AndAlso x.Visible)
                               If F Is Nothing Then Exit Sub
                               If dSeen = Date.MaxValue Then dSeen = Now
                               If Now < dSeen.AddSeconds(dStaySeconds) Then Exit Sub
                               T.Stop()
                               Shown = F
                               If onShown IsNot Nothing Then onShown(F)
                               If Not F.IsDisposed Then F.Close()
                           End Sub
        T.Start()
        btn.PerformClick()
        T.Stop()
        T.Dispose()
        ' A closed modal form is only hidden: disposed here so that its timers stop.
        If Shown IsNot Nothing Then Shown.Dispose()
        Return Shown IsNot Nothing
    End Function

    ''' <summary>
    ''' Under Mono a modal form that closed and disposed itself in its own click handler stays in its
    ''' ShowDialog until a quit message comes. Mono's XplatUI, which has no public door for it, posts
    ''' one to a hidden window that lives on, so that the waiting loop takes it.
    ''' </summary>
    Public Shared Sub EndDisposedModalLoop()
        Dim tMsg = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        Dim mPost = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI").GetMethod("PostMessage", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(IntPtr), tMsg, GetType(IntPtr), GetType(IntPtr)}, Nothing)
        mPost.Invoke(Nothing, {New Form().Handle, [Enum].ToObject(tMsg, &H12), IntPtr.Zero, IntPtr.Zero})
    End Sub
End Class
