''' <summary>One test for each job the game offers, through MainFrm and the modules as the game joins them.</summary>
Public Class JobTests

    <Fact>
    Public Sub Start_LaysOutCellsPiecesAndTheChosenBackground()
        ' Run executes the steps on the single game thread, so the default-instance MainFrm used
        ' here is the same one the game's modules use.
        Run(Sub()
                ' ShowPaths is a string setting read when the window loads. "0" must give the
                ' plain background and an unticked box, and "1" the pb_belijnd picture and a
                ' ticked box, so each value needs its own Load.
                My.Settings.ShowPaths = "0"
                Load()
                Assert.Same(graphics.pb_background.Image, MainFrm.BackgroundImage)
                Assert.False(MainFrm.chk_show_paths.Checked)
                My.Settings.ShowPaths = "1"
                Load()
                Assert.Same(graphics.pb_belijnd.Image, MainFrm.BackgroundImage)
                Assert.True(MainFrm.chk_show_paths.Checked)

                ' Board cells are the picture boxes named pb_w..., and the 64 counted are 48
                ' tagged Normal plus 16 tagged Safe. Home cells have other names and are not
                ' counted.
                Dim cells = MainFrm.Controls.OfType(Of PictureBox)().Where(Function(p) p.Name.StartsWith("pb_w")).ToList()
                Assert.Equal(64, cells.Count)
                Assert.Equal(48, cells.Where(Function(p) p.Tag = "Normal").Count)
                Assert.Equal(16, cells.Where(Function(p) p.Tag = "Safe").Count)
                ' Pawns 0 to 3 are white and 4 to 7 are green, so i - 1 and i + 3 pair each home
                ' cell with its own piece.
                For i = 1 To 4
                    Assert.Same(graphics.marble_marble.Image, Cell("white_home0" & i).Image)
                    Assert.Same(graphics.marble_green.Image, Cell("green_home0" & i).Image)
                    Assert.Equal("white_home0" & i, Pawns(i - 1).MyCurrentLocation)
                    Assert.Equal("green_home0" & i, Pawns(i + 3).MyCurrentLocation)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub NewGame_StartStoresThePlayersAndCancelLeavesItIdle()
        Run(Sub()
                Load()
                ' The dialog timer clears OnDialog on its first use, so it must be set before the
                ' menu click that opens ChoosePlayers.
                OnDialog = Sub(f)
                               Dim d = CType(f, ChoosePlayers)
                               ' Index 1 in the green box makes the second player a computer, as
                               ' the assertion below expects, while the first player stays human.
                               d.cmb_green.SelectedIndex = 1
                               d.txt_alias_player1.Text = "Ann"
                               d.txt_alias_player2.Text = "Bob"
                               d.btn_ok.PerformClick()
                           End Sub
                MainFrm.NewGameToolStripMenuItem.PerformClick()
                ' PlayerSequence holds white first and green second, each with the alias and
                ' player type entered in the dialog.
                Assert.Equal({"Ann", HumanOpponent, "Bob", ComputerOpponent},
                             {PlayerSequence(0).myAlias, PlayerSequence(0).myTypeOfPlayer, PlayerSequence(1).myAlias, PlayerSequence(1).myTypeOfPlayer})
                Assert.Equal("Running", GameStage)
                Assert.Contains("Ann, cast the sticks.", MainFrm.txt_info.Text)
                Assert.True(MainFrm.Enabled)
                Assert.True(MainFrm.btn_cast.Enabled)

                ' A fresh Load resets GameStage to Idle, so the cancel case can't see the running
                ' game left by the first half.
                Load()
                OnDialog = Sub(f) CType(f, ChoosePlayers).btn_cancel.PerformClick()
                MainFrm.NewGameToolStripMenuItem.PerformClick()
                Assert.Equal("Idle", GameStage)
                Assert.False(CancelWasPressed)
            End Sub)
    End Sub

    <Fact>
    Public Sub Cast_PutsAStickScoreIntoThePlayersList()
        Run(Sub()
                ' Game starts a game with both sides human and white to cast.
                Game()
                ' A cast while a score choice is pending is ignored; the next one counts.
                Waiting4Selection = True
                ' Click raises OnClick directly, so it is the handler's own check of
                ' Waiting4Selection that keeps the list empty.
                Click(MainFrm.btn_cast)
                Assert.Equal(0, MainFrm.lb_stack1.Items.Count)
                Waiting4Selection = False
                Click(MainFrm.btn_cast)
                ' lbl_score shows the cast, which can only be 1, 2, 3, 4, 6 or 8, and the same
                ' value must be the first item in white's list lb_stack1.
                Dim score = CInt(MainFrm.lbl_score.Text)
                Assert.Contains(score, {1, 2, 3, 4, 6, 8})
                Assert.Equal(score, CInt(MainFrm.lb_stack1.Items(0)))
            End Sub)
    End Sub

    <Fact>
    Public Sub Enter_PutsTheSelectedHomePieceOnItsEntryCell()
        Run(Sub()
                Game()
                ' In the entering stage a 2 lets a piece enter. The home piece must be pressed
                ' first, which tags it Selected, before enter_pawns takes it.
                ProcessThrow(2)
                Press(MainFrm.white_home01)
                Assert.Equal("Selected", MainFrm.white_home01.Tag)
                Click(MainFrm.enter_pawns)
                ' pb_w01_y15 is white's first path cell, number 01 in the w part of its name.
                Assert.Equal("pb_w01_y15", Pawns(0).MyCurrentLocation)
                Assert.Equal("InGame", MainFrm.white_home01.Tag)
                Assert.Same(graphics.marble_marble.Image, MainFrm.pb_w01_y15.Image)

                ' A 1 cast with a 1 saved enters one more piece and keeps the other 1.
                Game()
                ' Place marks the base cell InGame and redraws both cells, so white's first piece
                ' stands on 3 while the second is still at home.
                Place(0, "pb_w03_y17")
                PlayerSequence(0).Stage = "Started"
                MainFrm.lb_stack1.Items.Add(1)
                ' With a 1 already saved, casting 1 enters the next home piece, Pawns(1), and the
                ' list afterwards holds a single 1.
                ProcessThrow(1)
                Assert.Equal("pb_w01_y15", Pawns(1).MyCurrentLocation)
                Assert.Equal({1}, MainFrm.lb_stack1.Items.Cast(Of Integer)())
            End Sub)
    End Sub

    <Fact>
    Public Sub ChooseScores_AddsTheClickedScoresUp()
        Run(Sub()
                ' TwoEqualScores leaves white's list holding the two 2s at positions 0 and 1.
                TwoEqualScores()
                ' Choose selects and clicks each index in turn, so the label and MovenPlaces show
                ' the running total, 2 + 2 = 4.
                Choose(MainFrm.lb_stack1, 0, 1)
                Assert.Equal("Move 4 places", MainFrm.lbl_moves.Text)
                Assert.Equal(4, MovenPlaces)
            End Sub)
    End Sub

    <Fact>
    Public Sub PickPiece_PressTicksAndUnticksIt()
        Run(Sub()
                Game()
                ProcessThrow(2)
                Press(MainFrm.white_home01)
                Click(MainFrm.enter_pawns)
                ' After entering, the tick VinkLocation already sits on the entry cell.
                Dim entry = MainFrm.pb_w01_y15
                Assert.Same(entry, VinkLocation)
                ' Pressing the ticked cell moves the tick to the park control and hides vink, and
                ' pressing it again ticks it back.
                Press(entry)
                Assert.Same(MainFrm.park, VinkLocation)
                Assert.False(MainFrm.vink.Visible)
                Press(entry)
                Assert.Same(entry, VinkLocation)
                Assert.True(MainFrm.vink.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub Move_LandsWhereThePathSaysAndUsesUpBothEqualScores()
        Run(Sub()
                TwoEqualScores()
                ' ParkVink takes the tick away, so Move finds no piece selected and only reports
                ' that.
                ParkVink()
                DoMoveClick()
                Assert.Equal("No Token selected yet", Said.Last())
                ' From cell 3 the two 2s add up to 4, so the piece lands on pb_w07_y21. Both
                ' scores are used up and the turn passes to green, player 1.
                WhiteMoves("pb_w03_y17")
                Assert.Equal("pb_w07_y21", Pawns(0).MyCurrentLocation)
                Assert.Same(graphics.marble_marble.Image, MainFrm.pb_w07_y21.Image)
                Assert.Equal(0, MainFrm.lb_stack1.Items.Count)
                Assert.Equal(1, CurrentPlayer)
            End Sub)
    End Sub

    ''' <summary>White, with a piece on pb_w03_y17, has cast 2, passed and cast 2 again.</summary>
    Private Sub TwoEqualScores()
        ' WhiteCasts puts white's first piece on pb_w03_y17, sets both players to Started and
        ' casts 2 for white.
        WhiteCasts(2, (0, "pb_w03_y17"))
        Click(MainFrm.pass)
        ' The 4 is green's cast, after which the turn comes back to white. Because passing keeps
        ' scores, white's second 2 joins the first in lb_stack1.
        ProcessThrow(4)
        ProcessThrow(2)
    End Sub

    <Fact>
    Public Sub Pass_KeepsTheScoresAndHandsTheTurnOver()
        Run(Sub()
                ' A cast of 3 with a piece in play enables pass. Passing then leaves the 3 in
                ' white's list, hands the turn to green and enables the cast button for green.
                WhiteCasts(3, (0, "pb_w03_y17"))
                Assert.True(MainFrm.pass.Enabled)
                Click(MainFrm.pass)
                Assert.Equal({3}, MainFrm.lb_stack1.Items.Cast(Of Integer)())
                Assert.Equal(1, CurrentPlayer)
                Assert.True(MainFrm.btn_cast.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub End_ThrowsOf1BearThePiecesOffAndTheFourthWins()
        Run(Sub()
                Game()
                ' TestEindspel1 sets up the end game. With both players Started, white's 3 moves
                ' the piece from pb_w58_y52, which turns white's Direction to Downward and shows
                ' white_bear.
                TestEindspel1()
                PlayerSequence(0).Stage = "Started"
                PlayerSequence(1).Stage = "Started"
                ProcessThrow(3)
                WhiteMoves("pb_w58_y52")
                Assert.Equal("Downward", PlayerSequence(0).Direction)
                Assert.True(MainFrm.white_bear.Visible)
                ' Each round is a 4 and then a 1, and each 1 bears one white piece off. Four
                ' rounds finish all four pieces, flag their home cells and end the game with the
                ' crown shown and GameStage back to Idle.
                For i = 1 To 4
                    ProcessThrow(4)
                    ProcessThrow(1)
                Next
                For i = 1 To 4
                    Assert.Equal("Finished", Cell("white_home0" & i).Tag)
                    Assert.Same(graphics.marble_marble_flagged.Image, Cell("white_home0" & i).Image)
                Next
                Assert.Contains("wins the game", Said.Last())
                Assert.True(MainFrm.crown.Visible)
                Assert.Equal("Idle", GameStage)
            End Sub)
    End Sub

    <Fact>
    Public Sub Computer_TakesItsTurnByItself()
        Run(Sub()
                ' With white as computer, white takes its turn without input, so when Game returns
                ' it is green, player 1, who is asked to cast.
                Game(white:=ComputerOpponent)
                Assert.Equal(1, CurrentPlayer)
                ' A computer turn may end with white holding saved scores or with a piece out of
                ' home, so either outcome is accepted.
                Assert.True(MainFrm.lb_stack1.Items.Count > 0 OrElse Pawns.Take(4).Any(Function(p) Not p.MyCurrentLocation.Contains("home")))
                Assert.Equal("Player Green, cast the sticks.", MainFrm.txt_info.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub HoldingH_ShowsThePathUntilItIsLetGo()
        Run(Sub()
                Game()
                ' Raise calls the form's protected OnKeyDown as Windows Forms would. Holding H
                ' shows richting with the lines_left picture at 568 by 568.
                Raise(MainFrm, "OnKeyDown", New KeyEventArgs(Keys.H))
                Assert.True(MainFrm.richting.Visible)
                Assert.Same(graphics.lines_left.Image, MainFrm.richting.Image)
                Assert.Equal(New Size(568, 568), MainFrm.richting.Size)
                ' Letting go of H hides richting and hands it back to park as its parent.
                Raise(MainFrm, "OnKeyUp", New KeyEventArgs(Keys.H))
                Assert.False(MainFrm.richting.Visible)
                Assert.Same(MainFrm.park, MainFrm.richting.Parent)
            End Sub)
    End Sub

    <Fact>
    Public Sub ShowPaths_ChangesTheBackgroundAndStoresTheChoice()
        Run(Sub()
                My.Settings.ShowPaths = "1"
                Load()
                ' Starting from "1", each click flips both the background and the stored setting.
                Click(MainFrm.chk_show_paths)
                Assert.Same(graphics.pb_background.Image, MainFrm.BackgroundImage)
                Assert.Equal("0", My.Settings.ShowPaths)
                Click(MainFrm.chk_show_paths)
                Assert.Same(graphics.pb_belijnd.Image, MainFrm.BackgroundImage)
                Assert.Equal("1", My.Settings.ShowPaths)
            End Sub)
    End Sub

    <Fact>
    Public Sub CombineButton_CombinesTheScores2And4()
        Run(Sub()
                Load()
                ' With no game running, the button combines the scores 2 and 4, and the first
                ' press gives 6, 4 and 2.
                MainFrm.btn_combine.PerformClick()
                Assert.Equal({6, 4, 2}, Combinaties.Select(Function(c) c.Score))
                ' A second press gives the longer list. Across both presses only one message box,
                ' reading "0", is answered, and the first row of lb_stack1 ends up selected.
                MainFrm.btn_combine.PerformClick()
                Assert.Equal({12, 8, 6, 4, 2}, Combinaties.Select(Function(c) c.Score))
                Assert.Equal("0", Said.Single())
                Assert.Equal({0}, MainFrm.lb_stack1.SelectedIndices.Cast(Of Integer)())
            End Sub)
    End Sub

    <Fact>
    Public Sub About_ShowsProductVersionAndCopyright()
        Run(Sub()
                Load()
                Dim shown As String() = Nothing
                ' The handler copies the three labels before pressing OK, which closes the modal
                ' dialog and lets the menu click return.
                OnDialog = Sub(f)
                               Dim about = CType(f, frmAbout)
                               shown = {about.LabelProductName.Text, about.LabelVersion.Text, about.LabelCopyright.Text}
                               about.OKButton.PerformClick()
                           End Sub
                MainFrm.AboutAgonTheQueensGuardsToolStripMenuItem.PerformClick()
                With My.Application.Info
                    Assert.Equal({ .ProductName, "Version " & .Version.ToString, .Copyright}, shown)
                End With
            End Sub)
    End Sub

    <Fact>
    Public Sub Finkel_OpensWithItsPictureAndTextAndItsLinkOpensTheAddress()
        Run(Sub()
                Load()
                Dim picture As Image = Nothing, text As String = Nothing
                ' The handler reads the picture and text, then raises a click on the first link
                ' while the dialog is still open.
                OnDialog = Sub(f)
                               Dim window = CType(f, Finkel)
                               picture = window.PictureBox1.Image
                               text = window.Label2.Text
                               Raise(window.LinkLabel, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(window.LinkLabel.Links(0)))
                               window.btn_close.PerformClick()
                           End Sub
                ' OpenedBy returns the argument received by the xdg-open it puts first on PATH, or
                ' Nothing if nothing arrives within ten seconds.
                Dim opened = OpenedBy(Sub() MainFrm.ProfessorIrvingFinkelToolStripMenuItem.PerformClick())
                Assert.Equal(New Size(250, 188), picture.Size)
                Assert.StartsWith("Irving Finkel", text)
                Assert.Equal("https://en.wikipedia.org/wiki/Irving_Finkel", opened)
            End Sub)
    End Sub

    <Fact>
    Public Sub FinkelsGamePdf_IsHandedToXdgOpen()
        Run(Sub()
                Load()
                ' The PDF is expected in the application directory, and opening it shows no
                ' message box.
                Dim opened = OpenedBy(Sub() MainFrm.ProfessorFinkelsAgonGameToolStripMenuItem.PerformClick())
                Assert.Equal(IO.Path.Combine(My.Application.Info.DirectoryPath, "ashtapada.pdf"), opened)
                Assert.Empty(Said)
            End Sub)
    End Sub

    <Fact>
    Public Sub RightClick_TellsThePiecesOnTheCellAndItsTag()
        Run(Sub()
                Game()
                Place(0, "pb_w02_y16")
                ' A right-button press reports the cell name, its tag and each piece on it in one
                ' message box.
                Press(MainFrm.pb_w02_y16, MouseButtons.Right)
                Assert.Contains("Location Clicked :pb_w02_y16", Said.Last())
                Assert.Contains("Tag: Normal", Said.Last())
                Assert.Contains("White Piece, Currentlocation: pb_w02_y16", Said.Last())
            End Sub)
    End Sub
End Class
