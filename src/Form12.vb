Public Class Form12
    Inherits Form
End Class
