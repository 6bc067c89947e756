Public Class Form31
    Inherits Form
End Class
