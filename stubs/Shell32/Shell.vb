' Stand-in for Windows' Shell.Application COM object, which CreateObject("Shell.Application") makes
' on Windows. Only what COUNTcam2 calls: Namespace(folder).Items, each item's Name, and
' GetDetailsOf(item, column): column 0 is the name, column 27 the video's length as HH:mm:ss (as
' Windows' Length column), read with Debian's ffprobe; other columns are empty.
Imports System.Runtime.InteropServices

Namespace Shell32
    <ComVisible(True), ProgId("Shell.Application")>
    Public Class Shell
        Public Function [Namespace](vDir As Object) As Folder
            If Not IO.Directory.Exists(CStr(vDir)) Then Return Nothing
            Return New Folder(CStr(vDir))
        End Function
    End Class

    Public Class FolderItem
        Public ReadOnly Property Name As String
        Public ReadOnly Property Path As String

        Friend Sub New(sPath As String)
            Me.Path = sPath
            Name = IO.Path.GetFileName(sPath)
        End Sub
    End Class

    Public Class Folder
        Private ReadOnly msPath As String

        Friend Sub New(sPath As String)
            msPath = sPath
        End Sub

        Public Function Items() As List(Of FolderItem)
            Return IO.Directory.GetFileSystemEntries(msPath).OrderBy(Function(s) s).Select(Function(s) New FolderItem(s)).ToList()
        End Function

        Public Function GetDetailsOf(vItem As Object, iColumn As Integer) As String
            Dim Item = CType(vItem, FolderItem)
            Select Case iColumn
                Case 0
                    Return Item.Name
                Case 27
                    Return fnLength(Item.Path)
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>The length ffprobe reads, whole seconds as HH:mm:ss; empty when it reads none.</summary>
        Private Shared Function fnLength(sFile As String) As String
            Try
                Dim Info As New ProcessStartInfo("ffprobe", "-v error -show_entries format=duration -of csv=p=0 """ & sFile & """") With {.UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True}
                Using P = Process.Start(Info)
                    Dim sOut = P.StandardOutput.ReadToEnd()
                    P.WaitForExit()
                    Dim dSecs = Double.Parse(sOut.Trim(), Globalization.CultureInfo.InvariantCulture)
                    Return TimeSpan.FromSeconds(Math.Floor(dSecs)).ToString("hh\:mm\:ss")
                End Using
            Catch ex As Exception
                Return ""
            End Try
        End Function
    End Class
End Namespace
