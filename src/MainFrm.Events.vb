' Handles the main form's user events for a stick-throwing board game: form loading, key and mouse
' input, menu commands and the cast button. A cast first runs a short animation through
' Mock_sticks. It then either forces a score of 1 or scores four random stick results, shows the
' sticks and the score, and passes the score to ProcessThrow. Shared form state drives the
' handlers: GameStage is checked against "Idle" and "Running" to gate casting, exiting and
' new-game prompts, while Waiting4Selection and DiceClickBeingProcessed block a cast during a
' pending choice or a cast already under way. Board squares forward all their mouse events to
' shared DoBoard handlers.
Imports System.ComponentModel
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "Main EventHandlers"

    ''' <summary>
    ''' Each click appends the values 2 and 4 to lb_stack1, so repeated clicks keep growing the
    ''' list, and then calls Combineer on that listbox; Combinaties is read afterwards.
    ''' </summary>
    Private Sub btn_combine_Click(sender As Object, e As EventArgs) Handles btn_combine.Click

        Dim ThisBox As ListBox
        ThisBox = Me.lb_stack1

        ThisBox.Items.Add(2)
        ThisBox.Items.Add(4)

        Combineer(ThisBox)

        ' Length - 1 >= 4 means index 4 exists; with fewer entries nothing is shown or marked,
        ' which keeps the access in range.
        If Combinaties.Length - 1 >= 4 Then
            MsgBox(Combinaties(4).Members)
            MarkLbItems(ThisBox, Combinaties(4).Members)
        End If

    End Sub

