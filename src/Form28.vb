' Asked by ToolStripButton3 when the profile is longer than one sheet. The buttons return
' DialogResult.OK (the caller then runs MaiFuriwake) or Cancel; there is no code here.
Public Class Form28
End Class
