Public Class Form8
    Inherits Form
End Class
