''' <summary>
''' Runs a grid snake game on this form. Timer1 moves the snake one 50-pixel cell per tick, then
''' checks walls, self-collision and apple and chicken pickups, then places the picture boxes.
''' Timer2 runs the pause and the resume countdown. Key presses only set direction and the active
''' flag, and Timer1 reads direction and clears the turn flag, so input and movement meet only
''' through these fields. The score decides how many of the twenty body segments are drawn and
''' tested. Hitting a wall or the body, eating an apple at zero health, or raising health to nine
''' stops Timer1, sets cause to 1, 2 or 3, closes this form and shows GameOver.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The head is snakeX/snakeY, and segment n holds the cell the head held n ticks ago. All
    ''' twenty pairs shift on every tick from the start, even while hidden, so a segment that first
    ''' becomes visible is already on the snake's recent path.
    ''' </summary>
    Dim snakeX, snakeY, bodyX1, bodyY1, bodyX2, bodyY2, bodyX3, bodyY3, bodyX4, bodyY4, bodyX5, bodyY5, bodyX6, bodyY6, bodyX7, bodyY7, bodyX8, bodyY8, bodyX9, bodyY9, bodyX10, bodyY10, bodyX11, bodyY11, bodyX12, bodyY12, bodyX13, bodyY13, bodyX14, bodyY14, bodyX15, bodyY15, bodyX16, bodyY16, bodyX17, bodyY17, bodyX18, bodyY18, bodyX19, bodyY19, bodyX20, bodyY20 As Integer
    ''' <summary>
    ''' Pickup positions stay on multiples of 50, like the head, because pickups are found by exact
    ''' coordinate equality rather than by overlap.
    ''' </summary>
    Dim appleX, appleY, chickenX, chickenY As Integer
    ''' <summary>
    ''' Direction codes: 1 down, 2 right, 3 up, 4 left. The game starts moving right.
    ''' </summary>
    Dim direction As Integer = 2
    ''' <summary>
    ''' Cleared at the start of every Timer1 tick and set by Form1_KeyDown when it accepts a turn.
    ''' </summary>
    Dim changed As Boolean
    ''' <summary>
    ''' Largest head coordinate still inside the GroupBox. Each Timer1 tick recomputes it from the
    ''' current size.
    ''' </summary>
    Dim stageX, stageY As Integer
    ''' <summary>
    ''' Timer2 ticks left before play resumes. It is reset to 3 each time the game is paused.
    ''' </summary>
    Dim seconds As Integer = 3
    ''' <summary>
    ''' Starts at 4. Apples lower it and chickens raise it, and during play it stays within 0 to 8,
    ''' which is what pBarHealth shows.
    ''' </summary>
    Dim health As Integer = 4

    ''' <summary>
    ''' The order of steps matters: move, then walls, body, apple, chicken, then drawing. Collision
    ''' tests therefore see the new head against segments already shifted this tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        '
        'Move
        'en koppíera af hausinum
        '
        stageX = GroupBox1.Size.Width - 50
        stageY = GroupBox1.Size.Height - 50
        ' Clearing this lets Form1_KeyDown accept one new turn before the next move.
        changed = False

        ' Each segment copies the one in front of it, from the tail towards the head, so every
        ' value is read before it is overwritten. Running the copies head-first would smear one
        ' cell down the whole chain. Screen Y grows downward, so moving down adds 50.
        If direction = 1 Then 'nidur
            bodyY20 = bodyY19
            bodyX20 = bodyX19
            bodyY19 = bodyY18
            bodyX19 = bodyX18
            bodyY18 = bodyY17
            bodyX18 = bodyX17
            bodyY17 = bodyY16
            bodyX17 = bodyX16
            bodyY16 = bodyY15
            bodyX16 = bodyX15
            bodyY15 = bodyY14
            bodyX15 = bodyX14
            bodyY14 = bodyY13
            bodyX14 = bodyX13
            bodyY13 = bodyY12
            bodyX13 = bodyX12
            bodyY12 = bodyY11
            bodyX12 = bodyX11
            bodyY11 = bodyY10
            bodyX11 = bodyX10
            bodyY10 = bodyY9
            bodyX10 = bodyX9
            bodyY9 = bodyY8
            bodyX9 = bodyX8
            bodyY8 = bodyY7
            bodyX8 = bodyX7
            bodyY7 = bodyY6
            bodyX7 = bodyX6
            bodyY6 = bodyY5
            bodyX6 = bodyX5
            bodyY5 = bodyY4
            bodyX5 = bodyX4
            bodyY4 = bodyY3
            bodyX4 = bodyX3
            bodyY3 = bodyY2
            bodyX3 = bodyX2
            bodyY2 = bodyY1
            bodyX2 = bodyX1
            bodyY1 = snakeY
            bodyX1 = snakeX
            snakeY = snakeY + 50
        ElseIf direction = 2 Then 'haegri
            bodyY20 = bodyY19
            bodyX20 = bodyX19
            bodyY19 = bodyY18
            bodyX19 = bodyX18
            bodyY18 = bodyY17
            bodyX18 = bodyX17
            bodyY17 = bodyY16
            bodyX17 = bodyX16
            bodyY16 = bodyY15
            bodyX16 = bodyX15
            bodyY15 = bodyY14
            bodyX15 = bodyX14
            bodyY14 = bodyY13
            bodyX14 = bodyX13
            bodyY13 = bodyY12
            bodyX13 = bodyX12
            bodyY12 = bodyY11
            bodyX12 = bodyX11
            bodyY11 = bodyY10
            bodyX11 = bodyX10
            bodyY10 = bodyY9
            bodyX10 = bodyX9
            bodyY9 = bodyY8
            bodyX9 = bodyX8
            bodyY8 = bodyY7
            bodyX8 = bodyX7
            bodyY7 = bodyY6
            bodyX7 = bodyX6
            bodyY6 = bodyY5
            bodyX6 = bodyX5
            bodyY5 = bodyY4
            bodyX5 = bodyX4
            bodyY4 = bodyY3
            bodyX4 = bodyX3
            bodyY3 = bodyY2
            bodyX3 = bodyX2
            bodyY2 = bodyY1
            bodyX2 = bodyX1
            bodyY1 = snakeY
            bodyX1 = snakeX
            snakeX = snakeX + 50
        ElseIf direction = 3 Then 'upp
            bodyY20 = bodyY19
            bodyX20 = bodyX19
            bodyY19 = bodyY18
            bodyX19 = bodyX18
            bodyY18 = bodyY17
            bodyX18 = bodyX17
            bodyY17 = bodyY16
            bodyX17 = bodyX16
            bodyY16 = bodyY15
            bodyX16 = bodyX15
            bodyY15 = bodyY14
            bodyX15 = bodyX14
            bodyY14 = bodyY13
            bodyX14 = bodyX13
            bodyY13 = bodyY12
            bodyX13 = bodyX12
            bodyY12 = bodyY11
            bodyX12 = bodyX11
            bodyY11 = bodyY10
            bodyX11 = bodyX10
            bodyY10 = bodyY9
            bodyX10 = bodyX9
            bodyY9 = bodyY8
            bodyX9 = bodyX8
            bodyY8 = bodyY7
            bodyX8 = bodyX7
            bodyY7 = bodyY6
            bodyX7 = bodyX6
            bodyY6 = bodyY5
            bodyX6 = bodyX5
            bodyY5 = bodyY4
            bodyX5 = bodyX4
            bodyY4 = bodyY3
            bodyX4 = bodyX3
            bodyY3 = bodyY2
            bodyX3 = bodyX2
            bodyY2 = bodyY1
            bodyX2 = bodyX1
            bodyY1 = snakeY
            bodyX1 = snakeX
            snakeY = snakeY - 50
        ElseIf direction = 4 Then 'vinstri
            bodyY20 = bodyY19
            bodyX20 = bodyX19
            bodyY19 = bodyY18
            bodyX19 = bodyX18
            bodyY18 = bodyY17
            bodyX18 = bodyX17
            bodyY17 = bodyY16
            bodyX17 = bodyX16
            bodyY16 = bodyY15
            bodyX16 = bodyX15
            bodyY15 = bodyY14
            bodyX15 = bodyX14
            bodyY14 = bodyY13
            bodyX14 = bodyX13
            bodyY13 = bodyY12
            bodyX13 = bodyX12
            bodyY12 = bodyY11
            bodyX12 = bodyX11
            bodyY11 = bodyY10
            bodyX11 = bodyX10
            bodyY10 = bodyY9
            bodyX10 = bodyX9
            bodyY9 = bodyY8
            bodyX9 = bodyX8
            bodyY8 = bodyY7
            bodyX8 = bodyX7
            bodyY7 = bodyY6
            bodyX7 = bodyX6
            bodyY6 = bodyY5
            bodyX6 = bodyX5
            bodyY5 = bodyY4
            bodyX5 = bodyX4
            bodyY4 = bodyY3
            bodyX4 = bodyX3
            bodyY3 = bodyY2
            bodyX3 = bodyX2
            bodyY2 = bodyY1
            bodyX2 = bodyX1
            bodyY1 = snakeY
            bodyX1 = snakeX
            snakeX = snakeX - 50
        End If
        ' Only the head box moves here. Body boxes are placed in the drawing step further down.
        picSnake.Location = New Point(snakeX, snakeY)
        '
        'Veggir og Snertingar
        'fyrir líkama
        '
        If snakeX < 0 Or snakeX > stageX Or snakeY < 0 Or snakeY > stageY Then
            Timer1.Enabled = False
            cause = 1
            Me.Close()
            GameOver.Show()
        End If
        ' Only the first score segments are tested, the same ones that are drawn. With score 3,
        ' segments 1 to 3 are checked, even though segment 4 holds real coordinates. Segment 1 is
        ' always the cell just left, 50 pixels from the head, so it never matches by itself.
        If (score >= 1 And snakeX = bodyX1 And snakeY = bodyY1) Or
            (score >= 2 And snakeX = bodyX2 And snakeY = bodyY2) Or
            (score >= 3 And snakeX = bodyX3 And snakeY = bodyY3) Or
            (score >= 4 And snakeX = bodyX4 And snakeY = bodyY4) Or
            (score >= 5 And snakeX = bodyX5 And snakeY = bodyY5) Or
            (score >= 6 And snakeX = bodyX6 And snakeY = bodyY6) Or
            (score >= 7 And snakeX = bodyX7 And snakeY = bodyY7) Or
            (score >= 8 And snakeX = bodyX8 And snakeY = bodyY8) Or
            (score >= 9 And snakeX = bodyX9 And snakeY = bodyY9) Or
            (score >= 10 And snakeX = bodyX10 And snakeY = bodyY10) Or
            (score >= 11 And snakeX = bodyX11 And snakeY = bodyY11) Or
            (score >= 12 And snakeX = bodyX12 And snakeY = bodyY12) Or
            (score >= 13 And snakeX = bodyX13 And snakeY = bodyY13) Or
            (score >= 14 And snakeX = bodyX14 And snakeY = bodyY14) Or
            (score >= 15 And snakeX = bodyX15 And snakeY = bodyY15) Or
            (score >= 16 And snakeX = bodyX16 And snakeY = bodyY16) Or
            (score >= 17 And snakeX = bodyX17 And snakeY = bodyY17) Or
            (score >= 18 And snakeX = bodyX18 And snakeY = bodyY18) Or
            (score >= 19 And snakeX = bodyX19 And snakeY = bodyY19) Or
            (score >= 20 And snakeX = bodyX20 And snakeY = bodyY20) Then
            Timer1.Enabled = False
            cause = 1
            Me.Close()
            GameOver.Show()
        End If
        '
        'Veggir og Snertingar
        'fyrir epli
        '
        If appleX = snakeX And appleY = snakeY Then
            score += 1
            lblScore.Text = "Score: " & score

            ' The score rises before this test. An apple eaten while health is already 0 ends the
            ' game with cause 2 instead of moving the apple.
            If health > 0 Then
                ' Int(Rnd() * stageX) + 1 yields 1 to stageX, and the loop retries until it gets a
                ' multiple of 50. With stageX 650 the apple lands in one of 13 columns, 50 to 650,
                ' and never in column 0.
                appleX = Int(Rnd() * stageX) + 1
                Do While (appleX Mod 50) <> 0
                    appleX = Int(Rnd() * stageX) + 1
                Loop
                ' Same retry rule for the row, bounded by stageY.
                appleY = Int(Rnd() * stageY) + 1
                Do While (appleY Mod 50) <> 0
                    appleY = Int(Rnd() * stageY) + 1
                Loop
                health -= 1
                ' Set after health is lowered, so the bar shows the health left. It is never below 0.
                pBarHealth.Value = health
                picApple.Location = New Point(appleX, appleY)
            Else
                Timer1.Enabled = False
                cause = 2
                Me.Close()
                GameOver.Show()
            End If
        End If
        '
        'Veggir og Snertingar
        'fyrir kjúkling
        '
        If chickenX = snakeX And chickenY = snakeY Then
            score += 1
            lblScore.Text = "Score: " & score
            health += 1
            If health < 9 Then
                ' Placement follows the same rule as the apple: random multiples of 50 from 50 up
                ' to the stage bound.
                chickenX = Int(Rnd() * stageX) + 1
                Do While (chickenX Mod 50) <> 0
                    chickenX = Int(Rnd() * stageX) + 1
                Loop
                chickenY = Int(Rnd() * stageY) + 1
                Do While (chickenY Mod 50) <> 0
                    chickenY = Int(Rnd() * stageY) + 1
                Loop
                ' Only reached with health at 8 or less, because 9 takes the game-over branch.
                pBarHealth.Value = health
                picChicken.Location = New Point(chickenX, chickenY)
            Else
                Timer1.Enabled = False
                cause = 3
                Me.Close()
                GameOver.Show()
            End If
        End If
        '
        'telja og sýna líkamann
        '
        If score >= 1 Then
            picBody1.Location = New Point(bodyX1, bodyY1)
            picBody1.BackColor = Color.Lime
        End If
        If score >= 2 Then
            picBody2.Location = New Point(bodyX2, bodyY2)
            picBody2.BackColor = Color.Lime
        End If
        If score >= 3 Then
            picBody3.Location = New Point(bodyX3, bodyY3)
            picBody3.BackColor = Color.Lime
        End If
        If score >= 4 Then
            picBody4.Location = New Point(bodyX4, bodyY4)
            picBody4.BackColor = Color.Lime
        End If
        If score >= 5 Then
            picBody5.Location = New Point(bodyX5, bodyY5)
            picBody5.BackColor = Color.Lime
        End If
        If score >= 6 Then
            picBody6.Location = New Point(bodyX6, bodyY6)
            picBody6.BackColor = Color.Lime
        End If
        If score >= 7 Then
            picBody7.Location = New Point(bodyX7, bodyY7)
            picBody7.BackColor = Color.Lime
        End If
        If score >= 8 Then
            picBody8.Location = New Point(bodyX8, bodyY8)
            picBody8.BackColor = Color.Lime
        End If
        If score >= 9 Then
            picBody9.Location = New Point(bodyX9, bodyY9)
            picBody9.BackColor = Color.Lime
        End If
        If score >= 10 Then
            picBody10.Location = New Point(bodyX10, bodyY10)
            picBody10.BackColor = Color.Lime
        End If
        If score >= 11 Then
            picBody11.Location = New Point(bodyX11, bodyY11)
            picBody11.BackColor = Color.Lime
        End If
        If score >= 12 Then
            picBody12.Location = New Point(bodyX12, bodyY12)
            picBody12.BackColor = Color.Lime
        End If
        If score >= 13 Then
            picBody13.Location = New Point(bodyX13, bodyY13)
            picBody13.BackColor = Color.Lime
        End If
        If score >= 14 Then
            picBody14.Location = New Point(bodyX14, bodyY14)
            picBody14.BackColor = Color.Lime
        End If
        If score >= 15 Then
            picBody15.Location = New Point(bodyX15, bodyY15)
            picBody15.BackColor = Color.Lime
        End If
        If score >= 16 Then
            picBody16.Location = New Point(bodyX16, bodyY16)
            picBody16.BackColor = Color.Lime
        End If
        If score >= 17 Then
            picBody17.Location = New Point(bodyX17, bodyY17)
            picBody17.BackColor = Color.Lime
        End If
        If score >= 18 Then
            picBody18.Location = New Point(bodyX18, bodyY18)
            picBody18.BackColor = Color.Lime
        End If
        If score >= 19 Then
            picBody19.Location = New Point(bodyX19, bodyY19)
            picBody19.BackColor = Color.Lime
        End If
        If score >= 20 Then
            picBody20.Location = New Point(bodyX20, bodyY20)
            picBody20.BackColor = Color.Lime
        End If

        ' The head is raised last so it stays on top of the body segments and pickups.
        picApple.BringToFront()
        picChicken.BringToFront()
        picSnake.BringToFront()
    End Sub

    ''' <summary>
    ''' A turn straight back onto the current direction is ignored. At most one turn is accepted per
    ''' move.
    ''' </summary>
    Private Sub Form1_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' Escape only flips active, and Timer2 does the actual stopping and restarting. When
        ' pausing, the label colour and the countdown are reset so the next resume counts from 3
        ' again.
        Select Case e.KeyCode
            Case Keys.Escape
                If active = False Then
                    active = True
                Else
                    active = False
                    lblSeconds.ForeColor = Color.Black
                    seconds = 3
                End If
            Case Keys.Right
                ' For example, while moving right, a quick Up then Left within one tick: Up is
                ' accepted, and Left passes the direction check (3 is not 2) but is blocked by
                ' changed, so the head cannot turn back into segment 1. Pressing the current
                ' direction also uses up the turn for that tick.
                If direction <> 4 Then
                    If changed = False Then
                        direction = 2
                        e.Handled = True
                        changed = True
                    End If
                End If
            ' The WASD keys repeat the arrow-key cases with the same guards.
            Case Keys.D
                If direction <> 4 Then
                    If changed = False Then
                        direction = 2
                        e.Handled = True
                        changed = True
                    End If
                End If
            Case Keys.Left
                If direction <> 2 Then
                    If changed = False Then
                        direction = 4
                        e.Handled = True
                        changed = True
                    End If
                End If
            Case Keys.A
                If direction <> 2 Then
                    If changed = False Then
                        direction = 4
                        e.Handled = True
                        changed = True
                    End If
                End If
            Case Keys.Up
                If direction <> 1 Then
                    If changed = False Then
                        direction = 3
                        e.Handled = True
                        changed = True
                    End If
                End If
            Case Keys.W
                If direction <> 1 Then
                    If changed = False Then
                        direction = 3
                        e.Handled = True
                        changed = True
                    End If
                End If
            Case Keys.Down
                If direction <> 3 Then
                    If changed = False Then
                        direction = 1
                        e.Handled = True
                        changed = True
                    End If
                End If
            Case Keys.S
                If direction <> 3 Then
                    If changed = False Then
                        direction = 1
                        e.Handled = True
                        changed = True
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Starting cells are all multiples of 50 so that the equality tests in Timer1 can match.
    ''' stageX/stageY set here are the full GroupBox size, and the first Timer1 tick replaces them
    ''' with the size less 50. A score of 0 means no segments are drawn or tested at first. Health
    ''' is not set here, so it keeps its initial value of 4.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        snakeX = 150
        snakeY = 150
        appleX = 650
        appleY = 250
        chickenX = 50
        chickenY = 550
        stageX = GroupBox1.Size.Width
        stageY = GroupBox1.Size.Height
        score = 0
        pBarHealth.Value = health
    End Sub

    ''' <summary>
    ''' When resuming with seconds at 3, the ticks show 2, 1 and 0. The fourth tick enables Timer1,
    ''' restores the colours, and leaves the silver "Paused" text behind the other controls, ready
    ''' for the next pause. Body segments are not recoloured here, because Timer1 makes the visible
    ''' ones Lime on its next tick.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If active = True Then
            If seconds > 0 Then
                seconds -= 1
                lblSeconds.Text = seconds
            Else
                lblSeconds.ForeColor = Color.Silver
                lblSeconds.Text = "Paused"
                lblSeconds.SendToBack()
                Timer1.Enabled = True
                picSnake.BackColor = Color.Lime
                picApple.BackColor = Color.Red
                picChicken.BackColor = Color.FromArgb(255, 128, 0)
            End If
        Else
            ' While paused, every tick stops Timer1 and greys every piece, hidden segments
            ' included. It then raises the label so "Paused" shows over the board.
            Timer1.Enabled = False
            picSnake.BackColor = Color.Silver
            picApple.BackColor = Color.Silver
            picChicken.BackColor = Color.Silver
            picBody1.BackColor = Color.Silver
            picBody2.BackColor = Color.Silver
            picBody3.BackColor = Color.Silver
            picBody4.BackColor = Color.Silver
            picBody5.BackColor = Color.Silver
            picBody6.BackColor = Color.Silver
            picBody7.BackColor = Color.Silver
            picBody8.BackColor = Color.Silver
            picBody9.BackColor = Color.Silver
            picBody10.BackColor = Color.Silver
            picBody11.BackColor = Color.Silver
            picBody12.BackColor = Color.Silver
            picBody13.BackColor = Color.Silver
            picBody14.BackColor = Color.Silver
            picBody15.BackColor = Color.Silver
            picBody16.BackColor = Color.Silver
            picBody17.BackColor = Color.Silver
            picBody18.BackColor = Color.Silver
            picBody19.BackColor = Color.Silver
            picBody20.BackColor = Color.Silver
            lblSeconds.BringToFront()
        End If
    End Sub
End Class
