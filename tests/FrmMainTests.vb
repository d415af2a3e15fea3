' Drives FrmMain as a user would: buttons are pressed with PerformClick and the labels are read.
' All tests stay in this one class, so that xunit runs them one after another on one UI thread.
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' xunit builds a new instance of this class for each test, so every test starts from a fresh
    ''' form at its defaults and never sees another test's edits.
    ''' </summary>
    Private ReadOnly Form As New FrmMain()

    Public Sub New()
        Form.Show()
        ' Showing the form raises its Load event, and pumping the queue once lets pending messages
        ' finish before any label is read.
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
    End Sub

    Private Function Shown(ByVal Name As String) As String
        ' Looks only among the form's direct child controls by Name, so a misspelled name gives
        ' Nothing and the test fails on .Text.
        Return Form.Controls(Name).Text
    End Function

    ' Pumps the form's messages, so its timer ticks, until the condition holds or the seconds run out.
    Private Sub WaitFor(ByVal Condition As Func(Of Boolean), ByVal Seconds As Integer)
        Dim Limit As Date = Date.Now.AddSeconds(Seconds)
        ' A timeout does not fail the test by itself; the assertion after the wait reports the
        ' wrong value.
        Do Until Condition() OrElse Date.Now > Limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Private Sub Press(ByVal Button As Button, ByVal Times As Integer)
        For i As Integer = 1 To Times
            Button.PerformClick()
        Next
    End Sub

    ' Takes the shown phase down to 00:01 with its own arrows.
    Private Sub ShortenShownPhase()
        Form.CmdMinutesDown.PerformClick()
        ' Relies on CmdProg2 or CmDprog1 having picked the phase first, since the arrows edit
        ' whichever phase is shown.
        Press(Form.CmdSecondsDown, 59)
    End Sub

    <Fact>
    Public Sub StartShowsWorkTwoMinutesRoundOne()
        Assert.Equal("WORK", Shown("LblProg"))
        Assert.Equal("02:00", Shown("LblTime"))
        Assert.Equal("Round 1", Shown("LblRound"))
        Assert.Equal(Color.Black, Form.BackColor)
        Assert.Equal(">", Form.CmdGo.Text)
    End Sub

    <Fact>
    Public Sub GoCountsDownAndPauseKeepsTheTime()
        Form.CmdGo.PerformClick()
        Assert.Equal("||", Form.CmdGo.Text)
        Assert.False(Form.cmdRaz.Visible)
        Assert.False(Form.GrpMinutes.Visible)
        ' One tick should take 02:00 to exactly 01:59, so the timer moves in one-second steps.
        WaitFor(Function() Shown("LblTime") <> "02:00", 3)
        Assert.Equal("01:59", Shown("LblTime"))

        Form.CmdGo.PerformClick()
        Assert.Equal(">", Form.CmdGo.Text)
        Assert.True(Form.cmdRaz.Visible)
        Assert.True(Form.GrpMinutes.Visible)
        ' Pumps messages for two seconds with nothing to wait for; if pause had left the timer
        ' running, the time would no longer read 01:59.
        WaitFor(Function() False, 2)
        Assert.Equal("01:59", Shown("LblTime"))
    End Sub

    <Fact>
    Public Sub CountdownSwitchesWorkToCoolAndCountsTheRound()
        ' Cool is shortened first and work last, so work is the phase shown when Go starts the
        ' countdown.
        Form.CmdProg2.PerformClick()
        ShortenShownPhase()
        Form.CmDprog1.PerformClick()
        ShortenShownPhase()
        Form.CmdGo.PerformClick()

        WaitFor(Function() Shown("LblTime") = "00:00", 3)
        Assert.Equal("WORK", Shown("LblProg"))
        ' At 00:00 the label still reads WORK; the switch to COOL comes on a later tick.
        Assert.False(Form.Controls("LblProg").Visible) ' the last seconds blink

        WaitFor(Function() Shown("LblProg") = "COOL", 3)
        Assert.Equal("00:01", Shown("LblTime"))
        Assert.Equal(Color.White, Form.BackColor)
        ' The round does not advance on the switch from work to cool.
        Assert.Equal("Round 1", Shown("LblRound"))

        WaitFor(Function() Shown("LblProg") = "WORK", 4)
        ' The round only advances when cool hands back to work, and the label is visible again
        ' after blinking.
        Assert.Equal("Round 2", Shown("LblRound"))
        Assert.Equal(Color.Black, Form.BackColor)
        Assert.True(Form.Controls("LblProg").Visible)
        Assert.Equal("||", Form.CmdGo.Text)

        ' Paused in a cool phase that the timer started, the arrows edit the cool length.
        WaitFor(Function() Shown("LblProg") = "COOL", 3)
        Form.CmdGo.PerformClick()
        Form.CmdSecondsUp.PerformClick()
        ' Prog1 stays at 1 and Prog2 goes from 1 to 2, so the seconds arrow changed the cool
        ' length.
        Assert.Equal(1, Form.Prog1)
        Assert.Equal(2, Form.Prog2)
    End Sub

    <Fact>
    Public Sub RzPutsBackTheDefaults()
        Form.CmdMinutesUp.PerformClick()
        Form.CmdProg2.PerformClick()
        Form.CmdSecondsUp.PerformClick()
        ' Set directly, because reaching round 3 through the timer would take several seconds of
        ' phases.
        Form.RoundNumber = 3

        Form.cmdRaz.PerformClick()
        Assert.Equal("02:00", Shown("LblTime"))
        Assert.Equal("Round 1", Shown("LblRound"))
        Assert.Equal(120, Form.Prog1)
        ' The defaults are 120 seconds of work and 60 of cool.
        Assert.Equal(60, Form.Prog2)
    End Sub

    <Fact>
    Public Sub RzRPutsBackRoundOne()
        Form.RoundNumber = 4
        Form.CmdRzRound.PerformClick()
        Assert.Equal(1, Form.RoundNumber)
        Assert.Equal("Round 1", Shown("LblRound"))
    End Sub

    <Fact>
    Public Sub WorkAndCoolPickThePhaseThatTheArrowsEdit()
        Form.CmdProg2.PerformClick()
        Assert.Equal("COOL", Shown("LblProg"))
        Assert.Equal(Color.White, Form.BackColor)
        Form.CmdSecondsUp.PerformClick()
        Assert.Equal("01:01", Shown("LblTime"))

        Form.CmDprog1.PerformClick()
        Assert.Equal("WORK", Shown("LblProg"))
        Assert.Equal("02:00", Shown("LblTime"))
        Form.CmdSecondsUp.PerformClick()
        ' Work went from 120 to 121, while cool kept its earlier 61, so each phase keeps its own
        ' length.
        Assert.Equal(121, Form.Prog1)
        Assert.Equal(61, Form.Prog2)
    End Sub

    <Fact>
    Public Sub ArrowsChangeTheTimeWithinTheirLimits()
        Form.CmdMinutesUp.PerformClick()
        Assert.Equal("03:00", Shown("LblTime"))
        ' From 03:00, sixty presses would go past 60:00, so minutes stop at 60.
        Press(Form.CmdMinutesUp, 60)
        Assert.Equal("60:00", Shown("LblTime"))

        Form.cmdRaz.PerformClick()
        Form.CmdMinutesDown.PerformClick()
        Form.CmdMinutesDown.PerformClick()
        Assert.Equal("01:00", Shown("LblTime"))
        Form.CmdSecondsDown.PerformClick()
        Assert.Equal("00:59", Shown("LblTime"))
        ' From 00:59, sixty presses would go below zero, so the time stops at 00:00.
        Press(Form.CmdSecondsDown, 60)
        Assert.Equal("00:00", Shown("LblTime"))
        Assert.Equal(0, Form.Prog1)
    End Sub

    <Fact>
    Public Sub SizeButtonsSetTheLabelFont()
        Form.RdbutonS.PerformClick()
        Assert.Equal(80, Form.LblTime.Font.Size)
        Form.RdButonl.PerformClick()
        Assert.Equal(219, Form.LblTime.Font.Size)
        Form.RdButonM.PerformClick()
        Assert.Equal(150, Form.LblTime.Font.Size)
    End Sub

    <Fact>
    Public Sub AlertSoundIsAWaveStream()
        Dim Header(3) As Byte
        ' The first four bytes of a WAV stream are the RIFF tag.
        Global.WorkOut_Timer.My.Resources.Sound2.Read(Header, 0, 4)
        Assert.Equal("RIFF", Text.Encoding.ASCII.GetString(Header))
    End Sub
End Class
