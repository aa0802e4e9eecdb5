Imports System.ComponentModel

Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFrm))
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.pb_temp = New System.Windows.Forms.PictureBox()
        Me.richting = New System.Windows.Forms.PictureBox()
        Me.vink = New System.Windows.Forms.PictureBox()
        Me.focus_kader = New System.Windows.Forms.PictureBox()
        Me.home_focus_kader = New System.Windows.Forms.PictureBox()
        Me.highlight = New System.Windows.Forms.PictureBox()
        Me.crown = New System.Windows.Forms.PictureBox()
        Me.park = New System.Windows.Forms.PictureBox()
        Me.pb_w18_y04 = New System.Windows.Forms.PictureBox()
        Me.pb_w17_y03 = New System.Windows.Forms.PictureBox()
        Me.pb_w16_y02 = New System.Windows.Forms.PictureBox()
        Me.pb_w15_y01 = New System.Windows.Forms.PictureBox()
        Me.pb_w14_y28 = New System.Windows.Forms.PictureBox()
        Me.pb_w13_y27 = New System.Windows.Forms.PictureBox()
        Me.pb_w12_y26 = New System.Windows.Forms.PictureBox()
        Me.pb_w11_y25 = New System.Windows.Forms.PictureBox()
        Me.pb_w19_y05 = New System.Windows.Forms.PictureBox()
        Me.pb_w42_y32 = New System.Windows.Forms.PictureBox()
        Me.pb_w41_y31 = New System.Windows.Forms.PictureBox()
        Me.pb_w40_y30 = New System.Windows.Forms.PictureBox()
        Me.pb_w39_y29 = New System.Windows.Forms.PictureBox()
        Me.pb_w38_y48 = New System.Windows.Forms.PictureBox()
        Me.pb_w37_y47 = New System.Windows.Forms.PictureBox()
        Me.pb_w10_y24 = New System.Windows.Forms.PictureBox()
        Me.pb_w20_y06 = New System.Windows.Forms.PictureBox()
        Me.pb_w43_y33 = New System.Windows.Forms.PictureBox()
        Me.pb_w58_y52 = New System.Windows.Forms.PictureBox()
        Me.pb_w57_y51 = New System.Windows.Forms.PictureBox()
        Me.pb_w56_y50 = New System.Windows.Forms.PictureBox()
        Me.pb_w55_y49 = New System.Windows.Forms.PictureBox()
        Me.pb_w36_y46 = New System.Windows.Forms.PictureBox()
        Me.pb_w09_y23 = New System.Windows.Forms.PictureBox()
        Me.pb_w21_y07 = New System.Windows.Forms.PictureBox()
        Me.pb_w44_y34 = New System.Windows.Forms.PictureBox()
        Me.pb_w59_y53 = New System.Windows.Forms.PictureBox()
        Me.pb_w00_y62 = New System.Windows.Forms.PictureBox()
        Me.pb_w00_y61 = New System.Windows.Forms.PictureBox()
        Me.pb_w54_y60 = New System.Windows.Forms.PictureBox()
        Me.pb_w35_y45 = New System.Windows.Forms.PictureBox()
        Me.pb_w08_y22 = New System.Windows.Forms.PictureBox()
        Me.pb_w22_y08 = New System.Windows.Forms.PictureBox()
        Me.pb_w45_y35 = New System.Windows.Forms.PictureBox()
        Me.pb_w60_y54 = New System.Windows.Forms.PictureBox()
        Me.pb_w61_y00 = New System.Windows.Forms.PictureBox()
        Me.pb_w62_y00 = New System.Windows.Forms.PictureBox()
        Me.pb_w53_y59 = New System.Windows.Forms.PictureBox()
        Me.pb_w34_y44 = New System.Windows.Forms.PictureBox()
        Me.pb_w07_y21 = New System.Windows.Forms.PictureBox()
        Me.pb_w23_y09 = New System.Windows.Forms.PictureBox()
        Me.pb_w46_y36 = New System.Windows.Forms.PictureBox()
        Me.pb_w49_y55 = New System.Windows.Forms.PictureBox()
        Me.pb_w50_y56 = New System.Windows.Forms.PictureBox()
        Me.pb_w51_y57 = New System.Windows.Forms.PictureBox()
        Me.pb_w52_y58 = New System.Windows.Forms.PictureBox()
        Me.pb_w33_y43 = New System.Windows.Forms.PictureBox()
        Me.pb_w06_y20 = New System.Windows.Forms.PictureBox()
        Me.pb_w24_y10 = New System.Windows.Forms.PictureBox()
        Me.pb_w47_y37 = New System.Windows.Forms.PictureBox()
        Me.pb_w48_y38 = New System.Windows.Forms.PictureBox()
        Me.pb_w29_y39 = New System.Windows.Forms.PictureBox()
        Me.pb_w30_y40 = New System.Windows.Forms.PictureBox()
        Me.pb_w31_y41 = New System.Windows.Forms.PictureBox()
        Me.pb_w32_y42 = New System.Windows.Forms.PictureBox()
        Me.pb_w05_y19 = New System.Windows.Forms.PictureBox()
        Me.pb_w25_y11 = New System.Windows.Forms.PictureBox()
        Me.pb_w26_y12 = New System.Windows.Forms.PictureBox()
        Me.pb_w27_y13 = New System.Windows.Forms.PictureBox()
        Me.pb_w28_y14 = New System.Windows.Forms.PictureBox()
        Me.pb_w01_y15 = New System.Windows.Forms.PictureBox()
        Me.pb_w02_y16 = New System.Windows.Forms.PictureBox()
        Me.pb_w03_y17 = New System.Windows.Forms.PictureBox()
        Me.pb_w04_y18 = New System.Windows.Forms.PictureBox()
        Me.green_home01 = New System.Windows.Forms.PictureBox()
        Me.green_home02 = New System.Windows.Forms.PictureBox()
        Me.green_home03 = New System.Windows.Forms.PictureBox()
        Me.green_home04 = New System.Windows.Forms.PictureBox()
        Me.white_home01 = New System.Windows.Forms.PictureBox()
        Me.white_home02 = New System.Windows.Forms.PictureBox()
        Me.white_home03 = New System.Windows.Forms.PictureBox()
        Me.white_home04 = New System.Windows.Forms.PictureBox()
        Me.lb_stack2 = New System.Windows.Forms.ListBox()
        Me.green_bear = New System.Windows.Forms.PictureBox()
        Me.lb_stack1 = New System.Windows.Forms.ListBox()
        Me.white_bear = New System.Windows.Forms.PictureBox()
        Me.lbl_current_player = New System.Windows.Forms.Label()
        Me.pctCurrPlayer = New System.Windows.Forms.PictureBox()
        Me.pb_new_game = New System.Windows.Forms.PictureBox()
        Me.btn_cast = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl_score = New System.Windows.Forms.Label()
        Me.stick1 = New System.Windows.Forms.PictureBox()
        Me.stick2 = New System.Windows.Forms.PictureBox()
        Me.stick3 = New System.Windows.Forms.PictureBox()
        Me.stick4 = New System.Windows.Forms.PictureBox()
        Me.move_pawn = New System.Windows.Forms.PictureBox()
        Me.lbl_moves = New System.Windows.Forms.Label()
        Me.pass = New System.Windows.Forms.PictureBox()
        Me.enter_pawns = New System.Windows.Forms.PictureBox()
        Me.txt_info = New System.Windows.Forms.TextBox()
        Me.chk_show_paths = New System.Windows.Forms.CheckBox()
        Me.btn_combine = New System.Windows.Forms.Button()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GameRulesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RulesOfTheGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfessorIrvingFinkelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProfessorFinkelsAgonGameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutAgonTheQueensGuardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lbl_status = New System.Windows.Forms.StatusStrip()
        Me.status = New System.Windows.Forms.ToolStripStatusLabel()
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.richting, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.vink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.home_focus_kader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.highlight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.crown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.park, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w18_y04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w17_y03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w16_y02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w15_y01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w14_y28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w13_y27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w12_y26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w11_y25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w19_y05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w42_y32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w41_y31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w40_y30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w39_y29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w38_y48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w37_y47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w10_y24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w20_y06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w43_y33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w58_y52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w57_y51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w56_y50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w55_y49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w36_y46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w09_y23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w21_y07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w44_y34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w59_y53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w00_y62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w00_y61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w54_y60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w35_y45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w08_y22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w22_y08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w45_y35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w60_y54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w61_y00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w62_y00, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w53_y59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w34_y44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w07_y21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w23_y09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w46_y36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w49_y55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w50_y56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w51_y57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w52_y58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w33_y43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w06_y20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w24_y10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w47_y37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w48_y38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w29_y39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w30_y40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w31_y41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w32_y42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w05_y19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w25_y11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w26_y12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w27_y13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w28_y14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w01_y15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w02_y16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w03_y17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_w04_y18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_home01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_home02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_home03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_home04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.white_home01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.white_home02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.white_home03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.white_home04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.green_bear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.white_bear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pctCurrPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_cast, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.move_pawn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.enter_pawns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.lbl_status.SuspendLayout()
        Me.SuspendLayout()
        '
        'pb_temp
        '
        Me.pb_temp.BackColor = System.Drawing.Color.Transparent
        Me.pb_temp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_temp.Visible = False
        Me.pb_temp.Location = New System.Drawing.Point(0, 0)
        Me.pb_temp.Name = "pb_temp"
        Me.pb_temp.Size = New System.Drawing.Size(56, 56)
        Me.pb_temp.TabIndex = 1
        Me.pb_temp.TabStop = False
        '
        'richting
        '
        Me.richting.BackColor = System.Drawing.Color.Transparent
        Me.richting.Visible = False
        Me.richting.Location = New System.Drawing.Point(97, 44)
        Me.richting.Name = "richting"
        Me.richting.Size = New System.Drawing.Size(56, 56)
        Me.richting.TabIndex = 2
        Me.richting.TabStop = False
        '
        'vink
        '
        Me.vink.Visible = False
        Me.vink.Image = CType(resources.GetObject("vink.Image"), System.Drawing.Image)
        Me.vink.Location = New System.Drawing.Point(0, 0)
        Me.vink.Name = "vink"
        Me.vink.Size = New System.Drawing.Size(20, 20)
        Me.vink.TabIndex = 3
        Me.vink.TabStop = False
        Me.ToolTip.SetToolTip(Me.vink, "Selected piece")
        '
        'focus_kader
        '
        Me.focus_kader.BackColor = System.Drawing.Color.Transparent
        Me.focus_kader.Enabled = False
        Me.focus_kader.Visible = False
        Me.focus_kader.Image = CType(resources.GetObject("focus_kader.Image"), System.Drawing.Image)
        Me.focus_kader.Location = New System.Drawing.Point(0, 0)
        Me.focus_kader.Name = "focus_kader"
        Me.focus_kader.Size = New System.Drawing.Size(56, 56)
        Me.focus_kader.TabIndex = 4
        Me.focus_kader.TabStop = False
        '
        'home_focus_kader
        '
        Me.home_focus_kader.BackColor = System.Drawing.Color.Transparent
        Me.home_focus_kader.Enabled = False
        Me.home_focus_kader.Visible = False
        Me.home_focus_kader.Image = CType(resources.GetObject("home_focus_kader.Image"), System.Drawing.Image)
        Me.home_focus_kader.Location = New System.Drawing.Point(0, 0)
        Me.home_focus_kader.Name = "home_focus_kader"
        Me.home_focus_kader.Size = New System.Drawing.Size(56, 56)
        Me.home_focus_kader.TabIndex = 5
        Me.home_focus_kader.TabStop = False
        '
        'highlight
        '
        Me.highlight.BackColor = System.Drawing.Color.Transparent
        Me.highlight.Visible = False
        Me.highlight.Image = CType(resources.GetObject("highlight.Image"), System.Drawing.Image)
        Me.highlight.Location = New System.Drawing.Point(0, 0)
        Me.highlight.Name = "highlight"
        Me.highlight.Size = New System.Drawing.Size(56, 56)
        Me.highlight.TabIndex = 6
        Me.highlight.TabStop = False
        '
        'crown
        '
        Me.crown.Visible = False
        Me.crown.Image = CType(resources.GetObject("crown.Image"), System.Drawing.Image)
        Me.crown.Location = New System.Drawing.Point(352, 299)
        Me.crown.Name = "crown"
        Me.crown.Size = New System.Drawing.Size(56, 56)
        Me.crown.TabIndex = 7
        Me.crown.TabStop = False
        Me.ToolTip.SetToolTip(Me.crown, "Winner")
        '
        'park
        '
        Me.park.BackColor = System.Drawing.Color.Transparent
        Me.park.Location = New System.Drawing.Point(20, 51)
        Me.park.Name = "park"
        Me.park.Size = New System.Drawing.Size(56, 56)
        Me.park.TabIndex = 8
        Me.park.TabStop = False
        '
        'pb_w18_y04
        '
        Me.pb_w18_y04.BackColor = System.Drawing.Color.Transparent
        Me.pb_w18_y04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w18_y04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w18_y04.Location = New System.Drawing.Point(104, 51)
        Me.pb_w18_y04.Name = "pb_w18_y04"
        Me.pb_w18_y04.Size = New System.Drawing.Size(56, 56)
        Me.pb_w18_y04.TabIndex = 9
        Me.pb_w18_y04.TabStop = False
        '
        'pb_w17_y03
        '
        Me.pb_w17_y03.BackColor = System.Drawing.Color.Transparent
        Me.pb_w17_y03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w17_y03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w17_y03.Location = New System.Drawing.Point(175, 51)
        Me.pb_w17_y03.Name = "pb_w17_y03"
        Me.pb_w17_y03.Size = New System.Drawing.Size(56, 56)
        Me.pb_w17_y03.TabIndex = 10
        Me.pb_w17_y03.TabStop = False
        '
        'pb_w16_y02
        '
        Me.pb_w16_y02.BackColor = System.Drawing.Color.Transparent
        Me.pb_w16_y02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w16_y02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w16_y02.Location = New System.Drawing.Point(246, 51)
        Me.pb_w16_y02.Name = "pb_w16_y02"
        Me.pb_w16_y02.Size = New System.Drawing.Size(56, 56)
        Me.pb_w16_y02.TabIndex = 11
        Me.pb_w16_y02.TabStop = False
        '
        'pb_w15_y01
        '
        Me.pb_w15_y01.BackColor = System.Drawing.Color.Transparent
        Me.pb_w15_y01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w15_y01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w15_y01.Location = New System.Drawing.Point(317, 51)
        Me.pb_w15_y01.Name = "pb_w15_y01"
        Me.pb_w15_y01.Size = New System.Drawing.Size(56, 56)
        Me.pb_w15_y01.TabIndex = 12
        Me.pb_w15_y01.TabStop = False
        '
        'pb_w14_y28
        '
        Me.pb_w14_y28.BackColor = System.Drawing.Color.Transparent
        Me.pb_w14_y28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w14_y28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w14_y28.Location = New System.Drawing.Point(388, 51)
        Me.pb_w14_y28.Name = "pb_w14_y28"
        Me.pb_w14_y28.Size = New System.Drawing.Size(56, 56)
        Me.pb_w14_y28.TabIndex = 13
        Me.pb_w14_y28.TabStop = False
        '
        'pb_w13_y27
        '
        Me.pb_w13_y27.BackColor = System.Drawing.Color.Transparent
        Me.pb_w13_y27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w13_y27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w13_y27.Location = New System.Drawing.Point(459, 51)
        Me.pb_w13_y27.Name = "pb_w13_y27"
        Me.pb_w13_y27.Size = New System.Drawing.Size(56, 56)
        Me.pb_w13_y27.TabIndex = 14
        Me.pb_w13_y27.TabStop = False
        '
        'pb_w12_y26
        '
        Me.pb_w12_y26.BackColor = System.Drawing.Color.Transparent
        Me.pb_w12_y26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w12_y26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w12_y26.Location = New System.Drawing.Point(530, 51)
        Me.pb_w12_y26.Name = "pb_w12_y26"
        Me.pb_w12_y26.Size = New System.Drawing.Size(56, 56)
        Me.pb_w12_y26.TabIndex = 15
        Me.pb_w12_y26.TabStop = False
        '
        'pb_w11_y25
        '
        Me.pb_w11_y25.BackColor = System.Drawing.Color.Transparent
        Me.pb_w11_y25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w11_y25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w11_y25.Location = New System.Drawing.Point(601, 51)
        Me.pb_w11_y25.Name = "pb_w11_y25"
        Me.pb_w11_y25.Size = New System.Drawing.Size(56, 56)
        Me.pb_w11_y25.TabIndex = 16
        Me.pb_w11_y25.TabStop = False
        '
        'pb_w19_y05
        '
        Me.pb_w19_y05.BackColor = System.Drawing.Color.Transparent
        Me.pb_w19_y05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w19_y05.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w19_y05.Location = New System.Drawing.Point(104, 122)
        Me.pb_w19_y05.Name = "pb_w19_y05"
        Me.pb_w19_y05.Size = New System.Drawing.Size(56, 56)
        Me.pb_w19_y05.TabIndex = 17
        Me.pb_w19_y05.TabStop = False
        '
        'pb_w42_y32
        '
        Me.pb_w42_y32.BackColor = System.Drawing.Color.Transparent
        Me.pb_w42_y32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w42_y32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w42_y32.Location = New System.Drawing.Point(175, 122)
        Me.pb_w42_y32.Name = "pb_w42_y32"
        Me.pb_w42_y32.Size = New System.Drawing.Size(56, 56)
        Me.pb_w42_y32.TabIndex = 18
        Me.pb_w42_y32.TabStop = False
        '
        'pb_w41_y31
        '
        Me.pb_w41_y31.BackColor = System.Drawing.Color.Transparent
        Me.pb_w41_y31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w41_y31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w41_y31.Location = New System.Drawing.Point(246, 122)
        Me.pb_w41_y31.Name = "pb_w41_y31"
        Me.pb_w41_y31.Size = New System.Drawing.Size(56, 56)
        Me.pb_w41_y31.TabIndex = 19
        Me.pb_w41_y31.TabStop = False
        '
        'pb_w40_y30
        '
        Me.pb_w40_y30.BackColor = System.Drawing.Color.Transparent
        Me.pb_w40_y30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w40_y30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w40_y30.Location = New System.Drawing.Point(317, 122)
        Me.pb_w40_y30.Name = "pb_w40_y30"
        Me.pb_w40_y30.Size = New System.Drawing.Size(56, 56)
        Me.pb_w40_y30.TabIndex = 20
        Me.pb_w40_y30.TabStop = False
        '
        'pb_w39_y29
        '
        Me.pb_w39_y29.BackColor = System.Drawing.Color.Transparent
        Me.pb_w39_y29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w39_y29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w39_y29.Location = New System.Drawing.Point(388, 122)
        Me.pb_w39_y29.Name = "pb_w39_y29"
        Me.pb_w39_y29.Size = New System.Drawing.Size(56, 56)
        Me.pb_w39_y29.TabIndex = 21
        Me.pb_w39_y29.TabStop = False
        '
        'pb_w38_y48
        '
        Me.pb_w38_y48.BackColor = System.Drawing.Color.Transparent
        Me.pb_w38_y48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w38_y48.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w38_y48.Location = New System.Drawing.Point(459, 122)
        Me.pb_w38_y48.Name = "pb_w38_y48"
        Me.pb_w38_y48.Size = New System.Drawing.Size(56, 56)
        Me.pb_w38_y48.TabIndex = 22
        Me.pb_w38_y48.TabStop = False
        '
        'pb_w37_y47
        '
        Me.pb_w37_y47.BackColor = System.Drawing.Color.Transparent
        Me.pb_w37_y47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w37_y47.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w37_y47.Location = New System.Drawing.Point(530, 122)
        Me.pb_w37_y47.Name = "pb_w37_y47"
        Me.pb_w37_y47.Size = New System.Drawing.Size(56, 56)
        Me.pb_w37_y47.TabIndex = 23
        Me.pb_w37_y47.TabStop = False
        '
        'pb_w10_y24
        '
        Me.pb_w10_y24.BackColor = System.Drawing.Color.Transparent
        Me.pb_w10_y24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w10_y24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w10_y24.Location = New System.Drawing.Point(601, 122)
        Me.pb_w10_y24.Name = "pb_w10_y24"
        Me.pb_w10_y24.Size = New System.Drawing.Size(56, 56)
        Me.pb_w10_y24.TabIndex = 24
        Me.pb_w10_y24.TabStop = False
        '
        'pb_w20_y06
        '
        Me.pb_w20_y06.BackColor = System.Drawing.Color.Transparent
        Me.pb_w20_y06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w20_y06.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w20_y06.Location = New System.Drawing.Point(104, 193)
        Me.pb_w20_y06.Name = "pb_w20_y06"
        Me.pb_w20_y06.Size = New System.Drawing.Size(56, 56)
        Me.pb_w20_y06.TabIndex = 25
        Me.pb_w20_y06.TabStop = False
        '
        'pb_w43_y33
        '
        Me.pb_w43_y33.BackColor = System.Drawing.Color.Transparent
        Me.pb_w43_y33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w43_y33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w43_y33.Location = New System.Drawing.Point(175, 193)
        Me.pb_w43_y33.Name = "pb_w43_y33"
        Me.pb_w43_y33.Size = New System.Drawing.Size(56, 56)
        Me.pb_w43_y33.TabIndex = 26
        Me.pb_w43_y33.TabStop = False
        '
        'pb_w58_y52
        '
        Me.pb_w58_y52.BackColor = System.Drawing.Color.Transparent
        Me.pb_w58_y52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w58_y52.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w58_y52.Location = New System.Drawing.Point(246, 193)
        Me.pb_w58_y52.Name = "pb_w58_y52"
        Me.pb_w58_y52.Size = New System.Drawing.Size(56, 56)
        Me.pb_w58_y52.TabIndex = 27
        Me.pb_w58_y52.TabStop = False
        '
        'pb_w57_y51
        '
        Me.pb_w57_y51.BackColor = System.Drawing.Color.Transparent
        Me.pb_w57_y51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w57_y51.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w57_y51.Location = New System.Drawing.Point(317, 193)
        Me.pb_w57_y51.Name = "pb_w57_y51"
        Me.pb_w57_y51.Size = New System.Drawing.Size(56, 56)
        Me.pb_w57_y51.TabIndex = 28
        Me.pb_w57_y51.TabStop = False
        '
        'pb_w56_y50
        '
        Me.pb_w56_y50.BackColor = System.Drawing.Color.Transparent
        Me.pb_w56_y50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w56_y50.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w56_y50.Location = New System.Drawing.Point(388, 193)
        Me.pb_w56_y50.Name = "pb_w56_y50"
        Me.pb_w56_y50.Size = New System.Drawing.Size(56, 56)
        Me.pb_w56_y50.TabIndex = 29
        Me.pb_w56_y50.TabStop = False
        '
        'pb_w55_y49
        '
        Me.pb_w55_y49.BackColor = System.Drawing.Color.Transparent
        Me.pb_w55_y49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w55_y49.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w55_y49.Location = New System.Drawing.Point(459, 193)
        Me.pb_w55_y49.Name = "pb_w55_y49"
        Me.pb_w55_y49.Size = New System.Drawing.Size(56, 56)
        Me.pb_w55_y49.TabIndex = 30
        Me.pb_w55_y49.TabStop = False
        '
        'pb_w36_y46
        '
        Me.pb_w36_y46.BackColor = System.Drawing.Color.Transparent
        Me.pb_w36_y46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w36_y46.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w36_y46.Location = New System.Drawing.Point(530, 193)
        Me.pb_w36_y46.Name = "pb_w36_y46"
        Me.pb_w36_y46.Size = New System.Drawing.Size(56, 56)
        Me.pb_w36_y46.TabIndex = 31
        Me.pb_w36_y46.TabStop = False
        '
        'pb_w09_y23
        '
        Me.pb_w09_y23.BackColor = System.Drawing.Color.Transparent
        Me.pb_w09_y23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w09_y23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w09_y23.Location = New System.Drawing.Point(601, 193)
        Me.pb_w09_y23.Name = "pb_w09_y23"
        Me.pb_w09_y23.Size = New System.Drawing.Size(56, 56)
        Me.pb_w09_y23.TabIndex = 32
        Me.pb_w09_y23.TabStop = False
        '
        'pb_w21_y07
        '
        Me.pb_w21_y07.BackColor = System.Drawing.Color.Transparent
        Me.pb_w21_y07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w21_y07.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w21_y07.Location = New System.Drawing.Point(104, 264)
        Me.pb_w21_y07.Name = "pb_w21_y07"
        Me.pb_w21_y07.Size = New System.Drawing.Size(56, 56)
        Me.pb_w21_y07.TabIndex = 33
        Me.pb_w21_y07.TabStop = False
        '
        'pb_w44_y34
        '
        Me.pb_w44_y34.BackColor = System.Drawing.Color.Transparent
        Me.pb_w44_y34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w44_y34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w44_y34.Location = New System.Drawing.Point(175, 264)
        Me.pb_w44_y34.Name = "pb_w44_y34"
        Me.pb_w44_y34.Size = New System.Drawing.Size(56, 56)
        Me.pb_w44_y34.TabIndex = 34
        Me.pb_w44_y34.TabStop = False
        '
        'pb_w59_y53
        '
        Me.pb_w59_y53.BackColor = System.Drawing.Color.Transparent
        Me.pb_w59_y53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w59_y53.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w59_y53.Location = New System.Drawing.Point(246, 264)
        Me.pb_w59_y53.Name = "pb_w59_y53"
        Me.pb_w59_y53.Size = New System.Drawing.Size(56, 56)
        Me.pb_w59_y53.TabIndex = 35
        Me.pb_w59_y53.TabStop = False
        '
        'pb_w00_y62
        '
        Me.pb_w00_y62.BackColor = System.Drawing.Color.Transparent
        Me.pb_w00_y62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w00_y62.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w00_y62.Location = New System.Drawing.Point(317, 264)
        Me.pb_w00_y62.Name = "pb_w00_y62"
        Me.pb_w00_y62.Size = New System.Drawing.Size(56, 56)
        Me.pb_w00_y62.TabIndex = 36
        Me.pb_w00_y62.TabStop = False
        '
        'pb_w00_y61
        '
        Me.pb_w00_y61.BackColor = System.Drawing.Color.Transparent
        Me.pb_w00_y61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w00_y61.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w00_y61.Location = New System.Drawing.Point(388, 264)
        Me.pb_w00_y61.Name = "pb_w00_y61"
        Me.pb_w00_y61.Size = New System.Drawing.Size(56, 56)
        Me.pb_w00_y61.TabIndex = 37
        Me.pb_w00_y61.TabStop = False
        '
        'pb_w54_y60
        '
        Me.pb_w54_y60.BackColor = System.Drawing.Color.Transparent
        Me.pb_w54_y60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w54_y60.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w54_y60.Location = New System.Drawing.Point(459, 264)
        Me.pb_w54_y60.Name = "pb_w54_y60"
        Me.pb_w54_y60.Size = New System.Drawing.Size(56, 56)
        Me.pb_w54_y60.TabIndex = 38
        Me.pb_w54_y60.TabStop = False
        '
        'pb_w35_y45
        '
        Me.pb_w35_y45.BackColor = System.Drawing.Color.Transparent
        Me.pb_w35_y45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w35_y45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w35_y45.Location = New System.Drawing.Point(530, 264)
        Me.pb_w35_y45.Name = "pb_w35_y45"
        Me.pb_w35_y45.Size = New System.Drawing.Size(56, 56)
        Me.pb_w35_y45.TabIndex = 39
        Me.pb_w35_y45.TabStop = False
        '
        'pb_w08_y22
        '
        Me.pb_w08_y22.BackColor = System.Drawing.Color.Transparent
        Me.pb_w08_y22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w08_y22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w08_y22.Location = New System.Drawing.Point(601, 264)
        Me.pb_w08_y22.Name = "pb_w08_y22"
        Me.pb_w08_y22.Size = New System.Drawing.Size(56, 56)
        Me.pb_w08_y22.TabIndex = 40
        Me.pb_w08_y22.TabStop = False
        '
        'pb_w22_y08
        '
        Me.pb_w22_y08.BackColor = System.Drawing.Color.Transparent
        Me.pb_w22_y08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w22_y08.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w22_y08.Location = New System.Drawing.Point(104, 335)
        Me.pb_w22_y08.Name = "pb_w22_y08"
        Me.pb_w22_y08.Size = New System.Drawing.Size(56, 56)
        Me.pb_w22_y08.TabIndex = 41
        Me.pb_w22_y08.TabStop = False
        '
        'pb_w45_y35
        '
        Me.pb_w45_y35.BackColor = System.Drawing.Color.Transparent
        Me.pb_w45_y35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w45_y35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w45_y35.Location = New System.Drawing.Point(175, 335)
        Me.pb_w45_y35.Name = "pb_w45_y35"
        Me.pb_w45_y35.Size = New System.Drawing.Size(56, 56)
        Me.pb_w45_y35.TabIndex = 42
        Me.pb_w45_y35.TabStop = False
        '
        'pb_w60_y54
        '
        Me.pb_w60_y54.BackColor = System.Drawing.Color.Transparent
        Me.pb_w60_y54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w60_y54.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w60_y54.Location = New System.Drawing.Point(246, 335)
        Me.pb_w60_y54.Name = "pb_w60_y54"
        Me.pb_w60_y54.Size = New System.Drawing.Size(56, 56)
        Me.pb_w60_y54.TabIndex = 43
        Me.pb_w60_y54.TabStop = False
        '
        'pb_w61_y00
        '
        Me.pb_w61_y00.BackColor = System.Drawing.Color.Transparent
        Me.pb_w61_y00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w61_y00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w61_y00.Location = New System.Drawing.Point(317, 335)
        Me.pb_w61_y00.Name = "pb_w61_y00"
        Me.pb_w61_y00.Size = New System.Drawing.Size(56, 56)
        Me.pb_w61_y00.TabIndex = 44
        Me.pb_w61_y00.TabStop = False
        '
        'pb_w62_y00
        '
        Me.pb_w62_y00.BackColor = System.Drawing.Color.Transparent
        Me.pb_w62_y00.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w62_y00.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w62_y00.Location = New System.Drawing.Point(388, 335)
        Me.pb_w62_y00.Name = "pb_w62_y00"
        Me.pb_w62_y00.Size = New System.Drawing.Size(56, 56)
        Me.pb_w62_y00.TabIndex = 45
        Me.pb_w62_y00.TabStop = False
        '
        'pb_w53_y59
        '
        Me.pb_w53_y59.BackColor = System.Drawing.Color.Transparent
        Me.pb_w53_y59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w53_y59.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w53_y59.Location = New System.Drawing.Point(459, 335)
        Me.pb_w53_y59.Name = "pb_w53_y59"
        Me.pb_w53_y59.Size = New System.Drawing.Size(56, 56)
        Me.pb_w53_y59.TabIndex = 46
        Me.pb_w53_y59.TabStop = False
        '
        'pb_w34_y44
        '
        Me.pb_w34_y44.BackColor = System.Drawing.Color.Transparent
        Me.pb_w34_y44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w34_y44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w34_y44.Location = New System.Drawing.Point(530, 335)
        Me.pb_w34_y44.Name = "pb_w34_y44"
        Me.pb_w34_y44.Size = New System.Drawing.Size(56, 56)
        Me.pb_w34_y44.TabIndex = 47
        Me.pb_w34_y44.TabStop = False
        '
        'pb_w07_y21
        '
        Me.pb_w07_y21.BackColor = System.Drawing.Color.Transparent
        Me.pb_w07_y21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w07_y21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w07_y21.Location = New System.Drawing.Point(601, 335)
        Me.pb_w07_y21.Name = "pb_w07_y21"
        Me.pb_w07_y21.Size = New System.Drawing.Size(56, 56)
        Me.pb_w07_y21.TabIndex = 48
        Me.pb_w07_y21.TabStop = False
        '
        'pb_w23_y09
        '
        Me.pb_w23_y09.BackColor = System.Drawing.Color.Transparent
        Me.pb_w23_y09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w23_y09.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w23_y09.Location = New System.Drawing.Point(104, 406)
        Me.pb_w23_y09.Name = "pb_w23_y09"
        Me.pb_w23_y09.Size = New System.Drawing.Size(56, 56)
        Me.pb_w23_y09.TabIndex = 49
        Me.pb_w23_y09.TabStop = False
        '
        'pb_w46_y36
        '
        Me.pb_w46_y36.BackColor = System.Drawing.Color.Transparent
        Me.pb_w46_y36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w46_y36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w46_y36.Location = New System.Drawing.Point(175, 406)
        Me.pb_w46_y36.Name = "pb_w46_y36"
        Me.pb_w46_y36.Size = New System.Drawing.Size(56, 56)
        Me.pb_w46_y36.TabIndex = 50
        Me.pb_w46_y36.TabStop = False
        '
        'pb_w49_y55
        '
        Me.pb_w49_y55.BackColor = System.Drawing.Color.Transparent
        Me.pb_w49_y55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w49_y55.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w49_y55.Location = New System.Drawing.Point(246, 406)
        Me.pb_w49_y55.Name = "pb_w49_y55"
        Me.pb_w49_y55.Size = New System.Drawing.Size(56, 56)
        Me.pb_w49_y55.TabIndex = 51
        Me.pb_w49_y55.TabStop = False
        '
        'pb_w50_y56
        '
        Me.pb_w50_y56.BackColor = System.Drawing.Color.Transparent
        Me.pb_w50_y56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w50_y56.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w50_y56.Location = New System.Drawing.Point(317, 406)
        Me.pb_w50_y56.Name = "pb_w50_y56"
        Me.pb_w50_y56.Size = New System.Drawing.Size(56, 56)
        Me.pb_w50_y56.TabIndex = 52
        Me.pb_w50_y56.TabStop = False
        '
        'pb_w51_y57
        '
        Me.pb_w51_y57.BackColor = System.Drawing.Color.Transparent
        Me.pb_w51_y57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w51_y57.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w51_y57.Location = New System.Drawing.Point(388, 406)
        Me.pb_w51_y57.Name = "pb_w51_y57"
        Me.pb_w51_y57.Size = New System.Drawing.Size(56, 56)
        Me.pb_w51_y57.TabIndex = 53
        Me.pb_w51_y57.TabStop = False
        '
        'pb_w52_y58
        '
        Me.pb_w52_y58.BackColor = System.Drawing.Color.Transparent
        Me.pb_w52_y58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w52_y58.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w52_y58.Location = New System.Drawing.Point(459, 406)
        Me.pb_w52_y58.Name = "pb_w52_y58"
        Me.pb_w52_y58.Size = New System.Drawing.Size(56, 56)
        Me.pb_w52_y58.TabIndex = 54
        Me.pb_w52_y58.TabStop = False
        '
        'pb_w33_y43
        '
        Me.pb_w33_y43.BackColor = System.Drawing.Color.Transparent
        Me.pb_w33_y43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w33_y43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w33_y43.Location = New System.Drawing.Point(530, 406)
        Me.pb_w33_y43.Name = "pb_w33_y43"
        Me.pb_w33_y43.Size = New System.Drawing.Size(56, 56)
        Me.pb_w33_y43.TabIndex = 55
        Me.pb_w33_y43.TabStop = False
        '
        'pb_w06_y20
        '
        Me.pb_w06_y20.BackColor = System.Drawing.Color.Transparent
        Me.pb_w06_y20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w06_y20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w06_y20.Location = New System.Drawing.Point(601, 406)
        Me.pb_w06_y20.Name = "pb_w06_y20"
        Me.pb_w06_y20.Size = New System.Drawing.Size(56, 56)
        Me.pb_w06_y20.TabIndex = 56
        Me.pb_w06_y20.TabStop = False
        '
        'pb_w24_y10
        '
        Me.pb_w24_y10.BackColor = System.Drawing.Color.Transparent
        Me.pb_w24_y10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w24_y10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w24_y10.Location = New System.Drawing.Point(104, 477)
        Me.pb_w24_y10.Name = "pb_w24_y10"
        Me.pb_w24_y10.Size = New System.Drawing.Size(56, 56)
        Me.pb_w24_y10.TabIndex = 57
        Me.pb_w24_y10.TabStop = False
        '
        'pb_w47_y37
        '
        Me.pb_w47_y37.BackColor = System.Drawing.Color.Transparent
        Me.pb_w47_y37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w47_y37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w47_y37.Location = New System.Drawing.Point(175, 477)
        Me.pb_w47_y37.Name = "pb_w47_y37"
        Me.pb_w47_y37.Size = New System.Drawing.Size(56, 56)
        Me.pb_w47_y37.TabIndex = 58
        Me.pb_w47_y37.TabStop = False
        '
        'pb_w48_y38
        '
        Me.pb_w48_y38.BackColor = System.Drawing.Color.Transparent
        Me.pb_w48_y38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w48_y38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w48_y38.Location = New System.Drawing.Point(246, 477)
        Me.pb_w48_y38.Name = "pb_w48_y38"
        Me.pb_w48_y38.Size = New System.Drawing.Size(56, 56)
        Me.pb_w48_y38.TabIndex = 59
        Me.pb_w48_y38.TabStop = False
        '
        'pb_w29_y39
        '
        Me.pb_w29_y39.BackColor = System.Drawing.Color.Transparent
        Me.pb_w29_y39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w29_y39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w29_y39.Location = New System.Drawing.Point(317, 477)
        Me.pb_w29_y39.Name = "pb_w29_y39"
        Me.pb_w29_y39.Size = New System.Drawing.Size(56, 56)
        Me.pb_w29_y39.TabIndex = 60
        Me.pb_w29_y39.TabStop = False
        '
        'pb_w30_y40
        '
        Me.pb_w30_y40.BackColor = System.Drawing.Color.Transparent
        Me.pb_w30_y40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w30_y40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w30_y40.Location = New System.Drawing.Point(388, 477)
        Me.pb_w30_y40.Name = "pb_w30_y40"
        Me.pb_w30_y40.Size = New System.Drawing.Size(56, 56)
        Me.pb_w30_y40.TabIndex = 61
        Me.pb_w30_y40.TabStop = False
        '
        'pb_w31_y41
        '
        Me.pb_w31_y41.BackColor = System.Drawing.Color.Transparent
        Me.pb_w31_y41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w31_y41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w31_y41.Location = New System.Drawing.Point(459, 477)
        Me.pb_w31_y41.Name = "pb_w31_y41"
        Me.pb_w31_y41.Size = New System.Drawing.Size(56, 56)
        Me.pb_w31_y41.TabIndex = 62
        Me.pb_w31_y41.TabStop = False
        '
        'pb_w32_y42
        '
        Me.pb_w32_y42.BackColor = System.Drawing.Color.Transparent
        Me.pb_w32_y42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w32_y42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w32_y42.Location = New System.Drawing.Point(530, 477)
        Me.pb_w32_y42.Name = "pb_w32_y42"
        Me.pb_w32_y42.Size = New System.Drawing.Size(56, 56)
        Me.pb_w32_y42.TabIndex = 63
        Me.pb_w32_y42.TabStop = False
        '
        'pb_w05_y19
        '
        Me.pb_w05_y19.BackColor = System.Drawing.Color.Transparent
        Me.pb_w05_y19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w05_y19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w05_y19.Location = New System.Drawing.Point(601, 477)
        Me.pb_w05_y19.Name = "pb_w05_y19"
        Me.pb_w05_y19.Size = New System.Drawing.Size(56, 56)
        Me.pb_w05_y19.TabIndex = 64
        Me.pb_w05_y19.TabStop = False
        '
        'pb_w25_y11
        '
        Me.pb_w25_y11.BackColor = System.Drawing.Color.Transparent
        Me.pb_w25_y11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w25_y11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w25_y11.Location = New System.Drawing.Point(104, 548)
        Me.pb_w25_y11.Name = "pb_w25_y11"
        Me.pb_w25_y11.Size = New System.Drawing.Size(56, 56)
        Me.pb_w25_y11.TabIndex = 65
        Me.pb_w25_y11.TabStop = False
        '
        'pb_w26_y12
        '
        Me.pb_w26_y12.BackColor = System.Drawing.Color.Transparent
        Me.pb_w26_y12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w26_y12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w26_y12.Location = New System.Drawing.Point(175, 548)
        Me.pb_w26_y12.Name = "pb_w26_y12"
        Me.pb_w26_y12.Size = New System.Drawing.Size(56, 56)
        Me.pb_w26_y12.TabIndex = 66
        Me.pb_w26_y12.TabStop = False
        '
        'pb_w27_y13
        '
        Me.pb_w27_y13.BackColor = System.Drawing.Color.Transparent
        Me.pb_w27_y13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w27_y13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w27_y13.Location = New System.Drawing.Point(246, 548)
        Me.pb_w27_y13.Name = "pb_w27_y13"
        Me.pb_w27_y13.Size = New System.Drawing.Size(56, 56)
        Me.pb_w27_y13.TabIndex = 67
        Me.pb_w27_y13.TabStop = False
        '
        'pb_w28_y14
        '
        Me.pb_w28_y14.BackColor = System.Drawing.Color.Transparent
        Me.pb_w28_y14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w28_y14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w28_y14.Location = New System.Drawing.Point(317, 548)
        Me.pb_w28_y14.Name = "pb_w28_y14"
        Me.pb_w28_y14.Size = New System.Drawing.Size(56, 56)
        Me.pb_w28_y14.TabIndex = 68
        Me.pb_w28_y14.TabStop = False
        '
        'pb_w01_y15
        '
        Me.pb_w01_y15.BackColor = System.Drawing.Color.Transparent
        Me.pb_w01_y15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w01_y15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w01_y15.Location = New System.Drawing.Point(388, 548)
        Me.pb_w01_y15.Name = "pb_w01_y15"
        Me.pb_w01_y15.Size = New System.Drawing.Size(56, 56)
        Me.pb_w01_y15.TabIndex = 69
        Me.pb_w01_y15.TabStop = False
        '
        'pb_w02_y16
        '
        Me.pb_w02_y16.BackColor = System.Drawing.Color.Transparent
        Me.pb_w02_y16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w02_y16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w02_y16.Location = New System.Drawing.Point(459, 548)
        Me.pb_w02_y16.Name = "pb_w02_y16"
        Me.pb_w02_y16.Size = New System.Drawing.Size(56, 56)
        Me.pb_w02_y16.TabIndex = 70
        Me.pb_w02_y16.TabStop = False
        '
        'pb_w03_y17
        '
        Me.pb_w03_y17.BackColor = System.Drawing.Color.Transparent
        Me.pb_w03_y17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w03_y17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w03_y17.Location = New System.Drawing.Point(530, 548)
        Me.pb_w03_y17.Name = "pb_w03_y17"
        Me.pb_w03_y17.Size = New System.Drawing.Size(56, 56)
        Me.pb_w03_y17.TabIndex = 71
        Me.pb_w03_y17.TabStop = False
        '
        'pb_w04_y18
        '
        Me.pb_w04_y18.BackColor = System.Drawing.Color.Transparent
        Me.pb_w04_y18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pb_w04_y18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb_w04_y18.Location = New System.Drawing.Point(601, 548)
        Me.pb_w04_y18.Name = "pb_w04_y18"
        Me.pb_w04_y18.Size = New System.Drawing.Size(56, 56)
        Me.pb_w04_y18.TabIndex = 72
        Me.pb_w04_y18.TabStop = False
        '
        'green_home01
        '
        Me.green_home01.BackColor = System.Drawing.Color.Transparent
        Me.green_home01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.green_home01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.green_home01.Location = New System.Drawing.Point(685, 51)
        Me.green_home01.Name = "green_home01"
        Me.green_home01.Size = New System.Drawing.Size(56, 56)
        Me.green_home01.TabIndex = 73
        Me.green_home01.TabStop = False
        '
        'green_home02
        '
        Me.green_home02.BackColor = System.Drawing.Color.Transparent
        Me.green_home02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.green_home02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.green_home02.Location = New System.Drawing.Point(745, 51)
        Me.green_home02.Name = "green_home02"
        Me.green_home02.Size = New System.Drawing.Size(56, 56)
        Me.green_home02.TabIndex = 74
        Me.green_home02.TabStop = False
        '
        'green_home03
        '
        Me.green_home03.BackColor = System.Drawing.Color.Transparent
        Me.green_home03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.green_home03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.green_home03.Location = New System.Drawing.Point(805, 51)
        Me.green_home03.Name = "green_home03"
        Me.green_home03.Size = New System.Drawing.Size(56, 56)
        Me.green_home03.TabIndex = 75
        Me.green_home03.TabStop = False
        '
        'green_home04
        '
        Me.green_home04.BackColor = System.Drawing.Color.Transparent
        Me.green_home04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.green_home04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.green_home04.Location = New System.Drawing.Point(865, 51)
        Me.green_home04.Name = "green_home04"
        Me.green_home04.Size = New System.Drawing.Size(56, 56)
        Me.green_home04.TabIndex = 76
        Me.green_home04.TabStop = False
        '
        'white_home01
        '
        Me.white_home01.BackColor = System.Drawing.Color.Transparent
        Me.white_home01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.white_home01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.white_home01.Location = New System.Drawing.Point(685, 548)
        Me.white_home01.Name = "white_home01"
        Me.white_home01.Size = New System.Drawing.Size(56, 56)
        Me.white_home01.TabIndex = 77
        Me.white_home01.TabStop = False
        '
        'white_home02
        '
        Me.white_home02.BackColor = System.Drawing.Color.Transparent
        Me.white_home02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.white_home02.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.white_home02.Location = New System.Drawing.Point(745, 548)
        Me.white_home02.Name = "white_home02"
        Me.white_home02.Size = New System.Drawing.Size(56, 56)
        Me.white_home02.TabIndex = 78
        Me.white_home02.TabStop = False
        '
        'white_home03
        '
        Me.white_home03.BackColor = System.Drawing.Color.Transparent
        Me.white_home03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.white_home03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.white_home03.Location = New System.Drawing.Point(805, 548)
        Me.white_home03.Name = "white_home03"
        Me.white_home03.Size = New System.Drawing.Size(56, 56)
        Me.white_home03.TabIndex = 79
        Me.white_home03.TabStop = False
        '
        'white_home04
        '
        Me.white_home04.BackColor = System.Drawing.Color.Transparent
        Me.white_home04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.white_home04.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.white_home04.Location = New System.Drawing.Point(865, 548)
        Me.white_home04.Name = "white_home04"
        Me.white_home04.Size = New System.Drawing.Size(56, 56)
        Me.white_home04.TabIndex = 80
        Me.white_home04.TabStop = False
        '
        'lb_stack2
        '
        Me.lb_stack2.FormattingEnabled = True
        Me.lb_stack2.Location = New System.Drawing.Point(685, 113)
        Me.lb_stack2.Name = "lb_stack2"
        Me.lb_stack2.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lb_stack2.Size = New System.Drawing.Size(236, 69)
        Me.lb_stack2.TabIndex = 81
        '
        'green_bear
        '
        Me.green_bear.Visible = False
        Me.green_bear.Image = CType(resources.GetObject("green_bear.Image"), System.Drawing.Image)
        Me.green_bear.Location = New System.Drawing.Point(685, 113)
        Me.green_bear.Name = "green_bear"
        Me.green_bear.Size = New System.Drawing.Size(236, 69)
        Me.green_bear.TabIndex = 82
        Me.green_bear.TabStop = False
        Me.ToolTip.SetToolTip(Me.green_bear, "Green bears off with throws of 1")
        '
        'lb_stack1
        '
        Me.lb_stack1.FormattingEnabled = True
        Me.lb_stack1.Location = New System.Drawing.Point(685, 473)
        Me.lb_stack1.Name = "lb_stack1"
        Me.lb_stack1.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lb_stack1.Size = New System.Drawing.Size(236, 69)
        Me.lb_stack1.TabIndex = 83
        '
        'white_bear
        '
        Me.white_bear.Visible = False
        Me.white_bear.Image = CType(resources.GetObject("white_bear.Image"), System.Drawing.Image)
        Me.white_bear.Location = New System.Drawing.Point(685, 473)
        Me.white_bear.Name = "white_bear"
        Me.white_bear.Size = New System.Drawing.Size(236, 69)
        Me.white_bear.TabIndex = 84
        Me.white_bear.TabStop = False
        Me.ToolTip.SetToolTip(Me.white_bear, "White bears off with throws of 1")
        '
        'lbl_current_player
        '
        Me.lbl_current_player.AutoSize = True
        Me.lbl_current_player.BackColor = System.Drawing.Color.Transparent
        Me.lbl_current_player.Location = New System.Drawing.Point(685, 203)
        Me.lbl_current_player.Name = "lbl_current_player"
        Me.lbl_current_player.TabIndex = 85
        Me.lbl_current_player.Text = "Current player:"
        '
        'pctCurrPlayer
        '
        Me.pctCurrPlayer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pctCurrPlayer.Location = New System.Drawing.Point(790, 190)
        Me.pctCurrPlayer.Name = "pctCurrPlayer"
        Me.pctCurrPlayer.Size = New System.Drawing.Size(40, 40)
        Me.pctCurrPlayer.TabIndex = 86
        Me.pctCurrPlayer.TabStop = False
        '
        'pb_new_game
        '
        Me.pb_new_game.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_new_game.Image = CType(resources.GetObject("pb_new_game.Image"), System.Drawing.Image)
        Me.pb_new_game.Location = New System.Drawing.Point(685, 238)
        Me.pb_new_game.Name = "pb_new_game"
        Me.pb_new_game.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game.TabIndex = 87
        Me.pb_new_game.TabStop = False
        Me.ToolTip.SetToolTip(Me.pb_new_game, "New game")
        '
        'btn_cast
        '
        Me.btn_cast.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.btn_cast.Image = CType(resources.GetObject("btn_cast.Image"), System.Drawing.Image)
        Me.btn_cast.Location = New System.Drawing.Point(685, 270)
        Me.btn_cast.Name = "btn_cast"
        Me.btn_cast.Size = New System.Drawing.Size(135, 26)
        Me.btn_cast.TabIndex = 88
        Me.btn_cast.TabStop = False
        Me.ToolTip.SetToolTip(Me.btn_cast, "Cast the sticks")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(830, 276)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 89
        Me.Label3.Text = "Score:"
        '
        'lbl_score
        '
        Me.lbl_score.AutoSize = True
        Me.lbl_score.BackColor = System.Drawing.Color.Transparent
        Me.lbl_score.Location = New System.Drawing.Point(875, 276)
        Me.lbl_score.Name = "lbl_score"
        Me.lbl_score.TabIndex = 90
        Me.lbl_score.Text = ""
        '
        'stick1
        '
        Me.stick1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick1.Image = CType(resources.GetObject("stick1.Image"), System.Drawing.Image)
        Me.stick1.Location = New System.Drawing.Point(685, 302)
        Me.stick1.Name = "stick1"
        Me.stick1.Size = New System.Drawing.Size(170, 22)
        Me.stick1.TabIndex = 91
        Me.stick1.TabStop = False
        '
        'stick2
        '
        Me.stick2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick2.Image = CType(resources.GetObject("stick2.Image"), System.Drawing.Image)
        Me.stick2.Location = New System.Drawing.Point(685, 326)
        Me.stick2.Name = "stick2"
        Me.stick2.Size = New System.Drawing.Size(170, 22)
        Me.stick2.TabIndex = 92
        Me.stick2.TabStop = False
        '
        'stick3
        '
        Me.stick3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick3.Image = CType(resources.GetObject("stick3.Image"), System.Drawing.Image)
        Me.stick3.Location = New System.Drawing.Point(685, 350)
        Me.stick3.Name = "stick3"
        Me.stick3.Size = New System.Drawing.Size(170, 22)
        Me.stick3.TabIndex = 93
        Me.stick3.TabStop = False
        '
        'stick4
        '
        Me.stick4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick4.Image = CType(resources.GetObject("stick4.Image"), System.Drawing.Image)
        Me.stick4.Location = New System.Drawing.Point(685, 374)
        Me.stick4.Name = "stick4"
        Me.stick4.Size = New System.Drawing.Size(170, 22)
        Me.stick4.TabIndex = 94
        Me.stick4.TabStop = False
        '
        'move_pawn
        '
        Me.move_pawn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.move_pawn.Image = CType(resources.GetObject("move_pawn.Image"), System.Drawing.Image)
        Me.move_pawn.Location = New System.Drawing.Point(685, 402)
        Me.move_pawn.Name = "move_pawn"
        Me.move_pawn.Size = New System.Drawing.Size(158, 26)
        Me.move_pawn.TabIndex = 95
        Me.move_pawn.TabStop = False
        Me.ToolTip.SetToolTip(Me.move_pawn, "Move the selected piece")
        '
        'lbl_moves
        '
        Me.lbl_moves.AutoSize = True
        Me.lbl_moves.BackColor = System.Drawing.Color.Transparent
        Me.lbl_moves.Location = New System.Drawing.Point(695, 408)
        Me.lbl_moves.Name = "lbl_moves"
        Me.lbl_moves.TabIndex = 96
        Me.lbl_moves.Text = ""
        '
        'pass
        '
        Me.pass.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pass.Image = CType(resources.GetObject("pass.Image"), System.Drawing.Image)
        Me.pass.Location = New System.Drawing.Point(855, 402)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(57, 26)
        Me.pass.TabIndex = 97
        Me.pass.TabStop = False
        Me.ToolTip.SetToolTip(Me.pass, "Pass: keep the scores for the next turn")
        '
        'enter_pawns
        '
        Me.enter_pawns.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.enter_pawns.Image = CType(resources.GetObject("enter_pawns.Image"), System.Drawing.Image)
        Me.enter_pawns.Location = New System.Drawing.Point(685, 434)
        Me.enter_pawns.Name = "enter_pawns"
        Me.enter_pawns.Size = New System.Drawing.Size(166, 26)
        Me.enter_pawns.TabIndex = 98
        Me.enter_pawns.TabStop = False
        Me.ToolTip.SetToolTip(Me.enter_pawns, "Enter the selected pieces")
        '
        'txt_info
        '
        Me.txt_info.Location = New System.Drawing.Point(97, 622)
        Me.txt_info.Multiline = True
        Me.txt_info.Name = "txt_info"
        Me.txt_info.ReadOnly = True
        Me.txt_info.Size = New System.Drawing.Size(568, 40)
        Me.txt_info.TabIndex = 99
        '
        'chk_show_paths
        '
        Me.chk_show_paths.AutoSize = True
        Me.chk_show_paths.Location = New System.Drawing.Point(685, 630)
        Me.chk_show_paths.Name = "chk_show_paths"
        Me.chk_show_paths.TabIndex = 100
        Me.chk_show_paths.Text = "Show paths"
        Me.chk_show_paths.UseVisualStyleBackColor = False
        Me.chk_show_paths.BackColor = System.Drawing.Color.Transparent
        '
        'btn_combine
        '
        Me.btn_combine.Location = New System.Drawing.Point(820, 626)
        Me.btn_combine.Name = "btn_combine"
        Me.btn_combine.Size = New System.Drawing.Size(100, 23)
        Me.btn_combine.TabIndex = 101
        Me.btn_combine.Text = "Combine"
        Me.btn_combine.UseVisualStyleBackColor = True
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip.TabIndex = 102
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewGameToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitGameToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'NewGameToolStripMenuItem
        '
        Me.NewGameToolStripMenuItem.Name = "NewGameToolStripMenuItem"
        Me.NewGameToolStripMenuItem.Text = "&New Game"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'ExitGameToolStripMenuItem
        '
        Me.ExitGameToolStripMenuItem.Name = "ExitGameToolStripMenuItem"
        Me.ExitGameToolStripMenuItem.Text = "E&xit Game"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GameRulesToolStripMenuItem, Me.RulesOfTheGameToolStripMenuItem, Me.ProfessorIrvingFinkelToolStripMenuItem, Me.ProfessorFinkelsAgonGameToolStripMenuItem, Me.AboutAgonTheQueensGuardsToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'GameRulesToolStripMenuItem
        '
        Me.GameRulesToolStripMenuItem.Name = "GameRulesToolStripMenuItem"
        Me.GameRulesToolStripMenuItem.Text = "Game Rules: Stick Values"
        '
        'RulesOfTheGameToolStripMenuItem
        '
        Me.RulesOfTheGameToolStripMenuItem.Name = "RulesOfTheGameToolStripMenuItem"
        Me.RulesOfTheGameToolStripMenuItem.Text = "Rules of the Game"
        '
        'ProfessorIrvingFinkelToolStripMenuItem
        '
        Me.ProfessorIrvingFinkelToolStripMenuItem.Name = "ProfessorIrvingFinkelToolStripMenuItem"
        Me.ProfessorIrvingFinkelToolStripMenuItem.Text = "Professor Irving Finkel"
        '
        'ProfessorFinkelsAgonGameToolStripMenuItem
        '
        Me.ProfessorFinkelsAgonGameToolStripMenuItem.Name = "ProfessorFinkelsAgonGameToolStripMenuItem"
        Me.ProfessorFinkelsAgonGameToolStripMenuItem.Text = "Professor Finkel's Game (PDF)"
        '
        'AboutAgonTheQueensGuardsToolStripMenuItem
        '
        Me.AboutAgonTheQueensGuardsToolStripMenuItem.Name = "AboutAgonTheQueensGuardsToolStripMenuItem"
        Me.AboutAgonTheQueensGuardsToolStripMenuItem.Text = "&About"
        '
        'lbl_status
        '
        Me.lbl_status.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.status})
        Me.lbl_status.Location = New System.Drawing.Point(0, 668)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(1000, 22)
        Me.lbl_status.TabIndex = 103
        Me.lbl_status.Text = "StatusStrip"
        '
        'status
        '
        Me.status.Name = "status"
        Me.status.Size = New System.Drawing.Size(0, 17)
        '
        'MainFrm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1000, 690)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.pb_temp)
        Me.Controls.Add(Me.richting)
        Me.Controls.Add(Me.vink)
        Me.Controls.Add(Me.focus_kader)
        Me.Controls.Add(Me.home_focus_kader)
        Me.Controls.Add(Me.highlight)
        Me.Controls.Add(Me.crown)
        Me.Controls.Add(Me.park)
        Me.Controls.Add(Me.pb_w18_y04)
        Me.Controls.Add(Me.pb_w17_y03)
        Me.Controls.Add(Me.pb_w16_y02)
        Me.Controls.Add(Me.pb_w15_y01)
        Me.Controls.Add(Me.pb_w14_y28)
        Me.Controls.Add(Me.pb_w13_y27)
        Me.Controls.Add(Me.pb_w12_y26)
        Me.Controls.Add(Me.pb_w11_y25)
        Me.Controls.Add(Me.pb_w19_y05)
        Me.Controls.Add(Me.pb_w42_y32)
        Me.Controls.Add(Me.pb_w41_y31)
        Me.Controls.Add(Me.pb_w40_y30)
        Me.Controls.Add(Me.pb_w39_y29)
        Me.Controls.Add(Me.pb_w38_y48)
        Me.Controls.Add(Me.pb_w37_y47)
        Me.Controls.Add(Me.pb_w10_y24)
        Me.Controls.Add(Me.pb_w20_y06)
        Me.Controls.Add(Me.pb_w43_y33)
        Me.Controls.Add(Me.pb_w58_y52)
        Me.Controls.Add(Me.pb_w57_y51)
        Me.Controls.Add(Me.pb_w56_y50)
        Me.Controls.Add(Me.pb_w55_y49)
        Me.Controls.Add(Me.pb_w36_y46)
        Me.Controls.Add(Me.pb_w09_y23)
        Me.Controls.Add(Me.pb_w21_y07)
        Me.Controls.Add(Me.pb_w44_y34)
        Me.Controls.Add(Me.pb_w59_y53)
        Me.Controls.Add(Me.pb_w00_y62)
        Me.Controls.Add(Me.pb_w00_y61)
        Me.Controls.Add(Me.pb_w54_y60)
        Me.Controls.Add(Me.pb_w35_y45)
        Me.Controls.Add(Me.pb_w08_y22)
        Me.Controls.Add(Me.pb_w22_y08)
        Me.Controls.Add(Me.pb_w45_y35)
        Me.Controls.Add(Me.pb_w60_y54)
        Me.Controls.Add(Me.pb_w61_y00)
        Me.Controls.Add(Me.pb_w62_y00)
        Me.Controls.Add(Me.pb_w53_y59)
        Me.Controls.Add(Me.pb_w34_y44)
        Me.Controls.Add(Me.pb_w07_y21)
        Me.Controls.Add(Me.pb_w23_y09)
        Me.Controls.Add(Me.pb_w46_y36)
        Me.Controls.Add(Me.pb_w49_y55)
        Me.Controls.Add(Me.pb_w50_y56)
        Me.Controls.Add(Me.pb_w51_y57)
        Me.Controls.Add(Me.pb_w52_y58)
        Me.Controls.Add(Me.pb_w33_y43)
        Me.Controls.Add(Me.pb_w06_y20)
        Me.Controls.Add(Me.pb_w24_y10)
        Me.Controls.Add(Me.pb_w47_y37)
        Me.Controls.Add(Me.pb_w48_y38)
        Me.Controls.Add(Me.pb_w29_y39)
        Me.Controls.Add(Me.pb_w30_y40)
        Me.Controls.Add(Me.pb_w31_y41)
        Me.Controls.Add(Me.pb_w32_y42)
        Me.Controls.Add(Me.pb_w05_y19)
        Me.Controls.Add(Me.pb_w25_y11)
        Me.Controls.Add(Me.pb_w26_y12)
        Me.Controls.Add(Me.pb_w27_y13)
        Me.Controls.Add(Me.pb_w28_y14)
        Me.Controls.Add(Me.pb_w01_y15)
        Me.Controls.Add(Me.pb_w02_y16)
        Me.Controls.Add(Me.pb_w03_y17)
        Me.Controls.Add(Me.pb_w04_y18)
        Me.Controls.Add(Me.green_home01)
        Me.Controls.Add(Me.green_home02)
        Me.Controls.Add(Me.green_home03)
        Me.Controls.Add(Me.green_home04)
        Me.Controls.Add(Me.white_home01)
        Me.Controls.Add(Me.white_home02)
        Me.Controls.Add(Me.white_home03)
        Me.Controls.Add(Me.white_home04)
        Me.Controls.Add(Me.lb_stack2)
        Me.Controls.Add(Me.green_bear)
        Me.Controls.Add(Me.lb_stack1)
        Me.Controls.Add(Me.white_bear)
        Me.Controls.Add(Me.lbl_current_player)
        Me.Controls.Add(Me.pctCurrPlayer)
        Me.Controls.Add(Me.pb_new_game)
        Me.Controls.Add(Me.btn_cast)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl_score)
        Me.Controls.Add(Me.stick1)
        Me.Controls.Add(Me.stick2)
        Me.Controls.Add(Me.stick3)
        Me.Controls.Add(Me.stick4)
        Me.Controls.Add(Me.move_pawn)
        Me.Controls.Add(Me.lbl_moves)
        Me.Controls.Add(Me.pass)
        Me.Controls.Add(Me.enter_pawns)
        Me.Controls.Add(Me.txt_info)
        Me.Controls.Add(Me.chk_show_paths)
        Me.Controls.Add(Me.btn_combine)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "MainFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ashtapada"
        CType(Me.pb_temp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.richting, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.vink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.focus_kader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.home_focus_kader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.highlight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.crown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.park, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w18_y04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w17_y03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w16_y02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w15_y01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w14_y28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w13_y27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w12_y26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w11_y25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w19_y05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w42_y32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w41_y31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w40_y30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w39_y29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w38_y48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w37_y47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w10_y24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w20_y06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w43_y33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w58_y52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w57_y51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w56_y50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w55_y49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w36_y46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w09_y23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w21_y07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w44_y34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w59_y53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w00_y62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w00_y61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w54_y60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w35_y45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w08_y22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w22_y08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w45_y35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w60_y54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w61_y00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w62_y00, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w53_y59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w34_y44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w07_y21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w23_y09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w46_y36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w49_y55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w50_y56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w51_y57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w52_y58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w33_y43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w06_y20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w24_y10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w47_y37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w48_y38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w29_y39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w30_y40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w31_y41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w32_y42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w05_y19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w25_y11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w26_y12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w27_y13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w28_y14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w01_y15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w02_y16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w03_y17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_w04_y18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_home01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_home02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_home03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_home04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.white_home01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.white_home02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.white_home03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.white_home04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.green_bear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.white_bear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pctCurrPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_cast, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.move_pawn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.enter_pawns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.lbl_status.ResumeLayout(False)
        Me.lbl_status.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
