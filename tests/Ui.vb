Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The game's forms are default instances kept per thread, so every test runs on this one thread.
''' A timer on it answers the dialogs that the game opens, as a player would.
''' </summary>
Public Module Ui
    Private ReadOnly Work As New BlockingCollection(Of Action)()
    Private Worker As Thread

    ''' <summary>The button that the next message boxes are answered with.</summary>
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>The texts of the message boxes answered so far.</summary>
    Public ReadOnly Said As New List(Of String)
    ''' <summary>Handles the next of the game's own dialogs; without it the dialog is closed.</summary>
    Public OnDialog As Action(Of Form)

    ''' <summary>Runs a test's steps on the game's thread and waits for them.</summary>
    Public Sub Run(steps As Action)
        If Worker Is Nothing Then
            Worker = New Thread(AddressOf Pump) With {.IsBackground = True}
            Worker.SetApartmentState(ApartmentState.STA)
            Worker.Start()
        End If
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             steps()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            If Not done.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The game's thread did not come back.")
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub Pump()
        Dim answerer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler answerer.Tick, AddressOf AnswerDialogs
        answerer.Start()
        For Each steps In Work.GetConsumingEnumerable()
            steps()
        Next
    End Sub

    Private Sub AnswerDialogs(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal Then Continue For
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Said.Add(CStr(text.GetValue(f)))
                Dim buttons = f.Controls.OfType(Of Button)().ToList()
                Dim choice = If(buttons.FirstOrDefault(Function(b) b.DialogResult = Answer), buttons.First())
                choice.PerformClick()
            ElseIf OnDialog IsNot Nothing Then
                Dim handler = OnDialog
                OnDialog = Nothing
                handler(f)
            Else
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>A newly loaded main window, no game running.</summary>
    Public Sub Load()
        My.Forms.MainFrm = Nothing
        ' A new process starts with these; a game before would leave them behind.
        GameStage = "Idle"
        CellOffLimit = Nothing
        SamePlayerShootAgain = -1
        Answer = DialogResult.OK
        Said.Clear()
        MainFrm.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>A new window with a game started as File > New Game starts it.</summary>
    Public Sub Game(Optional white As String = HumanOpponent, Optional green As String = HumanOpponent)
        Load()
        Initplayers()
        PlayerSequence(0).myTypeOfPlayer = white
        PlayerSequence(1).myTypeOfPlayer = green
        SetUpNewGame()
    End Sub

    ''' <summary>
    ''' A game past the entering stage with white's pieces placed as given: white casts the score
    ''' and waits for the player's choice.
    ''' </summary>
    Public Sub WhiteCasts(score As Integer, ParamArray places As (Pawn As Integer, Cell As String)())
        Game()
        For Each p In places
            Place(p.Pawn, p.Cell)
        Next
        PlayerSequence(0).Stage = "Started"
        PlayerSequence(1).Stage = "Started"
        ProcessThrow(score)
    End Sub

    ''' <summary>Ticks the piece on a cell, takes every score in white's list and clicks Move.</summary>
    Public Sub WhiteMoves(from As String)
        Press(Cell(from))
        Choose(MainFrm.lb_stack1, Enumerable.Range(0, MainFrm.lb_stack1.Items.Count).ToArray())
        Click(MainFrm.move_pawn)
    End Sub

    ''' <summary>Puts a piece on a cell as init.TestEindspel1 does.</summary>
    Public Sub Place(pawn As Integer, name As String)
        Dim home = Cell(Pawns(pawn).MyBaseLocation)
        Pawns(pawn).MyCurrentLocation = name
        home.Tag = "InGame"
        SetCellImage(home)
        SetCellImage(Cell(name))
    End Sub

    Public Function Cell(name As String) As PictureBox
        Return TryCast(MainFrm.Controls(name), PictureBox)
    End Function

    ''' <summary>Raises a control's event as Windows Forms does, through its On... method.</summary>
    Public Sub Raise(target As Control, method As String, e As EventArgs)
        Dim m = target.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing)
        m.Invoke(target, {e})
    End Sub

    Public Sub Click(target As Control)
        Raise(target, "OnClick", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
    End Sub

    Public Sub Press(target As Control, Optional button As MouseButtons = MouseButtons.Left)
        Raise(target, "OnMouseEnter", EventArgs.Empty)
        Raise(target, "OnMouseDown", New MouseEventArgs(button, 1, 5, 5, 0))
    End Sub

    ''' <summary>Clicks scores in the list, as a player combines them.</summary>
    Public Sub Choose(list As ListBox, ParamArray indices As Integer())
        For Each i In indices
            list.SetSelected(i, True)
            Click(list)
        Next
    End Sub

    ''' <summary>Runs the steps with a stand-in xdg-open first on PATH and tells what it was given to open.</summary>
    Public Function OpenedBy(steps As Action) As String
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim opened = IO.Path.Combine(folder, "opened")
        IO.Directory.CreateDirectory(folder)
        IO.File.WriteAllText(IO.Path.Combine(folder, "xdg-open"), "#!/bin/sh" & vbLf & "printf %s ""$1"" > """ & opened & ".part"" && mv """ & opened & ".part"" """ & opened & """" & vbLf)
        Process.Start("chmod", "+x " & IO.Path.Combine(folder, "xdg-open")).WaitForExit()
        Dim path = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", folder & ":" & path)
        Try
            steps()
            Dim waited = Stopwatch.StartNew()
            Do Until IO.File.Exists(opened) OrElse waited.Elapsed.TotalSeconds > 10
                Application.DoEvents()
                Thread.Sleep(50)
            Loop
        Finally
            Environment.SetEnvironmentVariable("PATH", path)
        End Try
        Return If(IO.File.Exists(opened), IO.File.ReadAllText(opened), Nothing)
    End Function
End Module
