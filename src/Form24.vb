Public Class Form24
    Inherits Form
End Class