#End Region 'Main event Handlers

    ''' <summary>
    ''' While H is held, richting is moved onto the form, enlarged to 568 by 568 and brought to the
    ''' front, so the line image for the current player covers the board. White and green use
    ''' different images and slightly different offsets. KeyDown repeats while a key is held, so
    ''' these steps simply run again. Any other CurrentPlayer value shows nothing.
    ''' </summary>
    Private Sub MainFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.H Then
            Select Case CurrentPlayer
                Case Players.white
                    richting.Parent = Me
                    richting.Image = graphics.lines_left.Image
                    richting.Size = New Size(568, 568)
                    richting.Location = New Point(97, 44)
                    richting.BringToFront()
                    richting.Visible = True
                Case Players.green
                    richting.Parent = Me
                    richting.Image = graphics.lines_right.Image
                    richting.Size = New Size(568, 568)
                    richting.Location = New Point(98, 41)
                    richting.BringToFront()
                    richting.Visible = True
            End Select

        End If
    End Sub
    ''' <summary>
    ''' Undoes the H overlay on release: it hides richting, shrinks it back to 56 by 56 and returns
    ''' it to park at its origin. This runs for every player, so it also resets after a KeyDown that
    ''' showed nothing.
    ''' </summary>
    Private Sub MainFrm_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.H Then
            richting.Visible = False
            richting.Size = New Size(56, 56)
            richting.Parent = park
            richting.Location = New Point(0, 0)

        End If
    End Sub
    Private Sub MainFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' KeyPreview lets the form's KeyDown and KeyUp see the H key even when a child control has
        ' focus.
        KeyPreview = True
        ' lbl_moves is reparented into move_pawn, so the location below is relative to that
        ' control.
        lbl_moves.Parent = move_pawn
        lbl_moves.Location = New Point(10, 2)
        lbl_moves.Text = ""
        ' StartingUp stays True for the whole setup. Setting chk_show_paths.Checked below raises
        ' CheckedChanged when the value changes, and the flag is already set by then.
        StartingUp = True
        ' The ShowPaths setting is stored as text; only the exact value "0" hides the paths, and
        ' any other value shows the lined background.
        If My.Settings.ShowPaths = "0" Then
            Me.BackgroundImage = graphics.pb_background.Image
            chk_show_paths.Checked = False
        Else
            Me.BackgroundImage = graphics.pb_belijnd.Image
            chk_show_paths.Checked = True
        End If

        ' The log folder sits beside the application; the file name joins year, month, day, hour,
        ' minute and second with no separators or zero padding.
        LogDir = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "log")
        DebugLogFile = System.IO.Path.Combine(LogDir, "Debugrun_" & System.DateTime.Now.Year.ToString() & System.DateTime.Now.Month.ToString() & System.DateTime.Now.Day.ToString() & System.DateTime.Now.Hour.ToString() & System.DateTime.Now.Minute.ToString() & System.DateTime.Now.Second.ToString() & ".log")

        ' These initialisers run in this order while StartingUp is still True; the bears are then
        ' sent behind the other controls.
        Initplayers()
        InitVelden()
        InitPawns()
        ParkVink()
        green_bear.SendToBack()
        white_bear.SendToBack()

        StartingUp = False

    End Sub
    ''' <summary>
    ''' Shows one random animation frame. Each stick gets a random number from 0 to 59; an even
    ''' number shows the back image and an odd one the front. The numbers are neither returned nor
    ''' scored. DoEvents lets the form repaint the sticks, because the caller sleeps on the UI
    ''' thread between frames.
    ''' </summary>
    Private Sub Mock_sticks()
        Dim Plate1 As Integer
        Dim Plate2 As Integer
        Dim Plate3 As Integer
        Dim Plate4 As Integer

        ' Randomize reseeds Rnd from the system timer before the draws.
        Randomize()

        ' Toss sticks (uitsmijter)
        Plate1 = CInt(Math.Floor(60 * Rnd()))
        Randomize()
        Plate2 = CInt(Math.Floor(60 * Rnd()))
        Randomize()
        Plate3 = CInt(Math.Floor(60 * Rnd()))
        Randomize()
        Plate4 = CInt(Math.Floor(60 * Rnd()))

        If Plate1 Mod 2 = 0 Then
            Plate1 = 0  ' round
            stick1.Image = graphics.stick_back.Image
        Else
            Plate1 = 1 'side
            stick1.Image = graphics.stick_front.Image
        End If

        If Plate2 Mod 2 = 0 Then
            Plate2 = 0
            stick2.Image = graphics.stick_back.Image
        Else
            stick2.Image = graphics.stick_front.Image
            Plate2 = 1
        End If

        If Plate3 Mod 2 = 0 Then
            Plate3 = 0
            stick3.Image = graphics.stick_back.Image
        Else
            Plate3 = 1
            stick3.Image = graphics.stick_front.Image
        End If

        If Plate4 Mod 2 = 0 Then
            stick4.Image = graphics.stick_back.Image
        Else
            stick4.Image = graphics.stick_front.Image
        End If

        Application.DoEvents()

    End Sub

#Region "Control (Button) events"
    ''' <summary>
    ''' Runs one cast. The outer flag and the two early exits stop a cast from starting while
    ''' another is in progress (DoEvents below can deliver a queued click), while the player must
    ''' pick from a list, or when no game is loaded.
    ''' </summary>
    Public Sub btn_cast_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cast.Click

        If DiceClickBeingProcessed = False Then ' not yet running.
            If Waiting4Selection Then Exit Sub ' ignore button events while waiting for use to make a selection (from listbox)

            If GameStage = "Idle" Then Exit Sub 'do nothing if no game is loaded

            ' Set only past the two exits above, which would otherwise leave it set.
            DiceClickBeingProcessed = True ' set the flag to say thet we ARE now processing.

            ' The disabled image is set and painted with DoEvents before the button is disabled,
            ' so the player sees the change at once.
            btn_cast.Image = graphics.pb_cast_disabled.Image
            Application.DoEvents()
            btn_cast.Enabled = False ' make button unclickable

            'sequenced throws are not allowed, so every subsequent throw will end at the end of the list??? or should it be based on how many throw hase been enfirced.
            LeegStatus()

            Dim enforcescore As Integer = 0
            ' Counts accepted casts; it is never reset in this handler, and it feeds the forced-1
            ' check below.
            EnforcerOf1Counter = EnforcerOf1Counter + 1


            ' FouteDivisor is 1 to 12 and ModDivisorRemnant is 0 or 1, and both are redrawn on
            ' each cast. A 1 is forced when the counter modulo the divisor equals the remnant. For
            ' example, counter 5 with divisor 4 gives 1, which forces only if the remnant is 1,
            ' while counter 6 with divisor 4 gives 2, which never forces. A divisor of 1 always
            ' gives 0, so it forces whenever the remnant is 0.
            Dim FouteDivisor As Integer = CInt(Math.Floor(12 * Rnd())) + 1

            Randomize()
            ModDivisorRemnant = CInt(Math.Floor(2 * Rnd()))

            If EnforcerOf1Counter Mod FouteDivisor = ModDivisorRemnant Then
                ' cast everytime 1
                Dim mock As Integer
                Dim mockturns As Integer

                ' Between 1 and 25 animation frames, 100 ms apart, so the animation can block the
                ' UI thread for about 2.5 seconds.
                mockturns = CInt(Math.Floor(25 * Rnd())) + 1
                For mock = 1 To mockturns
                    Mock_sticks()
                    System.Threading.Thread.Sleep(100)
                Next

                ' The forced result shows stick1 back and the other three front; under the
                ' wild-card scoring below, that picture also scores 1.
                stick1.Image = graphics.stick_back.Image
                stick2.Image = graphics.stick_front.Image
                stick3.Image = graphics.stick_front.Image
                stick4.Image = graphics.stick_front.Image
                enforcescore = 1


            Else

                ' cast wild card
                Randomize()
                Dim mock As Integer
                Dim mockturns As Integer

                mockturns = CInt(Math.Floor(25 * Rnd())) + 1
                For mock = 1 To mockturns
                    Mock_sticks()
                    System.Threading.Thread.Sleep(100)
                Next
                Randomize()
                ' final throw
                Dim Plate1 As Integer
                Dim Plate2 As Integer
                Dim Plate3 As Integer
                Dim Plate4 As Integer

                ' Stick1 decides which side counts. An even stick1 (back) starts at 1, and each
                ' other even stick adds 1. An odd stick1 (front) starts at 2, and each other odd
                ' stick adds 2. The score is therefore 1 to 4, or 2, 4, 6 or 8. Example: 14, 3, 8,
                ' 20 gives 1, no addition for the odd 3, then +1 twice, for a score of 3; four odd
                ' numbers give 8.
                Plate1 = CInt(Math.Floor(60 * Rnd()))
                Randomize()
                Plate2 = CInt(Math.Floor(60 * Rnd()))
                Randomize()
                Plate3 = CInt(Math.Floor(60 * Rnd()))
                Randomize()
                Plate4 = CInt(Math.Floor(60 * Rnd()))

                If Plate1 Mod 2 = 0 Then
                    Plate1 = 0
                    enforcescore = 1
                    stick1.Image = graphics.stick_back.Image
                Else
                    Plate1 = 1
                    enforcescore = 2
                    stick1.Image = graphics.stick_front.Image
                End If

                ' Only Plate1 is folded to 0 or 1, because every later check compares against
                ' Plate1; the other plates keep their raw numbers and are tested with Mod 2.
                If Plate2 Mod 2 = 0 Then
                    If Plate1 = 0 Then
                        enforcescore = enforcescore + 1
                    End If
                    stick2.Image = graphics.stick_back.Image
                Else
                    stick2.Image = graphics.stick_front.Image
                    If Plate1 = 1 Then
                        enforcescore = enforcescore + 2
                    End If

                End If

                If Plate3 Mod 2 = 0 Then
                    If Plate1 = 0 Then
                        enforcescore = enforcescore + 1
                    End If
                    stick3.Image = graphics.stick_back.Image

                Else
                    If Plate1 = 1 Then
                        enforcescore = enforcescore + 2
                    End If
                    stick3.Image = graphics.stick_front.Image
                End If

                If Plate4 Mod 2 = 0 Then
                    If Plate1 = 0 Then
                        enforcescore = enforcescore + 1
                    End If
                    stick4.Image = graphics.stick_back.Image
                Else
                    If Plate1 = 1 Then
                        enforcescore = enforcescore + 2
                    End If
                    stick4.Image = graphics.stick_front.Image
                End If
            End If


            ' the last flip determine score

            lbl_score.Text = enforcescore.ToString
            ' The flag is cleared before ProcessThrow runs, so it does not cover ProcessThrow's
            ' work; btn_cast is not re-enabled in this handler.
            DiceClickBeingProcessed = False ' game is done processing and can process next click
            pb_temp.Select() 'give focus to something other than the cast button

            ' The score passed on is 1 from the forced branch, or 1 to 8 from the wild-card
            ' branch.
            ProcessThrow(enforcescore)


        End If

    End Sub

    ''' <summary>
    ''' The hover image shows whether a cast is allowed: the focus image appears only while a game
    ''' is running and no list selection is pending.
    ''' </summary>
    Private Sub btn_cast_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cast.MouseEnter
        If GameStage = "Running" And Waiting4Selection = False Then
            btn_cast.Image = graphics.pb_cast_gotfocus.Image
        Else
            btn_cast.Image = graphics.pb_cast_disabled.Image
        End If

    End Sub
    ''' <summary>
    ''' On leave, the enabled image is restored under the same condition; otherwise the disabled
    ''' image stays.
    ''' </summary>
    Private Sub btn_cast_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cast.MouseLeave
        If GameStage = "Running" And Waiting4Selection = False Then
            btn_cast.Image = graphics.pb_cast_enabled.Image
        Else
            btn_cast.Image = graphics.pb_cast_disabled.Image
        End If

    End Sub


    ''' <summary>
    ''' Starting a new game during play needs a Yes answer first. After that, as when no game is
    ''' running, the player dialog is shown modally, and a cancel there returns before SetUpNewGame.
    ''' </summary>
    Public Sub pb_new_game_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_new_game.Click
        Dim result As MsgBoxResult

        If GameStage = "Running" Then
            result = MsgBox("Realy stop current game and reset board?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Game interrupted by user")

            If result = MsgBoxResult.Yes Then
                ChoosePlayers.ShowDialog()
                ' CancelWasPressed is cleared here so that a cancel does not carry over to the
                ' next attempt.
                If CancelWasPressed Then
                    CancelWasPressed = False
                    Exit Sub
                End If
                SetUpNewGame()
            Else
                Log("Game continues..")
            End If
        Else
            ChoosePlayers.ShowDialog()
            If CancelWasPressed Then
                CancelWasPressed = False
                Exit Sub
            End If
            SetUpNewGame()
        End If

    End Sub

    ''' <summary>
    ''' Hovering swaps between the focus image and the active image.
    ''' </summary>
    Private Sub pb_new_game_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_new_game.MouseEnter
        pb_new_game.Image = graphics.pb_new_game_gotfocus.Image
    End Sub
    Private Sub pb_new_game_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_new_game.MouseLeave
        pb_new_game.Image = graphics.pb_new_game_active.Image
    End Sub
#End Region ' control stuff

#Region "MenuBar"
    ''' <summary>
    ''' Same flow as pb_new_game_Click, so the menu item and the button behave alike; a change to
    ''' one needs the same change in the other.
    ''' </summary>
    Private Sub NewGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewGameToolStripMenuItem.Click
        Dim result As MsgBoxResult

        If GameStage = "Running" Then

            result = MsgBox("Realy stop current game and reset board?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Game interrupted by user")

            If result = MsgBoxResult.Yes Then
                ChoosePlayers.ShowDialog()
                If CancelWasPressed Then
                    CancelWasPressed = False
                    Exit Sub
                End If
                SetUpNewGame()
            Else
                Log("Game continues..")
            End If
        Else
            ChoosePlayers.ShowDialog()
            If CancelWasPressed Then
                CancelWasPressed = False
                Exit Sub
            End If
            SetUpNewGame()
        End If

    End Sub

#End Region

#Region "Menu events"
    ''' <summary>
    ''' With a running game, GameStage is set to Idle before Close, so the Closing handler does not
    ''' prompt a second time; End then stops the process at once. Declining only logs, and the game
    ''' keeps running.
    ''' </summary>
    Private Sub ExitGameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitGameToolStripMenuItem.Click
        Dim result As MsgBoxResult

        If GameStage = "Running" Then
            result = MsgBox(" Please confirm to Stop and Exit this game.", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "Fox and Geese asks:")

            If result = MsgBoxResult.Ok Or result = MsgBoxResult.Yes Then


                GameStage = "Idle"
                Me.Close()
                Application.Exit()
                End
            End If

            Log("Game continues..")


        Else


            Me.Close()
            Application.Exit()
            End

        End If

    End Sub

    ''' <summary>
    ''' Runs on every close, including the one from the exit menu. While a game is running, only Ok
    ''' or Yes lets the close go ahead; any other answer cancels it and returns. In every other
    ''' case, End terminates the application immediately.
    ''' </summary>
    Private Sub MainFrm_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

        Dim result As MsgBoxResult

        If GameStage = "Running" Then
            result = MsgBox("Do you whish to abandon the current game?", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Game interrupted by User")
            If result = MsgBoxResult.Ok Or result = MsgBoxResult.Yes Then
                e.Cancel = False
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If
        End

    End Sub
    ''' <summary>
    ''' The help file is looked up beside the executable path, which is the first command-line
    ''' argument.
    ''' </summary>
    Private Sub GameRulesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameRulesToolStripMenuItem.Click
        Dim strHelpFileName As String
        strHelpFileName = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(System.Environment.GetCommandLineArgs()(0)), "StickValues.chm")
        Help.ShowHelp(Me, strHelpFileName)
    End Sub
#End Region

#Region "Board events"
    ''' <summary>
    ''' Each board square's MouseDown, MouseEnter and MouseLeave forward to the shared DoBoard
    ''' handlers with sender unchanged, so the shared code can tell which square fired.
    ''' </summary>
    Private Sub pb_w19_y05_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w19_y05.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    ''' <summary>
    ''' The Handles clause, not the method name, wires the event, so the missing underscore in these
    ''' Enter and Leave names has no effect.
    ''' </summary>
    Private Sub pb_w19_y05MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w19_y05.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub

    Private Sub pb_w19_y05MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w19_y05.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w36_y46_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w36_y46.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w36_y46MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w36_y46.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w36_y46MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w36_y46.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w37_y47_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w37_y47.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w37_y47MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w37_y47.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w37_y47MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w37_y47.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w10_y24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w10_y24.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w10_y24MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w10_y24.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w10_y24MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w10_y24.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w41_y31_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w41_y31.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w41_y31MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w41_y31.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w41_y31MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w41_y31.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w40_y30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w40_y30.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w40_y30MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w40_y30.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w40_y30MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w40_y30.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w39_y29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w39_y29.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w39_y29MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w39_y29.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w39_y29MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w39_y29.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w38_y48_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w38_y48.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w38_y48MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w38_y48.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w38_y48MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w38_y48.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w20_y06_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w20_y06.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w20_y06MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w20_y06.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w20_y06MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w20_y06.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w35_y45_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w35_y45.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w35_y45MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w35_y45.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w35_y45MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w35_y45.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w56_y50_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w56_y50.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w56_y50MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w56_y50.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w56_y50MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w56_y50.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w09_y23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w09_y23.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w09_y23MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w09_y23.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w09_y23MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w09_y23.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    Private Sub pb_w42_y32_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w42_y32.MouseDown
        DoBoardMouseDown(sender, e)

    End Sub

    Private Sub pb_w42_y32MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w42_y32.MouseEnter
        DoBoardMouseEnter(sender, e)

    End Sub

    Private Sub pb_w42_y32MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w42_y32.MouseLeave
        DoBoardMouseLeave(sender, e)

    End Sub

    ''' <summary>
    ''' Squares are wired one by one through Handles clauses, and these handlers hold no
    ''' square-specific logic; changes in behaviour belong in the shared DoBoard routines.
    ''' </summary>
    Private Sub pb_w53_y59_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w53_y59.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_w53_y59MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w53_y59.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub pb_w53_y59MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w53_y59.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_w54_y60_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w54_y60.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_w54_y60MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w54_y60.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub pb_w54_y60MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w54_y60.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub pb_w55_y49_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pb_w55_y49.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub pb_w55_y49MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w55_y49.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub pb_w55_y49MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles pb_w55_y49.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

#End Region

End Class
