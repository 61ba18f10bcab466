Public Class frmSnapVideoImage
    Inherits Form
End Class
