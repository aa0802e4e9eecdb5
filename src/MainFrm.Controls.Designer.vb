Partial Class MainFrm
    Inherits System.Windows.Forms.Form

    Friend WithEvents pb_w51_y57 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w00_y62 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w61_y00 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w21_y07 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w34_y44 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w57_y51 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w08_y22 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w43_y33 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w52_y58 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w00_y61 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w62_y00 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w18_y04 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w17_y03 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w16_y02 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w11_y25 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w12_y26 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w13_y27 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w14_y28 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w15_y01 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w20_y06 As System.Windows.Forms.PictureBox

    Friend WithEvents pb_w35_y45 As System.Windows.Forms.PictureBox

End Class
