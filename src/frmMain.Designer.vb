<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.LblProg = New System.Windows.Forms.Label()
        Me.LblTime = New System.Windows.Forms.Label()
        Me.Mytimer = New System.Windows.Forms.Timer(Me.components)
        Me.LblRound = New System.Windows.Forms.Label()
        Me.GrpSeconds = New System.Windows.Forms.GroupBox()
        Me.CmdSecondsDown = New System.Windows.Forms.Button()
        Me.CmdSecondsUp = New System.Windows.Forms.Button()
        Me.GrpMinutes = New System.Windows.Forms.GroupBox()
        Me.CmdMinutesDown = New System.Windows.Forms.Button()
        Me.CmdMinutesUp = New System.Windows.Forms.Button()
        Me.GRPButtons = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtMaxRound = New System.Windows.Forms.TextBox()
        Me.RdbutonS = New System.Windows.Forms.RadioButton()
        Me.RdButonM = New System.Windows.Forms.RadioButton()
        Me.RdButonl = New System.Windows.Forms.RadioButton()
        Me.CmdRzRound = New System.Windows.Forms.Button()
        Me.CmdProg2 = New System.Windows.Forms.Button()
        Me.cmdRaz = New System.Windows.Forms.Button()
        Me.CmdGo = New System.Windows.Forms.Button()
        Me.CmDprog1 = New System.Windows.Forms.Button()
        Me.GrpSeconds.SuspendLayout()
        Me.GrpMinutes.SuspendLayout()
        Me.GRPButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblProg
        '
        Me.LblProg.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.LblProg.AutoSize = True
        Me.LblProg.Font = New System.Drawing.Font("Microsoft Sans Serif", 219.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProg.ForeColor = System.Drawing.Color.Red
        Me.LblProg.Location = New System.Drawing.Point(0, 0)
        Me.LblProg.Name = "LblProg"
        Me.LblProg.Size = New System.Drawing.Size(1051, 332)
        Me.LblProg.TabIndex = 0
        Me.LblProg.Text = "WORK"
        '
        'LblTime
        '
        Me.LblTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 219.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTime.ForeColor = System.Drawing.Color.Red
        Me.LblTime.Location = New System.Drawing.Point(125, 276)
        Me.LblTime.Name = "LblTime"
        Me.LblTime.Size = New System.Drawing.Size(875, 303)
        Me.LblTime.TabIndex = 2
        Me.LblTime.Text = "00:60"
        '
        'LblRound
        '
        Me.LblRound.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.LblRound.AutoSize = True
        Me.LblRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 219.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblRound.ForeColor = System.Drawing.Color.Red
        Me.LblRound.Location = New System.Drawing.Point(-64, 528)
        Me.LblRound.Name = "LblRound"
        Me.LblRound.Size = New System.Drawing.Size(1244, 332)
        Me.LblRound.TabIndex = 6
        Me.LblRound.Text = "Round 0"
        '
        'GrpSeconds
        '
        Me.GrpSeconds.Controls.Add(Me.CmdSecondsDown)
        Me.GrpSeconds.Controls.Add(Me.CmdSecondsUp)
        Me.GrpSeconds.Location = New System.Drawing.Point(948, 349)
        Me.GrpSeconds.Name = "GrpSeconds"
        Me.GrpSeconds.Size = New System.Drawing.Size(35, 163)
        Me.GrpSeconds.TabIndex = 11
        Me.GrpSeconds.TabStop = False
        '
        'CmdSecondsDown
        '
        Me.CmdSecondsDown.BackColor = System.Drawing.Color.White
        Me.CmdSecondsDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSecondsDown.Image = CType(resources.GetObject("CmdSecondsDown.Image"), System.Drawing.Image)
        Me.CmdSecondsDown.Location = New System.Drawing.Point(4, 87)
        Me.CmdSecondsDown.Name = "CmdSecondsDown"
        Me.CmdSecondsDown.Size = New System.Drawing.Size(26, 48)
        Me.CmdSecondsDown.TabIndex = 12
        Me.CmdSecondsDown.UseVisualStyleBackColor = False
        '
        'CmdSecondsUp
        '
        Me.CmdSecondsUp.BackColor = System.Drawing.Color.White
        Me.CmdSecondsUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSecondsUp.Image = CType(resources.GetObject("CmdSecondsUp.Image"), System.Drawing.Image)
        Me.CmdSecondsUp.Location = New System.Drawing.Point(4, 28)
        Me.CmdSecondsUp.Name = "CmdSecondsUp"
        Me.CmdSecondsUp.Size = New System.Drawing.Size(26, 48)
        Me.CmdSecondsUp.TabIndex = 11
        Me.CmdSecondsUp.UseVisualStyleBackColor = False
        '
        'GrpMinutes
        '
        Me.GrpMinutes.Controls.Add(Me.CmdMinutesDown)
        Me.GrpMinutes.Controls.Add(Me.CmdMinutesUp)
        Me.GrpMinutes.Location = New System.Drawing.Point(151, 357)
        Me.GrpMinutes.Name = "GrpMinutes"
        Me.GrpMinutes.Size = New System.Drawing.Size(40, 155)
        Me.GrpMinutes.TabIndex = 12
        Me.GrpMinutes.TabStop = False
        '
        'CmdMinutesDown
        '
        Me.CmdMinutesDown.BackColor = System.Drawing.Color.White
        Me.CmdMinutesDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMinutesDown.Image = CType(resources.GetObject("CmdMinutesDown.Image"), System.Drawing.Image)
        Me.CmdMinutesDown.Location = New System.Drawing.Point(7, 80)
        Me.CmdMinutesDown.Name = "CmdMinutesDown"
        Me.CmdMinutesDown.Size = New System.Drawing.Size(26, 48)
        Me.CmdMinutesDown.TabIndex = 10
        Me.CmdMinutesDown.UseVisualStyleBackColor = False
        '
        'CmdMinutesUp
        '
        Me.CmdMinutesUp.BackColor = System.Drawing.Color.White
        Me.CmdMinutesUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdMinutesUp.Image = CType(resources.GetObject("CmdMinutesUp.Image"), System.Drawing.Image)
        Me.CmdMinutesUp.Location = New System.Drawing.Point(7, 26)
        Me.CmdMinutesUp.Name = "CmdMinutesUp"
        Me.CmdMinutesUp.Size = New System.Drawing.Size(26, 48)
        Me.CmdMinutesUp.TabIndex = 9
        Me.CmdMinutesUp.UseVisualStyleBackColor = False
        '
        'GRPButtons
        '
        Me.GRPButtons.Controls.Add(Me.Label1)
        Me.GRPButtons.Controls.Add(Me.TxtMaxRound)
        Me.GRPButtons.Controls.Add(Me.RdbutonS)
        Me.GRPButtons.Controls.Add(Me.RdButonM)
        Me.GRPButtons.Controls.Add(Me.RdButonl)
        Me.GRPButtons.Controls.Add(Me.CmdRzRound)
        Me.GRPButtons.Controls.Add(Me.CmdProg2)
        Me.GRPButtons.Controls.Add(Me.cmdRaz)
        Me.GRPButtons.Controls.Add(Me.CmdGo)
        Me.GRPButtons.Controls.Add(Me.CmDprog1)
        Me.GRPButtons.Location = New System.Drawing.Point(12, 9)
        Me.GRPButtons.Name = "GRPButtons"
        Me.GRPButtons.Size = New System.Drawing.Size(133, 454)
        Me.GRPButtons.TabIndex = 13
        Me.GRPButtons.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(13, 427)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Max Round"
        Me.Label1.Visible = False
        '
        'TxtMaxRound
        '
        Me.TxtMaxRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMaxRound.Location = New System.Drawing.Point(81, 400)
        Me.TxtMaxRound.MaxLength = 2
        Me.TxtMaxRound.Name = "TxtMaxRound"
        Me.TxtMaxRound.Size = New System.Drawing.Size(41, 38)
        Me.TxtMaxRound.TabIndex = 14
        Me.TxtMaxRound.Text = "0"
        Me.TxtMaxRound.Visible = False
        '
        'RdbutonS
        '
        Me.RdbutonS.AutoSize = True
        Me.RdbutonS.ForeColor = System.Drawing.Color.Red
        Me.RdbutonS.Location = New System.Drawing.Point(11, 377)
        Me.RdbutonS.Name = "RdbutonS"
        Me.RdbutonS.Size = New System.Drawing.Size(32, 17)
        Me.RdbutonS.TabIndex = 13
        Me.RdbutonS.TabStop = True
        Me.RdbutonS.Text = "S"
        Me.RdbutonS.UseVisualStyleBackColor = True
        '
        'RdButonM
        '
        Me.RdButonM.AutoSize = True
        Me.RdButonM.ForeColor = System.Drawing.Color.Red
        Me.RdButonM.Location = New System.Drawing.Point(51, 377)
        Me.RdButonM.Name = "RdButonM"
        Me.RdButonM.Size = New System.Drawing.Size(34, 17)
        Me.RdButonM.TabIndex = 12
        Me.RdButonM.TabStop = True
        Me.RdButonM.Text = "M"
        Me.RdButonM.UseVisualStyleBackColor = True
        '
        'RdButonl
        '
        Me.RdButonl.AutoSize = True
        Me.RdButonl.ForeColor = System.Drawing.Color.Red
        Me.RdButonl.Location = New System.Drawing.Point(91, 377)
        Me.RdButonl.Name = "RdButonl"
        Me.RdButonl.Size = New System.Drawing.Size(31, 17)
        Me.RdButonl.TabIndex = 11
        Me.RdButonl.TabStop = True
        Me.RdButonl.Text = "L"
        Me.RdButonl.UseVisualStyleBackColor = True
        '
        'CmdRzRound
        '
        Me.CmdRzRound.BackColor = System.Drawing.Color.White
        Me.CmdRzRound.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdRzRound.ForeColor = System.Drawing.Color.Black
        Me.CmdRzRound.Location = New System.Drawing.Point(9, 287)
        Me.CmdRzRound.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdRzRound.Name = "CmdRzRound"
        Me.CmdRzRound.Size = New System.Drawing.Size(116, 59)
        Me.CmdRzRound.TabIndex = 10
        Me.CmdRzRound.Text = "RzR"
        Me.CmdRzRound.UseVisualStyleBackColor = False
        '
        'CmdProg2
        '
        Me.CmdProg2.BackColor = System.Drawing.Color.White
        Me.CmdProg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdProg2.ForeColor = System.Drawing.Color.Black
        Me.CmdProg2.Location = New System.Drawing.Point(9, 218)
        Me.CmdProg2.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdProg2.Name = "CmdProg2"
        Me.CmdProg2.Size = New System.Drawing.Size(116, 59)
        Me.CmdProg2.TabIndex = 8
        Me.CmdProg2.Text = "Cool"
        Me.CmdProg2.UseVisualStyleBackColor = False
        '
        'cmdRaz
        '
        Me.cmdRaz.BackColor = System.Drawing.Color.White
        Me.cmdRaz.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRaz.ForeColor = System.Drawing.Color.Black
        Me.cmdRaz.Location = New System.Drawing.Point(9, 83)
        Me.cmdRaz.Name = "cmdRaz"
        Me.cmdRaz.Size = New System.Drawing.Size(116, 59)
        Me.cmdRaz.TabIndex = 6
        Me.cmdRaz.Text = "Rz"
        Me.cmdRaz.UseVisualStyleBackColor = False
        '
        'CmdGo
        '
        Me.CmdGo.BackColor = System.Drawing.Color.White
        Me.CmdGo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdGo.ForeColor = System.Drawing.Color.Black
        Me.CmdGo.Location = New System.Drawing.Point(9, 15)
        Me.CmdGo.Margin = New System.Windows.Forms.Padding(0)
        Me.CmdGo.Name = "CmdGo"
        Me.CmdGo.Size = New System.Drawing.Size(116, 59)
        Me.CmdGo.TabIndex = 9
        Me.CmdGo.Text = ">"
        Me.CmdGo.UseVisualStyleBackColor = False
        '
        'CmDprog1
        '
        Me.CmDprog1.BackColor = System.Drawing.Color.White
        Me.CmDprog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmDprog1.ForeColor = System.Drawing.Color.Black
        Me.CmDprog1.Location = New System.Drawing.Point(9, 148)
        Me.CmDprog1.Margin = New System.Windows.Forms.Padding(0)
        Me.CmDprog1.Name = "CmDprog1"
        Me.CmDprog1.Size = New System.Drawing.Size(116, 59)
        Me.CmDprog1.TabIndex = 7
        Me.CmDprog1.Text = "Work"
        Me.CmDprog1.UseVisualStyleBackColor = False
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1107, 729)
        Me.Controls.Add(Me.GRPButtons)
        Me.Controls.Add(Me.GrpMinutes)
        Me.Controls.Add(Me.GrpSeconds)
        Me.Controls.Add(Me.LblTime)
        Me.Controls.Add(Me.LblRound)
        Me.Controls.Add(Me.LblProg)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Evtato WorkOut Timer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GrpSeconds.ResumeLayout(False)
        Me.GrpMinutes.ResumeLayout(False)
        Me.GRPButtons.ResumeLayout(False)
        Me.GRPButtons.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LblTime As System.Windows.Forms.Label
    Friend WithEvents Mytimer As System.Windows.Forms.Timer
    Friend WithEvents LblRound As System.Windows.Forms.Label
    Friend WithEvents GrpSeconds As System.Windows.Forms.GroupBox
    Friend WithEvents GrpMinutes As System.Windows.Forms.GroupBox
    Friend WithEvents CmdMinutesDown As System.Windows.Forms.Button
    Friend WithEvents CmdMinutesUp As System.Windows.Forms.Button
    Friend WithEvents CmdSecondsDown As System.Windows.Forms.Button
    Friend WithEvents CmdSecondsUp As System.Windows.Forms.Button
    Friend WithEvents GRPButtons As System.Windows.Forms.GroupBox
    Friend WithEvents CmdProg2 As System.Windows.Forms.Button
    Friend WithEvents cmdRaz As System.Windows.Forms.Button
    Friend WithEvents CmdGo As System.Windows.Forms.Button
    Friend WithEvents CmDprog1 As System.Windows.Forms.Button
    Friend WithEvents CmdRzRound As System.Windows.Forms.Button
    Friend WithEvents RdbutonS As System.Windows.Forms.RadioButton
    Friend WithEvents RdButonM As System.Windows.Forms.RadioButton
    Friend WithEvents RdButonl As System.Windows.Forms.RadioButton
    Friend WithEvents TxtMaxRound As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents LblProg As System.Windows.Forms.Label

End Class
