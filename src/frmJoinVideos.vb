Public Class frmJoinVideos
    Inherits Form
End Class
