Public Class Form4
    Inherits Form
End Class
