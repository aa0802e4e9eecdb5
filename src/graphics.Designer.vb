<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class graphics
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(graphics))
        Me.lines_right = New System.Windows.Forms.PictureBox()
        Me.lines_left = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.marble_green = New System.Windows.Forms.PictureBox()
        Me.marble_marble = New System.Windows.Forms.PictureBox()
        Me.combine_white0_green2 = New System.Windows.Forms.PictureBox()
        Me.combine_white0_green3 = New System.Windows.Forms.PictureBox()
        Me.combine_white0_green4 = New System.Windows.Forms.PictureBox()
        Me.stick_front = New System.Windows.Forms.PictureBox()
        Me.stick_back = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_new_game_active = New System.Windows.Forms.PictureBox()
        Me.marble_grey = New System.Windows.Forms.PictureBox()
        Me.pb_cast_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_cast_disabled = New System.Windows.Forms.PictureBox()
        Me.pb_cast_gotfocus = New System.Windows.Forms.PictureBox()
        Me.move_pawn = New System.Windows.Forms.PictureBox()
        Me.pb_move_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_move_enabled = New System.Windows.Forms.PictureBox()
        Me.lampje_aan = New System.Windows.Forms.PictureBox()
        Me.lampje_uit = New System.Windows.Forms.PictureBox()
        Me.lampje_gotfocus = New System.Windows.Forms.PictureBox()
        Me.combine_white1_green1 = New System.Windows.Forms.PictureBox()
        Me.combine_white2_green0 = New System.Windows.Forms.PictureBox()
        Me.combine_white2_green1 = New System.Windows.Forms.PictureBox()
        Me.combine_white2_green2 = New System.Windows.Forms.PictureBox()
        Me.combine_white3_green0 = New System.Windows.Forms.PictureBox()
        Me.combine_white3_green2 = New System.Windows.Forms.PictureBox()
        Me.combine_white1_green2 = New System.Windows.Forms.PictureBox()
        Me.combine_white4_green0 = New System.Windows.Forms.PictureBox()
        Me.combine_white3_green3 = New System.Windows.Forms.PictureBox()
        Me.combine_white1_green3 = New System.Windows.Forms.PictureBox()
        Me.combine_white1_green4 = New System.Windows.Forms.PictureBox()
        Me.combine_white2_green3 = New System.Windows.Forms.PictureBox()
        Me.combine_white4_green2 = New System.Windows.Forms.PictureBox()
        Me.combine_white4_green1 = New System.Windows.Forms.PictureBox()
        Me.combine_white3_green4 = New System.Windows.Forms.PictureBox()
        Me.combine_white3_green1 = New System.Windows.Forms.PictureBox()
        Me.combine_white2_green4 = New System.Windows.Forms.PictureBox()
        Me.combine_white4_green4 = New System.Windows.Forms.PictureBox()
        Me.combine_white4_green3 = New System.Windows.Forms.PictureBox()
        Me.marble_marble_vinked = New System.Windows.Forms.PictureBox()
        Me.marble_green_vinked = New System.Windows.Forms.PictureBox()
        Me.pb_pass_gotfocus = New System.Windows.Forms.PictureBox()
        Me.pb_pass_enabled = New System.Windows.Forms.PictureBox()
        Me.pb_pass_disabled = New System.Windows.Forms.PictureBox()
        Me.new_pawn_disabled = New System.Windows.Forms.PictureBox()
        Me.new_pawn_gotfocus = New System.Windows.Forms.PictureBox()
        Me.new_pawn_enabled = New System.Windows.Forms.PictureBox()
        Me.marble_marble_flagged = New System.Windows.Forms.PictureBox()
        Me.marble_green_flagged = New System.Windows.Forms.PictureBox()
        Me.pb_belijnd = New System.Windows.Forms.PictureBox()
        Me.pb_background = New System.Windows.Forms.PictureBox()
        CType(Me.lines_right, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lines_left, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_green, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_marble, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white0_green2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white0_green3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white0_green4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick_front, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stick_back, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_grey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.move_pawn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_move_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_move_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lampje_aan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lampje_uit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lampje_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white1_green1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white2_green0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white2_green1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white2_green2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white3_green0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white3_green2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white1_green2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white4_green0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white3_green3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white1_green3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white1_green4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white2_green3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white4_green2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white4_green1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white3_green4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white3_green1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white2_green4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white4_green4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.combine_white4_green3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_marble_vinked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_green_vinked, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pass_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pass_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_pass_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.new_pawn_disabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.new_pawn_gotfocus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.new_pawn_enabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_marble_flagged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.marble_green_flagged, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_belijnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_background, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lines_right
        '
        Me.lines_right.Image = CType(resources.GetObject("lines_right.Image"), System.Drawing.Image)
        Me.lines_right.Location = New System.Drawing.Point(177, 34)
        Me.lines_right.Name = "lines_right"
        Me.lines_right.Size = New System.Drawing.Size(103, 65)
        Me.lines_right.TabIndex = 1
        Me.lines_right.TabStop = False
        '
        'lines_left
        '
        Me.lines_left.Image = CType(resources.GetObject("lines_left.Image"), System.Drawing.Image)
        Me.lines_left.Location = New System.Drawing.Point(32, 34)
        Me.lines_left.Name = "lines_left"
        Me.lines_left.Size = New System.Drawing.Size(103, 65)
        Me.lines_left.TabIndex = 2
        Me.lines_left.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(-70, 123)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(65, 65)
        Me.PictureBox6.TabIndex = 104
        Me.PictureBox6.TabStop = False
        '
        'marble_green
        '
        Me.marble_green.BackColor = System.Drawing.Color.Transparent
        Me.marble_green.Image = CType(resources.GetObject("marble_green.Image"), System.Drawing.Image)
        Me.marble_green.Location = New System.Drawing.Point(459, 544)
        Me.marble_green.Name = "marble_green"
        Me.marble_green.Size = New System.Drawing.Size(65, 65)
        Me.marble_green.TabIndex = 105
        Me.marble_green.TabStop = False
        '
        'marble_marble
        '
        Me.marble_marble.BackColor = System.Drawing.Color.Transparent
        Me.marble_marble.Image = CType(resources.GetObject("marble_marble.Image"), System.Drawing.Image)
        Me.marble_marble.Location = New System.Drawing.Point(380, 544)
        Me.marble_marble.Name = "marble_marble"
        Me.marble_marble.Size = New System.Drawing.Size(65, 65)
        Me.marble_marble.TabIndex = 106
        Me.marble_marble.TabStop = False
        '
        'combine_white0_green2
        '
        Me.combine_white0_green2.BackColor = System.Drawing.Color.Transparent
        Me.combine_white0_green2.Image = CType(resources.GetObject("combine_white0_green2.Image"), System.Drawing.Image)
        Me.combine_white0_green2.Location = New System.Drawing.Point(459, 473)
        Me.combine_white0_green2.Name = "combine_white0_green2"
        Me.combine_white0_green2.Size = New System.Drawing.Size(65, 65)
        Me.combine_white0_green2.TabIndex = 107
        Me.combine_white0_green2.TabStop = False
        '
        'combine_white0_green3
        '
        Me.combine_white0_green3.BackColor = System.Drawing.Color.Transparent
        Me.combine_white0_green3.Image = CType(resources.GetObject("combine_white0_green3.Image"), System.Drawing.Image)
        Me.combine_white0_green3.Location = New System.Drawing.Point(459, 393)
        Me.combine_white0_green3.Name = "combine_white0_green3"
        Me.combine_white0_green3.Size = New System.Drawing.Size(65, 65)
        Me.combine_white0_green3.TabIndex = 109
        Me.combine_white0_green3.TabStop = False
        '
        'combine_white0_green4
        '
        Me.combine_white0_green4.BackColor = System.Drawing.Color.Transparent
        Me.combine_white0_green4.Image = CType(resources.GetObject("combine_white0_green4.Image"), System.Drawing.Image)
        Me.combine_white0_green4.Location = New System.Drawing.Point(459, 322)
        Me.combine_white0_green4.Name = "combine_white0_green4"
        Me.combine_white0_green4.Size = New System.Drawing.Size(65, 65)
        Me.combine_white0_green4.TabIndex = 110
        Me.combine_white0_green4.TabStop = False
        '
        'stick_front
        '
        Me.stick_front.BackColor = System.Drawing.Color.Transparent
        Me.stick_front.Image = CType(resources.GetObject("stick_front.Image"), System.Drawing.Image)
        Me.stick_front.Location = New System.Drawing.Point(380, 119)
        Me.stick_front.Name = "stick_front"
        Me.stick_front.Size = New System.Drawing.Size(170, 22)
        Me.stick_front.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick_front.TabIndex = 112
        Me.stick_front.TabStop = False
        '
        'stick_back
        '
        Me.stick_back.BackColor = System.Drawing.Color.Transparent
        Me.stick_back.Image = CType(resources.GetObject("stick_back.Image"), System.Drawing.Image)
        Me.stick_back.Location = New System.Drawing.Point(380, 147)
        Me.stick_back.Name = "stick_back"
        Me.stick_back.Size = New System.Drawing.Size(170, 22)
        Me.stick_back.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.stick_back.TabIndex = 111
        Me.stick_back.TabStop = False
        '
        'pb_new_game_gotfocus
        '
        Me.pb_new_game_gotfocus.Image = CType(resources.GetObject("pb_new_game_gotfocus.Image"), System.Drawing.Image)
        Me.pb_new_game_gotfocus.Location = New System.Drawing.Point(481, 34)
        Me.pb_new_game_gotfocus.Name = "pb_new_game_gotfocus"
        Me.pb_new_game_gotfocus.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_gotfocus.TabIndex = 470
        Me.pb_new_game_gotfocus.TabStop = False
        '
        'pb_new_game_active
        '
        Me.pb_new_game_active.Image = CType(resources.GetObject("pb_new_game_active.Image"), System.Drawing.Image)
        Me.pb_new_game_active.Location = New System.Drawing.Point(481, 66)
        Me.pb_new_game_active.Name = "pb_new_game_active"
        Me.pb_new_game_active.Size = New System.Drawing.Size(107, 26)
        Me.pb_new_game_active.TabIndex = 469
        Me.pb_new_game_active.TabStop = False
        '
        'marble_grey
        '
        Me.marble_grey.BackColor = System.Drawing.Color.Transparent
        Me.marble_grey.Image = CType(resources.GetObject("marble_grey.Image"), System.Drawing.Image)
        Me.marble_grey.Location = New System.Drawing.Point(32, 207)
        Me.marble_grey.Name = "marble_grey"
        Me.marble_grey.Size = New System.Drawing.Size(65, 65)
        Me.marble_grey.TabIndex = 559
        Me.marble_grey.TabStop = False
        '
        'pb_cast_enabled
        '
        Me.pb_cast_enabled.Image = CType(resources.GetObject("pb_cast_enabled.Image"), System.Drawing.Image)
        Me.pb_cast_enabled.Location = New System.Drawing.Point(145, 207)
        Me.pb_cast_enabled.Name = "pb_cast_enabled"
        Me.pb_cast_enabled.Size = New System.Drawing.Size(135, 26)
        Me.pb_cast_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_enabled.TabIndex = 563
        Me.pb_cast_enabled.TabStop = False
        '
        'pb_cast_disabled
        '
        Me.pb_cast_disabled.Image = CType(resources.GetObject("pb_cast_disabled.Image"), System.Drawing.Image)
        Me.pb_cast_disabled.Location = New System.Drawing.Point(145, 271)
        Me.pb_cast_disabled.Name = "pb_cast_disabled"
        Me.pb_cast_disabled.Size = New System.Drawing.Size(135, 26)
        Me.pb_cast_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_disabled.TabIndex = 564
        Me.pb_cast_disabled.TabStop = False
        '
        'pb_cast_gotfocus
        '
        Me.pb_cast_gotfocus.Image = CType(resources.GetObject("pb_cast_gotfocus.Image"), System.Drawing.Image)
        Me.pb_cast_gotfocus.Location = New System.Drawing.Point(145, 239)
        Me.pb_cast_gotfocus.Name = "pb_cast_gotfocus"
        Me.pb_cast_gotfocus.Size = New System.Drawing.Size(135, 26)
        Me.pb_cast_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_cast_gotfocus.TabIndex = 565
        Me.pb_cast_gotfocus.TabStop = False
        '
        'move_pawn
        '
        Me.move_pawn.Image = CType(resources.GetObject("move_pawn.Image"), System.Drawing.Image)
        Me.move_pawn.Location = New System.Drawing.Point(296, 207)
        Me.move_pawn.Name = "move_pawn"
        Me.move_pawn.Size = New System.Drawing.Size(158, 26)
        Me.move_pawn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.move_pawn.TabIndex = 637
        Me.move_pawn.TabStop = False
        '
        'pb_move_gotfocus
        '
        Me.pb_move_gotfocus.Image = CType(resources.GetObject("pb_move_gotfocus.Image"), System.Drawing.Image)
        Me.pb_move_gotfocus.Location = New System.Drawing.Point(296, 271)
        Me.pb_move_gotfocus.Name = "pb_move_gotfocus"
        Me.pb_move_gotfocus.Size = New System.Drawing.Size(158, 26)
        Me.pb_move_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_move_gotfocus.TabIndex = 638
        Me.pb_move_gotfocus.TabStop = False
        '
        'pb_move_enabled
        '
        Me.pb_move_enabled.Image = CType(resources.GetObject("pb_move_enabled.Image"), System.Drawing.Image)
        Me.pb_move_enabled.Location = New System.Drawing.Point(296, 239)
        Me.pb_move_enabled.Name = "pb_move_enabled"
        Me.pb_move_enabled.Size = New System.Drawing.Size(158, 26)
        Me.pb_move_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_move_enabled.TabIndex = 639
        Me.pb_move_enabled.TabStop = False
        '
        'lampje_aan
        '
        Me.lampje_aan.BackColor = System.Drawing.Color.Transparent
        Me.lampje_aan.Image = CType(resources.GetObject("lampje_aan.Image"), System.Drawing.Image)
        Me.lampje_aan.Location = New System.Drawing.Point(492, 201)
        Me.lampje_aan.Name = "lampje_aan"
        Me.lampje_aan.Size = New System.Drawing.Size(32, 32)
        Me.lampje_aan.TabIndex = 642
        Me.lampje_aan.TabStop = False
        '
        'lampje_uit
        '
        Me.lampje_uit.BackColor = System.Drawing.Color.Transparent
        Me.lampje_uit.Image = CType(resources.GetObject("lampje_uit.Image"), System.Drawing.Image)
        Me.lampje_uit.Location = New System.Drawing.Point(492, 253)
        Me.lampje_uit.Name = "lampje_uit"
        Me.lampje_uit.Size = New System.Drawing.Size(32, 32)
        Me.lampje_uit.TabIndex = 643
        Me.lampje_uit.TabStop = False
        '
        'lampje_gotfocus
        '
        Me.lampje_gotfocus.BackColor = System.Drawing.Color.Transparent
        Me.lampje_gotfocus.Image = CType(resources.GetObject("lampje_gotfocus.Image"), System.Drawing.Image)
        Me.lampje_gotfocus.Location = New System.Drawing.Point(546, 253)
        Me.lampje_gotfocus.Name = "lampje_gotfocus"
        Me.lampje_gotfocus.Size = New System.Drawing.Size(32, 32)
        Me.lampje_gotfocus.TabIndex = 644
        Me.lampje_gotfocus.TabStop = False
        '
        'combine_white1_green1
        '
        Me.combine_white1_green1.BackColor = System.Drawing.Color.Transparent
        Me.combine_white1_green1.Image = CType(resources.GetObject("combine_white1_green1.Image"), System.Drawing.Image)
        Me.combine_white1_green1.Location = New System.Drawing.Point(32, 322)
        Me.combine_white1_green1.Name = "combine_white1_green1"
        Me.combine_white1_green1.Size = New System.Drawing.Size(65, 65)
        Me.combine_white1_green1.TabIndex = 645
        Me.combine_white1_green1.TabStop = False
        '
        'combine_white2_green0
        '
        Me.combine_white2_green0.BackColor = System.Drawing.Color.Transparent
        Me.combine_white2_green0.Image = CType(resources.GetObject("combine_white2_green0.Image"), System.Drawing.Image)
        Me.combine_white2_green0.Location = New System.Drawing.Point(380, 473)
        Me.combine_white2_green0.Name = "combine_white2_green0"
        Me.combine_white2_green0.Size = New System.Drawing.Size(65, 65)
        Me.combine_white2_green0.TabIndex = 646
        Me.combine_white2_green0.TabStop = False
        '
        'combine_white2_green1
        '
        Me.combine_white2_green1.BackColor = System.Drawing.Color.Transparent
        Me.combine_white2_green1.Image = CType(resources.GetObject("combine_white2_green1.Image"), System.Drawing.Image)
        Me.combine_white2_green1.Location = New System.Drawing.Point(118, 322)
        Me.combine_white2_green1.Name = "combine_white2_green1"
        Me.combine_white2_green1.Size = New System.Drawing.Size(65, 65)
        Me.combine_white2_green1.TabIndex = 647
        Me.combine_white2_green1.TabStop = False
        '
        'combine_white2_green2
        '
        Me.combine_white2_green2.BackColor = System.Drawing.Color.Transparent
        Me.combine_white2_green2.Image = CType(resources.GetObject("combine_white2_green2.Image"), System.Drawing.Image)
        Me.combine_white2_green2.Location = New System.Drawing.Point(118, 393)
        Me.combine_white2_green2.Name = "combine_white2_green2"
        Me.combine_white2_green2.Size = New System.Drawing.Size(65, 65)
        Me.combine_white2_green2.TabIndex = 648
        Me.combine_white2_green2.TabStop = False
        '
        'combine_white3_green0
        '
        Me.combine_white3_green0.BackColor = System.Drawing.Color.Transparent
        Me.combine_white3_green0.Image = CType(resources.GetObject("combine_white3_green0.Image"), System.Drawing.Image)
        Me.combine_white3_green0.Location = New System.Drawing.Point(380, 393)
        Me.combine_white3_green0.Name = "combine_white3_green0"
        Me.combine_white3_green0.Size = New System.Drawing.Size(65, 65)
        Me.combine_white3_green0.TabIndex = 649
        Me.combine_white3_green0.TabStop = False
        '
        'combine_white3_green2
        '
        Me.combine_white3_green2.BackColor = System.Drawing.Color.Transparent
        Me.combine_white3_green2.Image = CType(resources.GetObject("combine_white3_green2.Image"), System.Drawing.Image)
        Me.combine_white3_green2.Location = New System.Drawing.Point(199, 393)
        Me.combine_white3_green2.Name = "combine_white3_green2"
        Me.combine_white3_green2.Size = New System.Drawing.Size(65, 65)
        Me.combine_white3_green2.TabIndex = 650
        Me.combine_white3_green2.TabStop = False
        '
        'combine_white1_green2
        '
        Me.combine_white1_green2.BackColor = System.Drawing.Color.Transparent
        Me.combine_white1_green2.Image = CType(resources.GetObject("combine_white1_green2.Image"), System.Drawing.Image)
        Me.combine_white1_green2.Location = New System.Drawing.Point(32, 393)
        Me.combine_white1_green2.Name = "combine_white1_green2"
        Me.combine_white1_green2.Size = New System.Drawing.Size(65, 65)
        Me.combine_white1_green2.TabIndex = 651
        Me.combine_white1_green2.TabStop = False
        '
        'combine_white4_green0
        '
        Me.combine_white4_green0.BackColor = System.Drawing.Color.Transparent
        Me.combine_white4_green0.Image = CType(resources.GetObject("combine_white4_green0.Image"), System.Drawing.Image)
        Me.combine_white4_green0.Location = New System.Drawing.Point(380, 322)
        Me.combine_white4_green0.Name = "combine_white4_green0"
        Me.combine_white4_green0.Size = New System.Drawing.Size(65, 65)
        Me.combine_white4_green0.TabIndex = 652
        Me.combine_white4_green0.TabStop = False
        '
        'combine_white3_green3
        '
        Me.combine_white3_green3.BackColor = System.Drawing.Color.Transparent
        Me.combine_white3_green3.Image = CType(resources.GetObject("combine_white3_green3.Image"), System.Drawing.Image)
        Me.combine_white3_green3.Location = New System.Drawing.Point(199, 473)
        Me.combine_white3_green3.Name = "combine_white3_green3"
        Me.combine_white3_green3.Size = New System.Drawing.Size(65, 65)
        Me.combine_white3_green3.TabIndex = 653
        Me.combine_white3_green3.TabStop = False
        '
        'combine_white1_green3
        '
        Me.combine_white1_green3.BackColor = System.Drawing.Color.Transparent
        Me.combine_white1_green3.Image = CType(resources.GetObject("combine_white1_green3.Image"), System.Drawing.Image)
        Me.combine_white1_green3.Location = New System.Drawing.Point(32, 473)
        Me.combine_white1_green3.Name = "combine_white1_green3"
        Me.combine_white1_green3.Size = New System.Drawing.Size(65, 65)
        Me.combine_white1_green3.TabIndex = 654
        Me.combine_white1_green3.TabStop = False
        '
        'combine_white1_green4
        '
        Me.combine_white1_green4.BackColor = System.Drawing.Color.Transparent
        Me.combine_white1_green4.Image = CType(resources.GetObject("combine_white1_green4.Image"), System.Drawing.Image)
        Me.combine_white1_green4.Location = New System.Drawing.Point(32, 544)
        Me.combine_white1_green4.Name = "combine_white1_green4"
        Me.combine_white1_green4.Size = New System.Drawing.Size(65, 65)
        Me.combine_white1_green4.TabIndex = 655
        Me.combine_white1_green4.TabStop = False
        '
        'combine_white2_green3
        '
        Me.combine_white2_green3.BackColor = System.Drawing.Color.Transparent
        Me.combine_white2_green3.Image = CType(resources.GetObject("combine_white2_green3.Image"), System.Drawing.Image)
        Me.combine_white2_green3.Location = New System.Drawing.Point(118, 473)
        Me.combine_white2_green3.Name = "combine_white2_green3"
        Me.combine_white2_green3.Size = New System.Drawing.Size(65, 65)
        Me.combine_white2_green3.TabIndex = 656
        Me.combine_white2_green3.TabStop = False
        '
        'combine_white4_green2
        '
        Me.combine_white4_green2.BackColor = System.Drawing.Color.Transparent
        Me.combine_white4_green2.Image = CType(resources.GetObject("combine_white4_green2.Image"), System.Drawing.Image)
        Me.combine_white4_green2.Location = New System.Drawing.Point(286, 393)
        Me.combine_white4_green2.Name = "combine_white4_green2"
        Me.combine_white4_green2.Size = New System.Drawing.Size(65, 65)
        Me.combine_white4_green2.TabIndex = 657
        Me.combine_white4_green2.TabStop = False
        '
        'combine_white4_green1
        '
        Me.combine_white4_green1.BackColor = System.Drawing.Color.Transparent
        Me.combine_white4_green1.Image = CType(resources.GetObject("combine_white4_green1.Image"), System.Drawing.Image)
        Me.combine_white4_green1.Location = New System.Drawing.Point(286, 322)
        Me.combine_white4_green1.Name = "combine_white4_green1"
        Me.combine_white4_green1.Size = New System.Drawing.Size(65, 65)
        Me.combine_white4_green1.TabIndex = 658
        Me.combine_white4_green1.TabStop = False
        '
        'combine_white3_green4
        '
        Me.combine_white3_green4.BackColor = System.Drawing.Color.Transparent
        Me.combine_white3_green4.Image = CType(resources.GetObject("combine_white3_green4.Image"), System.Drawing.Image)
        Me.combine_white3_green4.Location = New System.Drawing.Point(199, 544)
        Me.combine_white3_green4.Name = "combine_white3_green4"
        Me.combine_white3_green4.Size = New System.Drawing.Size(65, 65)
        Me.combine_white3_green4.TabIndex = 659
        Me.combine_white3_green4.TabStop = False
        '
        'combine_white3_green1
        '
        Me.combine_white3_green1.BackColor = System.Drawing.Color.Transparent
        Me.combine_white3_green1.Image = CType(resources.GetObject("combine_white3_green1.Image"), System.Drawing.Image)
        Me.combine_white3_green1.Location = New System.Drawing.Point(199, 322)
        Me.combine_white3_green1.Name = "combine_white3_green1"
        Me.combine_white3_green1.Size = New System.Drawing.Size(65, 65)
        Me.combine_white3_green1.TabIndex = 660
        Me.combine_white3_green1.TabStop = False
        '
        'combine_white2_green4
        '
        Me.combine_white2_green4.BackColor = System.Drawing.Color.Transparent
        Me.combine_white2_green4.Image = CType(resources.GetObject("combine_white2_green4.Image"), System.Drawing.Image)
        Me.combine_white2_green4.Location = New System.Drawing.Point(118, 544)
        Me.combine_white2_green4.Name = "combine_white2_green4"
        Me.combine_white2_green4.Size = New System.Drawing.Size(65, 65)
        Me.combine_white2_green4.TabIndex = 661
        Me.combine_white2_green4.TabStop = False
        '
        'combine_white4_green4
        '
        Me.combine_white4_green4.BackColor = System.Drawing.Color.Transparent
        Me.combine_white4_green4.Image = CType(resources.GetObject("combine_white4_green4.Image"), System.Drawing.Image)
        Me.combine_white4_green4.Location = New System.Drawing.Point(286, 544)
        Me.combine_white4_green4.Name = "combine_white4_green4"
        Me.combine_white4_green4.Size = New System.Drawing.Size(65, 65)
        Me.combine_white4_green4.TabIndex = 668
        Me.combine_white4_green4.TabStop = False
        '
        'combine_white4_green3
        '
        Me.combine_white4_green3.BackColor = System.Drawing.Color.Transparent
        Me.combine_white4_green3.Image = CType(resources.GetObject("combine_white4_green3.Image"), System.Drawing.Image)
        Me.combine_white4_green3.Location = New System.Drawing.Point(286, 473)
        Me.combine_white4_green3.Name = "combine_white4_green3"
        Me.combine_white4_green3.Size = New System.Drawing.Size(65, 65)
        Me.combine_white4_green3.TabIndex = 669
        Me.combine_white4_green3.TabStop = False
        '
        'marble_marble_vinked
        '
        Me.marble_marble_vinked.BackColor = System.Drawing.Color.Transparent
        Me.marble_marble_vinked.Image = CType(resources.GetObject("marble_marble_vinked.Image"), System.Drawing.Image)
        Me.marble_marble_vinked.Location = New System.Drawing.Point(549, 322)
        Me.marble_marble_vinked.Name = "marble_marble_vinked"
        Me.marble_marble_vinked.Size = New System.Drawing.Size(65, 65)
        Me.marble_marble_vinked.TabIndex = 671
        Me.marble_marble_vinked.TabStop = False
        '
        'marble_green_vinked
        '
        Me.marble_green_vinked.BackColor = System.Drawing.Color.Transparent
        Me.marble_green_vinked.Image = CType(resources.GetObject("marble_green_vinked.Image"), System.Drawing.Image)
        Me.marble_green_vinked.Location = New System.Drawing.Point(628, 322)
        Me.marble_green_vinked.Name = "marble_green_vinked"
        Me.marble_green_vinked.Size = New System.Drawing.Size(65, 65)
        Me.marble_green_vinked.TabIndex = 670
        Me.marble_green_vinked.TabStop = False
        '
        'pb_pass_gotfocus
        '
        Me.pb_pass_gotfocus.Image = CType(resources.GetObject("pb_pass_gotfocus.Image"), System.Drawing.Image)
        Me.pb_pass_gotfocus.Location = New System.Drawing.Point(307, 124)
        Me.pb_pass_gotfocus.Name = "pb_pass_gotfocus"
        Me.pb_pass_gotfocus.Size = New System.Drawing.Size(57, 26)
        Me.pb_pass_gotfocus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_pass_gotfocus.TabIndex = 674
        Me.pb_pass_gotfocus.TabStop = False
        '
        'pb_pass_enabled
        '
        Me.pb_pass_enabled.Image = CType(resources.GetObject("pb_pass_enabled.Image"), System.Drawing.Image)
        Me.pb_pass_enabled.Location = New System.Drawing.Point(307, 34)
        Me.pb_pass_enabled.Name = "pb_pass_enabled"
        Me.pb_pass_enabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_pass_enabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_pass_enabled.TabIndex = 673
        Me.pb_pass_enabled.TabStop = False
        '
        'pb_pass_disabled
        '
        Me.pb_pass_disabled.Image = CType(resources.GetObject("pb_pass_disabled.Image"), System.Drawing.Image)
        Me.pb_pass_disabled.Location = New System.Drawing.Point(307, 80)
        Me.pb_pass_disabled.Name = "pb_pass_disabled"
        Me.pb_pass_disabled.Size = New System.Drawing.Size(57, 26)
        Me.pb_pass_disabled.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb_pass_disabled.TabIndex = 672
        Me.pb_pass_disabled.TabStop = False
        '
        'new_pawn_disabled
        '
        Me.new_pawn_disabled.Image = CType(resources.GetObject("new_pawn_disabled.Image"), System.Drawing.Image)
        Me.new_pawn_disabled.Location = New System.Drawing.Point(657, 34)
        Me.new_pawn_disabled.Name = "new_pawn_disabled"
        Me.new_pawn_disabled.Size = New System.Drawing.Size(166, 26)
        Me.new_pawn_disabled.TabIndex = 675
        Me.new_pawn_disabled.TabStop = False
        '
        'new_pawn_gotfocus
        '
        Me.new_pawn_gotfocus.Image = CType(resources.GetObject("new_pawn_gotfocus.Image"), System.Drawing.Image)
        Me.new_pawn_gotfocus.Location = New System.Drawing.Point(657, 115)
        Me.new_pawn_gotfocus.Name = "new_pawn_gotfocus"
        Me.new_pawn_gotfocus.Size = New System.Drawing.Size(166, 26)
        Me.new_pawn_gotfocus.TabIndex = 676
        Me.new_pawn_gotfocus.TabStop = False
        '
        'new_pawn_enabled
        '
        Me.new_pawn_enabled.Image = CType(resources.GetObject("new_pawn_enabled.Image"), System.Drawing.Image)
        Me.new_pawn_enabled.Location = New System.Drawing.Point(657, 73)
        Me.new_pawn_enabled.Name = "new_pawn_enabled"
        Me.new_pawn_enabled.Size = New System.Drawing.Size(166, 26)
        Me.new_pawn_enabled.TabIndex = 677
        Me.new_pawn_enabled.TabStop = False
        '
        'marble_marble_flagged
        '
        Me.marble_marble_flagged.BackColor = System.Drawing.Color.Transparent
        Me.marble_marble_flagged.Image = CType(resources.GetObject("marble_marble_flagged.Image"), System.Drawing.Image)
        Me.marble_marble_flagged.Location = New System.Drawing.Point(549, 393)
        Me.marble_marble_flagged.Name = "marble_marble_flagged"
        Me.marble_marble_flagged.Size = New System.Drawing.Size(65, 65)
        Me.marble_marble_flagged.TabIndex = 679
        Me.marble_marble_flagged.TabStop = False
        '
        'marble_green_flagged
        '
        Me.marble_green_flagged.BackColor = System.Drawing.Color.Transparent
        Me.marble_green_flagged.Image = CType(resources.GetObject("marble_green_flagged.Image"), System.Drawing.Image)
        Me.marble_green_flagged.Location = New System.Drawing.Point(628, 393)
        Me.marble_green_flagged.Name = "marble_green_flagged"
        Me.marble_green_flagged.Size = New System.Drawing.Size(65, 65)
        Me.marble_green_flagged.TabIndex = 678
        Me.marble_green_flagged.TabStop = False
        '
        'pb_belijnd
        '
        Me.pb_belijnd.Image = CType(resources.GetObject("pb_belijnd.Image"), System.Drawing.Image)
        Me.pb_belijnd.Location = New System.Drawing.Point(546, 535)
        Me.pb_belijnd.Name = "pb_belijnd"
        Me.pb_belijnd.Size = New System.Drawing.Size(103, 65)
        Me.pb_belijnd.TabIndex = 680
        Me.pb_belijnd.TabStop = False
        '
        'pb_background
        '
        Me.pb_background.Image = CType(resources.GetObject("pb_background.Image"), System.Drawing.Image)
        Me.pb_background.Location = New System.Drawing.Point(549, 464)
        Me.pb_background.Name = "pb_background"
        Me.pb_background.Size = New System.Drawing.Size(103, 65)
        Me.pb_background.TabIndex = 681
        Me.pb_background.TabStop = False
        '
        'graphics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(831, 671)
        Me.Controls.Add(Me.pb_background)
        Me.Controls.Add(Me.pb_belijnd)
        Me.Controls.Add(Me.marble_marble_flagged)
        Me.Controls.Add(Me.marble_green_flagged)
        Me.Controls.Add(Me.new_pawn_enabled)
        Me.Controls.Add(Me.new_pawn_gotfocus)
        Me.Controls.Add(Me.new_pawn_disabled)
        Me.Controls.Add(Me.pb_pass_gotfocus)
        Me.Controls.Add(Me.pb_pass_enabled)
        Me.Controls.Add(Me.pb_pass_disabled)
        Me.Controls.Add(Me.marble_marble_vinked)
        Me.Controls.Add(Me.marble_green_vinked)
        Me.Controls.Add(Me.combine_white4_green3)
        Me.Controls.Add(Me.combine_white4_green4)
        Me.Controls.Add(Me.combine_white2_green4)
        Me.Controls.Add(Me.combine_white3_green1)
        Me.Controls.Add(Me.combine_white3_green4)
        Me.Controls.Add(Me.combine_white4_green1)
        Me.Controls.Add(Me.combine_white4_green2)
        Me.Controls.Add(Me.combine_white2_green3)
        Me.Controls.Add(Me.combine_white1_green4)
        Me.Controls.Add(Me.combine_white1_green3)
        Me.Controls.Add(Me.combine_white3_green3)
        Me.Controls.Add(Me.combine_white4_green0)
        Me.Controls.Add(Me.combine_white1_green2)
        Me.Controls.Add(Me.combine_white3_green2)
        Me.Controls.Add(Me.combine_white3_green0)
        Me.Controls.Add(Me.combine_white2_green2)
        Me.Controls.Add(Me.combine_white2_green1)
        Me.Controls.Add(Me.combine_white2_green0)
        Me.Controls.Add(Me.combine_white1_green1)
        Me.Controls.Add(Me.lampje_gotfocus)
        Me.Controls.Add(Me.lampje_uit)
        Me.Controls.Add(Me.lampje_aan)
        Me.Controls.Add(Me.pb_move_enabled)
        Me.Controls.Add(Me.pb_move_gotfocus)
        Me.Controls.Add(Me.move_pawn)
        Me.Controls.Add(Me.pb_cast_gotfocus)
        Me.Controls.Add(Me.pb_cast_disabled)
        Me.Controls.Add(Me.pb_cast_enabled)
        Me.Controls.Add(Me.marble_grey)
        Me.Controls.Add(Me.pb_new_game_gotfocus)
        Me.Controls.Add(Me.pb_new_game_active)
        Me.Controls.Add(Me.stick_front)
        Me.Controls.Add(Me.stick_back)
        Me.Controls.Add(Me.combine_white0_green4)
        Me.Controls.Add(Me.combine_white0_green3)
        Me.Controls.Add(Me.combine_white0_green2)
        Me.Controls.Add(Me.marble_marble)
        Me.Controls.Add(Me.marble_green)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.lines_left)
        Me.Controls.Add(Me.lines_right)
        Me.Name = "graphics"
        Me.Text = "graphics"
        CType(Me.lines_right, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lines_left, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_green, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_marble, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white0_green2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white0_green3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white0_green4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick_front, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stick_back, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_new_game_active, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_grey, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_cast_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.move_pawn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_move_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_move_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lampje_aan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lampje_uit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lampje_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white1_green1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white2_green0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white2_green1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white2_green2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white3_green0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white3_green2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white1_green2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white4_green0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white3_green3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white1_green3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white1_green4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white2_green3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white4_green2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white4_green1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white3_green4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white3_green1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white2_green4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white4_green4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.combine_white4_green3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_marble_vinked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_green_vinked, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pass_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pass_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_pass_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.new_pawn_disabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.new_pawn_gotfocus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.new_pawn_enabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_marble_flagged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.marble_green_flagged, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_belijnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_background, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lines_right As System.Windows.Forms.PictureBox
    Friend WithEvents lines_left As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents marble_green As System.Windows.Forms.PictureBox
    Friend WithEvents marble_marble As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white0_green2 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white0_green3 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white0_green4 As System.Windows.Forms.PictureBox
    Friend WithEvents stick_front As System.Windows.Forms.PictureBox
    Friend WithEvents stick_back As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_new_game_active As System.Windows.Forms.PictureBox
    Friend WithEvents marble_grey As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_cast_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents move_pawn As System.Windows.Forms.PictureBox
    Friend WithEvents pb_move_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_move_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents lampje_aan As System.Windows.Forms.PictureBox
    Friend WithEvents lampje_uit As System.Windows.Forms.PictureBox
    Friend WithEvents lampje_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white1_green1 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white2_green0 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white2_green1 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white2_green2 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white3_green0 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white3_green2 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white1_green2 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white4_green0 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white3_green3 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white1_green3 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white1_green4 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white2_green3 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white4_green2 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white4_green1 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white3_green4 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white3_green1 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white2_green4 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white4_green4 As System.Windows.Forms.PictureBox
    Friend WithEvents combine_white4_green3 As System.Windows.Forms.PictureBox
    Friend WithEvents marble_marble_vinked As System.Windows.Forms.PictureBox
    Friend WithEvents marble_green_vinked As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pass_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pass_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents pb_pass_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents new_pawn_disabled As System.Windows.Forms.PictureBox
    Friend WithEvents new_pawn_gotfocus As System.Windows.Forms.PictureBox
    Friend WithEvents new_pawn_enabled As System.Windows.Forms.PictureBox
    Friend WithEvents marble_marble_flagged As System.Windows.Forms.PictureBox
    Friend WithEvents marble_green_flagged As System.Windows.Forms.PictureBox
    Friend WithEvents pb_belijnd As System.Windows.Forms.PictureBox
    Friend WithEvents pb_background As System.Windows.Forms.PictureBox
End Class
