''' <summary>
''' Lets the user set the type and alias of the two players held in init.PlayerSequence entries 0
''' and 1. Loading copies those values into the controls; OK writes them back, sets the
''' current-player picture and marks GameStage as Running, while Cancel only sets
''' init.CancelWasPressed and leaves the players unchanged.
''' </summary>
Public Class ChoosePlayers
    Private Sub ChoosePlayers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        VulWaardenIn()
    End Sub
    Private Sub VulWaardenIn()
        ' Only the exact text "Human Opponent" selects index 0; any other type selects index 1.
        If init.PlayerSequence(0).myTypeOfPlayer = "Human Opponent" Then
            cmb_white.SelectedIndex = 0
        Else
            cmb_white.SelectedIndex = 1
        End If

        If init.PlayerSequence(1).myTypeOfPlayer = "Human Opponent" Then
            cmb_green.SelectedIndex = 0
        Else
            cmb_green.SelectedIndex = 1
        End If
        txt_alias_player1.Text = init.PlayerSequence(0).myAlias
        txt_alias_player2.Text = init.PlayerSequence(1).myAlias

    End Sub

    Private Sub btn_cancel_Click(sender As Object, e As EventArgs) Handles btn_cancel.Click
        init.CancelWasPressed = True
        Me.Close()

    End Sub

    Private Sub btn_ok_Click(sender As Object, e As EventArgs) Handles btn_ok.Click

        init.PlayerSequence(0).myAlias = txt_alias_player1.Text
        init.PlayerSequence(0).myTypeOfPlayer = cmb_white.Text
        init.PlayerSequence(1).myAlias = txt_alias_player2.Text
        init.PlayerSequence(1).myTypeOfPlayer = cmb_green.Text
        MainFrm.pctCurrPlayer.Image = My.Forms.graphics.marble_marble.Image
        init.GameStage = "Running"
        Me.Close()
    End Sub
End Class
