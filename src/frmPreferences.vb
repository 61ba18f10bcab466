Public Class frmPreferences
    Private gbSkipEvent As Boolean

    Private Sub frmPreferences_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        gbSkipEvent = True

        '//load preferences
        Call LoadPreferences()

        gbSkipEvent = False

    End Sub


#Region "Preferences Subs"


    '****************************************************************************************
    '*  LoadPreferences
    '*
    '*  Purpose: Sets preferences using contents of local variables
    '*
    '*  Returns: Nothing
    '*     Date: 09-30-2014
    '****************************************************************************************
    Private Sub LoadPreferences()

        '//local video path
        txtLocalVideoFilesPath.Text = modMain.SYS.LocalVideoFilePath

        '//account ID
        txtAccountID.Text = modMain.SYS.AccountID

        '//delete original videos
        chkDeleteOrigVideos.Checked = modMain.SYS.DeleteOrigVideos

        '//delete compressed videos
        chkDeleteCompressedVideos.Checked = modMain.SYS.DeleteCompressedVideos

        '///create sub-folder for each study
        chkCreateSubFolder.Checked = modMain.SYS.CreateSubFolderForEachStudy

        '//upload files to dropbox after joining
        chkUploadFilesAfterJoining.Checked = modMain.SYS.UploadFilesToDropbox

        '//hardware acceleration
        chkHardwareAccelEnabled.Checked = modMain.SYS.UseHardwareAcceleration


        '//FFMPEG settings
        txtCRFValue.Text = modMain.SYS.FFMPEG_CRF_Value
        txtCQValue.Text = modMain.SYS.FFMPEG_CQ_Value


        '// dropbox Access Token
        txtDropboxAccessToken.Text = modMain.SYS.DropboxAccessToken

        '// dropbox chunk size
        txtDropboxChunkSizeMB.Text = modMain.SYS.DropboxChunkSize


        ' Map fields are filled only when this flag is set, and SavePreferences checks the same
        ' flag, so stored map values stay unchanged when the frame is hidden. Latitude 5.5 shows
        ' as "05.50000"; longitude -122.4 shows as "-122.40000".
        If gbEnableMapOptions Then

            '//show map frame
            frMapOptions.Visible = True

            '//start latitude
            txtStartLatitude.Text = Format(modMain.SYS.StartLatitude, "00.00000")

            '//start longitude
            txtStartLongitude.Text = Format(modMain.SYS.StartLongitude, "#00.00000")

            '//start zoom value
            txtStartZoom.Text = modMain.SYS.StartZoom

        Else
            '//hide map frame
            frMapOptions.Visible = False

        End If


    End Sub

    '****************************************************************************************
    '*  SavePreferences
    '*
    '*  Purpose: Saves preferences to local variables
    '*
    '*  Returns: Nothing
    '*     Date: 09-30-2014
    '****************************************************************************************
    Private Sub SavePreferences()

        '//save local video path
        modMain.SYS.LocalVideoFilePath = txtLocalVideoFilesPath.Text

        '//save account ID
        modMain.SYS.AccountID = txtAccountID.Text

        '//Save Delete Original Videos Flag
        modMain.SYS.DeleteOrigVideos = chkDeleteOrigVideos.Checked

        '//Save Delete Compressed Videos Flag
        modMain.SYS.DeleteCompressedVideos = chkDeleteCompressedVideos.Checked

        '//Save Create Subfolder For Each Study Flag
        modMain.SYS.CreateSubFolderForEachStudy = chkCreateSubFolder.Checked

        '//Save Upload Files 
        modMain.SYS.UploadFilesToDropbox = chkUploadFilesAfterJoining.Checked

        '//Save Hardware Accel
        modMain.SYS.UseHardwareAcceleration = chkHardwareAccelEnabled.Checked

        '//Save FFMPEG Settings
        modMain.SYS.FFMPEG_CRF_Value = txtCRFValue.Text
        modMain.SYS.FFMPEG_CQ_Value = txtCQValue.Text


        ' The FFMPEG and Dropbox values are saved even while their frames are hidden.
        ' LoadPreferences filled those boxes, so unedited values are written back as they were
        ' loaded.
        modMain.SYS.DropboxAccessToken = txtDropboxAccessToken.Text
        modMain.SYS.DropboxChunkSize = txtDropboxChunkSizeMB.Text

        '//save current map options
        If gbEnableMapOptions Then

            '//save Start Latitude
            modMain.SYS.StartLatitude = txtStartLatitude.Text

            '//save Start Longitude
            modMain.SYS.StartLongitude = txtStartLongitude.Text

            '//save start zoom value
            modMain.SYS.StartZoom = txtStartZoom.Text

        End If

    End Sub

    '****************************************************************************************
    '*  GenerateTestVideos
    '*
    '*  Purpose: Create copies of source file for testing
    '*
    '*  Returns: Nothing
    '*     Date: 11-02-2014
    '****************************************************************************************
    Private Sub GenerateTestVideos()

        ' Int16 limits the copy count to 32767. A larger, empty or non-numeric entry in
        ' txtNumCopies throws at CShort. A count of zero or less copies nothing.
        Dim iNumFiles As Int16
        Dim sLocalPath As String
        Dim sSourceFile As String
        Dim sDestFile As String
        Dim n As Integer
        Dim sNum As String

        '//add trailing slash to local path if needed
        sLocalPath = modMain.fnCheckForTrailingSlash(txtLocalVideoFilesPath.Text)

        '//get name of input file
        sSourceFile = sLocalPath & txtFileToCopy.Text


        '//get number of copies
        iNumFiles = CShort(txtNumCopies.Text)


        ' Copies are named from n padded to three digits, e.g. 7 gives "V-007.mp4" and 1000 gives
        ' "V-1000.mp4". File.Copy does not overwrite, so a run stops at the first name that
        ' already exists.
        For n = 1 To iNumFiles

            '//create new file name
            sNum = n.ToString("D3")
            sDestFile = sLocalPath & "V-" & sNum & ".mp4"

            '//copy file
            System.IO.File.Copy(sSourceFile, sDestFile)

        Next

    End Sub

    '****************************************************************************************
    '*  ChangeTopOfTreeFolder
    '*
    '*  Purpose: Selects new Top of Tree Folder for treeview folder list
    '*
    '*  Returns: Nothing
    '*     Date: 10-23-2014
    '****************************************************************************************
    Private Sub ChangeTopOfTreeFolder()

        Dim sNewTopOfTreeFolder As String

        '//set current treeview path as default path
        diaFolder.SelectedPath = txtLocalVideoFilesPath.Text

        '//prompt user to select new Top of Tree folder
        If (diaFolder.ShowDialog = System.Windows.Forms.DialogResult.OK) Then

            '//set new Top Of Tree directory
            sNewTopOfTreeFolder = diaFolder.SelectedPath

            '//add trailing backslash if needed
            Dim iLen As Int16 = Len(sNewTopOfTreeFolder)
            ' Mid reads the last character, so "C:\Videos" becomes "C:\Videos\" while a root such
            ' as "C:\" is left as is.
            If Microsoft.VisualBasic.Mid(sNewTopOfTreeFolder, iLen, 1) <> IO.Path.DirectorySeparatorChar Then
                sNewTopOfTreeFolder = sNewTopOfTreeFolder & IO.Path.DirectorySeparatorChar

            End If

            '//remove previous path and add new new Top Of Tree folder to folder list
            txtLocalVideoFilesPath.Text = sNewTopOfTreeFolder

        End If

    End Sub
