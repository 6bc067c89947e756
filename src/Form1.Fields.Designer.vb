Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ファイルToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Dgv2 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents お客様データを開くToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents お客様データを保存ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 新規作成ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初期設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 流方向切り替えToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 右流しToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 左流しToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 管種設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 図面設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 入力欄画面設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホワイトホワイトスモークToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホワイトアイボリーToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホワイトベェージュToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ホワイトToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ミントクリームライトゴールデンイエローToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Dgv3 As System.Windows.Forms.DataGridView
    Friend WithEvents SaveFileDialog4 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator

End Class
