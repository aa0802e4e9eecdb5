''' <summary>
''' Holds the shared state for a two-player board game on MainFrm, white (player 0) against green
''' (player 1) with four pieces each, plus the helpers that set up, query and redraw the board.
''' Board cells are PictureBoxes named pb_wNN_yMM, where NN is the position on white's path and MM
''' the position on green's path. Helpers find cells by slicing these names, and the Pawns array
''' records where each piece is only as a control name. SetUpNewGame calls ResetBoard, which calls
''' InitPawns, and it reads the player types and aliases that Initplayers fills in; InitVelden sets
''' the Normal/Safe cell tags, which ResetBoard leaves untouched. SetCellImage redraws a cell by
''' counting Pawns, so a piece's MyCurrentLocation must be updated before its cells are redrawn.
''' </summary>
Module init
    ''' <summary>
    ''' Filled by Combineer and sorted there by Score from high to low. Each Score occurs once, and
    ''' Members lists, comma-separated, the list-box indices that first produced that score.
    ''' </summary>
    Public Combinaties() As ScoreCombinationsRecord
    ''' <summary>
    ''' Holds indices into Pawns, not cell names. It is rebuilt on each call to
    ''' GetNumberOfMovablePieces and is Nothing when no index was added.
    ''' </summary>
    Public PiecesThatCanMoveList() As Int32
    ''' <summary>
    ''' GetNumberOfMovablePieces matches a location against this string with InStr, so any cell name
    ''' that appears inside it counts as a citadel cell. The first two names are white's citadel
    ''' cells and the last two are green's, as GetAantalInCitadel uses them.
    ''' </summary>
    Public Const CitadelCells As String = "pb_w61_y00,pb_w62_y00,pb_w00_y62,pb_w00_y61"
    ''' <summary>
    ''' GetAantalInCitadel reads Length after each GetCellPopulation call and treats Nothing as zero
    ''' pieces.
    ''' </summary>
    Public CellPopulation() As PawnRecord
    Public Const HumanOpponent As String = "Human Opponent"
    Public Const ComputerOpponent As String = "Computer Opponent"
    Public StartingUp As Boolean = False
    ''' <summary>
    ''' MyCurrentLocation and MyBaseLocation hold MainFrm control names, and every lookup in this
    ''' module compares against PictureBox.Name. A location containing "home" means the piece is
    ''' still off the board. StartPosition is pb_w01_y15 for white and pb_w15_y01 for green.
    ''' </summary>
    Public Structure PawnRecord
        Dim MyCurrentLocation As String
        Dim MyBaseLocation As String
        Dim StartPosition As PictureBox
        Dim MyPicBox As PictureBox
        Dim PlayerInx As Int32
        Dim MyColor As String
        Dim ToolTip As String
        Dim CanMove As Boolean
        Dim Route As String         'bv.: 12-14-16
        Dim Finished As Boolean
    End Structure
    ''' <summary>
    ''' The values match the CurrentPlayer numbers tested in Select1HomePiece, AantalFinishedAtHome
    ''' and AantalInCitadel.
    ''' </summary>
    Public Enum Players
        white = 0
        green = 1
    End Enum
    Public Structure ScoreCombinationsRecord
        Dim Score As Int32
        Dim Members As String
    End Structure
    ''' <summary>
    ''' myTypeOfPlayer is compared with the HumanOpponent and ComputerOpponent constants. myColor
    ''' ("White" or "Green") is compared with PawnRecord.MyColor, so the two spellings must match
    ''' exactly.
    ''' </summary>
    Public Structure PlayerSequenceRecord
        Dim myAlias As String
        Dim myTypeOfPlayer As String
        Dim myColor As String
        Dim Stage As String
        Dim Direction As String
    End Structure
    Public ModDivisorRemnant As Int32 = 0
    Public PreventLooseTurn As Boolean = False          'Wordt gebruikt om een extra worp toe te staan
    Public wieswapt As String = ""
    Public SamePlayerShootAgain As Int32 = -1           'Wordt gebruikt om een teken te geven van een extra worp
    Public NewPieceAllowed As Boolean = False           'Wordt gebruikt om te kunnen detecteren dat een nieuw stuk op het bord moet verschijnen
    ''' <summary>
    ''' This field initializer reads MainFrm.park when the module is first touched, so the form's
    ''' default instance is created at that moment.
    ''' </summary>
    Public VinkLocation As PictureBox = MainFrm.park    'Locatie waar de vink-aanduiding moet worden geplaatst
    ''' <summary>
    ''' Nothing means no cell is barred. Otherwise GetNumberOfMovablePieces and
    ''' PlayerHasMoveablePieces ignore a piece that stands on this cell.
    ''' </summary>
    Public CellOffLimit As PictureBox = Nothing         'Cel die door de huidige speler niet mag worden gebruikt
    ''' <summary>
    ''' Index into PlayerSequence: 0 is white, 1 is green.
    ''' </summary>
    Public CurrentPlayer As Int32 = 0
    Public DiceClickBeingProcessed As Boolean = False   'Vlag die aangeeft dat een klik op de dobbelsteen wordt verwerkt

    ''' <summary>
    ''' The upper bound 1 gives two records, index 0 and index 1.
    ''' </summary>
    Public PlayerSequence(1) As PlayerSequenceRecord
    Public GameStage As String = "Idle"
    Public CancelWasPressed As Boolean = False

    Public Debugrun As Boolean = False                  'Globale debug-vlag
    Public LogDir As String = ""
    Public DebugLogFile As String = ""
    Public Waiting4Selection As Boolean = False
    Public ZetMetMuisToegestaan As Boolean = False
    Public MovenPlaces As Int32 = 0
    Public HintAllowed As Boolean = False
    Public AantalTokensDieNogOpgezetKunnenWorden As Int32 = 0
    Public PiecesMovedInThisTurn As Int32 = 0
    Public OriginalNumberOfScores As Int32 = 0
    ''' <summary>
    ''' Upper bound 7 gives eight records. InitPawns puts white in 0–3 and green in 4–7.
    ''' </summary>
    Public Pawns(7) As PawnRecord
    Public EnforcerOf1Counter As Int32 = 0
    ''' <summary>
    ''' Starts a game: it resets the board and status, sets the form controls for player 0 and marks
    ''' GameStage "Running". If player 0 is a computer opponent, the first cast is started
    ''' immediately.
    ''' </summary>
    Public Sub SetUpNewGame()

        '-- Reset de spelfase alvorens met de flow te beginnen
        PlayerSequence(0).Stage = "Starting"
        PlayerSequence(1).Stage = "Starting"
        '--
        PlayerSequence(0).Direction = "Upward"                  'Bepaal in welke richting Player0 zich zal bewegen over het bord
        PlayerSequence(1).Direction = "Upward"                  'Bepaal in welke richting Player1 zich zal bewegen over het bord
        '--
        ResetBoard()                                            'Zet de speelborden voor beide spelers terug in oorspronkelijke staat
        LeegStatus()                                            'Reset alle laatste toestand
        '--
        MainFrm.crown.Visible = False                           'Haal de kroon weg
        MainFrm.crown.SendToBack()                              'Haal de kroon weg
        CurrentPlayer = 0                                       'Laat Player0 beginnen
        MainFrm.lb_stack1.Enabled = True                        'Enable DropList voor Player0
        MainFrm.lb_stack2.Enabled = False                       'Disable DropList voor Player1
        MainFrm.move_pawn.Image = graphics.move_pawn.Image
        MainFrm.lbl_moves.Text = ""                             'Resetten van het aantal mogelijke zetten
        MainFrm.ToolTip.SetToolTip(MainFrm.move_pawn, "No Move possible yet")   'Reset label met informatie over mogelijke zetten
        NewPieceAllowed = False                                                 'Nog geen nieuw stuk toestaan
        MovenPlaces = 0                                         'Mogelijkheid tot zetten van grootte 0
        MainFrm.lbl_score.Text = ""                             'Niets te zeggen over het score-resultaat
        MainFrm.enter_pawns.Enabled = False                     'Button Enter-piece uitzetten
        DiceClickBeingProcessed = False                         'Geef aan dat klik op dobbelsteen nog niet is verwerkt
        PiecesMovedInThisTurn = 0                               'Geef aan dat er van de zetten vanuit deze worp nog geen stuk is bewogen
        OriginalNumberOfScores = 0
        Waiting4Selection = False
        PreventLooseTurn = False                                'Wordt gebruikt voor toestaan van een extra worp
        MainFrm.pctCurrPlayer.Image = graphics.marble_marble.Image  'Geeft de kleur aan van de speler die aan de beurt is
        ' Moves keyboard focus to the current-player image, away from any list or button that
        ' still held it.
        MainFrm.pctCurrPlayer.Select()
        '--
        GameStage = "Running"    'Globale te testen spelfase is "Running"
        '--
        MainFrm.btn_cast.Image = graphics.pb_cast_enabled.Image     'Toon de cast-button
        MainFrm.btn_cast.Enabled = True                                  'Allow de worp
        ' A myTypeOfPlayer that matches neither constant leaves the info text unchanged and starts
        ' no cast.
        Select Case PlayerSequence(CurrentPlayer).myTypeOfPlayer
            Case HumanOpponent                    'Welkom-boodschap voor een humanoide Player
                MainFrm.txt_info.Text = "Game on" & ControlChars.CrLf &
                                        PlayerSequence(CurrentPlayer).myAlias & ", cast the sticks."
            Case ComputerOpponent                 'Een computer-opponent dobbelt onmiddellijk
                MainFrm.txt_info.Text = ("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                Log("Computer Opponent " & PlayerSequence(CurrentPlayer).myAlias & " casts the die.")
                ' Runs the cast button's click handler directly with placeholder arguments, so the
                ' computer casts without waiting for a real click.
                MainFrm.btn_cast_Click(vbNull, Nothing)       'Versimpeling van de click-actie
        End Select
    End Sub
    ''' <summary>
    ''' Returns -1 unless the current player has no unfinished piece at home and one to three pieces
    ''' in the citadel. It then scans positions 1 to 60 in order, and Exit Select leaves both loops
    ''' at the lowest occupied position, so the result is measured from the piece furthest back.
    ''' Example: white pieces on pb_w12_… and pb_w40_… give j = 12 and a result of 48.
    ''' </summary>
    Public Function DistanceFromHome() As Int32    'Bepaal de afstand van het eerste stuk van de huidige speler tot de Citadel
        Dim Afstand As Int32 = -1
        Dim AantalInCit As Int32 = 0
        Dim j As Int32 = 0
        If AvailableAtHome(PlayerSequence(CurrentPlayer).myColor) = 0 Then
            AantalInCit = GetAantalInCitadel()
            ' With 0 or 4 pieces in the citadel, no distance is computed and -1 is returned.
            If Not (AantalInCit = 0 Or AantalInCit = 4) Then
                Select Case PlayerSequence(CurrentPlayer).myColor
                    Case "White"
                        For j = 1 To 60
                            For Each Pawn In Pawns
                                ' White's path position is the two digits after "pb_w". Right("0"
                                ' & j, 2) pads j = 7 to "07", so the name prefix tested is
                                ' "pb_w07".
                                If Pawn.MyColor = "White" And Microsoft.VisualBasic.Left(Pawn.MyCurrentLocation, 6) = "pb_w" & Microsoft.VisualBasic.Right("0" & j.ToString, 2) Then
                                    Afstand = 60 - j
                                    Exit Select
                                End If
                            Next
                        Next
                    Case "Green"
                        For j = 1 To 60
                            For Each Pawn In Pawns
                                ' Green's path position is the last two digits after "y", so the
                                ' last three characters of the name are tested, for example "y07".
                                If Pawn.MyColor = "Green" And Microsoft.VisualBasic.Right(Pawn.MyCurrentLocation, 3) = "y" & Microsoft.VisualBasic.Right("0" & j.ToString, 2) Then
                                    Afstand = 60 - j
                                    Exit Select
                                End If
                            Next
                        Next
                End Select
            End If
        End If
        DistanceFromHome = Afstand
    End Function
    ''' <summary>
    ''' Adds the sizes of the two populations that GetCellPopulation leaves in CellPopulation for
    ''' the current player's citadel cells. The first assignment replaces the count, which is fine
    ''' because it starts at 0. A color other than "White" or "Green" returns 0.
    ''' </summary>
    Public Function GetAantalInCitadel() As Int32   'Tel het aantal stukken van de huidige speler in de Citadel-cellen
        Dim Aantal As Int32 = 0
        Select Case PlayerSequence(CurrentPlayer).myColor
            Case "White"
                GetCellPopulation(MainFrm.pb_w61_y00)
                If CellPopulation IsNot Nothing Then Aantal = CellPopulation.Length
                GetCellPopulation(MainFrm.pb_w62_y00)
                If CellPopulation IsNot Nothing Then Aantal = Aantal + CellPopulation.Length
            Case "Green"
                GetCellPopulation(MainFrm.pb_w00_y61)
                If CellPopulation IsNot Nothing Then Aantal = CellPopulation.Length
                GetCellPopulation(MainFrm.pb_w00_y62)
                If CellPopulation IsNot Nothing Then Aantal = Aantal + CellPopulation.Length
        End Select
        GetAantalInCitadel = Aantal
    End Function
    ''' <summary>
    ''' Puts all eight pieces into one fixed end-game layout. White gets two pieces on pb_w62_y00
    ''' and one each on pb_w61_y00 and pb_w58_y52; green gets two on pb_w00_y62 and one each on
    ''' pb_w00_y61 and pb_w52_y58. Each piece is moved with MoveFromA2B, then its Pawns record, then
    ''' both cells are redrawn.
    ''' </summary>
    Public Sub TestEindspel1()          'Zet de stukken in een eindspel-situatie om te testen
        Dim Van As PictureBox = Nothing
        Dim Naar As PictureBox = Nothing

        Van = MainFrm.white_home01
        Naar = MainFrm.pb_w62_y00
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            ' Rewrites every record that stands on the source cell. After InitPawns each home cell
            ' holds exactly one piece, so one record changes.
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        ' SetCellImage counts from Pawns, so it runs after the record update: the home cell then
        ' shows no image and the target shows the combined count.
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.white_home02
        Naar = MainFrm.pb_w58_y52
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.white_home03
        Naar = MainFrm.pb_w62_y00
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.white_home04
        Naar = MainFrm.pb_w61_y00
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.green_home01
        Naar = MainFrm.pb_w52_y58
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.green_home02
        Naar = MainFrm.pb_w00_y62
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.green_home03
        Naar = MainFrm.pb_w00_y62
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        Van = MainFrm.green_home04
        Naar = MainFrm.pb_w00_y61
        MoveFromA2B(Van, Naar, 1)
        For j = 0 To Pawns.Length - 1
            If Pawns(j).MyCurrentLocation = Van.Name Then Pawns(j).MyCurrentLocation = Naar.Name
        Next
        SetCellImage(Van)
        SetCellImage(Naar)

        ' Marking the home cells "InGame" keeps Select1HomePiece, which looks for an empty Tag,
        ' from picking them again.
        MainFrm.white_home01.Tag = "InGame"
        MainFrm.white_home02.Tag = "InGame"
        MainFrm.white_home03.Tag = "InGame"
        MainFrm.white_home04.Tag = "InGame"
        MainFrm.green_home01.Tag = "InGame"
        MainFrm.green_home02.Tag = "InGame"
        MainFrm.green_home03.Tag = "InGame"
        MainFrm.green_home04.Tag = "InGame"
        MainFrm.btn_cast.Select()
    End Sub
    ''' <summary>
    ''' Both players start as human opponents. White is index 0 and green is index 1, which matches
    ''' InitPawns.
    ''' </summary>
    Public Sub Initplayers()            'Initialiseer de beide spelers
        PlayerSequence(0).myAlias = "Player White"
        PlayerSequence(0).myTypeOfPlayer = HumanOpponent
        PlayerSequence(0).myColor = "White"
        PlayerSequence(0).Stage = "Starting"
        PlayerSequence(0).Direction = "Upward"

        PlayerSequence(1).myAlias = "Player Green"
        PlayerSequence(1).myTypeOfPlayer = HumanOpponent
        PlayerSequence(1).myColor = "Green"
        PlayerSequence(1).Stage = "Starting"
        PlayerSequence(1).Direction = "Upward"
    End Sub
    ''' <summary>
    ''' Every piece starts on its own home cell with Finished False and an empty Route. White pieces
    ''' use pb_w01_y15 as their start cell and green pieces use pb_w15_y01.
    ''' </summary>
    Public Sub InitPawns()              'Initialiseert de PawnRecords van elke Pion. Per konvensie is Player0 wit en Player1 groen.
        Pawns(0).MyCurrentLocation = "white_home01"
        Pawns(0).MyBaseLocation = "white_home01"
        Pawns(0).StartPosition = MainFrm.pb_w01_y15
        Pawns(0).MyPicBox = graphics.marble_marble
        Pawns(0).PlayerInx = 0
        Pawns(0).MyColor = "White"
        Pawns(0).ToolTip = ""
        Pawns(0).CanMove = False
        Pawns(0).Route = ""
        Pawns(0).Finished = False

        Pawns(1).MyCurrentLocation = "white_home02"
        Pawns(1).MyBaseLocation = "white_home02"
        Pawns(1).StartPosition = MainFrm.pb_w01_y15
        Pawns(1).MyPicBox = graphics.marble_marble
        Pawns(1).PlayerInx = 0
        Pawns(1).MyColor = "White"
        Pawns(1).ToolTip = ""
        Pawns(1).CanMove = False
        Pawns(1).Route = ""
        Pawns(1).Finished = False

        Pawns(2).MyCurrentLocation = "white_home03"
        Pawns(2).MyBaseLocation = "white_home03"
        Pawns(2).StartPosition = MainFrm.pb_w01_y15
        Pawns(2).MyPicBox = graphics.marble_marble
        Pawns(2).PlayerInx = 0
        Pawns(2).MyColor = "White"
        Pawns(2).ToolTip = ""
        Pawns(2).CanMove = False
        Pawns(2).Route = ""
        Pawns(2).Finished = False

        Pawns(3).MyCurrentLocation = "white_home04"
        Pawns(3).MyBaseLocation = "white_home04"
        Pawns(3).StartPosition = MainFrm.pb_w01_y15
        Pawns(3).MyPicBox = graphics.marble_marble
        Pawns(3).PlayerInx = 0
        Pawns(3).MyColor = "White"
        Pawns(3).ToolTip = ""
        Pawns(3).CanMove = False
        Pawns(3).Route = ""
        Pawns(3).Finished = False

        Pawns(4).MyCurrentLocation = "green_home01"
        Pawns(4).MyBaseLocation = "green_home01"
        Pawns(4).StartPosition = MainFrm.pb_w15_y01
        Pawns(4).MyPicBox = graphics.marble_green
        Pawns(4).PlayerInx = 0
        Pawns(4).MyColor = "Green"
        Pawns(4).ToolTip = ""
        Pawns(4).CanMove = False
        Pawns(4).Route = ""
        Pawns(4).Finished = False

        Pawns(5).MyCurrentLocation = "green_home02"
        Pawns(5).MyBaseLocation = "green_home02"
        Pawns(5).StartPosition = MainFrm.pb_w15_y01
        Pawns(5).MyPicBox = graphics.marble_green
        Pawns(5).PlayerInx = 0
        Pawns(5).MyColor = "Green"
        Pawns(5).ToolTip = ""
        Pawns(5).CanMove = False
        Pawns(5).Route = ""
        Pawns(5).Finished = False

        Pawns(6).MyCurrentLocation = "green_home03"
        Pawns(6).MyBaseLocation = "green_home03"
        Pawns(6).StartPosition = MainFrm.pb_w15_y01
        Pawns(6).MyPicBox = graphics.marble_green
        Pawns(6).PlayerInx = 0
        Pawns(6).MyColor = "Green"
        Pawns(6).ToolTip = ""
        Pawns(6).CanMove = False
        Pawns(6).Route = ""
        Pawns(6).Finished = False

        Pawns(7).MyCurrentLocation = "green_home04"
        Pawns(7).MyBaseLocation = "green_home04"
        Pawns(7).StartPosition = MainFrm.pb_w15_y01
        Pawns(7).MyPicBox = graphics.marble_green
        Pawns(7).PlayerInx = 0
        Pawns(7).MyColor = "Green"
        Pawns(7).ToolTip = ""
        Pawns(7).CanMove = False
        Pawns(7).Route = ""
        Pawns(7).Finished = False

        '--- En update de besturings-elementen dienovereenkomstig: initiële figuren
        MainFrm.white_home01.Image = graphics.marble_marble.Image
        MainFrm.white_home01.Tag = ""
        MainFrm.white_home02.Image = graphics.marble_marble.Image
        MainFrm.white_home02.Tag = ""
        MainFrm.white_home03.Image = graphics.marble_marble.Image
        MainFrm.white_home03.Tag = ""
        MainFrm.white_home04.Image = graphics.marble_marble.Image
        MainFrm.white_home04.Tag = ""
        MainFrm.green_home01.Image = graphics.marble_green.Image
        MainFrm.green_home01.Tag = ""
        MainFrm.green_home02.Image = graphics.marble_green.Image
        MainFrm.green_home02.Tag = ""
        MainFrm.green_home03.Image = graphics.marble_green.Image
        MainFrm.green_home03.Tag = ""
        MainFrm.green_home04.Image = graphics.marble_green.Image
        MainFrm.green_home04.Tag = ""
    End Sub
    ''' <summary>
    ''' Clears every cell image and tooltip, resets both players' stage and direction, and rebuilds
    ''' the pieces. It also hides both bear images and empties both score lists. The cells'
    ''' Normal/Safe tags from InitVelden stay as they are.
    ''' </summary>
    Public Sub ResetBoard()             'Zet het bord, de stukken en de lijsten terug in de beginstand

        '--- Verwijder eerst alle foto's uit de velden
        For Each myPB As PictureBox In
           MainFrm.Controls.OfType(Of PictureBox)()
            ' InStr returns 1 when the name's first four characters equal "pb_w", which selects
            ' the board cells and skips the home cells and other images.
            If InStr("pb_w", Microsoft.VisualBasic.Left(myPB.Name, 4)) = 1 Then
                myPB.Image = Nothing
                MainFrm.ToolTip.SetToolTip(myPB, "")
            End If
        Next
        '--
        PlayerSequence(0).Stage = "Starting"
        PlayerSequence(0).Direction = "Upward"
        PlayerSequence(1).Stage = "Starting"
        PlayerSequence(1).Direction = "Upward"

        '--- Vervolgens de stukken resetten
        InitPawns()

        '--- En update de besturings-elementen dienovereenkomstig: initiële figuren
        MainFrm.white_home01.Image = graphics.marble_marble.Image
        MainFrm.white_home02.Image = graphics.marble_marble.Image
        MainFrm.white_home03.Image = graphics.marble_marble.Image
        MainFrm.white_home04.Image = graphics.marble_marble.Image
        MainFrm.green_home01.Image = graphics.marble_green.Image
        MainFrm.green_home02.Image = graphics.marble_green.Image
        MainFrm.green_home03.Image = graphics.marble_green.Image
        MainFrm.green_home04.Image = graphics.marble_green.Image

        '--- Reset tags: initieel krijgen zij een lege Tag-waarde
        MainFrm.white_home01.Tag = ""
        MainFrm.white_home02.Tag = ""
        MainFrm.white_home03.Tag = ""
        MainFrm.white_home04.Tag = ""

        MainFrm.green_home01.Tag = ""
        MainFrm.green_home02.Tag = ""
        MainFrm.green_home03.Tag = ""
        MainFrm.green_home04.Tag = ""
        '---
        MainFrm.white_bear.Visible = False
        MainFrm.white_bear.SendToBack()
        MainFrm.green_bear.Visible = False
        MainFrm.green_bear.SendToBack()
        '---
        MainFrm.lb_stack1.Items.Clear()
        MainFrm.lb_stack2.Items.Clear()
        MainFrm.lb_stack1.Visible = True
        MainFrm.lb_stack1.BringToFront()
        MainFrm.lb_stack2.Visible = True
        MainFrm.lb_stack2.BringToFront()
    End Sub
    ''' <summary>
    ''' For each board cell, writes to the log the source text of a Click handler that forwards to
    ''' DoBoardCellClick. The output is generated text and is not executed.
    ''' </summary>
    Public Sub GenerateVeldenDefinitie()
        For Each myPB As PictureBox In
           MainFrm.Controls.OfType(Of PictureBox)()
            If InStr("pb_w", Microsoft.VisualBasic.Left(myPB.Name, 4)) = 1 Then
                WriteLog("Private sub " & myPB.Name & "_Click(sender As Object, e As MouseEventArgs) Handles " & myPB.Name & ".Click")
                WriteLog("DoBoardCellClick(sender , e)")
                WriteLog("End Sub" & ControlChars.CrLf & ControlChars.CrLf)
            End If
        Next

    End Sub     'Eenmalige hulpfunctie om de methode-declaraties voor veldklik-gebeurtenis te genereren

    ''' <summary>
    ''' Tags every board cell "Normal" and then marks 16 named cells "Safe". These include both
    ''' citadel pairs and both start cells, pb_w15_y01 and pb_w01_y15. ResetBoard does not touch
    ''' these tags, so this only needs to run once.
    ''' </summary>
    Public Sub InitVelden() 'Initialiseer de eigenschappen van velden. Zet de veilige velden op "Safe"
        For Each myPB As PictureBox In
           MainFrm.Controls.OfType(Of PictureBox)()
            If InStr("pb_w", Microsoft.VisualBasic.Left(myPB.Name, 4)) = 1 Then
                myPB.Tag = "Normal"
            End If
        Next
        MainFrm.pb_w18_y04.Tag = "Safe"
        MainFrm.pb_w12_y26.Tag = "Safe"
        MainFrm.pb_w14_y28.Tag = "Safe"
        MainFrm.pb_w15_y01.Tag = "Safe"
        MainFrm.pb_w21_y07.Tag = "Safe"
        MainFrm.pb_w08_y22.Tag = "Safe"
        MainFrm.pb_w00_y61.Tag = "Safe"
        MainFrm.pb_w62_y00.Tag = "Safe"
        MainFrm.pb_w22_y08.Tag = "Safe"
        MainFrm.pb_w07_y21.Tag = "Safe"
        MainFrm.pb_w00_y62.Tag = "Safe"
        MainFrm.pb_w61_y00.Tag = "Safe"

        MainFrm.pb_w25_y11.Tag = "Safe"     'Over speelborden heen
        MainFrm.pb_w04_y18.Tag = "Safe"     'Over speelborden heen
        MainFrm.pb_w01_y15.Tag = "Safe"     'Over speelborden heen
        MainFrm.pb_w28_y14.Tag = "Safe"     'Over speelborden heen
    End Sub
    ''' <summary>
    ''' Counts the pieces of each color whose MyCurrentLocation equals the cell's name. No piece
    ''' clears the image and a single piece shows its marble; any other mix loads a graphics control
    ''' named from the counts. Example: two white and one green gives "combine_white2_green1", and
    ''' two white alone gives "combine_white2_green0". A PictureBox with that name must exist in
    ''' graphics for every count pair that can occur, because TryCast yields Nothing otherwise.
    ''' </summary>
    Public Sub SetCellImage(ByRef Bestemming As PictureBox)     'Globale methode om de afbeelding van een cel te bepalen alvorens het te tonen.
        Dim WhitePop As Int32 = 0
        Dim GreenPop As Int32 = 0
        Dim myCombinedPiece As String = "combine_white?_green?"
        For Each myPawn As PawnRecord In Pawns                  'Tel het aantal stukken op een bepaalde locatie
            If myPawn.MyCurrentLocation = Bestemming.Name Then
                Select Case myPawn.MyColor
                    Case "White"
                        WhitePop = WhitePop + 1
                    Case "Green"
                        GreenPop += 1
                End Select
            End If
        Next
        If GreenPop = 0 And WhitePop = 0 Then               'Geen stuk
            Bestemming.Image = Nothing
        ElseIf GreenPop = 1 And WhitePop = 0 Then           'Eén groen stuk
            Bestemming.Image = graphics.marble_green.Image
        ElseIf GreenPop = 0 And WhitePop = 1 Then           'Eén wit stuk
            Bestemming.Image = graphics.marble_marble.Image
        Else                                                'Combinaties
            myCombinedPiece = myCombinedPiece.Replace("white?", "white" & WhitePop.ToString)
            myCombinedPiece = myCombinedPiece.Replace("green?", "green" & GreenPop.ToString)
            Bestemming.Image = TryCast(graphics.Controls.Item(myCombinedPiece), PictureBox).Image
        End If
    End Sub
    ''' <summary>
    ''' Counts the current player's pieces that are neither in a home cell, nor in a citadel cell,
    ''' nor on CellOffLimit. Example: white on pb_w10_…, white_home02, pb_w61_y00 and the barred
    ''' cell gives 1. pb is ByRef: if it comes in as Nothing, it returns holding the cell of the
    ''' first counted piece.
    ''' </summary>
    Public Function GetNumberOfMovablePieces(ByRef pb As PictureBox) As Int32   'Bepaal het aantal speelstukken dat kan worden bewogen op basis van:
        '- Eigen kleur
        '- Niet op Home
        '- Niet in de Citadel
        GetNumberOfMovablePieces = 0
        Dim cnt As Int32 = 0
        Dim myCount As Int32 = 0
        ' Clears the list left by the previous call, so after this call it holds only this call's
        ' indices.
        If PiecesThatCanMoveList IsNot Nothing Then PiecesThatCanMoveList = Nothing     'Reset de lijst van stukken die kunnen worden bewogen
        For j = 0 To Pawns.Length - 1
            With Pawns(j)
                If .MyColor = PlayerSequence(CurrentPlayer).myColor And
                    InStr(.MyCurrentLocation, "home") = 0 And
                    InStr(CitadelCells, .MyCurrentLocation) = 0 Then
                    If CellOffLimit Is Nothing OrElse .MyCurrentLocation <> CellOffLimit.Name Then     'Een stuk op de verboden cel telt niet mee
                        cnt = cnt + 1
                        ' Only while pb is still Nothing does a piece get added to
                        ' PiecesThatCanMoveList. The first match assigns pb, so later matches only
                        ' raise cnt. With a non-Nothing argument, the list stays Nothing.
                        If pb Is Nothing Then                   'Als niet ingevuld is het eerste beschikbare element nemen
                            pb = TryCast(MainFrm.Controls.Item(.MyCurrentLocation), PictureBox)
                            If PiecesThatCanMoveList Is Nothing Then
                                ReDim PiecesThatCanMoveList(myCount)        'Voeg het eerste stuk toe aan de lijst van stukken die kunnen worden bewogen
                                PiecesThatCanMoveList(myCount) = j
                            Else
                                myCount = myCount + 1
                                ReDim Preserve PiecesThatCanMoveList(myCount)
                                PiecesThatCanMoveList(myCount) = j
                            End If
                        End If
                    End If
                End If
            End With
        Next
        '---
        GetNumberOfMovablePieces = cnt
    End Function
    ''' <summary>
    ''' Returns the first control in MainFrm.Controls order whose name starts with "pb_w" plus the
    ''' two-digit number, or Nothing if none matches. Example: 7 gives "pb_w07". Right keeps only
    ''' the last two digits, so 105 searches for "pb_w05". For 0, both pb_w00_y61 and pb_w00_y62
    ''' match, and collection order decides which is returned.
    ''' </summary>
    Public Function GetWhiteDestination(ByVal BestemmingNummer As Int32) As PictureBox
        '- Retourneer het cel-element waarvan de naam begint met "pb_w" en het bestemming-nummer (bv. 26 ==> pb_w26_...)
        Dim FoundPicBox As PictureBox = Nothing
        Dim bn As String = "pb_w" & Microsoft.VisualBasic.Right("0" & BestemmingNummer.ToString, 2)
        For Each myPbx As PictureBox In
            MainFrm.Controls.OfType(Of PictureBox)()
            If Microsoft.VisualBasic.Left(myPbx.Name, 6) = bn Then
                FoundPicBox = myPbx
                Exit For
            End If
        Next
        GetWhiteDestination = FoundPicBox
    End Function
    ''' <summary>
    ''' Counts the unfinished pieces of the given color whose location contains "home". Kleur must
    ''' be spelled exactly as in PawnRecord.MyColor, "White" or "Green".
    ''' </summary>
    Public Function AvailableAtHome(ByVal Kleur As String) As Int32  'Ga na hoeveel stukken nog beschikbaar zijn op Home
        AvailableAtHome = 0
        Dim mycnt As Int32 = 0
        For Each Pawn In Pawns
            If Pawn.MyColor = Kleur And InStr(Pawn.MyCurrentLocation, "home") <> 0 And Pawn.Finished = False Then
                mycnt = mycnt + 1
            End If
        Next
        AvailableAtHome = mycnt
    End Function
    ''' <summary>
    ''' Matches on the last three characters, "y" plus two digits: 7 gives "y07". For 0, "y00"
    ''' matches both white citadel cells, and the first one in MainFrm.Controls order is returned.
    ''' Nothing is returned when no cell ends that way.
    ''' </summary>
    Public Function GetGreenDestination(ByVal BestemmingNummer As Int32) As PictureBox
        Dim FoundPicBox As PictureBox = Nothing
        Dim Suffix As String = "y" & Microsoft.VisualBasic.Right("0" & BestemmingNummer.ToString, 2)
        For Each myPbx As PictureBox In
            MainFrm.Controls.OfType(Of PictureBox)()
            If Microsoft.VisualBasic.Right(myPbx.Name, 3) = Suffix Then
                FoundPicBox = myPbx
                Exit For
            End If
        Next
        GetGreenDestination = FoundPicBox
    End Function
    ''' <summary>
    ''' Each item is converted to Int32 as it is added. An empty list returns 0, and an item that
    ''' does not convert raises a cast error.
    ''' </summary>
    Public Function GetListBoxTotalScore(ByRef Lb As ListBox) As Int32
        Dim somiFinal As Int32 = 0
        For j = 0 To Lb.Items.Count - 1
            somiFinal += Lb.Items(j)
        Next
        GetListBoxTotalScore = somiFinal
    End Function    'Bereken de som van alle cijfers in een List-control
    ''' <summary>
    ''' Returns True at the first piece of the given color that is outside a home cell and not on
    ''' CellOffLimit. Unlike GetNumberOfMovablePieces, pieces in the citadel count here.
    ''' </summary>
    Public Function PlayerHasMoveablePieces(ByVal Kleur As String) As Boolean
        PlayerHasMoveablePieces = False
        For Each Pawn In Pawns
            If Pawn.MyColor = Kleur And InStr(Pawn.MyCurrentLocation, "home") = 0 Then
                If CellOffLimit Is Nothing Then
                    PlayerHasMoveablePieces = True : Exit Function
                ElseIf CellOffLimit IsNot Nothing Then
                    If CellOffLimit.Name <> Pawn.MyCurrentLocation Then PlayerHasMoveablePieces = True : Exit Function
                End If
            End If
        Next
    End Function     'Onderzoek of al één van de stukken niet in een home-positie is

