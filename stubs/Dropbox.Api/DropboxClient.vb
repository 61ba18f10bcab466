' Stand-in for the Dropbox SDK (Dropbox.Api), which is not on NuGet here, and for the Dropbox
' service, which cannot be reached. Only the upload session that COUNTcam2 uses: start, append and
' finish. The account is the folder Dropbox/ under the working folder: a session's chunks are
' written to Dropbox/.sessions/<id> at their offset, and finish puts the file at its path below
' Dropbox/. An empty access token and a chunk at the wrong offset are refused, as the service does.
Namespace Dropbox.Api
    Public Class DropboxClient
        Implements IDisposable

        Public ReadOnly Property Files As Files.FilesUserRoutes

        Public Sub New(oauth2AccessToken As String)
            If String.IsNullOrEmpty(oauth2AccessToken) Then Throw New ArgumentException("An access token is needed.", NameOf(oauth2AccessToken))
            Files = New Files.FilesUserRoutes(Path.Combine(Environment.CurrentDirectory, "Dropbox"))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace Dropbox.Api.Files
    Public Class UploadSessionStartResult
        Public ReadOnly Property SessionId As String

        Friend Sub New(sessionId As String)
            Me.SessionId = sessionId
        End Sub
    End Class

    Public Class UploadSessionCursor
        Public ReadOnly Property SessionId As String
        Public ReadOnly Property Offset As ULong

        Public Sub New(sessionId As String, offset As ULong)
            Me.SessionId = sessionId
            Me.Offset = offset
        End Sub
    End Class

    Public Class CommitInfo
        Public ReadOnly Property Path As String

        Public Sub New(path As String)
            Me.Path = path
        End Sub
    End Class

    Public Class FilesUserRoutes
        Private ReadOnly msRoot As String

        Friend Sub New(sRoot As String)
            msRoot = sRoot
        End Sub

        Private Function fnSessionFile(sSessionId As String) As String
            Return Path.Combine(msRoot, ".sessions", sSessionId)
        End Function

        ''' <summary>Appends the chunk at the cursor's offset, which must be the session's length.</summary>
        Private Sub AppendChunk(cursor As UploadSessionCursor, body As Stream)
            Dim sSession = fnSessionFile(cursor.SessionId)
            If Not File.Exists(sSession) Then Throw New InvalidOperationException("upload_session_lookup/not_found")
            Using fs As New FileStream(sSession, FileMode.Append)
                If CULng(fs.Length) <> cursor.Offset Then Throw New InvalidOperationException("upload_session_lookup/incorrect_offset: " & fs.Length)
                If body IsNot Nothing Then body.CopyTo(fs)
            End Using
        End Sub

        Public Function UploadSessionStartAsync(Optional close As Boolean = False, Optional body As Stream = Nothing) As Task(Of UploadSessionStartResult)
            Dim sSessionId = Guid.NewGuid().ToString("N")
            Directory.CreateDirectory(Path.Combine(msRoot, ".sessions"))
            File.WriteAllBytes(fnSessionFile(sSessionId), New Byte() {})
            AppendChunk(New UploadSessionCursor(sSessionId, 0), body)
            Return Task.FromResult(New UploadSessionStartResult(sSessionId))
        End Function

        Public Function UploadSessionAppendV2Async(cursor As UploadSessionCursor, Optional close As Boolean = False, Optional body As Stream = Nothing) As Task
            AppendChunk(cursor, body)
            Return Task.FromResult(True)
        End Function

        ''' <summary>Appends the last chunk and puts the file at the commit's path.</summary>
        Public Function UploadSessionFinishAsync(cursor As UploadSessionCursor, commit As CommitInfo, Optional body As Stream = Nothing) As Task
            AppendChunk(cursor, body)
            Dim sTarget = Path.Combine(msRoot, commit.Path.TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(sTarget))
            If File.Exists(sTarget) Then File.Delete(sTarget)
            File.Move(fnSessionFile(cursor.SessionId), sTarget)
            Return Task.FromResult(True)
        End Function
    End Class
End Namespace
