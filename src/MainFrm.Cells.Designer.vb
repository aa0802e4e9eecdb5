Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_w56_y50 As PictureBox
    Friend WithEvents pb_w09_y23 As PictureBox
    Friend WithEvents pb_w42_y32 As PictureBox
    Friend WithEvents pb_w53_y59 As PictureBox
    Friend WithEvents pb_w54_y60 As PictureBox
    Friend WithEvents pb_w55_y49 As PictureBox
    Friend WithEvents pb_w19_y05 As PictureBox
    Friend WithEvents pb_w36_y46 As PictureBox
    Friend WithEvents pb_w37_y47 As PictureBox
    Friend WithEvents pb_w10_y24 As PictureBox
    Friend WithEvents pb_w41_y31 As PictureBox
    Friend WithEvents pb_w40_y30 As PictureBox
    Friend WithEvents pb_w39_y29 As PictureBox
    Friend WithEvents pb_w38_y48 As PictureBox
    Friend WithEvents txt_info As TextBox
    Friend WithEvents crown As PictureBox
    Friend WithEvents white_home01 As PictureBox
    Friend WithEvents white_home02 As PictureBox
    Friend WithEvents green_home04 As PictureBox
    Friend WithEvents green_home03 As PictureBox
    Friend WithEvents lb_stack1 As ListBox
    Friend WithEvents lb_stack2 As ListBox
    Friend WithEvents move_pawn As PictureBox
    Friend WithEvents lbl_moves As Label
    Friend WithEvents vink As PictureBox
    Friend WithEvents focus_kader As PictureBox
    Friend WithEvents pass As PictureBox
End Class
