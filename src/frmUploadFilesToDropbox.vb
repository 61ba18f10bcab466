Public Class frmUploadFilesToDropbox
    Inherits Form
End Class
