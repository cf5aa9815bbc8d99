''' <summary>
''' A mouse-dodging game on a form. Button1 starts every timer. Timer1 moves PictureBox1 to the
''' cursor and keeps Panel1 offset beside it. Three picture boxes sweep sideways, each driven by a
''' pair of timers that hand control back and forth. Timer9 drops them, Timer10 sends fallen ones
''' back to the top, and Timer11 counts the score. Timer2 ends the round when the cursor passes x
''' 480 or any box touches Panel1; it then restores the positions saved at load and zeroes the
''' score.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Start positions are captured once in Load and reused both for the end-of-round reset and for
    ''' respawning boxes in Timer10.
    ''' </summary>
    Dim x2, y2, x3, y3, x4, y4 As Integer
    Dim score As Integer = 0
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These are read before Button1 can enable any mover timer, so they hold the layout the
        ' form was loaded with.
        x2 = PictureBox2.Location.X
        y2 = PictureBox2.Location.Y
        x3 = PictureBox3.Location.X
        y3 = PictureBox3.Location.Y
        x4 = PictureBox4.Location.X
        y4 = PictureBox4.Location.Y
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' MousePosition is in screen coordinates, and PointToClient converts it into this form's
        ' client coordinates.
        PictureBox1.Location = PointToClient(MousePosition)
        ' Panel1, not PictureBox1, is the hit area tested in Timer2, kept 40 px right of and below
        ' PictureBox1's corner.
        Panel1.Location = New Point(PictureBox1.Location.X + 40, PictureBox1.Location.Y + 40)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PictureBox1.Visible = True
        Timer2.Enabled = True
        Timer1.Enabled = True
        Button1.Visible = False
        Timer3.Enabled = True
        Timer4.Enabled = True
        Timer5.Enabled = True
        Timer6.Enabled = True
        Timer7.Enabled = True
        Timer8.Enabled = True
        Timer9.Enabled = True
        Timer10.Enabled = True
        Label1.Visible = False
        Timer11.Enabled = True
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If PictureBox1.Location.X > 480 Then
            Timer1.Enabled = False
            PictureBox1.Visible = False
            ' PictureBox1 is parked on Button1, and Panel1 is re-offset from there so a stale hit
            ' area does not stay under the cursor's last spot.
            PictureBox1.Location = Button1.Location
            Panel1.Location = New Point(PictureBox1.Location.X + 40, PictureBox1.Location.Y + 40)
            Button1.Visible = True
            Timer2.Enabled = False
            Timer3.Enabled = False
            Timer4.Enabled = False
            Timer5.Enabled = False
            Timer6.Enabled = False
            Timer7.Enabled = False
            Timer8.Enabled = False
            Timer9.Enabled = False
            Timer10.Enabled = False
            PictureBox2.Location = New Point(x2, y2)
            PictureBox3.Location = New Point(x3, y3)
            PictureBox4.Location = New Point(x4, y4)
            Label1.Visible = True
            score = 0
            Timer11.Enabled = False
        End If
        ' play ends if picbox hand picture touches panel picture
        If (PictureBox2.Bounds.IntersectsWith(Panel1.Bounds)) Or (PictureBox3.Bounds.IntersectsWith(Panel1.Bounds)) Or (PictureBox4.Bounds.IntersectsWith(Panel1.Bounds)) Then
            ' Both checks can pass in the same tick; running the reset twice gives the same state.
            Timer1.Enabled = False
            PictureBox1.Visible = False
            PictureBox1.Location = Button1.Location
            Panel1.Location = New Point(PictureBox1.Location.X + 40, PictureBox1.Location.Y + 40)
            Button1.Visible = True
            Timer2.Enabled = False
            Timer3.Enabled = False
            Timer4.Enabled = False
            Timer5.Enabled = False
            Timer6.Enabled = False
            Timer7.Enabled = False
            Timer8.Enabled = False
            Timer9.Enabled = False
            Timer10.Enabled = False
            PictureBox2.Location = New Point(x2, y2)
            PictureBox3.Location = New Point(x3, y3)
            PictureBox4.Location = New Point(x4, y4)
            Label1.Visible = True
            score = 0
            Timer11.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Timer3 moves PictureBox2 left 15 px per tick until its x falls below Button1.X + 50. It then
    ''' swaps to Timer4, which moves it right until x reaches 450, and hands back.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        'picbox2 hand keeps moving towards time1 limit
        If PictureBox2.Location.X >= Button1.Location.X + 50 Then
            PictureBox2.Left -= 15
            ' Only one timer of the pair may run, otherwise the moves cancel out.
            Timer4.Enabled = False
        Else
            Timer3.Enabled = False
            Timer4.Enabled = True
        End If
    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        If PictureBox2.Location.X < 450 Then
            PictureBox2.Left += 15
        Else
            Timer3.Enabled = True
            Timer4.Enabled = False
        End If
    End Sub

    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick
        'picbox3 hand keeps moving towards timer1 limit
        If PictureBox3.Location.X >= Button1.Location.X + 50 Then
            PictureBox3.Left -= 15
            Timer6.Enabled = False
        Else
            Timer5.Enabled = False
            Timer6.Enabled = True
        End If
    End Sub

    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick
        If PictureBox3.Location.X < 450 Then
            PictureBox3.Left += 15
        Else
            Timer5.Enabled = True
            Timer6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same ping-pong for PictureBox4 in the range -200 to -50: from -200 it steps right through
    ''' -185 and so on up to -35, then Timer8 steps it left until x is no longer above -200.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        'picbox4 hand keeps moving towards timer1 limit
        If PictureBox4.Location.X <= -50 Then
            PictureBox4.Left += 15
            Timer8.Enabled = False
        Else
            Timer7.Enabled = False
            Timer8.Enabled = True
        End If
    End Sub

    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        If PictureBox4.Location.X > -200 Then
            PictureBox4.Left -= 15
        Else
            Timer7.Enabled = True
            Timer8.Enabled = False
        End If
    End Sub

    Private Sub Timer9_Tick(sender As Object, e As EventArgs) Handles Timer9.Tick
        ' The interval is chosen from the score before moving. For example, a score of 260 gives
        ' 30 ms. A shorter interval means the 5 or 10 px steps come more often, so falling speeds
        ' up.
        If score > 400 Then
            Timer9.Interval = 10
        ElseIf score > 300 Then
            Timer9.Interval = 20
        ElseIf score > 250 Then
            Timer9.Interval = 30
        ElseIf score > 200 Then
            Timer9.Interval = 50
        Else
            Timer9.Interval = 100
        End If
        PictureBox2.Top += 5
        PictureBox3.Top += 5
        PictureBox4.Top += 10
    End Sub

    Private Sub Timer10_Tick(sender As Object, e As EventArgs) Handles Timer10.Tick
        If PictureBox2.Location.Y > Button1.Location.Y + 120 Then
            ' A box that falls more than 120 px below Button1 returns to its saved x higher up.
            ' PictureBox2 and PictureBox3 go to 550 above y3, and PictureBox4 goes to 400 above
            ' y4.
            PictureBox2.Location = New Point(x2, y3 - 550)
        End If
        If PictureBox3.Location.Y > Button1.Location.Y + 120 Then
            PictureBox3.Location = New Point(x3, y3 - 550)
        End If
        If PictureBox4.Location.Y > Button1.Location.Y + 120 Then
            PictureBox4.Location = New Point(x4, y4 - 400)
        End If
    End Sub

    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick
        ' The first tick still runs at the designer interval; every later tick is 200 ms.
        Timer11.Interval = 200
        ' The label shows the score before the increment, so it trails the counter by one.
        Label3.Text = score
        score += 1
    End Sub
End Class
