''' <summary>
''' Drives the real forms as the program joins them: the menu opens the board, the board ends in
''' GameOver, GameOver brings back the menu. The timers' handlers are called directly, so no
''' message loop runs; each test disposes the default form instances it used.
''' </summary>
Public Class GameTests
    Implements IDisposable

    ''' <summary>
    ''' The project's default form instances. Setting one to Nothing in Dispose disposes it, so the
    ''' next test's access builds a fresh form.
    ''' </summary>
    Private ReadOnly Forms As Global.Snake.My.MyProject.MyForms = Global.Snake.My.MyProject.Forms

    ''' <summary>
    ''' xUnit disposes each test's instance after the test runs. Resetting active undoes what the
    ''' menu's Play button set, so the next test starts from a stopped game.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Forms.Form1 = Nothing
        Forms.GameOver = Nothing
        Forms.frmMenu = Nothing
        active = False
    End Sub

    ''' <summary>
    ''' Calls a private instance handler of the board by name through reflection, with the board as
    ''' sender. This is how the tests fire timers and keys without a message loop.
    ''' </summary>
    Private Shared Sub Handler(board As Form1, name As String, e As EventArgs)
        GetType(Form1).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(board, {board, e})
    End Sub

    ''' <summary>
    ''' Timer1_Tick moves the snake one cell. Pass "Timer2_Tick" to step the countdown instead.
    ''' </summary>
    Private Shared Sub Tick(board As Form1, Optional timer As String = "Timer1_Tick")
        Handler(board, timer, EventArgs.Empty)
    End Sub

    ''' <summary>Presses a key on the board and says whether the board took it as a turn.</summary>
    Private Shared Function Press(board As Form1, key As Keys) As Boolean
        ' The board's answer is read back from e.Handled. The tests expect True for an accepted
        ' turn, and False for a turn back or for a second turn within one move.
        Dim e As New KeyEventArgs(key)
        Handler(board, "Form1_KeyDown", e)
        Return e.Handled
    End Function

    Private Shared Sub Turn(board As Form1, key As Keys, x As Integer, y As Integer)
        Assert.True(Press(board, key))
        Tick(board)
        Assert.Equal(New Point(x, y), board.picSnake.Location)
    End Sub

    ''' <summary>Shows the menu, clicks its button and runs the countdown down to the first move.</summary>
    Private Function StartGame() As Form1
        ' The same food spots in every run, whatever ran before.
        Rnd(-1)
        ' Reseeding after Rnd(-1) makes the generator repeat its sequence. The exact food
        ' positions asserted in the apple and chicken tests depend on this.
        Randomize(1)
        Forms.frmMenu.Show()
        Forms.frmMenu.btnPlay.PerformClick()
        Dim board = Forms.Form1
        ' The first three ticks show 2, 1 and 0. The fourth enables Timer1, leaving the snake at
        ' (150, 150) before its first move.
        For countdown = 1 To 4
            Tick(board, "Timer2_Tick")
        Next
        Return board
    End Function

    ''' <summary>
    ''' Steers the snake, one move at a time, until the food is eaten or the game ends. Each move
    ''' takes the neighbouring cell on a shortest way to the food; live body cells and the other
    ''' food count as taken.
    ''' </summary>
    Private Shared Sub Eat(board As Form1, food As PictureBox, other As PictureBox)
        ' The loop stops as soon as score differs from its starting value (the food was eaten) or
        ' the board is disposed (the game ended). The target spot is fixed at the food's first
        ' location.
        Dim spot = food.Location
        Dim eaten = score
        ' turns and offsets pair up by index, so turns(i) moves the head by offsets(i). Cells are
        ' 50 pixels apart.
        Dim turns = {Keys.Right, Keys.Down, Keys.Left, Keys.Up}
        Dim offsets = {New Size(50, 0), New Size(0, 50), New Size(-50, 0), New Size(0, -50)}
        For moves = 1 To 100
            If board.IsDisposed OrElse score <> eaten Then Return
            ' A body piece named picBody<n> blocks a cell only when n is at most score, matching
            ' how the board counts it. The other food is blocked so the path never eats it by
            ' mistake.
            Dim taken = board.GroupBox1.Controls.OfType(Of PictureBox)().
                Where(Function(p) p.Name.StartsWith("picBody") AndAlso CInt(p.Name.Substring(7)) <= score).
                Select(Function(p) p.Location).Concat({other.Location}).ToList()
            ' A breadth-first search from the food gives each reachable cell, from 0 to 1200 by 0
            ' to 650, its step count to the food. It is rebuilt every move because the body moves.
            Dim distance As New Dictionary(Of Point, Integer) From {{spot, 0}}
            Dim queue As New Queue(Of Point)({spot})
            Do While queue.Count > 0
                Dim cell = queue.Dequeue()
                For Each offset In offsets
                    Dim nextCell = cell + offset
                    If nextCell.X >= 0 And nextCell.X <= 1200 And nextCell.Y >= 0 And nextCell.Y <= 650 And
                            Not taken.Contains(nextCell) And Not distance.ContainsKey(nextCell) Then
                        distance(nextCell) = distance(cell) + 1
                        queue.Enqueue(nextCell)
                    End If
                Next
            Loop
            ' The head's neighbours are tried nearest first. For example, with the head at (150,
            ' 150), food at (300, 150) and nothing taken, the distances are 2, 4, 4 and 4, so
            ' Right is pressed first. A rejected key falls through to the next one, and the tick
            ' runs whether or not any key was taken.
            Dim cells = offsets.Select(Function(offset) board.picSnake.Location + offset).ToList()
            For Each i In Enumerable.Range(0, 4).Where(Function(n) distance.ContainsKey(cells(n))).OrderBy(Function(n) distance(cells(n)))
                If Press(board, turns(i)) Then Exit For
            Next
            Tick(board)
        Next
        ' Reached only if 100 moves pass without eating the food or ending the game.
        Assert.Fail("the food was not reached")
    End Sub

    ''' <summary>
    ''' The cause label is trimmed before comparing, but the score label must match exactly.
    ''' </summary>
    Private Sub AssertGameOver(cause As String, finalScore As Integer)
        Assert.True(Forms.GameOver.Visible)
        Assert.Equal(cause, Forms.GameOver.lblCause.Text.Trim())
        Assert.Equal("Score: " & finalScore, Forms.GameOver.lblScore.Text)
    End Sub

    <Fact>
    Public Sub StartOpensTheMenu()
        Dim app As New Global.Snake.My.MyApplication()
        ' Runs the application's generated main-form setup without starting the application. The
        ' MainForm it sets must be the same default menu instance the rest of the program uses.
        GetType(Global.Snake.My.MyApplication).GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim mainForm = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).
            GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(app)
        Assert.Same(Forms.frmMenu, mainForm)
    End Sub

    <Fact>
    Public Sub PlayCountsDownThenMovesRight()
        ' There is no reseed here, because only the countdown and the first moves are checked, and
        ' neither depends on food positions.
        Forms.frmMenu.Show()
        Forms.frmMenu.btnPlay.PerformClick()
        Dim board = Forms.Form1
        Assert.False(Forms.frmMenu.Visible)
        Assert.True(board.Visible)
        For Each shown In {"2", "1", "0"}
            Tick(board, "Timer2_Tick")
            Assert.Equal(shown, board.lblSeconds.Text)
            Assert.False(board.Timer1.Enabled)
        Next
        Tick(board, "Timer2_Tick")
        Assert.True(board.Timer1.Enabled)
        ' Each tick moves the snake 50 pixels right from its start at (150, 150).
        Tick(board)
        Assert.Equal(New Point(200, 150), board.picSnake.Location)
        Tick(board)
        Assert.Equal(New Point(250, 150), board.picSnake.Location)
    End Sub

    <Fact>
    Public Sub ArrowsAndLettersSteer()
        Dim board = StartGame()
        ' Each turn moves one cell, and four turns close a square back at (150, 150). W, A, S and
        ' D steer the same way as the arrow keys.
        Turn(board, Keys.Down, 150, 200)
        Turn(board, Keys.Left, 100, 200)
        Turn(board, Keys.Up, 100, 150)
        Turn(board, Keys.Right, 150, 150)
        Turn(board, Keys.S, 150, 200)
        Turn(board, Keys.A, 100, 200)
        Turn(board, Keys.W, 100, 150)
        Turn(board, Keys.D, 150, 150)
    End Sub

    <Fact>
    Public Sub TurnBackAndSecondTurnInOneMoveAreIgnored()
        Dim board = StartGame()
        ' Left while moving right is a turn back: it is not handled, and the snake carries on to
        ' (200, 150).
        Assert.False(Press(board, Keys.Left))
        Tick(board)
        Assert.Equal(New Point(200, 150), board.picSnake.Location)
        ' Up is taken, so a following Left in the same move is refused, and the head goes up to
        ' (200, 100).
        Assert.True(Press(board, Keys.Up))
        Assert.False(Press(board, Keys.Left))
        Tick(board)
        Assert.Equal(New Point(200, 100), board.picSnake.Location)
    End Sub

    <Fact>
    Public Sub EscapePausesAndResumesAfterCountdown()
        Dim board = StartGame()
        Tick(board)
        ' Escape followed by one countdown tick stops Timer1 and greys the snake and apple. A
        ' second Escape restarts the full 2, 1, 0 countdown. The next move goes from (200, 150) to
        ' (250, 150), so the snake did not move while paused.
        Press(board, Keys.Escape)
        Tick(board, "Timer2_Tick")
        Assert.False(board.Timer1.Enabled)
        Assert.Equal(Color.Silver, board.picSnake.BackColor)
        Assert.Equal(Color.Silver, board.picApple.BackColor)
        Press(board, Keys.Escape)
        For Each shown In {"2", "1", "0"}
            Tick(board, "Timer2_Tick")
            Assert.Equal(shown, board.lblSeconds.Text)
            Assert.False(board.Timer1.Enabled)
        Next
        Tick(board, "Timer2_Tick")
        Assert.True(board.Timer1.Enabled)
        Assert.Equal(Color.Lime, board.picSnake.BackColor)
        Tick(board)
        Assert.Equal(New Point(250, 150), board.picSnake.Location)
    End Sub

    <Fact>
    Public Sub AppleScoresLowersHealthMovesAndGrowsTheSnake()
        Dim board = StartGame()
        ' With the fixed seed, the first apple is at (650, 250). Health falls by one per apple
        ' from its starting value of 4. The new apple lands on the 50-pixel grid, and picBody1
        ' turns lime one cell behind the head.
        Eat(board, board.picApple, board.picChicken)
        Assert.Equal(New Point(650, 250), board.picSnake.Location)
        Assert.Equal(1, score)
        Assert.Equal("Score: 1", board.lblScore.Text)
        Assert.Equal(3, board.pBarHealth.Value)
        Dim apple = board.picApple.Location
        Assert.True(apple.X Mod 50 = 0 And apple.Y Mod 50 = 0)
        Assert.InRange(apple.X, 50, 1200)
        Assert.InRange(apple.Y, 50, 650)
        Assert.Equal(Color.Lime, board.picBody1.BackColor)
        Assert.Equal(New Point(650, 200), board.picBody1.Location)
        Eat(board, board.picApple, board.picChicken)
        Assert.Equal(2, board.pBarHealth.Value)
    End Sub

    <Fact>
    Public Sub ChickenScoresRaisesHealthAndMoves()
        Dim board = StartGame()
        ' A chicken raises health by one, from 4 to 5, and the chicken moves away from the spot it
        ' was eaten at.
        Eat(board, board.picChicken, board.picApple)
        Assert.Equal(New Point(50, 550), board.picSnake.Location)
        Assert.Equal("Score: 1", board.lblScore.Text)
        Assert.Equal(5, board.pBarHealth.Value)
        Assert.NotEqual(New Point(50, 550), board.picChicken.Location)
    End Sub

    <Fact>
    Public Sub WallCrashShowsGameOver()
        Dim board = StartGame()
        ' Moving right from (150, 150), the 21st move reaches x = 1200, which is still on the
        ' board. The 22nd move reaches 1250, and the game ends with score 0.
        For moves = 1 To 22
            Tick(board)
        Next
        Assert.True(board.IsDisposed)
        AssertGameOver("Crashed!", 0)
    End Sub

    <Fact>
    Public Sub BodyCellCountsOnlyOnceScoreReachesItsNumber()
        Dim board = StartGame()
        ' score is set directly, and the same four-turn square is run at score 3 and then at 4.
        ' The game survives at 3 but ends at 4 with score 4.
        score = 3
        Turn(board, Keys.Down, 150, 200)
        Turn(board, Keys.Left, 100, 200)
        Turn(board, Keys.Up, 100, 150)
        Turn(board, Keys.Right, 150, 150)
        Assert.False(board.IsDisposed)
        score = 4
        Turn(board, Keys.Down, 150, 200)
        Turn(board, Keys.Left, 100, 200)
        Turn(board, Keys.Up, 100, 150)
        Turn(board, Keys.Right, 150, 150)
        Assert.True(board.IsDisposed)
        AssertGameOver("Crashed!", 4)
    End Sub

    <Fact>
    Public Sub FifthAppleAtHealthZeroEndsTheGame()
        Dim board = StartGame()
        ' Four apples take health from 4 to 0 and the game goes on. The fifth apple, eaten at 0,
        ' ends it.
        For apples = 1 To 4
            Eat(board, board.picApple, board.picChicken)
        Next
        Assert.Equal(0, board.pBarHealth.Value)
        Assert.False(board.IsDisposed)
        Eat(board, board.picApple, board.picChicken)
        Assert.True(board.IsDisposed)
        AssertGameOver("Too many apples!", 5)
    End Sub

    <Fact>
    Public Sub FifthChickenTakingHealthToNineEndsTheGame()
        Dim board = StartGame()
        ' Four chickens take health from 4 to 8. The fifth would take it to 9 and ends the game.
        For chickens = 1 To 4
            Eat(board, board.picChicken, board.picApple)
        Next
        Assert.Equal(8, board.pBarHealth.Value)
        Assert.False(board.IsDisposed)
        Eat(board, board.picChicken, board.picApple)
        Assert.True(board.IsDisposed)
        AssertGameOver("Too many chickens!", 5)
    End Sub

    <Fact>
    Public Sub BackToMenuStartsAFreshGame()
        Dim menu = Forms.frmMenu
        Dim board = StartGame()
        Eat(board, board.picApple, board.picChicken)
        ' After one apple no key is pressed, so the snake runs straight until it crashes into a
        ' wall.
        Do Until board.IsDisposed
            Tick(board)
        Loop
        AssertGameOver("Crashed!", score)
        Dim over = Forms.GameOver
        ' Closing GameOver disposes it and shows the same menu instance again. Playing again
        ' builds a new board with score reset to 0 and the snake back at (150, 150).
        over.Button1.PerformClick()
        Assert.True(over.IsDisposed)
        Assert.Same(menu, Forms.frmMenu)
        Assert.True(menu.Visible)
        menu.btnPlay.PerformClick()
        Assert.NotSame(board, Forms.Form1)
        Assert.Equal(0, score)
        Assert.Equal(New Point(150, 150), Forms.Form1.picSnake.Location)
    End Sub
End Class
