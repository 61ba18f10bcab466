Public Class frmCompressVideo
    Inherits Form
End Class
