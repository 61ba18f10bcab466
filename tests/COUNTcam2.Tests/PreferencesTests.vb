''' <summary>
''' Tests the preferences form and the path helpers. The first test changes four fields and presses
''' OK. It then checks the settings file's lines and the values that ReadSystemSettings loads into a
''' fresh SYS. It reopens the form, changes fields and cancels, expecting SYS and the file
''' unchanged. The second test opens the test-video generator by a double-click on a label and
''' checks the numbered copies.
''' </summary>
Public Class PreferencesTests
    Inherits FormTest

    ''' <summary>
    ''' The file is read again on each call, so the Cancel check sees what is on disk after Cancel.
    ''' </summary>
    Private Function fnSettingsLines() As String()
        Return File.ReadAllLines(fnLocalPath("C:\Users\Public\Documents\COUNTcam\COUNTcam.bin"))
    End Function

    <Fact>
    Public Sub Ok_SavesTheChanges_Cancel_DiscardsThem()
        Dim sNewFolder = Path.Combine(gsDataFolder, "Studies") & Path.DirectorySeparatorChar
        Dim F As New frmPreferences
        F.Show()
        F.txtLocalVideoFilesPath.Text = sNewFolder
        F.txtAccountID.Text = "B1234"
        F.chkDeleteOrigVideos.Checked = True
        F.txtCRFValue.Text = "28"
        F.btnOk.PerformClick()

        Assert.True(F.IsDisposed)
        Dim sLines = fnSettingsLines()
        ' Lines are zero-based: 1 is the local video folder, 5 the account ID, 7 the flag written
        ' as "True", 12 the CRF value.
        Assert.Equal({sNewFolder, "B1234", "True", "28"}, {sLines(1), sLines(5), sLines(7), sLines(12)})
        ' A fresh SystemParms makes the values checked below come from the file rather than from
        ' what the form left in memory.
        SYS = New SystemParms
        ReadSystemSettings()
        Assert.Equal(sNewFolder, SYS.LocalVideoFilePath)
        Assert.Equal("B1234", SYS.AccountID)
        Assert.True(SYS.DeleteOrigVideos)
        ' 28S is a Short literal, so both sides compare as Short.
        Assert.Equal(28S, SYS.FFMPEG_CRF_Value)

        Dim Saved = SYS
        F = New frmPreferences
        F.Show()
        F.txtAccountID.Text = "C5678"
        F.chkDeleteOrigVideos.Checked = False
        F.btnCancel.PerformClick()
        Assert.Equal(Saved, SYS)
        Assert.Equal(sLines, fnSettingsLines())
    End Sub

    <Fact>
    Public Sub GenerateTestVideos_CopiesTheFileNTimes()
        File.WriteAllText(gsVideoFolder & "clip.mp4", "video")
        Dim F As New frmPreferences
        F.Show()
        ' OnDoubleClick is protected on Control, so reflection raises the label's DoubleClick as a
        ' user would, and that shows the generator frame.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.lblHardwareAccelNote, {EventArgs.Empty})
        Assert.True(F.frGenerateTestVideos.Visible)
        F.txtFileToCopy.Text = "clip.mp4"
        F.txtNumCopies.Text = "3"
        F.btnStart.PerformClick()
        ' Ordinal order puts an uppercase V (0x56) before a lowercase c (0x63), so the three-digit
        ' copies come before clip.mp4.
        Assert.Equal({"V-001.mp4", "V-002.mp4", "V-003.mp4", "clip.mp4"}, Directory.GetFiles(gsVideoFolder).Select(Function(s) Path.GetFileName(s)).OrderBy(Function(s) s, StringComparer.Ordinal))
    End Sub
End Class

''' <summary>
''' This class needs no form, only the path helpers; each helper gives the same result with or
''' without a trailing separator.
''' </summary>
Public Class PathRulesTests
    <Fact>
    Public Sub TrailingSeparator_LastFolder_ParentFolder()
        Dim S = Path.DirectorySeparatorChar
        Dim sFolder = Path.Combine(Path.GetTempPath(), "a", "b")
        Assert.Equal(sFolder & S, fnCheckForTrailingSlash(sFolder))
        Assert.Equal(sFolder & S, fnCheckForTrailingSlash(sFolder & S))
        Assert.Equal(sFolder, fnStripTrailingSlash(sFolder & S))
        Assert.Equal(sFolder, fnStripTrailingSlash(sFolder))
        Assert.Equal("b", fnLastDir(sFolder & S))
        Assert.Equal("b", fnLastDir(sFolder))
        ' fnPathName gives the folder of a file path, with its trailing separator.
        Assert.Equal(sFolder & S, fnPathName(Path.Combine(sFolder, "v.mp4")))
    End Sub
End Class
