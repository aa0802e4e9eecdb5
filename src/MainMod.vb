Option Explicit On

Imports System.IO
Imports System.Threading.Thread

''' <summary>
''' Game rules and turn flow shared by the form's handlers. State lives in module-level variables,
''' and CurrentPlayer 0 is white, 1 is green.
''' </summary>
Module MainMod

    ''' <summary>
    ''' Validates a move to make it is a legitimate move according to the rules
    ''' Note that this function does not do the actual move, It returns a true if the 
    ''' Destination is valid for the requested move and also checks if the player has
    ''' enough tokens to cover the NumberOfTokens2Move.
    ''' It also returns the total number of tokens to be moved in the variable NumberOfTokens2Move
    ''' assuming that this is highly likely to be moved. The move will actual include all
    ''' tokens at the current location.
    ''' </summary>
    ''' <param name="NumberOfTokens2Move">By ref, the NumberOfTokens2Move will be set to the number of tokens
    ''' that will effective by moved from the VinkLocation to the Destination</param>
    ''' <param name="Destination">By ref, the destination for the move.</param>
    ''' <returns>Returns true or false to indicate whether or not the move is valid.</returns>
    Public Function ValidateMove(ByRef NumberOfTokens2Move As Integer,
                                 ByRef Destination As PictureBox) As Boolean
        Dim FromPosition As Integer = 0
        Dim ToPosition As Integer = -1
        Dim reply As Boolean = True
        Dim NumberOfAvailableTokens As Integer = 0

        If Debugrun Then WriteLog("[ValidateMove] start")

        ' Determine how many tokens are currently on the VinkLocation
        NumberOfAvailableTokens = CountTokensOnCell(PlayerSequence(CurrentPlayer).myColor, VinkLocation)
        ' The Mod with NumberOfAvailableTokens, here and below, assumes VinkLocation holds at
        ' least one piece of the current player; a count of zero is a division by zero.
        If Debugrun Then
            WriteLog("[ValidateMove] AantalTokensTeVerplaatsen=" & NumberOfAvailableTokens)
        End If

        '
        ' determine from position to determine new position
        '
        Select Case CurrentPlayer
            Case 0 '  white
                ' Cell names follow the pattern of pb_w01_y15. White reads characters 5-6 and
                ' green reads characters 9-10, so white's entry cell pb_w01_y15 and green's entry
                ' cell pb_w15_y01 both read 01. VinkLocation must be a board cell here: the park
                ' name has no digits at these places, and CInt throws on it.
                FromPosition = CInt(Mid(VinkLocation.Name, 5, 2))
            Case 1 '  green
                FromPosition = CInt(Mid(VinkLocation.Name, 9, 2))
        End Select ' player

        If Debugrun Then
            WriteLog("[ValidateMove] BronNummer=" & FromPosition & " deler restant =" & MovenPlaces Mod NumberOfAvailableTokens)
        End If

        '
        ' In the following you will see that we use both VinkLocation( which specifies the
        ' origin of the move and NumberOfTokens2Move (which specifies how many pawns were selected
        ' to be moved. There should not be a discrepancy because the VinkLocation contains the
        ' total number of tokens at that location regardless of how many were selected. It is also
        ' possible that the VinkLocation is leading as the game may have determined automatically
        ' that there is only one piece movement left as this was the last piece on the board.
        ''
        '  Determine the new position and the number of tokens that will move.
        '
        Dim resp As MsgBoxResult
        ' Player types other than Human Opponent and Computer Opponent take neither branch and
        ' leave NumberOfTokens2Move at the value the caller passed in.
        If PlayerSequence (CurrentPlayer).myTypeOfPlayer = "Human Opponent"
            ' Only a score divisible by the stack size moves the whole stack, each piece taking an
            ' equal share. A 6 with a stack of 3 moves the stack 2 places; a 5 with a stack of 3
            ' leaves 5 Mod 3 = 2, so one piece splits off and moves 5.
            If  (MovenPlaces Mod NumberOfAvailableTokens) <> 0 Then
                resp = MsgBox("A score of " & MovenPlaces & " cannot move all the pieces currently selected." & vbCrLf &
                              "Entire stacks can only be moved with a multitude of the tokens in question." & vbCrLf &
                              "If you continue, the stack of " & NumberOfAvailableTokens & " will be split" & vbCrLf &
                              "and only one token will move " & MovenPlaces & "." & vbCrLf &
                              "Is this what you want?", vbQuestion + vbYesNoCancel + vbCritical, "Warning")

                Select Case resp
                    Case MsgBoxResult.Cancel, MsgBoxResult.No
                    ' end the function by returning false
                        NumberOfTokens2Move = 0
                        reply = False
                        ' Jumps past the destination lookup, so Destination keeps the caller's
                        ' value. Every caller in this module passes Nothing.
                        GoTo EindeValidatie
                    Case MsgBoxResult.Ok, MsgBoxResult.Yes
                        ' This is the only numeric option in a game in which case all are moved.
                        NumberOfTokens2Move = 1
                End Select
            Else
                NumberOfTokens2Move = NumberOfAvailableTokens
                If Debugrun Then WriteLog("[ValidateMove] BronNummer=" & FromPosition)
            End If
        ElseIf PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
            ' The computer applies the same divisibility rule and splits the stack without asking.
            If  (MovenPlaces Mod NumberOfAvailableTokens) <> 0 Then
                NumberOfTokens2Move = 1
            Else
                NumberOfTokens2Move = NumberOfAvailableTokens
            End If
        End If
        ' MovenPlaces / NumberOfTokens2Move is exact, because the whole stack moves only when the
        ' score divides evenly; otherwise the divisor is 1.
        If NumberOfTokens2Move > 1 Then
            Log("The total score of " & MovenPlaces & " is used to move " & NumberOfTokens2Move & " pieces. The stack moves effectively " & (MovenPlaces / NumberOfTokens2Move) & " places")
        End If


        '-----------------------------------------------------------------
        ' determine ToPosition
        ' Also results in Reply false when no ToPosition can be determined.
        ' Positive replies wherever neither a citadel section nor winning location has been reported.
        '------------------------------------------------------------------
        Select Case PlayerSequence(CurrentPlayer).Direction
            Case "Upward"
                ' ToPosition past 62 is refused, so reaching the end needs an exact score: from 60
                ' a 2 is accepted and a 3 is not.
                ToPosition = CInt(FromPosition + (MovenPlaces / NumberOfTokens2Move))
                If ToPosition > 62 Then '' off the board discovered
                    If PlayerSequence (CurrentPlayer).myTypeOfPlayer = "Human Opponent"
                        ' The answer to this dialog is not read; any button leaves reply False.
                        MsgBox("Exact score is needed to enter the center of the Game!", vbQuestion + vbYesNoCancel + vbCritical, _
                        "Score overshoots the center of the game:")
                        reply = False ' as we are waiting for eaxct results in order to win the game.
                    Else
                        reply = False ' goes back to choose action
                    End If
                    GoTo EindeValidatie
                End If
            ' Downward has no case, so ToPosition stays -1 and that value goes to the destination
            ' lookup below.
            Case "Downward"
        End Select

        '
        ' Determine new position, referring to Destination object
        '
        Select Case CurrentPlayer
            Case 0 ' white

                ' Each colour has its own lookup from path index to cell, so the same ToPosition
                ' gives a different cell for white and for green.
                Destination = GetWhiteDestination(ToPosition) ' new named location
            Case 1 '  green

                Destination = GetGreenDestination(ToPosition)
        End Select
        '
        ' Validate whether destination is empty, controlled by same player, or opponent
        '
        If Destination.Tag = "Normal" Then
            ' Determine the composition of the destination
            GetCellPopulation(Destination)
            ' Only cells tagged Normal are checked for occupation and strikes. CellPopulation is
            ' Nothing when the cell is empty.
            If Not CellPopulation Is Nothing Then
                If Debugrun Then WriteLog("[ValidateMove] " & Destination.Tag & " Cell " & Destination.Name & " is not empty ")
                '
                ' Destination is occupied - strike or no strike?
                '
                Dim OpponentsColor As String = ""
                Dim NumberOfOpponentsOnTheCell As Integer = 0
                Select Case CurrentPlayer
                    Case 0
                        OpponentsColor = "Green"
                    Case 1
                        OpponentsColor = "White"
                End Select
                For Each Pion In CellPopulation
                    If Pion.MyColor = OpponentsColor Then NumberOfOpponentsOnTheCell += 1
                Next
                If Debugrun Then WriteLog("[ValidateMove] aantal opposition op de cell = " & NumberOfOpponentsOnTheCell)
                ' A stack strikes only when it holds at least as many pieces as the opposing
                ' stack: 2 onto 2 strikes, 1 onto 2 is refused. Own pieces already on the cell are
                ' not counted on either side.
                If NumberOfOpponentsOnTheCell > NumberOfTokens2Move Then
                    ' Only a human is told; the computer's trial moves are refused silently.
                    If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Human Opponent" Then MsgBox("The destination contains a stack of " & NumberOfOpponentsOnTheCell.ToString & " " & OpponentsColor & " pieces." _
                           & vbCrLf & "You are not moving enough pieces to beat that number of the opposition.", vbQuestion + vbYesNoCancel + vbCritical,
                            "Invalid Destination:")
                    reply = False
                Else
                    If NumberOfOpponentsOnTheCell > 0 Then

                        ' The strike happens here, during validation, before the caller moves
                        ' anything. Opposing pawns go home as soon as a move validates, so
                        ' ComputerOpponentMovePiece strikes on the first candidate that passes.
                        StrikeCell(OpponentsColor, Destination)
                        ' A strike cancels any extra throw pending for this turn.
                        SamePlayerShootAgain = -1 ' no longer, hence set to negative value

                    End If
                End If
            End If ' celpopulation isnot nothing
        Else
            ' Reached for every cell whose Tag is not Normal, whether or not pieces stand on it,
            ' so no strike happens on such cells.
            If Debugrun Then WriteLog("[ValidateMove] " & Destination.Tag & " Cell " & Destination.Name & " is onbezet.")
        End If

EindeValidatie:
        If Debugrun Then WriteLog("[ValidateMove] NumberOfTokens2Move=" & NumberOfTokens2Move)
        If Debugrun Then WriteLog("[ValidateMove] reply =" & reply)

        Return reply
        ' ********************************************************************************************
    End Function

    ''' <summary>Is called when the move pawn is actually activated</summary>
    Public Sub DoMoveClick()
        ''**************************************************

        Dim Moveable As Integer = 0 ' Aantalden tokens die verplaatst kunnen worden
        Dim Destination As PictureBox = Nothing
        Dim startCell As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim temp As Integer = 0
        Dim aa As String = ""

        Dim Lb As ListBox = Nothing

        Select Case CurrentPlayer
            Case 0
                Lb = MainFrm.lb_stack1
            Case 1
                Lb = MainFrm.lb_stack2
            Case Else
        End Select

        ' ValidateMove reads VinkLocation as a board cell, so an untick (the park) stops here first.
        If VinkLocation Is Nothing OrElse VinkLocation Is MainFrm.park Then
            MsgBox("No Token selected yet")
            Exit Sub
        End If

        ' ValidateMove may already strike the destination. A refused move returns here with the
        ' scores still selected.
        If Not ValidateMove(Moveable, Destination) Then
            Log("Please change your selection")
            Exit Sub
        End If

        If Debugrun Then WriteLog("[DoMoveClick] 1 Vinklocatie=" & VinkLocation.Name)

        '
        ' mark tokens to be moved to DESTINATION (new location) by
        ' replacing location description name of token record
        ' 
        For j = 0 To Pawns.Length - 1
            ' Pawns are taken in array order, so when a stack splits, the piece with the lowest
            ' index on the cell moves. Only Moveable pieces of the current colour are relabelled;
            ' the rest stay on VinkLocation.
            If Pawns(j).MyCurrentLocation = VinkLocation.Name And Pawns(j).MyColor = PlayerSequence(CurrentPlayer).myColor Then
                ' (VinkLocation refers to System.Windows.Forms.PictureBox/CurrentLocation to string description)
                Pawns(j).MyCurrentLocation = Destination.Name
                If Debugrun Then WriteLog("[DoMoveClick] 1 marking pawninx=" & j)
                startCell += 1
                '
                ' stop updating the current location because the cluster has been counted fully
                '
                If startCell = Moveable Then Exit For
            End If
        Next
        '
        ' All tokens that have to move now have been marked, the cluster can thus move from VinkLocation to DESTINATION
        '
        If Debugrun Then WriteLog("[DoMoveClick] 2")
        ' MoveFromA2B sets CellOffLimit to Destination. Hovering cannot pick the moved stack again
        ' until that is cleared.
        MoveFromA2B(VinkLocation, Destination, Moveable)
        '
        ' Update list: current point location minus number of pieces used.
        '
        '
        '  Corrigeer Listbox
        '
        If Debugrun Then WriteLog("[DoMoveClick] 3")
        ' VinkLocation now points at the park cell, which the list handlers treat as no piece
        ' ticked.
        ParkVink()

        '
        ' Corrigeer Selectielijst
        '

        '
        ' OBSERVE Borne uit 4 naar 25 heet 21 stappen 
        '  terwijl doorlooplijst van 4 naar 26 loopt
        '  citadel begint op werkelijke pad bij 25
        '
        ' Get to the citadel?, then start to bear off
        '
        If PlayerSequence(CurrentPlayer).Direction = "Upward" Then
            ' The turn-around needs every piece of this colour on the board beyond index 60. A
            ' piece at home, or one at 60 or below, keeps the direction Upward: pieces at 61, 62,
            ' 61 and 59 do not turn.
            Dim MayTurnAroundForCitadel As Boolean = True
            If PlayerSequence(CurrentPlayer).myColor = "White" Then
                For j = 0 To Pawns.Length - 1
                    '  exclude fields not yet in game at home
                    If InStr(Pawns(j).MyCurrentLocation, "home") = 0 And Pawns(j).MyColor = "White" Then
                        ' White reads characters 5-6 of the location and green reads the last two
                        ' characters. For ten-character cell names these are the same digits
                        ' ValidateMove uses.
                        If Not (CInt(Mid(Pawns(j).MyCurrentLocation, 5, 2)) > 60 And Pawns(j).MyColor = "White") Then
                            ' if person encounters an opponents pawn that is beyond the outcourt then
                            ' then the citadel is not yet filled by the friendly Stone And
                            ' hence retreating is not an option just yet.
                            MayTurnAroundForCitadel = False
                            If Debugrun Then WriteLog("[DoMoveClick] no 4 in citadel a")
                            Exit For
                        End If
                    Else
                        ' This Else is also reached for green pieces, so the colour is tested
                        ' again before a home location blocks the turn.
                        If InStr(Pawns(j).MyCurrentLocation, "home") <> 0 And Pawns(j).MyColor = "White" Then
                            ' While any pawn is at home citadel is not filled for sure
                            MayTurnAroundForCitadel = False
                            If Debugrun Then WriteLog("[DoMoveClick] no 4 in citadel b, vanwege pawn location " & Pawns(j).MyCurrentLocation)
                            Exit For
                        End If

                    End If
                Next
            End If
            If PlayerSequence(CurrentPlayer).myColor = "Green" Then
                For j = 0 To Pawns.Length - 1
                    '  exclude fields not yet in game at home
                    If InStr(Pawns(j).MyCurrentLocation, "home") = 0 And Pawns(j).MyColor = "Green" Then
                        If Not (CInt(Right(Pawns(j).MyCurrentLocation, 2)) > 60 And Pawns(j).MyColor = "Green") Then
                            ' if person encounters an opponents pawn that is beyond the outcourt then
                            ' then the citadel is not yet filled by the friendly Stone And
                            ' hence retreating is not an option just yet.
                            MayTurnAroundForCitadel = False
                            If Debugrun Then WriteLog("[DoMoveClick] no 4 in citadel c")
                            Exit For
                        End If
                    Else
                        If InStr(Pawns(j).MyCurrentLocation, "home") <> 0 And Pawns(j).MyColor = "Green" Then
                            '  While any of the friendly stones are home., Citadel is not yet filled
                            MayTurnAroundForCitadel = False
                            If Debugrun Then WriteLog("[DoMoveClick] no 4 in citadel d, vanwege pawn location " & Pawns(j).MyCurrentLocation)
                            Exit For
                        End If

                    End If
                Next
            End If
            ''------------------------------------------------------------------------------------
            ''
            '' At this point all friendly stones have passed the Citadel wall
            '' Hence "bearing off" can start and retreating is the new pathway
            ''
            '----------------------------------------------------------------------------------------
            If MayTurnAroundForCitadel Then
                ' From now on ProcessThrow uses only throws of 1, each bearing off one piece. The
                ' score list is hidden and the bear-off indicator is shown in its place.
                PlayerSequence(CurrentPlayer).Direction = "Downward"
                ' hide slb
                Lb.Visible = False
                Lb.SendToBack()
                Select CurrentPlayer
                Case 0  '

                    ' make vinkind gen zichtbaar
                    MainFrm.white_bear.Visible = True
                    MainFrm.white_bear.BringToFront()
                Case 1
                    MainFrm.green_bear.Visible = True
                    MainFrm.green_bear.BringToFront()
            End Select
                ' stuur een aanwijzing naar de speler dat hij nu mag gaan afbreken.
                If  PlayerSequence (CurrentPlayer).myTypeOfPlayer = "Human Opponent"
                    aa = "" & PlayerSequence(CurrentPlayer).myAlias & ", all your pieces are now in the Citadel." & vbCrLf
                    aa += "You can now start to bear off the pieces by throwing scores of 1 with the sticks." & vbCrLf
                    aa += "Any other score then 1 is not relevant anymore and is ignored as of now." & vbCrLf
                    aa += "A piece will be born off automically with each throw of 1."
                    MsgBox(aa, vbInformation, "Citadel reached!")
                End If
            ' switch player colors etc.
                SwapPlayers()
                ' Returns before the selected scores are removed below, so they remain in the
                ' hidden list.
                Exit Sub
            End If ' end of maytuteraroundforcitadel
        End If  ' direction upwards

        ' Remove moved scores from ListBox.Items, by index, so that equal scores each go once.
        ' Scrolled to the top first: Mono's ListBox throws while it repaints a list whose top item
        ' has been removed.
        Lb.TopIndex = 0
        For i = Lb.SelectedIndices.Count - 1 To 0 Step -1
            Lb.Items.RemoveAt(Lb.SelectedIndices(i))
        Next
        ' en als laatste de item verwijderen
        ' prepare for scenario in which a new piece is poppedfromhome and moved
        ' with remaining scores in ListBox.Items
        If Lb.Items.Count > 0 Then
            For i = 0 To Lb.Items.Count - 1
                Lb.SetSelected(i, False)
            Next
        End If
        If Debugrun Then WriteLog("[DoMoveClick] 4")
        ''**************************************************
        ' do the cosmetics for the listboxes with scores to be moved

        MovenPlaces = 0

        MainFrm.lbl_moves.Text = "Move 0 places"
        MainFrm.move_pawn.Image = graphics.move_pawn.Image
        MainFrm.move_pawn.SendToBack()
        MainFrm.lbl_moves.BringToFront()


        ' The turn ends once every score is used, unless an extra throw is pending for this
        ' player.
        If Lb.Items.Count = 0 AndAlso SamePlayerShootAgain <> CurrentPlayer Then

            '  reset moved scores with each option
            PlayerSequence(CurrentPlayer).Stage = "Started"
            Call SwapPlayers()
            Exit Sub    '
        End If


        ''**************************************************
        ' determine or update the center of game selection list

        MainFrm.pass.Enabled = True
        MainFrm.pass.Image = graphics.pb_pass_enabled.Image
        '
        ' Determine new selectable items and the current appriopriate message
        '
        Select Case PlayerSequence(CurrentPlayer).Stage
            Case "Starting"
                Dim i2Move2count As Integer = Lb.Items.Count
                Dim numb2Enter As Integer = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor)
                ' Pieces that may still enter = scores held at the start of the turn minus pieces
                ' already entered, capped by the pieces at home. With 3 scores, 1 entered and 4 at
                ' home, 2 may still enter.
                AantalTokensDieNogOpgezetKunnenWorden = _
                    Math.Min(OriginalNumberOfScores - PiecesMovedInThisTurn, numb2Enter)
                'ENABLE THE WAITING4SELECTION COMPLEX
                If AantalTokensDieNogOpgezetKunnenWorden >= 1 Then
                    NewPieceAllowed = True
                    If PlayerHasMoveablePieces(PlayerSequence(CurrentPlayer).myColor) Then
                        aa = PlayerSequence(CurrentPlayer).myAlias & _
                            ", you can now either select and enter up to " & AantalTokensDieNogOpgezetKunnenWorden & " piece(s) "
                        aa += "or move any other pawn on the board, except the one you have just moved." & vbCrLf
                        aa &= "You may also press PASS and save the score for your next turn."
                        Info(aa)
                        '
                        '  It is not possible to choose to Enter another pawn, whilst having one moveable
                        '  because the Selected pawn on the board is in use.
                        '
                        ' choose new pawns if desired

                    Else
                        aa = PlayerSequence(CurrentPlayer).myAlias & ", you can now select and enter up to " & _
                        AantalTokensDieNogOpgezetKunnenWorden & " piece(s)."
                        aa &= "You may also press PASS and save the score for your next turn."
                        Info(aa)
                    End If
                Else
                    NewPieceAllowed = False
                    If PlayerHasMoveablePieces(PlayerSequence(CurrentPlayer).myColor) Then

                        aa = PlayerSequence(CurrentPlayer).myAlias & ", move any other pawn on the board, except the one you have just moved."
                        aa &= "You may also press PASS and save the score for your next turn."
                        Info(aa)
                    Else
                        Info("You have no pieces that can move and you cannot enter a new piece. Press PASS to continue the game.")
                        PlayerSequence(CurrentPlayer).Stage = "Started"
                        Exit Sub
                    End If
                End If
                Waiting4Selection = True
            Case "Started"
                '
                '  Determine whether or not the same player should throw again?
                '
                If SamePlayerShootAgain = CurrentPlayer Then
                    ' Cleared before the re-throw, so the extra throw is granted only once.
                    SamePlayerShootAgain = -1
                    NewPieceAllowed = False
                    '
                    ' (re-) throw the sticks again
                    '
                    aa = PlayerSequence(CurrentPlayer).myAlias & ", throw the sticks again and move the new piece on the board."
                    Info(aa)
                    Waiting4Selection = False
                    If PlayerSequence (CurrentPlayer).myTypeOfPlayer = "Computer Opponent"
                        ' The computer casts by calling the button handler directly, so that whole
                        ' throw runs before this call returns.
                        MainFrm.btn_cast_Click(vbNull, Nothing)
                    End If
                    Exit Sub
                End If
                '
                '  Determine whether or not the new player has new options
                '
                i = Lb.Items.Count
                ' Entries are limited both by the scores left and by the pieces still at home.
                j = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor)
                ' get exact amount of available pawns that can follow up
                AantalTokensDieNogOpgezetKunnenWorden = _
                            Math.Min(i, j)

                temp = NumberOf1sInScore(Lb)
                ' Entering needs a 1 in the list and a piece at home; when both hold, the computer
                ' goes to the entry routine instead of moving.
                If temp <> 0 And AantalTokensDieNogOpgezetKunnenWorden <> 0 Then
                    If Debugrun Then WriteLog("DoMoveClick invite to throw a")
                    aa = PlayerSequence(CurrentPlayer).myAlias & ", you have a score of 1 on your list. You can use this "
                    aa += "to enter a new piece and throw the sticks again or PASS and save the score for later." & vbCrLf
                    aa += "You may NOT use the remaining score to move the new piece once more."
                    Info(aa)
                    Waiting4Selection = True
                    NewPieceAllowed = True
                    If PlayerSequence (CurrentPlayer).myTypeOfPlayer = "Computer Opponent"
                        ComputerOpponentChooseAction()
                    End If
                    Exit Sub
                Else
                    ' This test is the complement of the one above, so it always holds when
                    ' reached.
                    If temp = 0 Or AantalTokensDieNogOpgezetKunnenWorden = 0 Then
                        aa += "You may use the remaining score to move a piece or PASS and save the score for later."
                        Info(aa)

                        MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                        ' DoEvents lets the PASS image repaint before the button is enabled.
                        Application.DoEvents()
                        MainFrm.pass.Enabled = True
                        Waiting4Selection = True
                        '
                        '  By now it is clear that options remain to move a pawn on the board
                        '
                        NewPieceAllowed = False
                        If PlayerSequence (CurrentPlayer).myTypeOfPlayer = "Computer Opponent"
                            ComputerOpponentMovePiece()
                        End If
                        Exit Sub
                    End If  ' nothing left
                End If
        End Select

        End Sub

    ''' <summary>
    ''' This is a special graphic routine displaying that a fight will take place
    ''' uppon the landing of the moved cluster pawns.
    ''' </summary>
    ''' <param name="KleurTeVerwijderen">Specifies the color of the pawns to be destroyed.</param>
    ''' <param name="Bestemming">Specifies the location of the parent graphic cell object containnig the PictureBox
    ''' object with the pawns to be eliminated.</param>
    Public Sub StrikeCell(ByVal KleurTeVerwijderen As String, ByVal Bestemming As PictureBox)
        ' **************************************************
        Dim pb As PictureBox = Nothing
        Dim i As Integer

        ' CellPopulation still holds the destination's pawns gathered by ValidateMove, own colour
        ' included, so the count can exceed the number struck.
        If CellPopulation.Count = 1 Then
            Log("Striking a " & KleurTeVerwijderen & " piece on destination.")
        Else
            Log("Striking a " & KleurTeVerwijderen & " stack of pieces on destination.")
        End If

        Application.DoEvents()
        MainFrm.highlight.Parent = Bestemming
        MainFrm.highlight.Location = New Point(0, 0)
        MainFrm.highlight.BringToFront()
        MainFrm.highlight.Visible = True
        Application.DoEvents()

        ' DoEvents above paints the highlight first; Sleep then holds the UI thread for half a
        ' second while it shows.
        Sleep(500)
        MainFrm.highlight.Visible = False
        MainFrm.highlight.Parent = MainFrm.park
        '
        '  Voer de strijder terug naar het begin 
        '  en geef terug van zijn celpopulatie
        '
        '
        ' identificeer alle pionnen die voortijdig overgedragen moeten worden
        '
        For i = 0 To Pawns.Length - 1
            ' Each struck pawn flies home on its own, so a stack takes one animation per piece.
            If Pawns(i).MyCurrentLocation = Bestemming.Name And Pawns(i).MyColor = KleurTeVerwijderen Then

                ' MyBaseLocation must name a PictureBox placed directly on MainFrm; otherwise pb
                ' is Nothing and the move below fails.
                pb = TryCast(MainFrm.Controls(Pawns(i).MyBaseLocation), PictureBox)
                MoveFromA2B(Bestemming, pb, 1)
                '
                '
                ' keep CurrentLocation updated for the case where a stack of pawns is striken
                Pawns(i).MyCurrentLocation = Pawns(i).MyBaseLocation
                '
                Select Case KleurTeVerwijderen
                    Case "White"
                        pb.Image = graphics.marble_marble.Image
                        ' An empty Tag makes the home slot selectable again in DoHomeMouseDown.
                        pb.Tag = ""    ' reset naar Empty
                    Case "Green"
                        pb.Image = graphics.marble_green.Image
                        pb.Tag = ""    ' reset naar Empty
                End Select
            End If
        Next

        ' Clears the strike message logged above once the animations are done.
        LeegStatus()

    End Sub

    '
    ' Geef terug het aantal van een bepaalde kleur op een bepaald Cell gegeven
    '
    ''' <summary>
    ''' Returns the amount of pawns of a given color on a given location.
    ''' </summary>
    ''' <param name="Kleur">Specifies the color of the pawns to be counted.</param>
    ''' <param name="P">Specifies the location of the PictureBox object containing the
    ''' stack of pawns to be counted.</param>
    ''' <returns>Returns the amount of pawns of a given color in a given location.</returns>
    Public Function CountTokensOnCell(ByVal Kleur As String, ByVal P As PictureBox) As Integer
        Dim Reply As Integer = 0
        ' **************************************************

        For Each pawn In Pawns
            ' Pieces are matched by cell name and colour; opposing pieces on the same cell are not
            ' counted.
            If pawn.MyColor = Kleur And pawn.MyCurrentLocation = P.Name Then
                Reply += 1
            End If
        Next

        Return Reply
        ' **************************************************
    End Function '

    ''' <summary>
    ''' This function, 'parks' the vink in the 'home' of the green pawn.
    ''' The home location has therefore, no default and hence the vink is invisible.
    ''' </summary>
    Public Sub ParkVink()
        '
        ' Vink off en naar Park
        '
        MainFrm.vink.Visible = False
        MainFrm.vink.Parent = MainFrm.park
        MainFrm.vink.Location = New Point(0, 0)
        ' VinkLocation is set to the park cell rather than Nothing, so code reading
        ' VinkLocation.Name keeps working, and the park name means nothing is ticked.
        VinkLocation = MainFrm.park
    End Sub  ' 

    ''' <summary>
    ''' Handles the mouseclick in any of the listbox control (stack1 or stack2). This allows
    ''' for the choice to shoot any subsequent time. This is done only when the pass
    ''' button is enabled and when the pass Image refers to the enabled image.
    ''' 
    ''' Observe that this routine is point of exit thus hit by the user clicking OK on the competion
    ''' message from the game. Hence when the game ideles it returns to this point.
    ''' There are a multitude of sub-system that process the entire game-flow in the game.
    ''' </summary>
    ''' <param name="sender">Provides reference to the calling instance.</param>
    ''' <param name="e">Is all the same.</param>
    Public Sub DoListBoxClick(ByVal sender As Object, ByVal e As EventArgs)
        ''**************************************************
        Dim Lb As ListBox = CType(sender, ListBox)
        Dim i As Integer
        Dim itemcount As Integer


        ''**************************************************
        If  MainFrm.btn_cast.Enabled Then
            For i = 0 To Lb.Items.Count - 1
                Lb.SetSelected(i, False)
            Next
            Exit Sub
        End If
        ' The total is rebuilt from the current selection on every click.
        MovenPlaces = 0
        ''**************************************************
        ' verzamel het totaal van de scores om te verplaatsen
        ' I.e. aantal items met value 1 in SLB te verplaatsen.

        itemcount = Lb.SelectedItems.Count
        '
        '  no item selected / deselect called for last one
        '
        If itemcount = 0 Then   ' deselect called   OR Select is called with empty list
            If Debugrun Then WriteLog("[DoListBoxClick] keuze 1")
            MainFrm.lbl_moves.Text = "Move 0 places"
            MainFrm.move_pawn.Image = graphics.move_pawn.Image
            MainFrm.move_pawn.SendToBack()
            MainFrm.lbl_moves.BringToFront()

        Else
            '
            '  one item or more clicked and still button cast is disabled 
            '
            If Debugrun Then WriteLog("[DoListBoxClick] keuze 2")
            ' btn_cast is already known to be disabled here, so only pieces on the board decide
            ' this branch.
            If Not MainFrm.btn_cast.Enabled And PlayerIsOnBoard(PlayerSequence(CurrentPlayer).myColor) Then
                If Debugrun Then WriteLog("[DoListBoxClick] keuze 2a")
                ' An item is selected, somewhere with inorder to later move all pieces of that location
                ' determine number of selected items in SLB
                For j = 0 To Lb.Items.Count - 1
                    ' Items hold the integer throws added by ProcessThrow; the sum is late-bound
                    ' on the list item.
                    If Lb.GetSelected(j) Then MovenPlaces += Lb.Items(j)      ' Add to Total of SLB
                Next
                ' aangezien dan alleen de leden van onderhavige vinklocatie bewogen kunnen worden
                ' moet er direct een vink naar dit veld opgezet kunnen worden. behalve als deze al actief is.

                Dim ActieVink As PictureBox = Nothing
                Dim moveable As Integer = GetNumberOfMovablePieces(ActieVink)
                ' VinkLocation must not be Nothing here, since this log line reads its parent.
                If Debugrun Then WriteLog("[DoListBoxClick] keuze 2a moveable=" & moveable & " Vinklocation =" & VinkLocation.Parent.Name)
                ' The single movable piece is ticked automatically only when nothing is ticked
                ' yet.
                If MainFrm.vink.Parent.Name = "park" And moveable = 1 And ActieVink IsNot Nothing Then
                    If Debugrun Then WriteLog("[DoListBoxClick] keuze 2a zet een vink")
                    ZetVink(ActieVink) '  gedaan indien een en slecht een  te verplaatsen pion
                End If

                MainFrm.lbl_moves.Text = "Move " & MovenPlaces & " places"
                MainFrm.move_pawn.Image = graphics.pb_move_enabled.Image
                MainFrm.move_pawn.SendToBack()
                MainFrm.lbl_moves.BringToFront()

                ''**************************************************
            Else
                '
                ' do the check for x new pieces to enter
                ' as now x has become the number of selected items in Listbox.Items
                If Debugrun Then WriteLog("[DoListBoxClick] keuze 2b")
                ' One selected score with entry allowed enters one home piece at once.
                ' Select1HomePiece must mark a slot Selected first, because PopPiecesFromHome
                ' moves only Selected slots.
                If Lb.SelectedItems.Count = 1 And NewPieceAllowed Then
                    ' Er mag een nieuw veld worden neergezet in het spel; de gekozen item is disabled omdat 3 items niet genoeg zijn
                    If Debugrun Then WriteLog("[DoListBoxClick] keuze 3")

                    Select1HomePiece() ' zodat PopPiecesFromHome1() werkt !     

                    PopPiecesFromHome()     ' om alle ongebruikte 1's te verwerken
                    Info("A new piece has been automatically added.")
                    MovenPlaces = CInt(Lb.SelectedItem)
                    MainFrm.lbl_moves.Text = "Move " & MovenPlaces & " places"
                    MainFrm.move_pawn.Image = graphics.pb_move_enabled.Image
                    MainFrm.move_pawn.SendToBack()
                    MainFrm.lbl_moves.BringToFront()
                Else
                    '
                    '  disable the next object
                    '  checking to see whether or not some pieces are available to move
                    '  is not relevant here as long as it is checked before that this
                    '  vinktoken has this property.
                    '
                    If Debugrun Then WriteLog("[DoListBoxClick] keuze 4")
                    Dim ActieVink As PictureBox = Nothing
                    Dim moveable As Integer = GetNumberOfMovablePieces(ActieVink)
                    ' With none movable the player may only enter or pass. With one movable it is
                    ' ticked automatically. With several, the player must tick one first.
                    Select Case moveable
                        Case 0
                            If Debugrun Then WriteLog("[DoListBoxClick] keuze 4a")
                            If NewPieceAllowed Then
                                '(ongebruikte 1's worden nog steeds gewoon gecumuleerd en toegevoegd aan de slb)
                                '
                                MainFrm.lbl_moves.Text = "Move 0 places"
                                MainFrm.move_pawn.Image = graphics.move_pawn.Image
                                MainFrm.move_pawn.SendToBack()
                                MainFrm.lbl_moves.BringToFront()
                            Else
                                If Debugrun Then WriteLog("[DoListBoxClick] keuze 4b")
                                Info("You have no pieces that can move and you cannot enter a new piece. Press PASS to continue the game.")
                                MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                                MainFrm.pass.Enabled = True
                            End If
                        Case 1 '     verwijderde pion-6
                            If Debugrun Then WriteLog("[DoListBoxClick] keuze 5")
                            ' forced movement for at least one pawn.
                            If ActieVink IsNot Nothing Then
                                '
                                '  Select the left most movable pawn if the button pass is disable == Waiting4Selection = True
                                '
                                If Debugrun Then WriteLog("[DoListBoxClick] keuze 5a")

                                If VinkLocation.Name <> ActieVink.Name Then
                                    ZetVink(ActieVink)
                                    Info("A moveable piece has been automatically selected.")
                                End If
                            End If
                            '
                            ' add up  the amount of steps to be taken
                            '
                            For j = 0 To Lb.Items.Count - 1
                                ' Add to Total of SLB
                                If Lb.GetSelected(j) Then MovenPlaces += Lb.Items(j)
                            Next

                            '
                            '
                            MainFrm.lbl_moves.Text = "Move " & MovenPlaces & " places"
                            MainFrm.move_pawn.Image = graphics.pb_move_enabled.Image
                            MainFrm.move_pawn.SendToBack()
                            MainFrm.lbl_moves.BringToFront()
                        Case Else
                            If Debugrun Then WriteLog("[DoListBoxClick] keuze 6")
                            ' With several movable pieces and nothing ticked, the selection is
                            ' undone, so no score total stands without a source cell.
                            If VinkLocation.Name = MainFrm.park.Name Then
                                If Debugrun Then WriteLog("[DoListBoxClick] keuze 6a")
                                ' Check done when already sevral pawns are onboard.
                                MsgBox("Please select a piece on the board first.", vbInformation + vbOKCancel, "Attention:")

                                For j = Lb.Items.Count - 1 To 0 Step -1
                                    Lb.SetSelected(j, False)
                                Next
                            Else
                                If Debugrun Then WriteLog("[DoListBoxClick] keuze 6b")
                                For j = 0 To Lb.Items.Count - 1
                                    ' Add to Total of SLB
                                    If Lb.GetSelected(j) Then MovenPlaces += Lb.Items(j)
                                Next

                                MainFrm.lbl_moves.Text = "Move " & MovenPlaces & " places"
                                MainFrm.move_pawn.Image = graphics.pb_move_enabled.Image
                                MainFrm.move_pawn.SendToBack()
                                MainFrm.lbl_moves.BringToFront()
                            End If
                    End Select
                End If
            End If
            ''**************************************************
        End If
        '
        ' Do not automatically cast the dice this time in case the score is 1 and the pod still contains 
        ' pawns.
        '
        If PlayerSequence(CurrentPlayer).Stage = "Started" And Lb.SelectedValue = 1 Then
            If Debugrun Then WriteLog("[DoListBoxClick] keuze 7")
            NewPieceAllowed = True
            MainFrm.enter_pawns.Enabled = True
            MainFrm.enter_pawns.Image = graphics.new_pawn_enabled.Image
        ElseIf PlayerSequence(CurrentPlayer).Stage = "Started" And Lb.SelectedValue <> 1 Then
            If Debugrun Then WriteLog("[DoListBoxClick] keuze 8")
            NewPieceAllowed = False
            MainFrm.enter_pawns.Enabled = False
            MainFrm.enter_pawns.Image = graphics.new_pawn_disabled.Image
        End If
        ' *********************************************************
    End Sub '  Lb_Select 

    ''' <summary>
    ''' Handles the mouse click for the parkvink
    ''' that has been linked to PictureBoxes on all playing sections.
    ''' </summary>
    ''' <param name="sender">Distinguishes the place on the screen where the 
    ''' pawn-move must be evaluated"</param>
    ''' <param name="e"></param>
    Public Sub DoBoardCellClick(ByVal sender As Object, ByVal e As EventArgs)
        ' **************************************************
        ' Do something with the square that is clicked
        ' De aanpassingen in de afhandeling is noodzakelijk 
        ' uiteraard in relatie tot het goed aan- of uit zetten van het vinkje in relatie tot de slb-selectie
        '
        If  (CType(sender, PictureBox)).Name = "vink" Then
            ' Only a click on the tick itself acts. It clears the selection and lifts
            ' CellOffLimit, so the last moved cell can be picked again.
            ParkVink()  '  when black/stop opponent looses a pawn
            CellOffLimit = Nothing ' end of the record
        End If

    End Sub ' DoBoardCellClick

    ''' <summary>
    ''' Handles the mouse click for enterying the playingfield
    ''' with nw tokens. The mouse clicks are linked to the parents of
    ''' the picboxes. 
    ''' This routine does also handle the transfer of the vink from one context to 
    ''' another. 
    ''' Routine thus does 3 things: .
    ''' 1. Refer to PopPiecesFromHome which results in 
    ''' 2. Entering a new Pawn (singular) on the board
    ''' 3. Change the items to be moved and remove all items being moved.
    ''' </summary>
    ''' <param name="sender">Tells where the mouse click has occurred to take a new pawn.</param>
    ''' <param name="e">Tells where this event occurred.</param>
    Public Sub DoBoardMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

        ''**************************************************
        ' Do someting to the square that is clicked
        ' 
        Dim Pb As PictureBox = CType(sender, PictureBox)
        If e.Button = MouseButtons.Left Then
            ' DoBoardMouseEnter sets this only for cells holding a piece of the current player, so
            ' clicks on other cells are ignored.
            If ZetMetMuisToegestaan Then

                ' Clicking a new cell moves the tick there. Clicking the ticked cell again unticks
                ' it and shows the hover frame instead.
                If MainFrm.vink.Parent.Name <> Pb.Name Then
                    '  Ren het Kader weg en zorg dat je de nieuwe vink gebruikt.

                    MainFrm.focus_kader.Visible = False
                    MainFrm.focus_kader.Parent = MainFrm.park
                    MainFrm.focus_kader.Location = New Point(0, 0)

                    ' Dit is op basis van het Plaatjespositie unie (bronpositie voor verplaatsing)
                    MainFrm.vink.Parent = Pb
                    VinkLocation = Pb
                    MainFrm.vink.Location = New Point(0, 0)

                    MainFrm.vink.BringToFront()
                    MainFrm.vink.Visible = True
                ElseIf MainFrm.vink.Parent.Name = Pb.Name Then

                    ' Hier de actie gelijk aan het verwijderen wan een vink op een cell
                    ParkVink()

                    MainFrm.focus_kader.Parent = Pb
                    MainFrm.focus_kader.Location = New Point(0, 0)
                    MainFrm.focus_kader.BringToFront()
                    MainFrm.focus_kader.Visible = True
                End If
            End If
        ElseIf e.Button = MouseButtons.Right Then

            Dim wissel As String = ""
            ' Right-click lists every pawn on the cell with its location, together with the cell's
            ' Tag.
            GetCellPopulation(Pb)

            wissel = "Cell:" & vbCrLf
            wissel += "Location Clicked :" & Pb.Name & vbCrLf
            If CellPopulation Is Nothing Then
                wissel += "Empty Cell" & vbCrLf
                wissel = wissel & "Tag: " & Pb.Tag
            Else
                wissel = wissel & "Tag: " & Pb.Tag & vbCrLf
                For Each Item In CellPopulation
                    wissel &= Item.MyColor & " Piece, Currentlocation: " & Item.MyCurrentLocation & vbCrLf
                Next
            End If
            MsgBox(wissel, vbInformation, "Game says")
        End If
    End Sub

    '
    '   handles the click on the table cell, only works when:
    '   no VINK presentm Waiting4Selection = True and
    '   name of host cell is <> CellOffLimit if this is defined at enter-time
    ''' <summary>Handles the mouse entering the playing field at any given location.</summary>
    ''' <param name="sender">Tells where the mouse enters the playing field.</param>
    ''' <param name="e"> Is all the same.</param>
    Public Sub DoBoardMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim C As PictureBox = CType(sender, PictureBox)
        ' Reset on every enter, so permission from the previous cell does not carry over.
        ZetMetMuisToegestaan = False
        '
        '  When PIE is waiting for a selection then 
        '  determine whether or not an automatic selection should be made
        '  in case at most one move could be done
        '
        If Waiting4Selection Then
            If CellOffLimit IsNot Nothing Then
                ' The cell that last received a stack is skipped, which leaves clicks on it
                ' disabled.
                If CellOffLimit.Name = sender.Name Then
                    GoTo eindelijn
                End If
            End If
            GetCellPopulation(C)
            ' Error trap added after a cross thread error occured
            If CellPopulation Is Nothing Then Exit Sub
            
            For Each Pion In CellPopulation  '  dit is een stack van alle pawns op dit veld
                ' One piece of the current colour is enough, mixed cells included.
                If Pion.MyColor = PlayerSequence(CurrentPlayer).myColor Then
                    ' Will add focus only to Cells holding allied pawns.
                    ZetMetMuisToegestaan = True
                End If
            Next
            If ZetMetMuisToegestaan Then
                MainFrm.focus_kader.Parent = C
                MainFrm.focus_kader.Location = New Point(0, 0)
                MainFrm.focus_kader.BringToFront()
                MainFrm.focus_kader.Visible = True
            End If
        End If

