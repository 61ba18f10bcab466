''' <summary>
''' Checks program start. With no settings file, the defaults are written and read back unchanged,
''' and the startup screen shows its version. On a 32-bit system, VLC is found under the Program
''' Files placeholder without a message box. Screens opened from a closing modal screen stay shown.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub NoSettingsFile_DefaultsWrittenAndReadBack_StartupShowsVersion()
        ' The base class has already called ReadSystemSettings, so the file existing here means
        ' the defaults were written out, with A9999 as the account ID.
        Assert.True(File.Exists(fnLocalPath("C:\Users\Public\Documents\COUNTcam\COUNTcam.bin")))
        Assert.Equal("A9999", SYS.AccountID)
        Dim Written = SYS
        SYS = New SystemParms
        ReadSystemSettings()
        Assert.Equal(Written, SYS)

        Dim F As New frmStartup
        F.Show()
        Assert.True(WaitFor(Function() F.Text.Contains("[Ver ")))
        Assert.Equal("COUNTcam Uploader [Ver 2.0.0] Startup Options", F.Text)
        Assert.Equal("Click one of the buttons to process your videos or run a utility.", F.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub VlcInProgramFiles_On32BitSystem_IsFound()
        ' This forces the 32-bit path. The timer closes any visible message box so that startup
        ' cannot block on it and records that one appeared, which would mean VLC was not found.
        gbOSIs64Bit = False
        Dim bAsked As Boolean
        Dim T As New Timer With {.Interval = 100}
        AddHandler T.Tick, Sub()
                               For Each M In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name = "MessageBoxForm" AndAlso x.Visible).ToList()
                                   bAsked = True
                                   M.Close()
                               Next
                           End Sub
        T.Start()
        Dim F As New frmStartup
        F.Show()
        Assert.True(WaitFor(Function() F.lblStatus.Text = "Click one of the buttons to process your videos or run a utility."))
        T.Stop()
        Assert.False(bAsked)
    End Sub

    ''' <summary>
    ''' As the program joins them: Exit on the modal Trim Video screen closes it and opens Startup
    ''' Options, whose Process Videos on Cameras closes it and opens the camera screen. Each stays shown.
    ''' </summary>
    <Fact>
    Public Sub ScreenOpenedByAClosingScreen_StaysShown()
        Dim bStartupStayed, bCamerasStayed As Boolean
        Dim F As New frmTrimVideo
        Dim T As New Timer With {.Interval = 100}
        ' ShowDialog blocks, so this one-shot timer does the clicking from inside its loop. Each
        ' screen must stay visible for 1 second to count. EndDisposedModalLoop follows each catch
        ' so that the ShowDialog waiting on the self-disposed form returns.
        AddHandler T.Tick, Sub()
                               T.Stop()
                               bStartupStayed = ClickAndCatch(F.btnExit, "frmStartup", Sub(S)
                                                                                           bCamerasStayed = ClickAndCatch(CType(S, frmStartup).btnProcessVideosOnCameras, "frmProcessVideosOnCameras", dStaySeconds:=1)
                                                                                           EndDisposedModalLoop()
                                                                                       End Sub, 1)
                               EndDisposedModalLoop()
                           End Sub
        T.Start()
        SP.OrigVideoFileFullPath = SYS.LocalVideoFilePath
        F.ShowDialog()
        Assert.True(bStartupStayed)
        Assert.True(bCamerasStayed)
    End Sub
End Class
