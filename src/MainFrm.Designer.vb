Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_status As System.Windows.Forms.StatusStrip
    Friend WithEvents status As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutAgonTheQueensGuardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessorIrvingFinkelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessorFinkelsAgonGameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GameRulesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents stick4 As System.Windows.Forms.PictureBox
    Friend WithEvents stick3 As System.Windows.Forms.PictureBox
    Friend WithEvents stick1 As System.Windows.Forms.PictureBox
    Friend WithEvents stick2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_combine As System.Windows.Forms.Button
    Friend WithEvents richting As System.Windows.Forms.PictureBox
    Friend WithEvents park As System.Windows.Forms.PictureBox
    Friend WithEvents green_home01 As System.Windows.Forms.PictureBox
    Friend WithEvents white_home04 As System.Windows.Forms.PictureBox
    Friend WithEvents green_home02 As System.Windows.Forms.PictureBox
    Friend WithEvents white_home03 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_temp As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_current_player As System.Windows.Forms.Label
    Friend WithEvents pctCurrPlayer As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_score As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btn_cast As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w28_y14 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w01_y15 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w02_y16 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w03_y17 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w04_y18 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w27_y13 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w26_y12 As System.Windows.Forms.PictureBox
    Friend WithEvents pb_w25_y11 As System.Windows.Forms.PictureBox
End Class
