''' <summary>The rules that the jobs rest on, related cases grouped.</summary>
Public Class RuleTests

    <Fact>
    Public Sub Stack_MovesWholeOnlyWhenTheScoreDividesByItsSize()
        Run(Sub()
                ' Two white pieces share pb_w04_y18, and a 2 divides by the stack of 2. The stack
                ' moves 2 / 2 = 1 cell to pb_w05_y19 whole, drawn as two white and no green.
                WhiteCasts(2, (0, "pb_w04_y18"), (1, "pb_w04_y18"))
                WhiteMoves("pb_w04_y18")
                Assert.Equal({"pb_w05_y19", "pb_w05_y19"}, {Pawns(0).MyCurrentLocation, Pawns(1).MyCurrentLocation})
                Assert.Same(graphics.combine_white2_green0.Image, MainFrm.pb_w05_y19.Image)

                ' A 3 does not divide by 2, so a message asks whether to split the stack.
                ' Answering Yes moves one piece the full 3 to pb_w07_y21 and leaves the other on
                ' 4.
                WhiteCasts(3, (0, "pb_w04_y18"), (1, "pb_w04_y18"))
                Answer = DialogResult.Yes
                WhiteMoves("pb_w04_y18")
                Assert.Contains("the stack of 2 will be split", Said.Last())
                Assert.Equal({"pb_w07_y21", "pb_w04_y18"}, {Pawns(0).MyCurrentLocation, Pawns(1).MyCurrentLocation})
            End Sub)
    End Sub

    <Fact>
    Public Sub Strike_NeedsAtLeastAsManyPiecesAndNeverHappensOnASafeCell()
        Run(Sub()
                ' Two white pieces moving 1 onto a lone green on pb_w05_y19 strike it. The green
                ' returns to green_home01, whose Tag is cleared and picture restored.
                WhiteCasts(2, (0, "pb_w04_y18"), (1, "pb_w04_y18"), (4, "pb_w05_y19"))
                WhiteMoves("pb_w04_y18")
                Assert.Equal("green_home01", Pawns(4).MyCurrentLocation)
                Assert.Equal("", MainFrm.green_home01.Tag)
                Assert.Same(graphics.marble_green.Image, MainFrm.green_home01.Image)
                Assert.Same(graphics.combine_white2_green0.Image, MainFrm.pb_w05_y19.Image)

                ' One white piece moving 2 onto two greens on pb_w06_y20 is refused with a
                ' message, and nothing moves.
                WhiteCasts(2, (0, "pb_w04_y18"), (4, "pb_w06_y20"), (5, "pb_w06_y20"))
                WhiteMoves("pb_w04_y18")
                Assert.Contains("You are not moving enough pieces", Said.Last())
                Assert.Equal({"pb_w04_y18", "pb_w06_y20"}, {Pawns(0).MyCurrentLocation, Pawns(4).MyCurrentLocation})

                ' A 3 takes the white piece from 4 to 7, where a green stands. Going by the test's
                ' name, pb_w07_y21 is a safe cell, so both stay and the cell shows one piece of
                ' each colour.
                WhiteCasts(3, (0, "pb_w04_y18"), (4, "pb_w07_y21"))
                WhiteMoves("pb_w04_y18")
                Assert.Equal({"pb_w07_y21", "pb_w07_y21"}, {Pawns(0).MyCurrentLocation, Pawns(4).MyCurrentLocation})
                Assert.Same(graphics.combine_white1_green1.Image, MainFrm.pb_w07_y21.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub Citadel_NeedsAnExactScore()
        Run(Sub()
                ' From pb_w60_y54 a 3 is not the exact score needed, so the piece stays and it is
                ' still white's turn.
                WhiteCasts(3, (0, "pb_w60_y54"))
                WhiteMoves("pb_w60_y54")
                Assert.Contains("Exact score is needed", Said.Last())
                Assert.Equal("pb_w60_y54", Pawns(0).MyCurrentLocation)
                Assert.Equal(0, CurrentPlayer)
            End Sub)
    End Sub

    <Fact>
    Public Sub Destination_ForTheSameNumberDiffersByColour()
        Run(Sub()
                Load()
                ' Cell names carry both paths' numbers as pb_wW_yG. So 15 is pb_w15_y01 for white
                ' but pb_w01_y15 for green, and 61 is pb_w61_y00 against pb_w00_y61.
                Assert.Same(MainFrm.pb_w15_y01, GetWhiteDestination(15))
                Assert.Same(MainFrm.pb_w01_y15, GetGreenDestination(15))
                Assert.Same(MainFrm.pb_w61_y00, GetWhiteDestination(61))
                Assert.Same(MainFrm.pb_w00_y61, GetGreenDestination(61))
            End Sub)
    End Sub

    <Fact>
    Public Sub DistanceFromHome_CountsOnlyOnceNoPieceIsAtHome()
        Run(Sub()
                Game()
                ' DistanceFromHome gives -1 while white's pieces are still at home, and 2 after
                ' TestEindspel1.
                Assert.Equal(-1, DistanceFromHome())
                TestEindspel1()
                Assert.Equal(2, DistanceFromHome())
            End Sub)
    End Sub

    <Fact>
    Public Sub Combineer_GivesDistinctSumsHighestFirst()
        Run(Sub()
                Load()
                ' Combinaties holds distinct sums, highest first. From 1, 2, 3, 4 the sums 8 and 9
                ' are absent, and Members lists positions in the list, so 7 is "2,3", the 3 and 4
                ' at positions 2 and 3.
                MainFrm.lb_stack1.Items.AddRange({1, 2, 3, 4})
                Combineer(MainFrm.lb_stack1)
                Assert.Equal({10, 7, 6, 5, 4, 3, 2, 1}, Combinaties.Select(Function(c) c.Score))
                Assert.Equal("2,3", Combinaties(1).Members)
                MainFrm.lb_stack1.Items.Clear()
                ' Two equal scores give 4 and 2 once each, with the duplicate single 2 dropped.
                MainFrm.lb_stack1.Items.AddRange({2, 2})
                Combineer(MainFrm.lb_stack1)
                Assert.Equal({4, 2}, Combinaties.Select(Function(c) c.Score))
            End Sub)
    End Sub

    <Fact>
    Public Sub SetCellImage_PicksThePictureOfTheStack()
        Run(Sub()
                Load()
                Dim target = MainFrm.pb_w02_y16
                ' SetCellImage picks the picture by the pieces of each colour on the cell. One
                ' green gives marble_green, two white and one green give combine_white2_green1,
                ' and an empty cell gets no picture.
                Pawns(4).MyCurrentLocation = target.Name
                SetCellImage(target)
                Assert.Same(graphics.marble_green.Image, target.Image)
                Pawns(0).MyCurrentLocation = target.Name
                Pawns(1).MyCurrentLocation = target.Name
                SetCellImage(target)
                Assert.Same(graphics.combine_white2_green1.Image, target.Image)
                Pawns(0).MyCurrentLocation = "white_home01"
                Pawns(1).MyCurrentLocation = "white_home02"
                Pawns(4).MyCurrentLocation = "green_home01"
                SetCellImage(target)
                Assert.Null(target.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub MovablePieces_LeaveOutHomeCitadelAndTheCellJustMovedTo()
        Run(Sub()
                Game()
                ' Pieces at home and the piece on pb_w61_y00 are not counted, so two pieces are
                ' movable, and the first one found is on pb_w02_y16.
                Place(0, "pb_w02_y16")
                Place(1, "pb_w05_y19")
                Place(2, "pb_w61_y00")
                Dim first As PictureBox = Nothing
                Assert.Equal(2, GetNumberOfMovablePieces(first))
                Assert.Same(MainFrm.pb_w02_y16, first)
                ' With CellOffLimit set to pb_w02_y16, that cell is left out, so only pb_w05_y19
                ' remains.
                CellOffLimit = MainFrm.pb_w02_y16
                first = Nothing
                Assert.Equal(1, GetNumberOfMovablePieces(first))
                Assert.Same(MainFrm.pb_w05_y19, first)
            End Sub)
    End Sub

    <Fact>
    Public Sub Starting_EntersPiecesOnlyOnA2Or3()
        Run(Sub()
                Game()
                ' In the entering stage a 1 enters nothing and passes the turn. Green's 3 then
                ' allows one piece in, so AantalTokensDieNogOpgezetKunnenWorden is 1 and the cast
                ' button stays off until the piece is placed.
                ProcessThrow(1)
                Assert.False(NewPieceAllowed)
                Assert.Equal(1, CurrentPlayer)
                ProcessThrow(3)
                Assert.True(NewPieceAllowed)
                Assert.Equal(1, AantalTokensDieNogOpgezetKunnenWorden)
                Assert.False(MainFrm.btn_cast.Enabled)
                Assert.Equal(1, CurrentPlayer)
            End Sub)
    End Sub

    ''' <summary>Six scores are more than the list shows, so choosing the last scrolls it.</summary>
    <Fact>
    Public Sub Move_UsesUpTheScoresOfAListScrolledByItsSelection()
        Run(Sub()
                Game()
                Place(0, "pb_w03_y17")
                PlayerSequence(0).Stage = "Started"
                PlayerSequence(1).Stage = "Started"
                ' Five saved 4s plus the cast 2 make six scores, and 3 + 20 + 2 = 25 puts the
                ' piece on pb_w25_y11 with every score used.
                MainFrm.lb_stack1.Items.AddRange({4, 4, 4, 4, 4})
                ProcessThrow(2)
                WhiteMoves("pb_w03_y17")
                Assert.Equal("pb_w25_y11", Pawns(0).MyCurrentLocation)
                Assert.Equal(0, MainFrm.lb_stack1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Computer_PassesWhenItsStraightHomeMoveIsNotAllowed()
        Run(Sub()
                Game()
                PlayerSequence(0).myTypeOfPlayer = ComputerOpponent
                ' White's pieces stand on 61, 62, 62 and the off-limit pb_w53_y59. With scores 2,
                ' 4 and 4 the computer passes: the turn goes to green, the scores are kept and
                ' piece 3 stays where it is.
                Place(0, "pb_w61_y00")
                Place(1, "pb_w62_y00")
                Place(2, "pb_w62_y00")
                Place(3, "pb_w53_y59")
                PlayerSequence(0).Stage = "Started"
                PlayerSequence(1).Stage = "Started"
                MainFrm.lb_stack1.Items.AddRange({2, 4, 4})
                CellOffLimit = MainFrm.pb_w53_y59
                ComputerOpponentMovePiece()
                Assert.Equal(1, CurrentPlayer)
                Assert.Equal({2, 4, 4}, MainFrm.lb_stack1.Items.Cast(Of Integer)())
                Assert.Equal("pb_w53_y59", Pawns(3).MyCurrentLocation)
            End Sub)
    End Sub
End Class
