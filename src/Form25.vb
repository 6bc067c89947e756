Public Class Form25
    Inherits Form
End Class