eindelijn:
    End Sub

    Public Sub DoHomeMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        '
        ' Cursor not longer in CELL-area
        ' 
        If MainFrm.home_focus_kader.Visible Then
            MainFrm.home_focus_kader.Visible = False
            MainFrm.home_focus_kader.Parent = MainFrm.park
            MainFrm.home_focus_kader.Location = New Point(0, 0)
        End If
    End Sub

    Public Sub DoBoardMouseLeave(ByVal sender As Object, ByVal e As EventArgs)
        ' Cursor not longer in area
        If (Waiting4Selection)
            ' Hidden only while waiting for a selection, the same condition under which
            ' DoBoardMouseEnter shows it.
            MainFrm.focus_kader.Visible = False
            MainFrm.focus_kader.Parent = MainFrm.park
            MainFrm.focus_kader.Location = New Point(0, 0)
        End If
    End Sub

    Public Function PlayerHasPawnsAtHome(ByVal Kleur As String) As Boolean
        Dim reply As Boolean = False
        ' **************************************************

        For Each Pawn In Pawns
            ' A piece counts as at home when its location name contains home; PlayerIsOnBoard
            ' splits the pieces by the same test.
            If Pawn.MyColor = Kleur And InStr(Pawn.MyCurrentLocation, "home") <> 0 Then
                reply = True
                Exit For
            End If
        Next

        Return reply
    End Function ' PlayerHasPawnsAtHome

    Public Function PlayerIsOnBoard(ByVal Kleur As String) As Boolean
        Dim reply As Boolean = False ' onwaar in eerste instantie
        ' **************************************************
        For Each Pawn In Pawns
            ' True as soon as one piece of this colour stands on a location whose name lacks home.
            If Pawn.MyColor = Kleur And InStr(Pawn.MyCurrentLocation, "home") = 0 Then ' niet home
                reply = True
                Exit For        ' verlaat de lus
            End If
        Next

        Return reply ' onwaar in eerste instantie
        
    End Function ' PlayerIsOnBoard

    ''' <summary>Pops a new pawn-object from home for the current player and puts it onto the field!</summary>
    Public Sub PopPiecesFromHome()
        Dim number2Pop As Integer = 0
        '
        '  Get Pawn out of home and place on the board;
        '  onontkoombaar, want een te kloppen slag moet op de juiste plek worden achtergelaten.

        Dim Home_2Board As PictureBox = Nothing

        ' White owns Pawns(0) to Pawns(3) and green owns Pawns(4) to Pawns(7); each home slot
        ' enters only its own pawn.
        Select Case CurrentPlayer

            Case 0  '  dit is mijn eerste token
                ' All entered pieces land on one entry cell, so entering several builds a stack
                ' there.
                Home_2Board = MainFrm.pb_w01_y15
                If MainFrm.white_home01.Tag = "Selected" Then
                    number2Pop += 1
                    ' InGame keeps the slot from being highlighted or selected again.
                    MainFrm.white_home01.Tag = "InGame"
                    MainFrm.white_home01.Image = graphics.marble_marble.Image
                    Pawns(0).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.white_home01, Home_2Board, 1)
                End If
                If MainFrm.white_home02.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.white_home02.Tag = "InGame"
                    MainFrm.white_home02.Image = graphics.marble_marble.Image
                    Pawns(1).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.white_home02, Home_2Board, 1)
                End If
                If MainFrm.white_home03.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.white_home03.Tag = "InGame"
                    MainFrm.white_home03.Image = graphics.marble_marble.Image
                    Pawns(2).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.white_home03, Home_2Board, 1)
                End If
                If MainFrm.white_home04.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.white_home04.Tag = "InGame"
                    MainFrm.white_home04.Image = graphics.marble_marble.Image
                    Pawns(3).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.white_home04, Home_2Board, 1)
                End If
            Case 1  '    green

                Home_2Board = MainFrm.pb_w15_y01
                If MainFrm.green_home01.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.green_home01.Tag = "InGame"
                    MainFrm.green_home01.Image = graphics.marble_green.Image
                    Pawns(4).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.green_home01, Home_2Board, 1)
                End If
                If MainFrm.green_home02.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.green_home02.Tag = "InGame"
                    MainFrm.green_home02.Image = graphics.marble_green.Image
                    Pawns(5).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.green_home02, Home_2Board, 1)
                End If
                If MainFrm.green_home03.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.green_home03.Tag = "InGame"
                    MainFrm.green_home03.Image = graphics.marble_green.Image
                    Pawns(6).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.green_home03, Home_2Board, 1)
                End If
                If MainFrm.green_home04.Tag = "Selected" Then
                    number2Pop += 1
                    MainFrm.green_home04.Tag = "InGame"
                    MainFrm.green_home04.Image = graphics.marble_green.Image
                    Pawns(7).MyCurrentLocation = Home_2Board.Name
                    MoveFromA2B(MainFrm.green_home04, Home_2Board, 1)
                End If
        End Select
        ' for 1 selected
        CellOffLimit = Nothing

        '
        '  Complete with moving of new pawns
        '
        PiecesMovedInThisTurn += number2Pop
        '
        '  the following switch statement determines and set the Cell color
        ' if the Cell contains both colors then the color pie sign will be shown.
        ' This results in a new wallpaper situation for the cell content.
        '
        SetCellImage(Home_2Board)
        ' MoveFromA2B left CellOffLimit on the entry cell, and it was cleared above, so the new
        ' piece is ticked here and stays selectable. PiecesMovedInThisTurn now counts these
        ' entries against the turn's score budget.
        ZetVink(Home_2Board)

        MainFrm.enter_pawns.Enabled = False
        MainFrm.enter_pawns.Image = graphics.new_pawn_disabled.Image

        '    Zijn er overige 1's in de Slb ter beschikking?
        '    Anders: geen

        Dim Lb As ListBox = Nothing
        Select Case CurrentPlayer
            Case 0
                Lb = MainFrm.lb_stack1
            Case 1
                Lb = MainFrm.lb_stack2
            Case Else
        End Select
        '
        '  Is DE STAGE AFGEROND?
        '
        If PlayerSequence(CurrentPlayer).Stage = "Started" Then '
            ' In the Started stage an entry uses up one score of 1. Only the first 1 found is
            ' removed, however many slots were entered.
            For i = 0 To Lb.Items.Count - 1
                If Lb.Items(i) = 1 Then
                    Lb.Items.Remove(Lb.Items(i))
                    Exit For
                End If
            Next
            ' at least one item was removed because no option left
            If Lb.Items.Count > 0 Then
                For j = 0 To Lb.Items.Count - 1
                    Lb.SetSelected(j, False)
                Next
            Else
                MovenPlaces = 0
                MainFrm.lbl_moves.Text = ""
                MainFrm.move_pawn.Image = graphics.move_pawn.Image
                MainFrm.move_pawn.SendToBack()
                MainFrm.lbl_moves.BringToFront()
            End If
        End If

        Dim i2Move2enter As Integer = 0
        Dim numb2Enter As Integer = 0
        Dim aa As String = ""
        ' ready with current piece movement
        ' check to see if another moveable piece is left

        i2Move2enter = Lb.Items.Count()  ' remaining moves
        '
        '  Determine whether or not this ends a player's turn
        '
        If i2Move2enter = 0 And PreventLooseTurn = False Then
            ' An empty list ends the turn unless an extra throw is pending; with one pending, the
            ' Started branch below grants it.
            If SamePlayerShootAgain <> CurrentPlayer Then
                ' Switch sides and move on with the game
                PlayerSequence(CurrentPlayer).Stage = "Started"
                wieswapt = "popfrom home"
                Call SwapPlayers()
                Exit Sub
            End If  ' as move did not result in new number of 1's this player  must stop

        ElseIf i2Move2enter = 0 And PreventLooseTurn Then
            ' PreventLooseTurn, set by StartedPlayerChooseAction, turns an empty list into a
            ' re-throw instead of a lost turn.
            NewPieceAllowed = False
            If Debugrun Then WriteLog("PopPiecesFromHome invite to throw a")
            aa = "You may now throw the sticks again and move the new piece."

            Info(aa)
            Waiting4Selection = False

            '
            ' When accepting a 1 when no pieces are entered yet, then a 1 should
            ' be used to automatically start a new piece, and then the throwing should go on.
            ' When a 1 is gained in a second throw, it is to be used to enter a new piece
            ' and then use this piece could obviously be moved. 
            ' Observe that IF PreventLooseTurn means this is the first time to be cast
            '

            MainFrm.btn_cast.Enabled = True
            MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image

            ' Do not switch sides, because player needs to cast again 
            Exit Sub
        End If
        '
        ' option for this player is within the slb and items with value one can be entered  
        '
        Select Case PlayerSequence(CurrentPlayer).Stage
            Case "Starting"
                '
                '  Acquire new player's options to enter tokens into play
                '
                i2Move2enter = Lb.Items.Count                                           ' determine original state
                ' The budget is the score count from the start of the turn minus the pieces
                ' entered, capped by pieces at home. With 3 scores and 2 entered, 1 more may
                ' enter.
                numb2Enter = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor)     ' get home's status
                '
                ' Determine the real amount of Scores available 
                ' where PiecesMovedInThisTurn
                ' is still and on purpose reset to null as the turn is far enough.
                '
                AantalTokensDieNogOpgezetKunnenWorden = Math.Min(OriginalNumberOfScores - PiecesMovedInThisTurn, numb2Enter) ' get exact amount for followup
                ' items bigger then one are rejected

                If AantalTokensDieNogOpgezetKunnenWorden >= 1 Then
                    NewPieceAllowed = True
                    aa = PlayerSequence(CurrentPlayer).myAlias & ", you can now either select and enter up to " & AantalTokensDieNogOpgezetKunnenWorden & " piece(s) "
                    aa += "or move the piece(s) you just entered." & vbCrLf
                    aa += "You may also press PASS and save the score for your next turn."
                    Info(aa)

                    MainFrm.pass.Enabled = True
                    MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                Else
                    '
                    '  There appear to be no options to enter any other items, yet we
                    '  determine real status based on Listbox.items.count
                    '
                    NewPieceAllowed = False
                    If i2Move2enter = 1 Then
                        aa = PlayerSequence(CurrentPlayer).myAlias & ", you can now select and move the new piece."
                        aa += "You may also press PASS and save the score for your next turn."
                    Else
                        aa = PlayerSequence(CurrentPlayer).myAlias & ", you can now select and move the new piece using any combination of saved scores." & vbCrLf
                        aa += "You may also press PASS and save the score for your next turn."
                    End If
                    Info(aa)

                    MainFrm.pass.Enabled = True
                    MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                End If
                Waiting4Selection = True
            Case "Started"
                '
                '  Determine whether or not the same player should throw again?
                '
                If SamePlayerShootAgain = CurrentPlayer Then
                    ' Cleared so that only one extra throw follows this entry.
                    SamePlayerShootAgain = -1
                    NewPieceAllowed = False
                    If Debugrun Then WriteLog("PopPiecesFromHome invite to throw b")
                    aa = PlayerSequence(CurrentPlayer).myAlias & ", throw the sticks again and move the new piece on the board."
                    Waiting4Selection = False
                    '
                    Info(aa)
                    Exit Sub
                Else
                    '
                    '  None of the 2 above options are available, so:
                    '  kijk of er nog items te verplaatsen zijn 
                    '
                    i2Move2enter = Lb.Items.Count
                    numb2Enter = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor)
                    AantalTokensDieNogOpgezetKunnenWorden = Math.Min(i2Move2enter, numb2Enter)
                    '
                    ' determine whether or not the player may throw again in case this slb contains a 1
                    '
                    If NumberOf1sInScore(Lb) <> 0 And AantalTokensDieNogOpgezetKunnenWorden <> 0 Then
                        If Debugrun Then WriteLog("PopPiecesFromHome invite to throw c")
                        aa = PlayerSequence(CurrentPlayer).myAlias & ", you have a score of 1 on your list. You can use this "
                        aa += "to enter a new piece and throw the sticks again or PASS and save the score for later." & vbCrLf
                        aa += "You may NOT use the remaining score to move the new piece once more."
                        Info(aa)
                        Waiting4Selection = True
                        NewPieceAllowed = True
                        '
                        ' in case a human opponent receives a 1 to have pieces on the board he can pass, thus
                        ' enable PASS button.
                        '
                        MainFrm.pass.Enabled = True
                        MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                        Exit Sub
                    End If  ' nothing left

                End If
        End Select
        '
    End Sub ' PopPiecesFromHome

    Public Sub DoPassClick()
        Dim Lb As ListBox = Nothing
        
        Select Case CurrentPlayer
            Case 0  '  dit is mijn eerste speler / token
                Lb = MainFrm.lb_stack1
            Case 1 '  Dit is dan mijn 2 e teken
                Lb = MainFrm.lb_stack2
            Case Else
        End Select

        ' Passing keeps the unused scores in the list for the next turn; only their selection and
        ' the turn flags are reset.
        NewPieceAllowed = False
        SamePlayerShootAgain = -1
        Waiting4Selection = False
        ' reset moved scores with each option
        PlayerSequence(CurrentPlayer).Stage = "Started"

        ' remaining items are to be deselected
        If Lb.Items.Count > 0 Then
            For i = 0 To Lb.Items.Count - 1
                Lb.SetSelected(i, False)
            Next
        End If

        Call SwapPlayers() ' switch sides and signal from there that
        ' an "enter pawn" message is required...

    End Sub ' DoPassClick

    ''' <summary>Activates the Cast the Stick contextual help message once the Castbutton has been put on focus.</summary>
    Public Sub StartedPlayerChooseAction()
        Dim num2Enter As Integer = 0
        Dim TestMessage As String = ""
        Dim Lb As ListBox = Nothing

        Select Case CurrentPlayer
            Case 0  '  dit is mijn eerste speler / token
                Lb = MainFrm.lb_stack1
            Case 1 '  Dit is dan mijn 2 e teken
                Lb = MainFrm.lb_stack2
            Case Else
        End Select

        If Debugrun Then WriteLog("[StartedPlayerChooseAction] start ")

        ' DoEvents paints the disabled image before the button is turned off.
        MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
        Application.DoEvents()
        MainFrm.btn_cast.Enabled = False

        '
        '  AUTOMAAT BEVRAGEN
        '
        Dim i1 As Integer = Lb.Items.Count ' Aantal nog in slb te verwerken Scores 
        num2Enter = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor) ' Aantal nog in Thuis beschikbare tokens

        ' determine whether or not to allow the player to enter 1 more piece

        AantalTokensDieNogOpgezetKunnenWorden = Math.Min(i1, num2Enter) '  nog resterende scores in slb

        Dim NumberOf1s As Integer = NumberOf1sInScore(Lb)

        If PlayerHasMoveablePieces(PlayerSequence(CurrentPlayer).myColor) Then  ' bov movable pieces
            If Debugrun Then WriteLog("[StartedPlayerChooseAction] eerste if ")
            TestMessage = PlayerSequence(CurrentPlayer).myAlias & ", you may now select and move a piece."
            '  at least one 1 must be in the Listbox.Items to let you throw a one
            '  Positive result obviously requires that sufficient pawns remain!
            If NumberOf1s <> 0 And AantalTokensDieNogOpgezetKunnenWorden <> 0 Then
                If Debugrun Then WriteLog("[StartedPlayerChooseAction] optie 1 ")
                TestMessage += vbCrLf & "You have a score of 1 on your list. You can use this to "
                TestMessage += "to enter a new piece or PASS and save the score for later."
                ' With this set, an entry that empties the list leads to a re-throw in
                ' PopPiecesFromHome rather than a player swap.
                PreventLooseTurn = True
                MainFrm.pass.Enabled = True
                MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                NewPieceAllowed = True
                Waiting4Selection = True
                Info(TestMessage)
                Log(TestMessage)
                '
                '  In case a human opponent Is invited to enter a pawn in stead of having a standard pawn moving then a 
                '  Changed selection is in place and the PASS Button is enabled. NOTE that this condition is thus bijna gegeven.
                '
                If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                    ComputerOpponentChooseAction()
                End If
            ElseIf NumberOf1s = 0 And AantalTokensDieNogOpgezetKunnenWorden <> 0 Then
                If Debugrun Then WriteLog("[StartedPlayerChooseAction] optie 2 ")
                TestMessage = PlayerSequence(CurrentPlayer).myAlias & ", you may now select and move a piece."
                TestMessage += "You CANNOT enter new pieces, you need a score of 1 to enter a new piece." & vbCrLf
                TestMessage += "You can also PASS and save the score for later."
                Info(TestMessage)
                Log("You CANNOT enter new pieces, you need a score of 1 to enter a new piece.")
                MainFrm.pass.Enabled = True
                MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                ' Zero also blocks DoHomeMouseDown and DoHomeMouseEnter, which both need a
                ' positive count.
                AantalTokensDieNogOpgezetKunnenWorden = 0
                NewPieceAllowed = False 'Verhindert te PopPiecesFromHome te gaan
                Waiting4Selection = True ' allow item selection in SLB1 asap for moving pieces on the board.
                If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                    ComputerOpponentMovePiece()
                End If
                '
                ' if numb2Opzetten (i2) <> 0 then new pawns are allowed in which case the
                ' previous judgement also returns true in both cases.
                '
            ElseIf NumberOf1s <> 0 And AantalTokensDieNogOpgezetKunnenWorden = 0 Then
                If Debugrun Then WriteLog("[StartedPlayerChooseAction] optie 3 ")
                TestMessage = PlayerSequence(CurrentPlayer).myAlias & ", you may now select and move a piece." & vbCrLf
                TestMessage += "You can also PASS and save the score for later."
                Info(TestMessage)
                Log(TestMessage)
                '
                '   In this particular case	PopPiecesFromHome was called from DoListboxClick because, no movable
                '   pawns should be left and a score of one was gained.
                '   This particular case can only be allowed when another one is gained because this
                '   is the only condition to alter the current choice list to include Pass selections etc.
                '
                MainFrm.pass.Enabled = True
                MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                AantalTokensDieNogOpgezetKunnenWorden = 0
                NewPieceAllowed = False
                Waiting4Selection = True
                If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                    ComputerOpponentMovePiece()
                End If
            Else
                If Debugrun Then WriteLog("[StartedPlayerChooseAction] optie 4 ")
                 TestMessage = PlayerSequence (CurrentPlayer).myAlias & ", you may now select and move a piece." & vbCrLf
                TestMessage += "You can also PASS and save the score for later."
                Info(TestMessage)
                Log(TestMessage)
                
                MainFrm.pass.Enabled = True
                MainFrm.pass.Image = graphics.pb_pass_enabled.Image
                AantalTokensDieNogOpgezetKunnenWorden = 0
                NewPieceAllowed = False
                Waiting4Selection = True
                If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                    ComputerOpponentMovePiece()
                End If
            End If
            '
            '  Verder komt men alleen met een 1 => pop piece from home
            '  na de toebijschrijving van de vorige 1 van de vorige keuze
            '  De vraag is dan gewoon te bekijken of deze 1 nu ook weer een single
            '  opzet actie toe laat.
        Else
            '  no piece of the current player is moveable so this piece is to be added automatically if possible
            '
            ' als de waarde 1's bevt dan hoeft er bepaald niet gevraagdt te worden
            ' en kan er automatisch een stuk worden opgezet. dit wordt gedaan en daarmee
            ' is de speler misschien zelfs verplicht omdat er (EERDER) geen beweegbaar stuk van hem
            ' op het bord aanwezig was. rest vraag is nu dan hadden er op dat moment meerdere stukken van hem op het bord moeten staan
            ' als ze dat dan niet doen dan is het niet zijn probleem.
            ' toch willen we hem eventueel nog een Pass mogelijkheid geven als er nog meerdere items staan in SLB.
            If Debugrun Then WriteLog("[StartedPlayerChooseAction] optie 5 ")
            TestMessage = PlayerSequence (CurrentPlayer).myAlias & ", you may now select and move a piece." & vbCrLf
            TestMessage += "You can also PASS and save the score for later."
            Info(TestMessage)
            Log(TestMessage)
            
            MainFrm.pass.Enabled = True
            MainFrm.pass.Image = graphics.pb_pass_enabled.Image
            AantalTokensDieNogOpgezetKunnenWorden = 0
            NewPieceAllowed = False
            Waiting4Selection = True
            If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                ComputerOpponentMovePiece()
            End If
            ' 
        End If

            ' Runs after any computer action started above has returned, so any value set during
            ' that action is overwritten.
            SamePlayerShootAgain = - 1 ' Allows original option to StartMove

            ' vraag na als kaartje moet braaf
            If Debugrun Then WriteLog("[StartedPlayerChooseAction] einde ")
    End Sub ' StartedPlayerChooseAction ++

    ''' <summary>
    ''' makes the pawn vanish from the playingfield.
    ''' </summary>
    ''' <param name="Pb">Sort of public variable to hold the graphical object of the pawn being
    ''' born off.</param>
    Public Sub BearOffPiece(ByRef Pb As PictureBox)
        Dim TokenIndex As Integer = -1
        Dim Cell As PictureBox = Nothing
        '
        '   Move the piece back home and make a correction in the dedicated array
        '
        ' identificeer pion en overdrachtsbestemming met behulp van naam 
        ' identificeer bestemming op basis van het tag waarde van cell
        ' at least the last item must be in the listbox with content one;
        ' otherwise the move would not have been allowed !!!
        '

        '
        '  Move the token back home
        '
        For i = 0 To Pawns.Length - 1
            ' The first pawn on Pb in array order is taken, whatever its colour.
            If Pawns(i).MyCurrentLocation = Pb.Name Then
                TokenIndex = i
                Cell = TryCast(MainFrm.Controls(Pawns(i).MyBaseLocation), PictureBox)
                Exit For
            End If
        Next
        ' Pb must hold a pawn. Otherwise TokenIndex stays -1 and Cell stays Nothing, and these
        ' lines throw.
        MoveFromA2B(Pb, Cell, 1)
        Pawns(TokenIndex).MyCurrentLocation = Cell.Name
        ' reset the source to the proper look
        SetCellImage(Pb)
        ' Finished makes DoHomeMouseDown and DoHomeMouseEnter ignore this home slot.
        Cell.Tag = "Finished"
        '
        ' generate the finshed emblem.
        '
        Select Case Pawns(TokenIndex).MyColor
            Case "White"
                Cell.Image = graphics.marble_marble_flagged.Image
            Case "Green"
                Cell.Image = graphics.marble_green_flagged.Image
        End Select
    End Sub ' BearOffPiece

    ''' <summary>Tests the detector whether or not the game has ended yet.</summary>
    ''' <returns>Returns true in case the game has reached a final outcome.</returns>
    Public Function Check4Win() As Boolean
        Dim reply As Boolean = False
        ' **************************************************

        If AantalFinishedAtHome() = 4 Then
            ' Four is a whole colour, since each colour has four pawns. In this module Check4Win
            ' runs only right after the current player bears off, so the winner is CurrentPlayer.
            MsgBox(PlayerSequence(CurrentPlayer).myAlias & " has born off all pieces" & vbCrLf _
                   & " and therefore wins the game.", vbInformation, "Game Over")
            MainFrm.crown.Visible = True
            MainFrm.crown.BringToFront()
            MainFrm.txt_info.Text = "Game Over"
            MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image
            Application.DoEvents()
            MainFrm.btn_cast.Enabled = False
            ' With GameStage Idle and the cast button disabled, play stops.
            GameStage = "Idle"
            reply = True
        End If

        Return reply
    End Function

    ''' <summary>
    ''' Processes throw by physically existing 4 sticks . 
    ''' </summary>
    ''' <param name="StickValue">Specifies the total value of the 4 casted sticks at a time.</param>
    Public Sub ProcessThrow(ByVal StickValue As Integer)

        Dim j As Integer = - 1
        Dim Lb As ListBox = Nothing

        Select Case CurrentPlayer
            Case 0
                Lb = MainFrm.lb_stack1

            Case 1
                Lb = MainFrm.lb_stack2

        End Select

        '  ********************************************************************************************
        '  Scores -2 and higher than Home+2 are trown immediately out of the game.
        '  ********************************************************************************************


        Lb.Items.Insert(0, StickValue)
        ' The throw is inserted at index 0 before any rule is checked, so the list runs newest
        ' first and keeps the value even when the turn passes.
        If Debugrun Then WriteLog("[ProcessThrow] StickValue =" & StickValue)

        '
        '  Allow for 1 to bear off pawns from the outcourt of the Citadel
        '
        If PlayerSequence(CurrentPlayer).Direction = "Downward" Then
            ' Once a player has turned Downward, only a 1 acts: it bears off one piece from the
            ' citadel. Every throw then ends the turn.
            If StickValue = 1 Then
                ' 
                ' Must select a piece from the citadel. Look for it.
                '
                Dim ActiveCitadel As PictureBox = Nothing

                If AantalInCitadel(ActiveCitadel) <> 0 Then

                    ' After a win the method returns without swapping players.
                    If ActiveCitadel IsNot Nothing Then
                        ' Pb should be made into a BearOff function of itself.
                        BearOffPiece(ActiveCitadel)
                        '
                        '  Check to see if the win has been discovered
                        '
                        If Check4Win() Then Exit Sub

                    End If
                    '  Cell does exists !!
                    ' Achter debug waarschuwing is geen exeption te beschouwen fooutmelding
                    ' of opgelet verwijdering
                    ' in den gelelegenheid dat hier NOTHINK is geresulteerd bij de vraag actieve citadel
                    ' dan verdient het om eens te kijken wat hier eventueel levert.
                    wieswapt = "ProcessThrow 0a"

                End If
            Else
                ' Directionfunction ( Downward) but obviously unable to cast a 1, because no real stick
                ' has rotated to the falt side and there are scores of 1 in the lb
                ' index of the first wrong score
                wieswapt = "ProcessThrow 0b"
                Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & StickValue & " but needs only scores of 1 in order to bear off pieces.")
            End If

            Call SwapPlayers()
            Exit Sub
        Else
            ' try to nonprocess throws further than the Home exit of the game.
            Dim InxFirstWrongScore As Integer = DistanceFromHome()

            ' Throws larger than the distance plus 2 are ignored and pass the turn: with
            ' DistanceFromHome at 3, a 5 is kept and a 6 is ignored.
            If InxFirstWrongScore >= 0 Then '  There are more stacks in the list than one
                '
                '  IF NOT DIRECTLY GO NEXT OR BEARING OFF SECTION
                '
                If StickValue > (InxFirstWrongScore + 2) Then ' in case move overshoots then
                    Log("score of " & StickValue & " overshoots the Citadel and is ignored.")
                    Info("score overshoots Citadel and is ignored")
                    Application.DoEvents()
                    ' The pause blocks the UI thread so the overshoot message can be read before
                    ' the swap.
                    Sleep(1600)
                    wieswapt = "Overshoot of Citadel"
                    Call SwapPlayers()
                    Exit Sub
                End If

            End If
            '
            '  Determine startplayer or normal player.
            '  Startplayer can throw only one or two or throw agin
            '
            Select Case PlayerSequence(CurrentPlayer).Stage
                Case "Starting"

                    ' A Starting player is expected to have no piece on the board; reaching this
                    ' returns without swapping players.
                    If PlayerIsOnBoard(PlayerSequence(CurrentPlayer).myColor) Then
                        MsgBox("hier komen we niet meer")
                        Exit Sub
                    End If

                    Select Case StickValue
                        ' In the Starting stage a 2 or 3 leads to entering pieces. Any other value
                        ' stays in the list and the turn passes.
                        Case 2, 3
                            StartingPlayerStartNewPawn()
                            ' also look to see whether the laxt value is also available and
                            ' new pawn count can be reset to (- 1 , -2)
                        Case Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & StickValue & ". Score added to players' stack.")
                            wieswapt = "ProcessThrow 1"
                            Call SwapPlayers()
                    End Select
                Case "Started"

                    If Debugrun Then WriteLog("[ProcessThrow] currentplayer =" & CurrentPlayer)
                    If Debugrun Then WriteLog("[ProcessThrow] SamePlayerShootAgain =" & SamePlayerShootAgain)
                    If PlayerIsOnBoard(PlayerSequence(CurrentPlayer).myColor) Then ' existing player with a Pawn on the board

                        ' After an entry that granted an extra throw, the throw goes straight to
                        ' choosing an action, whatever its value.
                        If (CurrentPlayer = SamePlayerShootAgain) Then
                            If Debugrun Then WriteLog("[ProcessThrow] Calling StartedPlayerChooseAction")
                            ' started player is allowed to play the ship and use the previous 1 for a new pawn
                            StartedPlayerChooseAction()
                        Else
                            ' SteamPlayerStartNewPawn increments the amount of piece s that can be entered
                            ' remains unaffected my throw nature.
                            Select Case StickValue
                                ' A 1 enters a piece and a 2 or 3 leads to a choice. Any other
                                ' value keeps the turn only if a 1, 2 or 3 is still in the list.
                                Case 1
                                    StartedPlayerStartNewPawn()
                                Case 2, 3
                                    StartedPlayerChooseAction()
                                Case Else
                                    Log(PlayerSequence(CurrentPlayer).myAlias & " threw " & StickValue & ". Score added to players' stack.")
                                    Dim NextTurn As Boolean = True
                                    For j = 0 To Lb.Items.Count - 1
                                        If Lb.Items(j) = 1 Or Lb.Items(j) = 2 Or Lb.Items(j) = 3 Then
                                            NextTurn = False
                                            Exit For
                                        End If

                                    Next

                                    If NextTurn Then
                                        wieswapt = "ProcessThrow 2"
                                        Call SwapPlayers()
                                    Else
                                        StartedPlayerChooseAction()
                                    End If
                            End Select
                        End If
                    ElseIf Not PlayerIsOnBoard(PlayerSequence(CurrentPlayer).myColor) And NumberOf1sInScore(Lb) <> 0 Then
                        ' With no piece on the board, a saved 1 enters a piece.
                        StartedPlayerStartNewPawn()
                    Else
                        If StickValue = 1 Then
                            StartedPlayerStartNewPawn()
                        Else
                            Log(PlayerSequence(CurrentPlayer).myAlias & " needed 1 to start a new Pawn, score is discarded.")
                            wieswapt = "ProcessThrow 3"
                            Call SwapPlayers()
                        End If
                    End If
                Case Else
            End Select
        End If
        Exit Sub


    End Sub

    ''' <summary>Adjusts cosmetically the status of the game with each move of each player.</summary>
    Public Sub SwapPlayers()
        Dim i As Integer = 0

        If Debugrun Then WriteLog("[SwapPlayers] wiestapt=" & wieswapt & ". Vorige speler was " & PlayerSequence(CurrentPlayer).myColor)

        '
        '  For starters make sure we clean score totals
        '
        PiecesMovedInThisTurn = 0
        ' The entry budget counters restart for the next player.
        OriginalNumberOfScores = 0

        '
        ' First, make sure we deselect whatever the player has entered / moved so far in his turn
        '
        Select Case CurrentPlayer
            ' Deselection happens before CurrentPlayer changes, since the current player decides
            ' which list is cleared.
            Case 0 '  white
                For i = 0 To MainFrm.lb_stack1.Items.Count - 1
                    MainFrm.lb_stack1.SetSelected(i, False)
                Next
            Case 1 '  green
                For i = 0 To MainFrm.lb_stack2.Items.Count - 1
                    MainFrm.lb_stack2.SetSelected(i, False)
                Next
            Case Else
        End Select
        '
        ' Switch sides
        ' 
        '
        CurrentPlayer += 1
        ' Two players only: 0 is white and 1 is green.
        If CurrentPlayer = 2 Then CurrentPlayer = 0

        '
        '  Color new player and the SLB box; picb->move_bear
        '  adjust the info text and disable relevant options.
        ' vanwege kloon methode wordt de switch namelijk herhaald in 
        ' poppiecesfromhome() hier moeten we dus naar kijken
        '
        Select Case CurrentPlayer
            Case 0 '  white
                MainFrm.pctCurrPlayer.Image = graphics.marble_marble.Image
                MainFrm.lb_stack1.Enabled = True
                MainFrm.lb_stack2.Enabled = False
            Case 1 '  green
                MainFrm.pctCurrPlayer.Image = graphics.marble_green.Image
                MainFrm.lb_stack1.Enabled = False
                MainFrm.lb_stack2.Enabled = True
        End Select
        '
        ' Clean Up the board
        '
        AantalTokensDieNogOpgezetKunnenWorden = 0
        CellOffLimit = Nothing
        NewPieceAllowed = False
        LeegStatus()
        MainFrm.enter_pawns.Image = graphics.new_pawn_disabled.Image
        MainFrm.move_pawn.Image = graphics.move_pawn.Image
        MainFrm.lbl_moves.Text = ""
        MainFrm.pass.Image = graphics.pb_pass_disabled.Image
        MainFrm.enter_pawns.Enabled = False
        ' Per-turn flags are cleared so nothing carries over from one player to the other.
        SamePlayerShootAgain = - 1
        PreventLooseTurn = False
        ParkVink()
        Waiting4Selection = False
        DiceClickBeingProcessed = False
        MainFrm.lbl_moves.Text = ""
        MainFrm.move_pawn.Image = graphics.move_pawn.Image
        MovenPlaces = 0
        ' as the entire SwapPlayers extends past the entire game
        ' must disable the Cast help as soon as a throw has become final
        ' All players start with a free throw option
        MainFrm.btn_cast.Enabled = True
        MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image
        If Debugrun Then WriteLog("Swapplayers invite to throw a")

        ' Indicating & allowing usage of Enter key on a new player
        ' to avoid magically 'forgetting' that the cast action has been completed ...
        MainFrm.pctCurrPlayer.Select()
        '
        '  Nodig de speler uit om de dobbelstenen te gooien indien computer
        '  is hij machine en gooit de game dan automatisch yijn dobbelstenen.
        '
        Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
            Case "Human Opponent"
                MainFrm.txt_info.Text = PlayerSequence(CurrentPlayer).myAlias & ", cast the sticks."
            Case "Computer Opponent"
                MainFrm.txt_info.Text = "Computer Opponent " & PlayerSequence (CurrentPlayer).myAlias & " casts the die."
                Log("Computer Opponent " & PlayerSequence (CurrentPlayer).myAlias & " casts the die.")
                ' For the computer the cast handler is called directly, so its whole turn runs
                ' before this call returns.
                MainFrm.btn_cast_Click(vbNull, Nothing)
        End Select
    End Sub


    Public Sub PreselectScore()
        '
        '  Geef opdracht om alle waarden uit 
        ' 
        ' zowel listbox- items  te verwijderen alsook de 
        ' selecties op te heffen

        Dim temp As Integer = 0

        ' Selects every score and sets MovenPlaces to their sum: scores 3, 2 and 1 give a move of
        ' 6.
        MovenPlaces = 0
        Select Case CurrentPlayer
            Case 0 '  White
                For temp = 0 To MainFrm.lb_stack1.Items.Count - 1
                    MainFrm.lb_stack1.SetSelected(temp, True)
                    MovenPlaces += MainFrm.lb_stack1.Items(temp)
                Next
            Case 1 '  Green
                For temp = 0 To MainFrm.lb_stack2.Items.Count - 1
                    MainFrm.lb_stack2.SetSelected(temp, True)
                    MovenPlaces += MainFrm.lb_stack2.Items(temp)
                Next
            Case Else ' this case should tootally be avoided
        End Select
        MainFrm.lbl_moves.Text = "Move " & MovenPlaces & " places"
        MainFrm.move_pawn.Image = graphics.pb_move_enabled.Image
        MainFrm.move_pawn.SendToBack()
        MainFrm.lbl_moves.BringToFront()

    End Sub


    Public Sub StartingPlayerStartNewPawn()
        '
        '  Start metn ingew bord van nieuw speelstuk
        '
        '    neem de waarden bij de Doll_count
        '    Er bestaaat (al) een Doll_count
        '    plaats de honderd en tientallen inde subitems
        '    plaats een vinkje aan het begin v.d. slb1 als de 1 
        '    tevens is vereist om het spel te beginnen
        '
        '    Ruim vervolgens de individualiteiten op van de Home
        '    zodat de spelers het plaatsje kunnen aanwijzen

        Waiting4Selection = True  '  no actions should be allowed
        ' Casting stays blocked until the entered pieces have moved or the turn is passed.
        MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
        MainFrm.btn_cast.Enabled = False  '  wish to close all possible open connections

        Dim Lb As ListBox = Nothing

        Select Case CurrentPlayer
            Case 0 '  white
                Lb = MainFrm.lb_stack1
            Case 1 '  green
                Lb = MainFrm.lb_stack2
        End Select


        '
        ' Determine new pieces allowed and update circumstances accordingly
        '
        Dim i1 As Integer = Lb.Items.Count
        ' No more pieces enter than there are scores or pieces at home: 2 scores with 4 at home
        ' allow 2. OriginalNumberOfScores keeps this score count as the budget that DoMoveClick
        ' and PopPiecesFromHome later reduce by PiecesMovedInThisTurn.
        Dim i2 As Integer = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor)
        AantalTokensDieNogOpgezetKunnenWorden = Math.Min(i1, i2)
        ' determine whether or not to allow the player to enter 1 more piece
        OriginalNumberOfScores = i1
        '
        '  Determine the number of new pieces to be treated automatically in case of the
        '  § homes are full anyway.
        '
        If AantalTokensDieNogOpgezetKunnenWorden = 1 Then
            NewPieceAllowed = True

            Dim aa As String = "" & PlayerSequence(CurrentPlayer).myAlias & ", your score allows you to select and enter 1 piece " & _
            "and use the score to move it towards the finish."
            Info(aa)
            Log(aa)

        ElseIf  AantalTokensDieNogOpgezetKunnenWorden > 1 Then
            NewPieceAllowed = True
            Dim aa As String = "" & PlayerSequence(CurrentPlayer).myAlias & ", your score allows you to select and enter up to " & _
            AantalTokensDieNogOpgezetKunnenWorden & " piece(s) " & _
            "and use the score to move these towards the finish."
            Info(aa)
            Log(aa)
            ' When the human player receives at leat one 1 and could then
            ' lose his Pass option in case more scores are yet to be used to move the
            ' pawn. This feature is removed at this point in time
        End If

        '
        '  Automatically jump to the enter Piece status because we start with a 1 onboard
        '

        If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
            ComputerOpponentEnterFirstPieces()
        End If


    End Sub ' StartingPlayerStartNewPawn

    ''' <summary>
    ''' Initiate procedures to start a new pawn.
    ''' </summary>
    Public Sub StartedPlayerStartNewPawn()
        Dim num2Enter As Integer = AvailableAtHome(PlayerSequence(CurrentPlayer).myColor)
        Dim number_of_1s_in_lb As Integer = 0
        Dim Lb As ListBox = Nothing
        Select Case CurrentPlayer
            Case 0 ' human opponent Tok01
                Lb = MainFrm.lb_stack1
            Case 1
                Lb = MainFrm.lb_stack2
            Case Else
        End Select
        '
        '  Determine whether or not the list contains a new piece
        ''  which can be entered directly
        '
        number_of_1s_in_lb = NumberOf1sInScore(Lb)

        ' Entry is limited by the 1s in the list and by the pieces at home.
        AantalTokensDieNogOpgezetKunnenWorden = Math.Min(num2Enter, _
                                                         number_of_1s_in_lb)

        ' One piece enters at a time; with more 1s than one, the others stay in the list.
        Select Case AantalTokensDieNogOpgezetKunnenWorden

            Case 0 '  no pawns can be added, 
                '
                '    The game has started, thus as a final option
                '    it may be evaluated whether or not this choice contains a throw of 1
                StartedPlayerChooseAction()

            Case Is >= 1

                '
                ' one additional pawn can be entered as long as this is done at the 
                ' expense of another score of 1.
                '
                SamePlayerShootAgain = CurrentPlayer
                If Debugrun Then WriteLog("[StartedPlayerStartNewPawn] speler " & PlayerSequence(CurrentPlayer).myColor & _
                                          " mag nog een keer gooien")


                ' The score of one must be entered as well as the automaticpick of a home piece to the board!
                Select1HomePiece()
                PopPiecesFromHome()
                ' PopPiecesFromHome always resets SamePlayerShootAgain to -1 in its Started
                ' branch, so it is set again here for the re-throw. The non-empty branch below
                ' clears it once more.
                SamePlayerShootAgain = CurrentPlayer
                '
                '  Bij verwerking moet Samepschagain echter teruggezet worden!
                '
                ' bloot aan het wénk na een nieuwe worp krijgen.
                ' 
                If Lb.Items.Count = 0 Then
                    NewPieceAllowed = False ' slb_select heeft geen rechten (om het item niet toe te voegen) iin slb1 omdat een nieuw stuk is opgezet zonder er een te kiezen.
                    If Debugrun Then WriteLog("StartedPlayerStartNewPawn invite to throw a")
                    '
                    ' No need to inform about the throw of 1, it is obvious.
                    '
                    Info("You may now throw the sticks again and move the new piece.")

                    Waiting4Selection = False

                    MainFrm.btn_cast.Enabled = True
                    MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image

                    If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                        MainFrm.btn_cast_Click(vbNull, Nothing)
                    End If
                Else
                    Waiting4Selection = True
                    ' The remaining scores move the new piece now, so the extra throw is
                    ' withdrawn.
                    SamePlayerShootAgain = -1
                    Dim aa As String = "You may now use your remaining score and move the piece."

                    MainFrm.btn_cast.Image = graphics.pb_cast_disabled.Image
                    Application.DoEvents()
                    MainFrm.btn_cast.Enabled = False
                    Info(aa)
                    If PlayerSequence(CurrentPlayer).myTypeOfPlayer = "Computer Opponent" Then
                        ComputerOpponentMovePiece()
                    End If
                End If

                Exit Sub

        End Select

    End Sub ' StartedPlayerStartNewPawn +


    ''' <summary>Lets the computer opponent select scores and move a piece,
    ''' or pass when no valid move can be found.</summary>
    Public Sub ComputerOpponentMovePiece()
        ' Loop elementen van stack
        ' Verdeel items tot 7 previews totalen
        ' Geef aan combinaties moveable en motiveer drop-out aan combinaties die niet moveable zijn.
        ' Kies vervolgens de hoogste score uit die set
        ' Als die niet moveable is dan terugvallen naar de lagere scores
        ' Selecteer vervolgens alle leden van die 
        '
        Dim aantal_items As Integer = 0
        Dim Lb As ListBox = Nothing
        Dim MovePawn As Boolean = False ' driftvariaable
        Dim distance_from_home As Integer = DistanceFromHome()  ' 0 betekent in Citadel; -1 betekend NogThuis

        Select Case CurrentPlayer
            Case 0 ' human opponent Tok01
                Lb = MainFrm.lb_stack1
            Case 1
                Lb = MainFrm.lb_stack2
            Case Else
        End Select

        aantal_items = Lb.Items.Count
        Dim response As String = ""
        Dim aantal_opzetten As Integer = -1
        Dim j As Integer = -1

        If Debugrun Then WriteLog("[ComputerOpponentMovePiece] start")
        If (PlayerHasMoveablePieces(PlayerSequence(CurrentPlayer).myColor)) Then
            '
            '  Geef iedere score waarde de mogelijkheid om de zetten alle opeenvolgende
            ' combinaties te verdelen, te bezien op validity te onderzoeken. Beginnend bij
            ' de hoogste waarde  om daarna af te dalen tot je een 
            '
            Combineer(Lb) '  populate Combinaties with latest results 
            If Debugrun Then WriteLog("[ComputerOpponentMovePiece] listbox has " & aantal_items & " scores, omvang combinaties= " & Combinaties.Length)
            '
            '  identificeer verstandige kansen 
            '  en voer de eerste uit 
            '   but pass in case no movement is valid.
            '
            '  controleer op de basis van het eerst beste combinatie
            '  een aantal van:
            '  A is er op dit moment nog een blokkade aanwezig.
            '
            Dim ActieVink As PictureBox = Nothing
            Dim moveable As Integer = GetNumberOfMovablePieces(ActieVink)

            ' The first attempt moves with the sum of all scores.
            MovenPlaces = GetListBoxTotalScore(Lb) '  set start of the best possible combinations
            '  KAN WORDEN UITGEBREID VOOR DE GEGEVEN VOORAFGAANDE STRATEGY MET
            ' EIGEN WAARDE IN EEN VOLGENDE FASE
            ' -------------------->

            Do While True
                ' evaluate first value in list
                Dim Destination As PictureBox = Nothing
                Dim aa As Boolean = False
                Dim NumberOfTokens2Move As Integer = 0
                If PiecesThatCanMoveList IsNot Nothing Then
                    ' Each candidate pawn is ticked in turn and validated. The first that
                    ' validates is used, and the tick stays on it. Validation itself may strike.
                    For Each element In PiecesThatCanMoveList ' geeft dus altijd de meest rechtse ...
                        ' achterliggende waarde van een te verbeteren zet
                        '
                        ' need the pawn's name to force the choice as only pawns and not just cells will respond to that
                        '
                        '
                        response += "," & element.ToString()
                        ' Controleert wel of men op het venster mag zetten resulterend in
                        ' een waarde VinkLocation
                        ' Grenswaarde van close blocked zit ergens in
                        ActieVink = TryCast(MainFrm.Controls(Pawns(element).MyCurrentLocation), PictureBox)
                        ZetVink(ActieVink)

                        aa = ValidateMove(NumberOfTokens2Move, Destination)

                        If aa Then
                            Exit For
                        End If
                    Next
                End If
                ' Valideer of deze move een zet oplevert
                ' Bloklkeerde zetten moeten er bijvoorbeeld uit vallen
                If aa Then
                    ' On the first pass nothing is selected yet, so the matching scores are
                    ' selected here; later passes have already selected them through MarkLbItems.
                    If Not MovePawn Then ' if not a subsequent alternative choice

                        '
                        '  Pas in geen enkel geval het al eens bewogen
                        '  stuk nog eens aan.
                        '
                        If MovenPlaces = GetListBoxTotalScore(Lb) Then
                            For k As Integer = 0 To Lb.Items.Count - 1
                                Lb.SetSelected(k, True)
                            Next
                        Else
                            For k As Integer = 0 To Lb.Items.Count - 1
                                If Lb.Items(k) = MovenPlaces Then
                                    Lb.SetSelected(k, True)
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                    DoMoveClick()
                    Exit Sub ' a movement has been selected from the primary strategy
                Else
                    If Debugrun Then WriteLog("[ComputerOpponentMovePiece] geen geldige zet voor  " & MovenPlaces & "zetten")
                    '
                    '  besluit om de volgende rij I met aantal_combinaties te bezoeken
                    ' Deze loop verwacht afnemende waarden

                End If  ' aantal_combinaties IsNot Nothing
                If Combinaties Is Nothing Then
                    Exit Do
                End If

                ' A combination totalling exactly DistanceFromHome plus 1 is tried once, before the
                ' others: at distance 4, a combination worth 5.
                If (distance_from_home > 0) AndAlso Not MovePawn Then
                    'Find straight to home 
                    j = Array.FindIndex(Combinaties, Function(f) f.Score = distance_from_home + 1)
                    If j >= 0 Then
                        If Debugrun Then WriteLog("[ComputerOpponentMovePiece] straight home, listbox heeft nog steeds " & Lb.Items.Count & " scores")
                        MovenPlaces = Combinaties(j).Score

                        MarkLbItems(Lb, Combinaties(j).Members)
                        MovePawn = True
                        Continue Do
                    End If
                End If
                '
                ' no more choices are available here
                '
                ' In case the destination CELL is empty the result is 
                ' positive, in the case i destinationCell is decided by the first pawn
                ' hence for each pawn in the pawnlist identify the destinationCell
                ' when succesfully completed then remove the score from the selection list
                '  Deselect item in Listbox in order to ignore the score

                For k As Integer = 0 To Lb.Items.Count - 1
                    ' Selections are cleared before the next combination is marked, since
                    ' MarkLbItems only adds.
                    Lb.SetSelected(k, False)
                Next
                ' make sure the combinaties array iterates + 1
                aantal_opzetten += 1
                ' stopconditie is overmatch van de bihrende array van de combinaties heeft geen 
                ' eigen id
                If aantal_opzetten > (Combinaties.Length - 1) Then                ' De combinaties vallen niet lager dan dit punt..
                    Exit Do
                End If
                ' zet de score waarde op de nieuwe waarde
                MovenPlaces = Combinaties(aantal_opzetten).Score
                ' Selecteer volgende mogelijke combinaties om ze later te bewegen
                If Debugrun Then WriteLog("[ComputerOpponentMovePiece] poging andere zet, listbox heeft  " & Lb.Items.Count & " scores")
                MarkLbItems(Lb, Combinaties(aantal_opzetten).Members)
                MovePawn = True
                ' ; ga terug naar het begin van de lus.......

            Loop ' ----> if first is false than next and but first select the bruikbare scores into the listbox at index zero

            ' Reached only when no combination validated.
            DoPassClick() ' de computeropponent zal daadwerkelijk stug passen.

        Else  ' Player has no moveable pieces on the board
            If Debugrun Then WriteLog("[ComputerOpponentMovePiece] ik pass C ")

            DoPassClick()

        End If

    End Sub ' ComputerOpponentMovePiece X

    ''' <summary>
    ''' Hightlights the items in the listbox as well as the items in the data array.
    ''' </summary>
    ''' <param name="Lb">Specifies a listbox object to visualise the score which can be red 
    ''' </param>
    ''' <param name="Members">Specifies the members of relevant scores to be highlighted.</param>
    Public Sub MarkLbItems(ByRef Lb As ListBox, ByVal Members As String)
        '
        ' visualiseer items in listbox and the array data in the source array
        '
        Dim AllMembers() As String = Members.Split(New Char() {","c})

        If Debugrun Then WriteLog("[MarkLbItems] listbox heeft " & Lb.Items.Count & " scores, members zijn " & Members)
        ' Members is a comma-separated list of list indices: 0,2 selects the first and third
        ' score. Each part must convert with CInt and be a valid index.
        For Each LbxIndex As String In AllMembers
            Lb.SetSelected(CInt(LbxIndex), True)
        Next
    End Sub

    ''' <summary>
    ''' Lets the computer opponent choose its action by trying to enter a new piece.
    ''' </summary>
    Public Sub ComputerOpponentChooseAction()
        '  Stel nu afen vergelijk de slb1.Waarde met het totaal van slb1
        ' indien niet gelijk dan

        StartedPlayerStartNewPawn()

    End Sub
    '
    '  Als Computeropponent aan zet is en hij heeft geen nieuwe opzetseven nodig
    '  dan evalueert deze routine
    '  a.  wat de stacklengte is
    '  b    indexpawns.length dit zijn beschikbare velden
    '        for 1 tot array.length ++ aan de beurt zijnde speler vinden
    '  c      als stack > array.length first shorter action
    '  or  verwerk alle scores totdat de eindscore < die van array.length
    '  Om het geheel zeer efficient en chronologisch te houden wordt de som van
    '  alle scores van de stack bepaald.
    '  Teselecteerde items worden per item bepaald, maar de som wordt vernoemt als uitgangspunt
    '  zodat een weergave met score niet noodzakelijk is.


    '  
    ' bloot de vroegere bug (bug 2) is behoorlijk moeilijke omdat ie complex ws.
    ' Determine whether the player has any
    ' move left  and if the starting criteria are correct
    ' allow for a PopPopPieces if more are allowed
    ' as the question occurs:if a move is completed and the score does not allow
    ' for more, a new piece cannot be entered until another score of one found. The real problem
    ' occurred when an entire stack of scores was gained as the game ignores 1 whether it has
    ' opzetruimte or not. as such, it goes automatic later to thunel. only after the
    ' single score is used the single piece can sustain anothe movement. This is true
    ' untill more than 1 remain to be used by the single now movable piece.
    ''' <summary>
    ''' Makes the first pawns enter the field.
    ''' </summary>
    Public Sub ComputerOpponentEnterFirstPieces()
        Dim Lb As ListBox = Nothing
        Dim i As Integer = 0


        Dim VanLocatie As PictureBox = Nothing
        Select Case CurrentPlayer
            Case 0
                Lb = MainFrm.lb_stack1  '  dit is mijn eerste speler / token
            Case 1
                Lb = MainFrm.lb_stack2  '  Dit is dan mijn 2 e teken
        End Select

        '
        ' Automatically pop up to 4 1's from home
        '
        For commandoniveau As Integer = 1 To System.Math.Min(4, Lb.Items.Count)
            Select1HomePiece()
        Next
        PopPiecesFromHome()
        'In verwante code moet het schieten dus expliciet worden opgelost.
        '
        ' Add scores up to move all pieces on the board (in our case one)
        '
        MovenPlaces = GetListBoxTotalScore(Lb)
        ' VanLocatie receives the destination chosen by ValidateMove.
        If ValidateMove(i, VanLocatie) Then
            ' as valid move all items need not be selected
            For y As Integer = 0 To Lb.Items.Count - 1
                Lb.SetSelected(y, True)
            Next
            If Debugrun Then WriteLog("[ComputerOpponentEnterFirstPieces] geldige zet van " & VinkLocation.Name & " Naar " & VanLocatie.Name)
            DoMoveClick()
        Else
            If Debugrun Then WriteLog("[ComputerOpponentEnterFirstPieces] ik pass ")
            DoPassClick()
        End If


    End Sub

    ''' <summary>
    ''' Makes animated movement of a stack of pawns between 2 locations.
    ''' </summary>
    ''' <param name="Bron">Specifies the location to lift the pawns from.</param>
    ''' <param name="Bestemming">Specifes the location to place the pawns.</param>
    ''' <param name="Number2Move">Specifies the number of pawns to be moved.</param>
    Public Sub MoveFromA2B(ByVal Bron As PictureBox, ByVal Bestemming As PictureBox, ByVal Number2Move As Integer)

        If Debugrun Then WriteLog("[MoveFromA2B] 1")
        MainFrm.vink.Visible = False
        ' A move to a home slot always carries a single piece.
        If InStr(Bestemming.Name, "home") <> 0 Then ' 2na piece flied home so only 1 piece can be moved home

            '
            ' disable weatherbcocks towards player ...
            '
            ' The home's own colour: a struck piece flies home in its colour, not the striker's.
            If InStr(Bestemming.Name, "white") <> 0 Then
                MainFrm.pb_temp.Image = graphics.marble_marble.Image
            Else
                MainFrm.pb_temp.Image = graphics.marble_green.Image
            End If
        Else
            '
            '  allow to set tokenstack on babickground image.
            '
            If CurrentPlayer = 0 Then
                ' Images exist for stacks of 1 to 4; any other count leaves pb_temp showing its
                ' previous image.
                Select Case Number2Move
                    Case 1
                        MainFrm.pb_temp.Image = graphics.marble_marble.Image
                    Case 2
                        MainFrm.pb_temp.Image = graphics.combine_white2_green0.Image
                    Case 3
                        MainFrm.pb_temp.Image = graphics.combine_white3_green0.Image
                    Case 4
                        MainFrm.pb_temp.Image = graphics.combine_white4_green0.Image
                End Select
            Else
                Select Case Number2Move
                    Case 1
                        MainFrm.pb_temp.Image = graphics.marble_green.Image
                    Case 2
                        MainFrm.pb_temp.Image = graphics.combine_white0_green2.Image
                    Case 3
                        MainFrm.pb_temp.Image = graphics.combine_white0_green3.Image
                    Case 4
                        MainFrm.pb_temp.Image = graphics.combine_white0_green4.Image
                    Case Else
                End Select
            End If
        End If
        SetCellImage(Bron)

        ' pb_temp is placed on the form. Bron and Bestemming must sit directly on MainFrm, so that
        ' their Location values are form coordinates.
        MainFrm.pb_temp.Parent = MainFrm

        MainFrm.pb_temp.Location = Bron.Location         ' Move Stone

        Application.DoEvents()

        MainFrm.pb_temp.Visible = True
        Dim FLANK As Integer = 10
        Dim verlies As Integer = 50

        ' Get the current item positions
        MainFrm.pb_temp.BringToFront()
        Dim x1 As Long = MainFrm.pb_temp.Location.X
        Dim y1 As Long = MainFrm.pb_temp.Location.Y
        Dim x2 As Long = Bestemming.Location.X
        Dim y2 As Long = Bestemming.Location.Y

        Dim deltaX As Single
        Dim deltaY As Single
        Dim newY As Single
        Dim newX As Single
        Dim stap As Long
        ' On the same row the stone moves 5 pixels per step, with a 10 ms pause.
        If y1 = y2 Then
            '  Horizontal movement...
            deltaY = 1
            If x2 > x1 Then
                stap = 5
            Else
                stap = -5
            End If
            newY = y1

            For newX = x1 To x2 Step stap * deltaY 'a moving right
                MainFrm.pb_temp.Location = New Point(CInt(newX), CInt(newY))

                System.Windows.Forms.Application.DoEvents()

                ' Pause for a moment
                Call Sleep(FLANK)

                MainFrm.pb_temp.BringToFront()
            Next newX
            ' The loop can stop short of x2 when the distance is not a multiple of 5, so the final
            ' position is set directly.
            MainFrm.pb_temp.Left = Bestemming.Left
        Else
            '  Vertical movement ==> at least a little bit... 
            If y2 > y1 Then  ' 
                stap = 10
            Else
                stap = - 10
            End If
            ' deltaX is the horizontal shift per pixel of vertical travel. From (100,0) to
            ' (160,100) it is 0.6, so each 10-pixel step adds 6. x is advanced before each frame,
            ' ends at 166 after 11 steps, and is snapped back to 160 below.
            deltaX = (x2 - x1) / Math.Abs(y1 - y2) ' always positive
            newX = x1

            ' Each 10 pixels take 50 ms, so 100 pixels of vertical travel last about 0.55 s.
            For newY = y1 To y2 Step stap
                newX += (deltaX * Math.Abs(stap))
                MainFrm.pb_temp.Location = New Point(CInt(newX), CInt(newY))

                System.Windows.Forms.Application.DoEvents()

                ' Pause for a moment
                Call Sleep(verlies)

                MainFrm.pb_temp.BringToFront()
            Next newY
            MainFrm.pb_temp.Left = Bestemming.Left
            MainFrm.pb_temp.Top = Bestemming.Top
        End If


        MainFrm.pb_temp.BringToFront()
        ' Einde poging
        ' Regain Cell control
        Bestemming.BringToFront()
        MainFrm.pb_temp.Visible = False
        MainFrm.pb_temp.Location = New Point(0, 0)

        SetCellImage(Bron)
        SetCellImage(Bestemming)
        ' The cell just reached is excluded from hover selection until CellOffLimit is cleared.
        CellOffLimit = Bestemming ' do not automatically shoot a stone if it just arrived
        If Debugrun Then WriteLog("[MoveFromA2B] einde")

    End Sub   ' MoveFromA2B++

    ''' <summary>
    ''' Opens a file or an address with the program the desktop associates with it. Mono on Unix
    ''' reaches that program only through xdg-open; the quotes keep a path with spaces whole.
    ''' </summary>
    Public Sub OpenWithShell(ByVal Target As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start("xdg-open", """" & Target & """")
        Else
            Process.Start(Target)
        End If
    End Sub

    ''' <summary>
    ''' Writes a normal text to the info bar.
    ''' </summary>
    ''' <param name="tekst">Specifies the text to be displayed.</param>
    Public Sub Info(ByVal tekst As String)
        MainFrm.txt_info.Text = tekst
    End Sub

    ''' <summary>Cleans the text in the infobar but nothing else.</summary>
    Public Sub Clear_Info()
        MainFrm.txt_info.Text = ""

    End Sub

    ''' <summary>Writes messages to the logfile</summary>
    ''' <param name="Msg">Specifies the message to be written.</param>
    Public Sub WriteLog(ByVal Msg As String)
        '
        ' Kan gebruikt worden om globaal te testen
        '
        Try
            ' The directory is checked and the file opened and closed on every call, so each line
            ' is on disk before the next step.
            If Not Directory.Exists(LogDir) Then
                Directory.CreateDirectory(LogDir)
            End If
            Using F As StreamWriter = File.AppendText(DebugLogFile)
                F.Write(Msg & vbCrLf)
                F.Flush()
            End Using

        Catch ex As Exception
            ' A logging failure shows a message box, which interrupts play once for every failed
            ' line.
            MsgBox("[WriteLog] error: " & ex.Message)
        End Try
    End Sub

    '
    '  zet de status van status indicator wat vrij is bouwen we het afdrukken van het aantal
    ' jetons sectie dit is dan de terugkeer van de eerste item en geheel het aantal van items
    ' kunnen we ook anders gaan oplossen
    '
    ''' <summary>
    ''' This routine erases messages posted to the Statusbar.
    ''' </summary>
    Public Sub LeegStatus()

        '
        MainFrm.lbl_status.Items("status").Text = ""
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Writes a message to the StatusBar.
    ''' </summary>
    ''' <param name="Bericht">Specifies the message text.</param>
    Public Sub MeldStatus(ByVal Bericht As String)

        MainFrm.lbl_status.Items("status").Text = Bericht
        Application.DoEvents()

    End Sub ' MeldStatus++

    ''' <summary>
    ''' Writes a message to the StatusBar.
    ''' </summary>
    ''' <param name="Txt">Specifies the message text.</param>
    Public Sub Log(ByVal Txt As String)
        ' Handles the writing of action text to the statusbar
        MeldStatus(Txt)

    End Sub


    '
    '  Dit is geen helper function maar een zeer krachtige functie om het lijnnr
    '  van de error te bepalen in de foutafhandeling
    '
    Public Function GetErrorLineNumber(ByRef ex As Exception) As String
        Dim reply As String
        ' Frame 0 of the exception's trace is where it was thrown; the line number is 0 when no
        ' debug symbols are available.
        Dim trace As New StackTrace(ex, True)
        ' Get the top stack Frame
        reply = "Error at Line: " & trace.GetFrame(0).GetFileLineNumber().ToString()
        Return reply

    End Function

    '
    '  Helper methode
    '
    ''' <summary>
    ''' Compacts a string to fit the given width.
    ''' </summary>
    ''' <param name="MyString">The mstring to be compacted</param>
    ''' <param name="Width">The width to be used</param>
    ''' <param name="Font">The font to be used by the given widht</param>
    ''' <param name="FormatFlags">The formatflags to be used</param>
    ''' <returns>The compacted string is returned.</returns>
    Public Function CompactString(ByVal MyString As String, ByVal Width As Integer, ByVal Font As Font, ByVal FormatFlags As TextFormatFlags) _
        As String
        ' ModifyString makes MeasureText write the shortened text into the string passed in, so a
        ' private copy is made to leave MyString untouched.
        Dim s As String = String.Copy(MyString)
        TextRenderer.MeasureText(s, Font, New Size(Width, 0), FormatFlags Or TextFormatFlags.ModifyString)
        Return s
    End Function

    '
    '  Geeft alle objecten terug die bestemd zijn voor een specifieke naam weer!
    '  Op dat veld
    '  pionnen op basis van locatie naam van beschrijving is het werk Afgebreid!
    '
    ''' <summary>
    ''' Collects in CellPopulation all pawns that are located on the given cell.
    ''' </summary>
    ''' <param name="Destination">Specifies the destination to be studies.</param>
    Public Sub GetCellPopulation(ByRef Destination As PictureBox)
        ' **************************************************


        Dim index As Integer = 0
        If CellPopulation IsNot Nothing Then

            ' Nothing, not an empty array, means no pawns, and callers test for Nothing.
            CellPopulation = Nothing ' clear out existing contexts if any
        End If  ' es zijn mogelijk al pionnen aanwezig die teruggegeven zijn

        For i = 0 To Pawns.Length - 1
            ' dit is de unique match for a piece
            If Pawns(i).MyCurrentLocation = Destination.Name Then
                If CellPopulation Is Nothing Then
                    ReDim CellPopulation(index)
                    CellPopulation(index) = Pawns(i)
                Else

                    index += 1
                    ' Grows by one per match; the result lists pawns of both colours in array
                    ' order.
                    ReDim Preserve CellPopulation(index)
                    CellPopulation(index) = Pawns(i)
                End If
            End If


        Next

    End Sub ' GetCellPopulation

    ''' <summary>
    ''' Places the 'vink' at the indicated location, a kind of marking
    ''' of the appriopriate vink.
    ''' </summary>
    ''' <param name="P">Specifies the location to be marked.</param>
    Public Sub ZetVink(ByVal P As PictureBox)
        ' Stel de vink zichtbaar op de gewenst plaats
        MainFrm.vink.Parent = P 'bestemming
        MainFrm.vink.Location = New Point(0, 0)
        MainFrm.vink.BringToFront()
        MainFrm.vink.Visible = True     ' participeer in de spelerwisseling vink gelijk aan end of game
        ' VinkLocation always follows the tick's parent, and ValidateMove and DoMoveClick use it
        ' as the move's source.
        VinkLocation = P ' inhoud vink is vanwege de listbox sectie en wordt volgens een andere afweging niet overschreven
        ' bronLocatie wordt gebruikt voor 
        ' 1. Grafisch effect allleen in de transfer proc
        ' 2. ()  Afweging indiestening aanvaarbare locatie
    End Sub

    ''' <summary>This function responds to the click on one of the 
    ''' AtHome section points with pawns</summary>
    ''' <param name="sender">specifies the PictureLocation of the group</param>
    ''' <param name="e">e as Eventargs for general reasons</param>
    Public Sub DoHomeMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Household clicks geplaatst op de koppeling van de
        ' 16 oploadpunten naar.
        '
        ' ophalen huidge positie en dan wissel.
        ' select a sub itemitem
        '    MsgBox in case error vangen van het aantal aanwezige jetons is:
        '    geen jetons dan: foutcondito pb_temp = home
        '

        ' **************************************************

        Dim Pb As PictureBox = CType(sender, PictureBox) ' Pb als!! 
        ' A player may use only the home slots of their own colour, and in the Started stage only
        ' while holding a 1.
        Select Case CurrentPlayer
            Case 0 ' WHITE


                ' Jammer dat hier geen form if presentt kan worden gemaakt
                ' kan best zijn dat IsNumeric(Pb.Name.Substring(0, 1))
                ' praktisch is vaar het hier

                If InStr(Pb.Name, "green") = 0 Then
                    '
                    ' Verder mag de speler alleen bij 1 terecht als hij een 1 in slb bezit.
                    ' 
                    If PlayerSequence(0).Stage = "Started" And NumberOf1sInScore(MainFrm.lb_stack1) = 0 Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
            Case 1 ' GREEN

                ' lees hier af dat groen spply
                If InStr(Pb.Name, "white") = 0 Then

                    If PlayerSequence(1).Stage = "Started" And NumberOf1sInScore(MainFrm.lb_stack2) = 0 Then
                        Exit Sub
                    End If
                Else
                    Exit Sub
                End If
        End Select

        ' Handles the mouse releases for singular pawn originates from home
        ' Op dat moment dus om nieuwe pionnen te verkrijgen om ze te gebruiken voor
        ' het maken van een specifieke zet
        ' Original thought: only 1 new pion may be retrieved.
        If Pb.Tag = "" And AantalTokensDieNogOpgezetKunnenWorden > 0 Then
            '
            '  1 in new Pawn allowed
            '  pointer needs to move towardrs to thunel entrance
            '  hence it should have been reset to -1........... needs to be corrected
            '

            ' ren alle vinken weg.
            MainFrm.home_focus_kader.Visible = False
            MainFrm.home_focus_kader.Parent = MainFrm.park
            MainFrm.home_focus_kader.Location = New Point(0, 0)

            '  verander officieel de vorbereid orbration zodat:
            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "White"
                    Pb.Image = graphics.marble_marble_vinked.Image
                Case "Green"
                    Pb.Image = graphics.marble_green_vinked.Image
            End Select

            ' Selecting spends one entry from AantalTokensDieNogOpgezetKunnenWorden; clicking a
            ' Selected slot again below gives it back.
            Pb.Tag = "Selected" ' verplaats deze naar neergezet stuk
            ' stel macro based: Enter_pawn = True(Beschikbaar)
            AantalTokensDieNogOpgezetKunnenWorden -= 1


        ElseIf Pb.Tag = "Finished" Then
            ' do nothing
            Exit Sub


        ElseIf Pb.Tag = "Selected" Then


            '
            ' Ren het Kader weg
            ' Dit is op basis van de selectievlag  ==> as this is disabled
            MainFrm.home_focus_kader.Visible = False
            MainFrm.home_focus_kader.Parent = MainFrm.park
            MainFrm.home_focus_kader.Location = New Point(0, 0)

            Select Case PlayerSequence(CurrentPlayer).myColor
                Case "White"
                    Pb.Image = graphics.marble_marble.Image
                Case "Green"
                    Pb.Image = graphics.marble_green.Image
            End Select
            Pb.Tag = ""
            '' stel macro based: Enter_pawn = False(onbeschikbaar)
            AantalTokensDieNogOpgezetKunnenWorden += 1

        End If
        ' word de opzet enter knop aangeraakt dan wordt enable gezet when waarde = 0 en dieselect zodra staat = disabled
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "White" '  Dit is dan mijn 2 e teken
                ' enter_pawns is enabled exactly when at least one home slot of the current colour
                ' is Selected.
                If MainFrm.white_home01.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                ElseIf MainFrm.white_home02.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                ElseIf MainFrm.white_home03.Tag = "Selected" Then

                    MainFrm.enter_pawns.Enabled = True
                ElseIf MainFrm.white_home04.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                Else
                    MainFrm.enter_pawns.Enabled = False
                End If
            Case "Green" '  Dit is dan mijn 2 e teken
                If MainFrm.green_home01.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                ElseIf MainFrm.green_home02.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                ElseIf MainFrm.green_home03.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                ElseIf MainFrm.green_home04.Tag = "Selected" Then
                    MainFrm.enter_pawns.Enabled = True
                Else
                    MainFrm.enter_pawns.Enabled = False
                End If
        End Select

        If MainFrm.enter_pawns.Enabled Then
            MainFrm.enter_pawns.Image = graphics.new_pawn_enabled.Image
        Else
            MainFrm.enter_pawns.Image = graphics.new_pawn_disabled.Image

        End If
    End Sub


    ''' <summary>Handles the mouse pointer movements.</summary>
    ''' <param name="sender"> Scope limits the location to a specific location).</param>
    ''' <param name="e">Is all the same.</param>
    Public Sub DoHomeMouseEnter(ByVal sender As Object, ByVal e As EventArgs)
        Dim Pb As PictureBox = CType(sender, PictureBox)
        ' do not activate when covered
        ' Handles the mouse enter action ...
        '
        ' only make effects enabled if not completely empty - out pawns on a focus of
        ' a cell with all pawns out thus will not show its letterbox

        ' Cursor is in CELL -area
        ' 

        If Pb.Tag = "Finished" Or Pb.Tag = "InGame" Then ' non selectable

        Else
            ' Finished and InGame slots are never highlighted.
            Select Case CurrentPlayer
                Case 0
                    '
                    ' Verder mag de speler alleen bij van stack1 terecht als hij een 1 in slb bezit.
                    ' 
                    If InStr(Pb.Name, "green") <> 0 Then
                        Exit Sub
                    End If
                    If PlayerSequence(0).Stage = "Started" And NumberOf1sInScore(MainFrm.lb_stack1) = 0 Then
                        Exit Sub
                    End If
                Case 1
                    ' lees hier af dat groen spply
                    '
                    ' Verder mag de speler alleen bij van stack2 terecht als hij een 1 in slb bezit.
                    ' 
                    If InStr(Pb.Name, "white") <> 0 Then
                        Exit Sub
                    End If
                    If PlayerSequence(1).Stage = "Started" And NumberOf1sInScore(MainFrm.lb_stack2) = 0 Then
                        Exit Sub
                    End If
            End Select

            ' The frame appears only while entries remain in the budget.
            If AantalTokensDieNogOpgezetKunnenWorden > 0 Then
                MainFrm.home_focus_kader.Parent = Pb
                MainFrm.home_focus_kader.Location = New Point(0, 0)
                MainFrm.home_focus_kader.BringToFront()
                MainFrm.home_focus_kader.Visible = True ' activate the kader
            End If
        End If

    End Sub

    ''' <summary>
    ''' Gets the number of score entries with value 1 in a listbox.
    ''' </summary>
    ''' <param name="Lb">Refers to which listbox should be considered for counting the number of 1.</param>
    ''' <returns>Returns the number of 1's.</returns>
    Public Function NumberOf1sInScore(ByRef Lb As ListBox) As Integer
        Dim reply As Integer = 0
        For i = 0 To Lb.Items.Count - 1
            ' Counts every score equal to 1; the comparison is late-bound on the list item.
            If Lb.Items(i) = 1 Then reply += 1
        Next

        Return reply
    End Function

End Module
