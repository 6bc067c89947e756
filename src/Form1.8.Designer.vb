Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGridViewTextBoxColumn103 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn104 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn105 As DataGridViewTextBoxColumn
    Friend WithEvents 製品版情報ToolStripMenuItem As ToolStripMenuItem
End Class
