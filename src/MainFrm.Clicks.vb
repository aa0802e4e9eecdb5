' Wires the main form's controls to shared game routines. The board cell picture boxes, home
' squares, stack list boxes and the move, enter and pass buttons all forward their events to
' module routines such as MainMod.DoBoardCellClick, passing the control itself as sender so one
' routine can tell which control was used. Hover handlers swap button images taken from picture
' boxes on graphics, and the image chosen depends on shared state: init.MovenPlaces, whether
' enter_pawns is enabled, and whether btn_cast is enabled. The move button and its label both
' require vink to be visible and MovenPlaces above zero before DoMoveClick runs. Menu items open
' dialogs, a PDF through the shell and a compiled help file, and the path checkbox switches the
' form background and stores the choice in My.Settings.
Imports System.IO
Imports System.Windows.Forms
Imports Ashtapada.init

Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' pb_w01_y15 and pb_w28_y14 are the only cells in this file that also forward MouseDown,
    ''' MouseEnter and MouseLeave; every other cell forwards only Click. A press on either of these
    ''' two cells therefore reaches DoBoardMouseDown before its Click handler further down calls
    ''' DoBoardCellClick.
    ''' </summary>
    Private Sub pb_w01_y15_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w01_y15.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' Hover events go to shared routines with the sender, so the same code serves both cells. This
    ''' handler's name lacks the underscore before MouseEnter, but the Handles clause, not the name,
    ''' binds the event.
    ''' </summary>
    Private Sub pb_w01_y15MouseEnter(sender As System.Object, e As System.EventArgs) Handles pb_w01_y15.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub pb_w01_y15MouseLeave(sender As System.Object, e As System.EventArgs) Handles pb_w01_y15.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' This is the same three-event wiring as pb_w01_y15. The shared DoBoardMouse routines receive
    ''' whichever cell raised the event, so both cells' handlers have to stay in step.
    ''' </summary>
    Private Sub pb_w28_y14_MouseDown(sender As Object, e As MouseEventArgs) Handles pb_w28_y14.MouseDown
        MainMod.DoBoardMouseDown(sender, e)
    End Sub

    Private Sub pb_w28_y14MouseEnter(sender As System.Object, e As System.EventArgs) Handles pb_w28_y14.MouseEnter
        MainMod.DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub pb_w28_y14MouseLeave(sender As System.Object, e As System.EventArgs) Handles pb_w28_y14.MouseLeave
        MainMod.DoBoardMouseLeave(sender, e)
    End Sub


    ''' <summary>
    ''' Each board cell picture box has its own Click handler that passes the cell as sender to
    ''' MainMod.DoBoardCellClick, so the shared routine, not these handlers, works out which cell
    ''' was clicked. This code does not read the w and y numbers in the names. A new cell picture
    ''' box needs a handler like these, or other wiring, to reach DoBoardCellClick.
    ''' </summary>
    Private Sub pb_w19_y05_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w19_y05.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w36_y46_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w36_y46.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w37_y47_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w37_y47.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w10_y24_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w10_y24.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w41_y31_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w41_y31.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w40_y30_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w40_y30.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w39_y29_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w39_y29.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w38_y48_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w38_y48.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w20_y06_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w20_y06.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w35_y45_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w35_y45.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w56_y50_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w56_y50.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w09_y23_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w09_y23.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w42_y32_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w42_y32.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w53_y59_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w53_y59.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w54_y60_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w54_y60.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w55_y49_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w55_y49.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w18_y04_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w18_y04.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w17_y03_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w17_y03.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w16_y02_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w16_y02.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w11_y25_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w11_y25.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w12_y26_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w12_y26.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w13_y27_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w13_y27.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w14_y28_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w14_y28.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w15_y01_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w15_y01.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w21_y07_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w21_y07.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w34_y44_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w34_y44.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w57_y51_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w57_y51.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w08_y22_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w08_y22.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w43_y33_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w43_y33.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w52_y58_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w52_y58.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    ''' <summary>
    ''' pb_w00_y61 and pb_w00_y62 share w00, and pb_w62_y00 and pb_w61_y00 further down share y00.
    ''' Each is still a separate control with its own handler, and the shared routine sees it as a
    ''' separate sender.
    ''' </summary>
    Private Sub pb_w00_y61_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w00_y61.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w62_y00_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w62_y00.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w22_y08_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w22_y08.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w33_y43_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w33_y43.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w58_y52_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w58_y52.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w07_y21_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w07_y21.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w44_y34_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w44_y34.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w51_y57_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w51_y57.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w00_y62_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w00_y62.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w61_y00_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w61_y00.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w23_y09_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w23_y09.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w32_y42_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w32_y42.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w59_y53_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w59_y53.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w06_y20_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w06_y20.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w45_y35_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w45_y35.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w50_y56_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w50_y56.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w49_y55_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w49_y55.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w60_y54_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w60_y54.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w24_y10_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w24_y10.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w31_y41_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w31_y41.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w30_y40_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w30_y40.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w05_y19_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w05_y19.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w46_y36_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w46_y36.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w47_y37_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w47_y37.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w48_y38_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w48_y38.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w29_y39_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w29_y39.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w25_y11_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w25_y11.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w26_y12_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w26_y12.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w27_y13_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w27_y13.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w04_y18_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w04_y18.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w03_y17_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w03_y17.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w02_y16_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w02_y16.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' These Click handlers for pb_w01_y15 and pb_w28_y14 sit apart from their MouseDown handlers
    ''' above. Because WinForms raises MouseDown before Click, one click on either cell runs
    ''' DoBoardMouseDown first and DoBoardCellClick second.
    ''' </summary>
    Private Sub pb_w01_y15_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w01_y15.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub

    Private Sub pb_w28_y14_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w28_y14.Click
        MainMod.DoBoardCellClick(sender, e)
    End Sub


    ''' <summary>
    ''' focus_kader forwards both its Click and its MouseDown to DoBoardCellClick, so one click on
    ''' it reaches that routine twice. The first call comes from MouseDown with e as Nothing, the
    ''' second from Click with the click's EventArgs. Any change to DoBoardCellClick has to cope
    ''' with a Nothing e and with a repeated call for the same control.
    ''' </summary>
    Private Sub focus_kader_Click(sender As System.Object, e As System.EventArgs) Handles focus_kader.Click
        DoBoardCellClick(sender, e)
    End Sub

    Private Sub focus_kader_MouseDown(sender As Object, e As MouseEventArgs) Handles focus_kader.MouseDown
        DoBoardCellClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' vink forwards only MouseDown, again with Nothing for e, so DoBoardCellClick also receives
    ''' vink as a sender besides the board cells and focus_kader.
    ''' </summary>
    Private Sub vink_MouseDown(sender As Object, e As MouseEventArgs) Handles vink.MouseDown
        DoBoardCellClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' Both stack list boxes share DoListBoxClick; the sender tells it which list was clicked.
    ''' </summary>
    Private Sub lb_stack1_Click(sender As System.Object, e As System.EventArgs) Handles lb_stack1.Click
        MainMod.DoListBoxClick(sender, e)
    End Sub

    Private Sub lb_stack2_Click(sender As System.Object, e As System.EventArgs) Handles lb_stack2.Click
        MainMod.DoListBoxClick(sender, e)
    End Sub

    ''' <summary>
    ''' The focus image appears only while init.MovenPlaces is above zero; with no places to move,
    ''' entering leaves the current image unchanged.
    ''' </summary>
    Private Sub move_pawn_MouseEnter(sender As System.Object, e As System.EventArgs) Handles move_pawn.MouseEnter
        If init.MovenPlaces > 0 Then
            move_pawn.Image = graphics.pb_move_gotfocus.Image
        End If
    End Sub

    ''' <summary>
    ''' Leaving restores the image that matches the state. For example, MovenPlaces = 3 gives
    ''' pb_move_enabled, while MovenPlaces = 0 gives the plain move_pawn image from graphics.
    ''' </summary>
    Private Sub move_pawn_MouseLeave(sender As System.Object, e As System.EventArgs) Handles move_pawn.MouseLeave
        If init.MovenPlaces > 0 Then
            move_pawn.Image = graphics.pb_move_enabled.Image
        Else
            move_pawn.Image = graphics.move_pawn.Image
        End If
    End Sub

    ''' <summary>
    ''' The label changes move_pawn's image, not its own, so hovering over lbl_moves highlights the
    ''' move button just as hovering over the button does.
    ''' </summary>
    Private Sub lbl_moves_MouseEnter(sender As System.Object, e As System.EventArgs) Handles lbl_moves.MouseEnter
        If init.MovenPlaces > 0 Then
            move_pawn.Image = graphics.pb_move_gotfocus.Image
        End If
    End Sub

    ''' <summary>
    ''' This mirrors move_pawn_MouseLeave, so leaving the label restores the same image the button
    ''' would show.
    ''' </summary>
    Private Sub lbl_moves_MouseLeave(sender As System.Object, e As System.EventArgs) Handles lbl_moves.MouseLeave
        If init.MovenPlaces > 0 Then
            move_pawn.Image = graphics.pb_move_enabled.Image
        Else
            move_pawn.Image = graphics.move_pawn.Image
        End If
    End Sub

    ''' <summary>
    ''' The label acts as a second move button. The vink check comes first, so with no token
    ''' selected the message appears even when MovenPlaces is zero. With a token selected and
    ''' MovenPlaces at zero, the click does nothing at all.
    ''' </summary>
    Private Sub lbl_moves_Click(sender As System.Object, e As System.EventArgs) Handles lbl_moves.Click
        If vink.Visible = False Then
            MsgBox("Choose and click the Token you wish to move",
                    MsgBoxStyle.Information,
                    "No Token to move selected")
            Exit Sub
        End If
        If MovenPlaces > 0 Then
            DoMoveClick()
        End If
    End Sub


    ''' <summary>
    ''' The checks are the same as in lbl_moves_Click and run in the same order. MsgBoxStyle.OkOnly
    ''' has the value zero, so adding it leaves this message box identical to the label's.
    ''' </summary>
    Private Sub move_pawn_Click(sender As System.Object, e As System.EventArgs) Handles move_pawn.Click
        If vink.Visible = False Then
            MsgBox("Choose and click the Token you wish to move",
                   MsgBoxStyle.Information + MsgBoxStyle.OkOnly,
                   "No Token to move selected")
            Exit Sub
        End If
        If MovenPlaces > 0 Then
            DoMoveClick()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the move button, this handler checks no state before calling
    ''' MainMod.PopPiecesFromHome.
    ''' </summary>
    Private Sub enter_pawns_Click(sender As System.Object, e As System.EventArgs) Handles enter_pawns.Click
        MainMod.PopPiecesFromHome()
    End Sub

    ''' <summary>
    ''' Hover images change only while enter_pawns is enabled, and MouseLeave below carries the same
    ''' check, so a disabled button keeps whatever image was set for it elsewhere.
    ''' </summary>
    Private Sub enter_pawns_MouseEnter(sender As System.Object, e As System.EventArgs) Handles enter_pawns.MouseEnter
        If enter_pawns.Enabled Then
            enter_pawns.Image = graphics.new_pawn_gotfocus.Image
        End If
    End Sub

    Private Sub enter_pawns_MouseLeave(sender As System.Object, e As System.EventArgs) Handles enter_pawns.MouseLeave
        If enter_pawns.Enabled Then
            enter_pawns.Image = graphics.new_pawn_enabled.Image
        End If
    End Sub

    ''' <summary>
    ''' The eight home squares, white_home01 to 04 and green_home01 to 04, each forward MouseEnter,
    ''' MouseLeave and MouseDown to the same three routines, with the square as sender. Those
    ''' routines, not these handlers, tell the squares and colours apart.
    ''' </summary>
    Private Sub white_home01_MouseEnter(sender As System.Object, e As System.EventArgs) Handles white_home01.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub white_home01_MouseLeave(sender As System.Object, e As System.EventArgs) Handles white_home01.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub white_home01_MouseDown(sender As Object, e As MouseEventArgs) Handles white_home01.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    Private Sub white_home02_MouseEnter(sender As System.Object, e As System.EventArgs) Handles white_home02.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub white_home02_MouseLeave(sender As System.Object, e As System.EventArgs) Handles white_home02.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub white_home02_MouseDown(sender As Object, e As MouseEventArgs) Handles white_home02.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    Private Sub white_home03_MouseEnter(sender As System.Object, e As System.EventArgs) Handles white_home03.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub white_home03_MouseLeave(sender As System.Object, e As System.EventArgs) Handles white_home03.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub white_home03_MouseDown(sender As Object, e As MouseEventArgs) Handles white_home03.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    Private Sub white_home04_MouseEnter(sender As System.Object, e As System.EventArgs) Handles white_home04.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub white_home04_MouseLeave(sender As System.Object, e As System.EventArgs) Handles white_home04.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub white_home04_MouseDown(sender As Object, e As MouseEventArgs) Handles white_home04.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' The green homes use the very same routines as the white ones; only the sender differs.
    ''' </summary>
    Private Sub green_home01_MouseEnter(sender As System.Object, e As System.EventArgs) Handles green_home01.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub green_home01_MouseLeave(sender As System.Object, e As System.EventArgs) Handles green_home01.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub green_home01_MouseDown(sender As Object, e As MouseEventArgs) Handles green_home01.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    Private Sub green_home02_MouseEnter(sender As System.Object, e As System.EventArgs) Handles green_home02.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub green_home02_MouseLeave(sender As System.Object, e As System.EventArgs) Handles green_home02.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub green_home02_MouseDown(sender As Object, e As MouseEventArgs) Handles green_home02.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    Private Sub green_home03_MouseEnter(sender As System.Object, e As System.EventArgs) Handles green_home03.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub green_home03_MouseLeave(sender As System.Object, e As System.EventArgs) Handles green_home03.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub green_home03_MouseDown(sender As Object, e As MouseEventArgs) Handles green_home03.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    Private Sub green_home04_MouseEnter(sender As System.Object, e As System.EventArgs) Handles green_home04.MouseEnter
        DoHomeMouseEnter(sender, e)
    End Sub

    Private Sub green_home04_MouseLeave(sender As System.Object, e As System.EventArgs) Handles green_home04.MouseLeave
        DoHomeMouseLeave(sender, e)
    End Sub

    Private Sub green_home04_MouseDown(sender As Object, e As MouseEventArgs) Handles green_home04.MouseDown
        DoHomeMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' This handler checks no state before calling DoPassClick.
    ''' </summary>
    Private Sub pass_Click(sender As System.Object, e As System.EventArgs) Handles pass.Click
        DoPassClick()
    End Sub

    ''' <summary>
    ''' Entering always shows the focus image, whether or not pass is enabled.
    ''' </summary>
    Private Sub pass_MouseEnter(sender As System.Object, e As System.EventArgs) Handles pass.MouseEnter
        pass.Image = graphics.pb_pass_gotfocus.Image
    End Sub

    ''' <summary>
    ''' Leaving decides by btn_cast, not by pass itself. While btn_cast is enabled, pass gets the
    ''' disabled image and is disabled; otherwise it shows the enabled image. In this file, leaving
    ''' the control is the place where pass gets switched off.
    ''' </summary>
    Private Sub pass_MouseLeave(sender As System.Object, e As System.EventArgs) Handles pass.MouseLeave
        If btn_cast.Enabled Then
            pass.Image = graphics.pb_pass_disabled.Image
            pass.Enabled = False
        Else
            pass.Image = graphics.pb_pass_enabled.Image
        End If
    End Sub

    ''' <summary>
    ''' frmAbout is shown modally through ShowDialog, so the main form waits until it closes.
    ''' </summary>
    Private Sub AboutAgonTheQueensGuardsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutAgonTheQueensGuardsToolStripMenuItem.Click
        frmAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' File.Exists also returns False when the path cannot be checked, so an unreadable file gets
    ''' the same "not found" message. OpenWithShell opens the PDF with the application associated
    ''' with .pdf. A failure, for example no associated application, is caught and reported instead
    ''' of ending the program.
    ''' </summary>
    Private Sub ProfessorFinkelsAgonGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfessorFinkelsAgonGameToolStripMenuItem.Click
        Try
            ' The path is built from My.Application.Info.DirectoryPath, the folder of the running
            ' program, so ashtapada.pdf is looked for beside the executable.
            If File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "ashtapada.pdf")) Then
                OpenWithShell(Path.Combine(My.Application.Info.DirectoryPath, "ashtapada.pdf"))
            Else
                MsgBox("PDF file not found", MsgBoxStyle.Information, "The Jungle game says:")
            End If
        Catch ex As Exception
            MsgBox("Error opening file: " & ex.Message, MsgBoxStyle.Exclamation, "The Game says:")
        End Try
    End Sub

    ''' <summary>
    ''' Finkel is shown modally with ShowDialog, in the same way as frmAbout.
    ''' </summary>
    Private Sub ProfessorIrvingFinkelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProfessorIrvingFinkelToolStripMenuItem.Click
        Finkel.ShowDialog()
    End Sub

    Private Sub RulesOfTheGameToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RulesOfTheGameToolStripMenuItem.Click
        ' The folder is taken from the first command-line argument, the program's path as it was
        ' started. This differs from the PDF handler, which uses
        ' My.Application.Info.DirectoryPath.
        Dim loadcom As String = System.IO.Path.GetDirectoryName(System.Environment.GetCommandLineArgs()(0))
        Dim strFilepath As String = System.IO.Path.Combine(loadcom, "Rules.chm")
        ' Help.ShowHelp opens Rules.chm with this form as its parent.
        System.Windows.Forms.Help.ShowHelp(Me, strFilepath)
    End Sub

    ''' <summary>
    ''' ShowPaths is kept as 1 for checked and 0 for unchecked.
    ''' </summary>
    Private Sub chk_show_paths_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk_show_paths.CheckedChanged
        ' While init.StartingUp is True, a change of the box has no effect here. Setting Checked
        ' during startup therefore neither swaps the background nor writes the setting back.
        If (init.StartingUp = False) Then
            If chk_show_paths.Checked Then
                Me.BackgroundImage = graphics.pb_belijnd.Image
                My.Settings.ShowPaths = 1
            Else
                Me.BackgroundImage = graphics.pb_background.Image
                My.Settings.ShowPaths = 0
            End If
            ' Saving at once stores the choice without waiting for the application to close.
            My.Settings.Save()
        End If
    End Sub

End Class
