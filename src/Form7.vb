Public Class Form7
    Inherits Form
End Class
