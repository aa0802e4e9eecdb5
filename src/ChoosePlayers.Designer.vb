<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChoosePlayers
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl_player2 = New System.Windows.Forms.Label()
        Me.Lbl_opponent_type = New System.Windows.Forms.Label()
        Me.lbl_alias = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmb_green = New System.Windows.Forms.ComboBox()
        Me.txt_alias_player2 = New System.Windows.Forms.TextBox()
        Me.txt_alias_player1 = New System.Windows.Forms.TextBox()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.btn_ok = New System.Windows.Forms.Button()
        Me.cmb_white = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(320, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 13)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Name or Alias of Player:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(159, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Player Type:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(35, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "(White)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(35, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 47
        Me.Label4.Text = "Player 1:"
        '
        'lbl_player2
        '
        Me.lbl_player2.AutoSize = True
        Me.lbl_player2.Location = New System.Drawing.Point(35, 154)
        Me.lbl_player2.Name = "lbl_player2"
        Me.lbl_player2.Size = New System.Drawing.Size(42, 13)
        Me.lbl_player2.TabIndex = 45
        Me.lbl_player2.Text = "(Green)"
        '
        'Lbl_opponent_type
        '
        Me.Lbl_opponent_type.AutoSize = True
        Me.Lbl_opponent_type.Location = New System.Drawing.Point(159, 40)
        Me.Lbl_opponent_type.Name = "Lbl_opponent_type"
        Me.Lbl_opponent_type.Size = New System.Drawing.Size(66, 13)
        Me.Lbl_opponent_type.TabIndex = 44
        Me.Lbl_opponent_type.Text = "Player Type:"
        '
        'lbl_alias
        '
        Me.lbl_alias.AutoSize = True
        Me.lbl_alias.Location = New System.Drawing.Point(320, 40)
        Me.lbl_alias.Name = "lbl_alias"
        Me.lbl_alias.Size = New System.Drawing.Size(119, 13)
        Me.lbl_alias.TabIndex = 43
        Me.lbl_alias.Text = "Name or Alias of Player:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 137)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Player 2:"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(38, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(390, 2)
        Me.Label2.TabIndex = 41
        '
        'cmb_green
        '
        Me.cmb_green.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_green.FormattingEnabled = True
        Me.cmb_green.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_green.Location = New System.Drawing.Point(160, 149)
        Me.cmb_green.Name = "cmb_green"
        Me.cmb_green.Size = New System.Drawing.Size(152, 21)
        Me.cmb_green.TabIndex = 40
        '
        'txt_alias_player2
        '
        Me.txt_alias_player2.Location = New System.Drawing.Point(323, 150)
        Me.txt_alias_player2.MaxLength = 25
        Me.txt_alias_player2.Name = "txt_alias_player2"
        Me.txt_alias_player2.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_player2.TabIndex = 39
        Me.txt_alias_player2.Text = "Player2"
        '
        'txt_alias_player1
        '
        Me.txt_alias_player1.Location = New System.Drawing.Point(323, 58)
        Me.txt_alias_player1.MaxLength = 25
        Me.txt_alias_player1.Name = "txt_alias_player1"
        Me.txt_alias_player1.Size = New System.Drawing.Size(129, 20)
        Me.txt_alias_player1.TabIndex = 38
        Me.txt_alias_player1.Text = "Player1"
        '
        'btn_cancel
        '
        Me.btn_cancel.Location = New System.Drawing.Point(37, 231)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(75, 23)
        Me.btn_cancel.TabIndex = 37
        Me.btn_cancel.Text = "&Cancel"
        Me.btn_cancel.UseVisualStyleBackColor = True
        '
        'btn_ok
        '
        Me.btn_ok.Location = New System.Drawing.Point(349, 231)
        Me.btn_ok.Name = "btn_ok"
        Me.btn_ok.Size = New System.Drawing.Size(82, 25)
        Me.btn_ok.TabIndex = 36
        Me.btn_ok.Text = "&Start game"
        Me.btn_ok.UseVisualStyleBackColor = True
        '
        'cmb_white
        '
        Me.cmb_white.BackColor = System.Drawing.SystemColors.Window
        Me.cmb_white.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_white.ForeColor = System.Drawing.Color.Black
        Me.cmb_white.FormattingEnabled = True
        Me.cmb_white.Items.AddRange(New Object() {"Human Opponent", "Computer Opponent"})
        Me.cmb_white.Location = New System.Drawing.Point(162, 58)
        Me.cmb_white.Name = "cmb_white"
        Me.cmb_white.Size = New System.Drawing.Size(152, 21)
        Me.cmb_white.TabIndex = 51
        '
        'ChoosePlayers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 272)
        Me.ControlBox = False
        Me.Controls.Add(Me.cmb_white)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_player2)
        Me.Controls.Add(Me.Lbl_opponent_type)
        Me.Controls.Add(Me.lbl_alias)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmb_green)
        Me.Controls.Add(Me.txt_alias_player2)
        Me.Controls.Add(Me.txt_alias_player1)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.btn_ok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ChoosePlayers"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChoosePlayers"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lbl_player2 As Label
    Friend WithEvents Lbl_opponent_type As Label
    Friend WithEvents lbl_alias As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents cmb_green As ComboBox
    Friend WithEvents txt_alias_player2 As TextBox
    Friend WithEvents txt_alias_player1 As TextBox
    Friend WithEvents btn_cancel As Button
    Friend WithEvents btn_ok As Button
    Friend WithEvents cmb_white As ComboBox
End Class