#End Region

#Region "Handlers"
    Private Sub btnStart_Click(sender As System.Object, e As System.EventArgs) Handles btnStart.Click
        Call GenerateTestVideos()
    End Sub

    Private Sub btnEditLocalVideoFilesPath_Click(sender As System.Object, e As System.EventArgs) Handles btnEditLocalVideoFilesPath.Click
        Call ChangeTopOfTreeFolder()
    End Sub

    ''' <summary>
    ''' SavePreferences must copy the controls into SYS before SaveSystemSettings writes SYS out;
    ''' otherwise the previous values are persisted.
    ''' </summary>
    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        '//save preferences
        Call SavePreferences()

        '//save variables to system file
        Call modMain.SaveSystemSettings()

        '//close form
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Cancel never touches SYS, so all edits made in the form are discarded.
    ''' </summary>
    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        '//close form
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Double-clicking the note shows or hides the test video, FFMPEG and Dropbox frames together.
    ''' Visibility of frGenerateTestVideos alone decides which way all three go.
    ''' </summary>
    Private Sub lblHardwareAccelNote_DoubleClick(sender As Object, e As EventArgs) Handles lblHardwareAccelNote.DoubleClick
        If Not frGenerateTestVideos.Visible Then
            frGenerateTestVideos.Visible = True
            frFFMPEGSettings.Visible = True
            frDropboxOptions.Visible = True
        Else
            frGenerateTestVideos.Visible = False
            frFFMPEGSettings.Visible = False
            frDropboxOptions.Visible = False
        End If

    End Sub
#End Region

End Class
