' Drives the real Form1 as the program joins it: Play is clicked and each timer raises its own Tick,
' so the form's Handles clauses run the code. Needs a display (Xvfb).
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly form As New Form1 With {.StartPosition = FormStartPosition.Manual, .Location = New Point(120, 80)}

    ' Starting GDI+ opens and at once closes an X connection; the one Windows Forms opens right after it
    ' was now and then reset in the test host (about one run in twenty), so GDI+ starts first, apart.
    Shared Sub New()
        Using New Bitmap(1, 1)
        End Using
        Threading.Thread.Sleep(300)
    End Sub

    Public Sub New()
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Shared Sub Tick(timer As Timer)
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(timer, {EventArgs.Empty})
    End Sub

    Private Function Timers() As Timer()
        Return {form.Timer1, form.Timer2, form.Timer3, form.Timer4, form.Timer5, form.Timer6, form.Timer7, form.Timer8, form.Timer9, form.Timer10, form.Timer11}
    End Function

    <Fact>
    Public Sub Start_OpensWithItsArtAndPlay()
        Assert.All({form.PictureBox1, form.PictureBox2, form.PictureBox3, form.PictureBox4}, Sub(hand) Assert.NotNull(hand.Image))
        Assert.True(form.Button1.Visible)
        Assert.False(form.Label1.Visible)
        Assert.Equal("0", form.Label3.Text)
    End Sub

    <Fact>
    Public Sub Play_ShowsTheRedHandAndStartsEveryTimer()
        form.Button1.PerformClick()
        Assert.False(form.Button1.Visible)
        Assert.False(form.Label1.Visible)
        Assert.True(form.PictureBox1.Visible)
        Assert.All(Timers(), Sub(timer) Assert.True(timer.Enabled))
    End Sub

    <Fact>
    Public Sub RedHand_FollowsTheCursorWithItsHitBox()
        form.Button1.PerformClick()
        Cursor.Position = New Point(300, 400)
        Tick(form.Timer1)
        Dim cursorInForm = form.PointToClient(New Point(300, 400))
        Assert.Equal(cursorInForm, form.PictureBox1.Location)
        Assert.Equal(New Point(cursorInForm.X + 40, cursorInForm.Y + 40), form.Panel1.Location)
    End Sub

    <Fact>
    Public Sub Hands_SweepSidewaysAndTurnAtEachLimit()
        form.Button1.PerformClick()
        Sweep(form.PictureBox2, form.Timer3, form.Timer4, form.Button1.Left + 50, 450, -15)
        Sweep(form.PictureBox3, form.Timer5, form.Timer6, form.Button1.Left + 50, 450, -15)
        Sweep(form.PictureBox4, form.Timer7, form.Timer8, -50, -200, 15)
    End Sub

    ' The going timer moves the hand while it has not passed the turn, then hands over to the back timer,
    ' which moves it the other way until the other limit and hands over again.
    Private Shared Sub Sweep(hand As PictureBox, going As Timer, back As Timer, turn As Integer, other As Integer, stepX As Integer)
        hand.Left = turn
        Tick(going)
        Assert.Equal(turn + stepX, hand.Left)
        Assert.False(back.Enabled)
        Tick(going)
        Assert.Equal(turn + stepX, hand.Left)
        Assert.False(going.Enabled)
        Assert.True(back.Enabled)
        Tick(back)
        Assert.Equal(turn, hand.Left)
        hand.Left = other + stepX
        Tick(back)
        Assert.Equal(other, hand.Left)
        Tick(back)
        Assert.Equal(other, hand.Left)
        Assert.True(going.Enabled)
        Assert.False(back.Enabled)
    End Sub

    <Fact>
    Public Sub Hands_FallFasterAsTheScoreRisesAndGoBackToTheTop()
        form.Button1.PerformClick()
        Dim start2 = form.PictureBox2.Location, start3 = form.PictureBox3.Location, start4 = form.PictureBox4.Location
        Tick(form.Timer9)
        Assert.Equal({start2.Y + 5, start3.Y + 5, start4.Y + 10}, {form.PictureBox2.Top, form.PictureBox3.Top, form.PictureBox4.Top})
        Dim intervals = {{200, 100}, {201, 50}, {250, 50}, {251, 30}, {300, 30}, {301, 20}, {400, 20}, {401, 10}}
        Dim score = 0
        For i = 0 To intervals.GetUpperBound(0)
            Do While score < intervals(i, 0)
                Tick(form.Timer11)
                score += 1
            Loop
            Tick(form.Timer9)
            Assert.Equal(intervals(i, 1), form.Timer9.Interval)
        Next
        Dim bottom = form.Button1.Top + 120
        form.PictureBox2.Top = bottom + 1
        form.PictureBox3.Top = bottom + 1
        form.PictureBox4.Top = bottom
        Tick(form.Timer10)
        Assert.Equal(New Point(start2.X, start3.Y - 550), form.PictureBox2.Location)
        Assert.Equal(New Point(start3.X, start3.Y - 550), form.PictureBox3.Location)
        Assert.Equal(bottom, form.PictureBox4.Top)
        form.PictureBox4.Top = bottom + 1
        Tick(form.Timer10)
        Assert.Equal(New Point(start4.X, start4.Y - 400), form.PictureBox4.Location)
    End Sub

    <Fact>
    Public Sub Score_CountsUpInTheScoreLabel()
        form.Button1.PerformClick()
        Tick(form.Timer11)
        Tick(form.Timer11)
        Tick(form.Timer11)
        Assert.Equal("2", form.Label3.Text)
    End Sub

    <Fact>
    Public Sub GameOver_WhenAHandTouchesTheHitBoxOrTheRedHandLeavesRight()
        Dim starts = {form.PictureBox2.Location, form.PictureBox3.Location, form.PictureBox4.Location}
        form.Button1.PerformClick()
        ' The last ending leaves the hit box over a hand's start place: the next round must not end on its first check.
        For Each ending As Action In {Sub() form.PictureBox3.Location = form.Panel1.Location, Sub() form.PictureBox1.Left = 481, Sub() form.Panel1.Location = form.PictureBox4.Location}
            Tick(form.Timer11)
            Tick(form.Timer11)
            Tick(form.Timer5)
            ending()
            Tick(form.Timer2)
            Assert.All(Timers(), Sub(timer) Assert.False(timer.Enabled))
            Assert.Equal(starts, {form.PictureBox2.Location, form.PictureBox3.Location, form.PictureBox4.Location})
            Assert.False(form.PictureBox1.Visible)
            Assert.True(form.Label1.Visible)
            Assert.True(form.Button1.Visible)
            form.Button1.PerformClick()
            Tick(form.Timer2)
            Assert.True(form.Timer1.Enabled)
            Tick(form.Timer11)
            Assert.Equal("0", form.Label3.Text)
        Next
    End Sub
End Class