#Region "Home-stukken"
    ''' <summary>
    ''' Marks the current player's first home cell whose Tag is empty. Cells tagged "Selected",
    ''' "InGame" or "Finished" are skipped, and if none of the four is empty nothing changes.
    ''' </summary>
    Public Sub Select1HomePiece()
        '--- Zet de Tag van het eerste vrije home-stuk op "Selected"
        Select Case CurrentPlayer
            Case 0
                If MainFrm.white_home01.Tag = "" Then
                    MainFrm.white_home01.Tag = "Selected"
                ElseIf MainFrm.white_home02.Tag = "" Then
                    MainFrm.white_home02.Tag = "Selected"
                ElseIf MainFrm.white_home03.Tag = "" Then
                    MainFrm.white_home03.Tag = "Selected"
                ElseIf MainFrm.white_home04.Tag = "" Then
                    MainFrm.white_home04.Tag = "Selected"
                End If
            Case 1
                If MainFrm.green_home01.Tag = "" Then
                    MainFrm.green_home01.Tag = "Selected"
                ElseIf MainFrm.green_home02.Tag = "" Then
                    MainFrm.green_home02.Tag = "Selected"
                ElseIf MainFrm.green_home03.Tag = "" Then
                    MainFrm.green_home03.Tag = "Selected"
                ElseIf MainFrm.green_home04.Tag = "" Then
                    MainFrm.green_home04.Tag = "Selected"
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Counts the current player's home cells tagged "Finished". A CurrentPlayer other than 0 or 1
    ''' returns 0.
    ''' </summary>
    Public Function AantalFinishedAtHome() As Int32
        AantalFinishedAtHome = 0
        Select Case CurrentPlayer
            Case 0
                If MainFrm.white_home01.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
                If MainFrm.white_home02.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
                If MainFrm.white_home03.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
                If MainFrm.white_home04.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
            Case 1
                If MainFrm.green_home01.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
                If MainFrm.green_home02.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
                If MainFrm.green_home03.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
                If MainFrm.green_home04.Tag = "Finished" Then AantalFinishedAtHome = AantalFinishedAtHome + 1
        End Select
    End Function
