''' <summary>
''' Runs an interval timer that alternates between a work phase and a cool phase, counting down once
''' a second and starting a new round each time a cool phase runs out. Shared fields hold the two
''' phase lengths in seconds, the seconds left in the current phase, and flags for which phase is
''' active and whether the timer runs. Work and cool load a phase length into ActivTime and repaint
''' the form in red on black or blue on white. The Tick handler counts down, blinks and beeps in the
''' last seconds, then plays the alert and swaps phases. While the timer is paused, the minute and
''' second buttons edit ActivTime and write it back into whichever phase length SetProg1 selects,
''' and SizeMe sets font sizes before Centerlabel places the controls.
''' </summary>
Public Class FrmMain

    Public IsWorking As Boolean 'Determines the State of the timer
    Public IsGO As Boolean 'Determines if theTimer is running

    ''' <summary>
    ''' Length of the work phase in seconds; Work copies it into ActivTime, and the edit buttons
    ''' overwrite it.
    ''' </summary>
    Public Prog1 As Integer 'Work

    Private Const Prog1Default As Integer = 120
    Private Const Prog1Text As String = "WORK"
    Private Const Prog2Text As String = "COOL"

    Public Prog2 As Integer 'Cool
    Private Const Prog2Default As Integer = 60

    Private Const SecondsPerMinute As Integer = 60

    ''' <summary>
    ''' Seconds left in the current phase, shown as mm:ss by GoodlookingTime.
    ''' </summary>
    Public ActivTime As Integer 'Actual Time

    Public RoundNumber As Integer 'Rounds
    Public RoundTxt As String 'Round Text

    ''' <summary>
    ''' True when the edit buttons change Prog1 and False when they change Prog2; Work sets it and
    ''' cool clears it.
    ''' </summary>
    Public SetProg1 As Boolean 'SET WORK ?

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ManageGUI runs first so the form is maximized before InitiateMe loads the defaults, and
        ' SizeMe("M") then applies the medium fonts and layout.
        Try
            'init GUI
            ManageGUI()
            InitiateMe()
            SizeMe("M")
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Private Sub Mytimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mytimer.Tick
        Try

            ' A phase of N seconds takes N+1 ticks: N ticks count down to 00:00, and the next tick
            ' at zero switches phase.
            If ActivTime > 0 Then 'DO NOT TOUCH TELL 0 we keep the seconds
                ActivTime = ActivTime - 1
                LblTime.Text = GoodlookingTime()

                ' Checked after the decrement, so the last five values 4, 3, 2, 1 and 0 each
                ' toggle the labels and beep; Work and cool make them visible again.
                If ActivTime < 5 Then ' JUST A LITTLE BLINK
                    LblProg.Visible = Not LblProg.Visible
                    LblRound.Visible = Not LblRound.Visible
                    Beep()
                End If
            Else ' HEY WORK DONE
                BeepAlerte()

                ' A finished work phase leads to cool, while a finished cool phase ends the round,
                ' so the counter goes up before the next work phase starts, e.g. Round 1 becomes
                ' Round 2.
                If IsWorking Then
                    cool()
                Else
                    RoundNumber += 1
                    LblRound.Text = RoundTxt & " " & RoundNumber
                    Work()
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub
    Private Sub RdbutonS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdbutonS.CheckedChanged
        SizeMe("S")
    End Sub

    Private Sub RdButonM_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButonM.CheckedChanged
        SizeMe("M")
    End Sub

    Private Sub RdButonl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RdButonl.CheckedChanged
        SizeMe("L")
    End Sub
    Private Sub CmdMinutesUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMinutesUp.Click
        MyAddMinute()
    End Sub
    Private Sub CmdMinutesdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdMinutesDown.Click
        MySupprMinute()
    End Sub
    Private Sub CmdSecondsUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSecondsUp.Click
        MyAddSeconds()
    End Sub
    Private Sub CmdSecondsDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSecondsDown.Click
        MySupprSeconds()
    End Sub
    
    Private Sub CmdProg2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdProg2.Click
        ManageProg2()
    End Sub

    Private Sub CmDprog1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmDprog1.Click
        ManageProg1()
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdGo.Click
        Try
            ' One button toggles between start and pause; Go and Hang flip IsGO and switch the
            ' caption between "||" and ">".
            If IsGO Then 'BREAK
                Hang()
            Else
                Go()
            End If
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Private Sub cmdRaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRaz.Click
        Try
            ' Reset stops the timer and restores the defaults, including both phase lengths and
            ' round 1.
            Reset()
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try

    End Sub

    Private Sub CmdRzRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdRzRound.Click
        ResetRound()
    End Sub

    Public Sub StopMe()
        MessageBox.Show("stop")
    End Sub

    Public Sub InitiateMe()
        'DEFAULT STATE
        Try
            TxtMaxRound.Text = ""

            LblProg.Visible = True

            ' The phase lengths must be set before Work, which copies Prog1 into ActivTime; 120
            ' and 60 seconds show as 02:00 and 01:00.
            Prog1 = Prog1Default
            Prog2 = Prog2Default

            ' 1000 ms, so each tick removes one second of ActivTime.
            Mytimer.Interval = 1000

            ResetRound()


            ' IsGO is cleared before Work so that Work resets the start button caption to ">".
            IsGO = False
            Work()
            CmDprog1.Visible = True
            CmDprog1.Enabled = True

            CmdProg2.Visible = True
            CmdProg2.Enabled = True

            cmdRaz.Visible = True
            cmdRaz.Enabled = True

            Me.BackColor = Color.Black
            ' Checking the medium option raises its CheckedChanged handler, which calls
            ' SizeMe("M"), when it was not already checked.
            RdButonM.Checked = True
            SetProg1 = True
        Catch ex As Exception
            MessageBox.Show("Error :" & ex.Message)
        End Try

    End Sub

    Public Sub ManageGUI()

        Try
            Me.WindowState = FormWindowState.Maximized

            Me.ControlBox = True
            Me.MaximizeBox = False
            Me.MinimizeBox = True
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Fixed3D

            Me.StartPosition = FormStartPosition.CenterScreen

            Centerlabel("M")
        Catch ex As Exception
            MessageBox.Show("Error :" & ex.Message)
        End Try
    End Sub

    Public Sub Centerlabel(ByVal Size As String)

        Try
            GRPButtons.Location = New Point(10, 10)

            ' In L the labels are centered on the form, LblTime vertically too; in M and S they
            ' stack at fixed heights just right of the button group, and the minute and second
            ' groups sit at the left and right edges of LblTime.
            Select Case Size
                Case "L"
                    LblProg.Location = New Point(Me.Width / 2 - LblProg.Width / 2, 0)
                    LblTime.Location = New Point(Me.Width / 2 - LblTime.Width / 2, Me.Height / 2 - LblTime.Height / 2)
                    LblRound.Location = New Point(Me.Width / 2 - LblRound.Width / 2, LblProg.Height + LblTime.Height)

                    GrpMinutes.Location = New Point(LblTime.Left + 10, LblTime.Top + 100)
                    GrpSeconds.Location = New Point(LblTime.Right - 90, LblTime.Top + 100)

                Case "M"
                    LblProg.Location = New Point(GRPButtons.Right + 10, 0)
                    LblTime.Location = New Point(GRPButtons.Right + 10, 200)
                    LblRound.Location = New Point(GRPButtons.Right + 10, 400)

                    GrpMinutes.Location = New Point(LblTime.Left, 250)
                    GrpSeconds.Location = New Point(LblTime.Right, 250)
                Case "S"
                    LblProg.Location = New Point(GRPButtons.Right + 10, 0)
                    LblTime.Location = New Point(GRPButtons.Right + 10, 125)
                    LblRound.Location = New Point(GRPButtons.Right + 10, 300)

                    GrpMinutes.Location = New Point(LblTime.Left - 15, 125)
                    GrpSeconds.Location = New Point(LblTime.Right - 10, 125)
            End Select
        Catch ex As Exception
            MessageBox.Show("Error :" & ex.Message)
        End Try
    End Sub


    Public Function GetSize() As String
        Try

            GetSize = "M"
            ' Heights below 300 give S, below 600 give M, and anything else gives L; a height of
            ' 450 gives M.
            Select Case Me.Height
                Case Is < 300
                    GetSize = "S"
                Case Is < 600
                    GetSize = "M"
                Case Else
                    GetSize = "L"
                    Exit Function
            End Select

        Catch ex As Exception
            GetSize = "M"
            MessageBox.Show("Error :" & ex.Message)
        End Try
    End Function

    Public Sub SizeMe(ByVal MySize As String)
        Dim SzFontLabel As Single
        Dim SzFontButton As Integer

        Try
            ' Any other string leaves SzFontLabel at 0, and the Font constructor rejects a size of
            ' 0 with an exception that the handler below reports.
            Select Case MySize
                Case "S"
                    SzFontLabel = 80
                    SzFontButton = 25
                Case "M"
                    SzFontLabel = 150
                    SzFontButton = 25
                Case "L"
                    SzFontLabel = 219
                    SzFontButton = 25
            End Select

            Me.LblTime.Font = New Font("Microsoft Sans Serif", SzFontLabel)
            Me.LblRound.Font = New Font("Microsoft Sans Serif", SzFontLabel)
            Me.LblProg.Font = New Font("Microsoft Sans Serif", SzFontLabel)

            ' AutoSize lets each label grow to its new font before Centerlabel reads its Width,
            ' Height and Right.
            LblTime.AutoSize = True
            LblRound.AutoSize = True
            LblProg.AutoSize = True

            CmDprog1.Font = New Font("Microsoft Sans Serif", SzFontButton)
            CmdProg2.Font = New Font("Microsoft Sans Serif", SzFontButton)

            Centerlabel(MySize)
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try


    End Sub

#Region "Specific User Button Control"

    Public Sub Work()
        Try
            ' Loading Prog1 discards any time left in the previous phase.
            ActivTime = Prog1
            ' Restores visibility that the final-seconds blink in the tick handler may have
            ' toggled off.
            LblRound.Visible = True
            LblProg.Visible = True
            LblProg.Text = Prog1Text
            LblProg.ForeColor = Color.Red
            LblTime.ForeColor = Color.Red
            LblRound.ForeColor = Color.Red
            RdbutonS.ForeColor = Color.Red
            RdButonM.ForeColor = Color.Red
            RdButonl.ForeColor = Color.Red
            Label1.ForeColor = Color.Red
            Me.BackColor = Color.Black
            ' When called from the tick handler the timer is running, so the pause caption "||" is
            ' kept.
            If Not IsGO Then CmdGo.Text = ">"
            IsWorking = True
            SetProg1 = True
            LblTime.Text = GoodlookingTime()
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try

    End Sub

    Public Sub cool()
        Try
            ' Same steps as Work but with Prog2 and blue on white; it leaves CmdGo's caption
            ' unchanged.
            ActivTime = Prog2
            LblProg.Visible = True
            LblRound.Visible = True
            LblProg.Text = Prog2Text
            LblProg.ForeColor = Color.Blue
            LblTime.ForeColor = Color.Blue
            LblRound.ForeColor = Color.Blue
            RdbutonS.ForeColor = Color.Blue
            RdButonM.ForeColor = Color.Blue
            RdButonl.ForeColor = Color.Blue
            Label1.ForeColor = Color.Blue
            Me.BackColor = Color.White
            IsWorking = False
            SetProg1 = False
            LblTime.Text = GoodlookingTime()
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub Go()
        Try
            Me.BeepAlerte()
            Mytimer.Start()
            CmdGo.Text = "||"
            IsGO = True
            ' Passing False hides and disables the phase, reset and time edit controls so settings
            ' cannot change while counting.
            HideCmdButton(False)
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub Hang()
        Try
            ' The blink may have left LblProg hidden if the timer is paused during the last
            ' seconds.
            LblProg.Visible = True
            IsGO = False
            Mytimer.Stop()
            CmdGo.Text = ">"
            ' Showing the controls again means the times can be edited only while paused.
            HideCmdButton(True)
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub HideCmdButton(ByVal Show As Boolean)
        Try
            CmDprog1.Visible = Show
            CmDprog1.Enabled = Show

            CmdProg2.Visible = Show
            CmdProg2.Enabled = Show

            cmdRaz.Visible = Show
            cmdRaz.Enabled = Show

            CmdSecondsUp.Visible = Show
            CmdSecondsDown.Visible = Show
            CmdMinutesDown.Visible = Show
            CmdMinutesUp.Visible = Show

            GrpMinutes.Visible = Show
            GrpSeconds.Visible = Show
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub Reset()
        Try
            ' Stopping the timer here is needed because InitiateMe sets IsGO to False but does not
            ' stop Mytimer.
            Mytimer.Stop()
            InitiateMe()
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub ResetRound()
        Try
            RoundNumber = 1
            RoundTxt = "Round"
            LblRound.Text = RoundTxt & " " & RoundNumber

        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub BeepAlerte()

        Try
            ' Background mode returns at once, so the tick handler keeps its one-second pace while
            ' the sound plays.
            My.Computer.Audio.Play(My.Resources.Sound2, AudioPlayMode.Background)
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Function GoodlookingTime() As String
        Dim MinutesNumber As Integer
        Dim SecondsNumber As Integer

        Try

            ' Seconds under one minute are shown as 00:ss, e.g. 7 gives "00:07".
            If ActivTime < SecondsPerMinute Then
                MinutesNumber = 0
                SecondsNumber = ActivTime
            Else

                ' 125 seconds gives 2 minutes and 5 seconds, shown as "02:05".
                MinutesNumber = ActivTime \ SecondsPerMinute
                SecondsNumber = ActivTime Mod SecondsPerMinute

            End If

            ' The 00 format pads each part to two digits; minutes are not capped, so 3659 seconds
            ' shows as "60:59".
            GoodlookingTime = String.Format("{0:00}", MinutesNumber) & ":" & String.Format("{0:00}", SecondsNumber)

        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
            GoodlookingTime = "00:00"
        End Try
    End Function

    Public Sub ManageProg1()
        Try
            ' Switching to work reloads the full Prog1 length and points the edit buttons at
            ' Prog1.
            Work()
            SetProg1 = True
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub ManageProg2()
        Try
            ' Switching to cool reloads the full Prog2 length and points the edit buttons at
            ' Prog2.
            cool()
            SetProg1 = False
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub MyAddMinute()
        Try
            ' The check runs before the addition, so the value can pass one hour: 3599 plus 60
            ' gives 3659.
            If ActivTime < 3600 Then 'limit to 1 hour 

                ActivTime += SecondsPerMinute

                ' The edited value becomes the stored phase length, so a paused phase with 45
                ' seconds left, plus one minute, sets that phase to 105 seconds.
                If SetProg1 Then
                    Prog1 = ActivTime
                Else
                    Prog2 = ActivTime
                End If

                Me.LblTime.Text = GoodlookingTime()

                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub MyAddSeconds()
        Try
            If ActivTime < 3600 Then 'limit to 1 hour

                ' From 3599 one step reaches 3600, after which further additions are refused.
                ActivTime += 1

                If SetProg1 Then
                    Prog1 = ActivTime
                Else
                    Prog2 = ActivTime
                End If

                Me.LblTime.Text = GoodlookingTime()

                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub

    Public Sub MySupprMinute()
        Try
            ' Strictly greater than 60, so the minute step never reaches 0: 61 goes to 1, while 60
            ' stays as it is.
            If ActivTime > SecondsPerMinute Then

                ActivTime -= SecondsPerMinute

                If SetProg1 Then
                    Prog1 = ActivTime
                Else
                    Prog2 = ActivTime
                End If

                Me.LblTime.Text = GoodlookingTime()

                Beep()
            End If
        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub
    Public Sub MySupprSeconds()
        Try

            ' Seconds can go down to 0; a phase stored as 0 switches on the first tick after it
            ' starts.
            If ActivTime > 0 Then

                ActivTime -= 1

                If SetProg1 Then
                    Prog1 = ActivTime
                Else
                    Prog2 = ActivTime
                End If

                Me.LblTime.Text = GoodlookingTime()

                Beep()
            End If

        Catch ex As Exception
            MessageBox.Show("Error : " & ex.Message)
        End Try
    End Sub


#End Region

End Class