#End Region

    ''' <summary>
    ''' Counts pieces of the current player's color by name instead of through GetCellPopulation.
    ''' White's citadel is tested on "pb_w61"/"pb_w62" and green's on "y61"/"y62". When Pb comes in
    ''' as Nothing, it returns holding the cell of the first citadel piece found.
    ''' </summary>
    Public Function AantalInCitadel(ByRef Pb As PictureBox) As Int32
        'Onderzoek wat het aantal stukken van die kleur in de Citadel is
        AantalInCitadel = 0
        Select Case CurrentPlayer
            Case 0  'White
                For Each Pawn In Pawns
                    If Pawn.MyColor = "White" And (Microsoft.VisualBasic.Left(Pawn.MyCurrentLocation, 6) = "pb_w61" Or Microsoft.VisualBasic.Left(Pawn.MyCurrentLocation, 6) = "pb_w62") Then
                        If Pb Is Nothing Then Pb = TryCast(MainFrm.Controls.Item(Pawn.MyCurrentLocation), PictureBox)
                        AantalInCitadel = AantalInCitadel + 1
                    End If
                Next
            Case 1  'Green
                For Each Pawn In Pawns
                    If Pawn.MyColor = "Green" And (Microsoft.VisualBasic.Right(Pawn.MyCurrentLocation, 3) = "y61" Or Microsoft.VisualBasic.Right(Pawn.MyCurrentLocation, 3) = "y62") Then
                        If Pb Is Nothing Then Pb = TryCast(MainFrm.Controls.Item(Pawn.MyCurrentLocation), PictureBox)
                        AantalInCitadel = AantalInCitadel + 1
                    End If
                Next
        End Select
    End Function
    ''' <summary>
    ''' Needs at least one item in Lb. With an empty list Combinaties stays Nothing and
    ''' Array.FindIndex throws ArgumentNullException. Example: items 2, 3, 2 give 7 "0,1,2", 5
    ''' "0,1", 4 "0,2", 3 "1" and 2 "0". The duplicate single 2 and the pair 1+2 = 5 are dropped.
    ''' </summary>
    Public Sub Combineer(ByRef Lb As ListBox)

        Dim cnt As Int32 = 0, j As Int32
        Dim aantalIn As Int32 = Lb.Items.Count - 1
        Dim aantal As Int64
        Dim aantal0 As Int32

        Dim htemp As ScoreCombinationsRecord
        Dim Somi As Int32 = 0
        ' Drops the previous call's combinations so that the FindIndex duplicate checks only see
        ' this list.
        If Combinaties IsNot Nothing Then Combinaties = Nothing
        For j = 0 To aantalIn
            If Combinaties Is Nothing Then
                ReDim Combinaties(cnt)
                Combinaties(cnt).Score = Lb.Items(j)
                Combinaties(cnt).Members = j
            Else
                Somi = Lb.Items(j)
                ' A score that is already present keeps its first Members, so later items with the
                ' same value are not recorded.
                If Array.FindIndex(Combinaties, Function(f As ScoreCombinationsRecord) f.Score = Somi) < 0 Then
                    cnt = cnt + 1
                    ReDim Preserve Combinaties(cnt)
                    Combinaties(cnt).Score = Somi
                    Combinaties(cnt).Members = j
                End If
            End If
        Next

        Dim Members As String = ""
        Somi = 0
        For j = 0 To aantalIn
            If j = 0 Then
                Members = j                                                                                             'Bepaal lijst van members
            Else
                Members = Members & "," & j.ToString                                                                    'Bepaal lijst van members
            End If
            Somi = Somi + Lb.Items(j)                                                                                   'Somi voor alle array-members = totale som
        Next
        ' The sum of all items is added unless it equals an existing score, for example with a
        ' single item.
        If Array.FindIndex(Combinaties, Function(f As ScoreCombinationsRecord) f.Score = Somi) < 0 Then
            cnt = cnt + 1
            ReDim Preserve Combinaties(cnt)
            Combinaties(cnt).Score = Somi
            Combinaties(cnt).Members = Members
        End If
        'Zoek naar de combinaties van element 0 met een ander element
        If aantalIn <> 0 Then
            For j = 1 To aantalIn
                Somi = Lb.Items(0) + Lb.Items(j)
                If Array.FindIndex(Combinaties, Function(f As ScoreCombinationsRecord) f.Score = Somi) < 0 Then
                    cnt = cnt + 1
                    ReDim Preserve Combinaties(cnt)
                    Combinaties(cnt).Score = Somi
                    Combinaties(cnt).Members = "0" & "," & j.ToString
                End If
                Somi = 0
            Next
        End If

        'Zoek naar de combinaties van element 1 met een volgend element
        aantal0 = aantalIn - 1
        If aantal0 > 0 Then
            For j = 2 To aantal0 + 1
                Somi = Lb.Items(1) + Lb.Items(j)
                If Array.FindIndex(Combinaties, Function(f As ScoreCombinationsRecord) f.Score = Somi) < 0 Then
                    cnt = cnt + 1
                    ReDim Preserve Combinaties(cnt)
                    Combinaties(cnt).Score = Somi
                    Combinaties(cnt).Members = "1" & "," & j.ToString
                End If
                Somi = 0
            Next
        End If
        'Zoek naar de combinaties van element 2 met een volgend element
        aantal0 = aantalIn - 2
        If aantal0 > 0 Then
            For j = 3 To aantal0 + 2
                Somi = Lb.Items(2) + Lb.Items(j)
                If Array.FindIndex(Combinaties, Function(f As ScoreCombinationsRecord) f.Score = Somi) < 0 Then
                    cnt = cnt + 1
                    ReDim Preserve Combinaties(cnt)
                    Combinaties(cnt).Score = Somi
                    Combinaties(cnt).Members = "2" & "," & j.ToString
                End If
                Somi = 0
            Next
        End If

        '--- Allemaal sorteren (comb sort, aflopend op score)
        aantal = Combinaties.Length - 1
        Do
            aantal = Int(aantal / 1.3)
            If aantal < 1 Then aantal = 1
            cnt = 0
            For j = 0 To Combinaties.Length - 1 - aantal
                Dim j0 As Int64 = j + aantal
                If Combinaties(j).Score < Combinaties(j0).Score Then
                    htemp = Combinaties(j)
                    Combinaties(j) = Combinaties(j0)
                    Combinaties(j0) = htemp
                    cnt = cnt + 1
                End If
            Next
        Loop Until cnt = 0 And aantal = 1

    End Sub
End Module
