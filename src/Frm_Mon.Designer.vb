<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Mon
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Mon))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GrpBox_IO = New System.Windows.Forms.GroupBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LblMonAct = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMonCnt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LblMon = New System.Windows.Forms.Label()
        Me.LblCurrMove = New System.Windows.Forms.Label()
        Me.LblCurrMom = New System.Windows.Forms.Label()
        Me.GrpCurrent = New System.Windows.Forms.GroupBox()
        Me.LblCurrState = New System.Windows.Forms.Label()
        Me.LblUPSVoltage = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.PcbMainPower = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblLM_State = New System.Windows.Forms.Label()
        Me.PcbLM_LED_Red = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PcbLM_LED_Gr = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PcbLM_Button = New System.Windows.Forms.PictureBox()
        Me.LblLM_Avg = New System.Windows.Forms.Label()
        Me.LblLM_Off = New System.Windows.Forms.Label()
        Me.LblLM_Cal = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PgbUPS = New System.Windows.Forms.ProgressBar()
        Me.LblUPSVal = New System.Windows.Forms.Label()
        Me.PcbUPS = New System.Windows.Forms.PictureBox()
        Me.GrpBox_IO.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GrpCurrent.SuspendLayout()
        CType(Me.PcbMainPower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PcbLM_LED_Red, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcbLM_LED_Gr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcbLM_Button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PcbUPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Timer1
        '
        '
        'GrpBox_IO
        '
        Me.GrpBox_IO.Controls.Add(Me.TextBox12)
        Me.GrpBox_IO.Controls.Add(Me.TextBox11)
        Me.GrpBox_IO.Controls.Add(Me.TextBox10)
        Me.GrpBox_IO.Controls.Add(Me.TextBox9)
        Me.GrpBox_IO.Controls.Add(Me.TextBox1)
        Me.GrpBox_IO.Location = New System.Drawing.Point(12, 8)
        Me.GrpBox_IO.Name = "GrpBox_IO"
        Me.GrpBox_IO.Size = New System.Drawing.Size(72, 184)
        Me.GrpBox_IO.TabIndex = 36
        Me.GrpBox_IO.TabStop = False
        Me.GrpBox_IO.Text = "IO"
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(6, 123)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(24, 20)
        Me.TextBox12.TabIndex = 11
        Me.TextBox12.Text = "4"
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(6, 97)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(24, 20)
        Me.TextBox11.TabIndex = 10
        Me.TextBox11.Text = "3"
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(6, 71)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(24, 20)
        Me.TextBox10.TabIndex = 9
        Me.TextBox10.Text = "2"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(6, 45)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(24, 20)
        Me.TextBox9.TabIndex = 8
        Me.TextBox9.Text = "1"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(34, 19)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(24, 20)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "1"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblMonAct, Me.LblMonCnt})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 332)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(302, 24)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.Stretch = False
        Me.StatusStrip1.TabIndex = 42
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'LblMonAct
        '
        Me.LblMonAct.BackColor = System.Drawing.Color.White
        Me.LblMonAct.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.LblMonAct.Name = "LblMonAct"
        Me.LblMonAct.Size = New System.Drawing.Size(17, 19)
        Me.LblMonAct.Text = "  "
        '
        'LblMonCnt
        '
        Me.LblMonCnt.Name = "LblMonCnt"
        Me.LblMonCnt.Size = New System.Drawing.Size(119, 19)
        Me.LblMonCnt.Text = "ToolStripStatusLabel1"
        '
        'LblMon
        '
        Me.LblMon.AutoSize = True
        Me.LblMon.Location = New System.Drawing.Point(12, 312)
        Me.LblMon.Name = "LblMon"
        Me.LblMon.Size = New System.Drawing.Size(39, 13)
        Me.LblMon.TabIndex = 45
        Me.LblMon.Text = "Label8"
        '
        'LblCurrMove
        '
        Me.LblCurrMove.AutoSize = True
        Me.LblCurrMove.Location = New System.Drawing.Point(7, 48)
        Me.LblCurrMove.Name = "LblCurrMove"
        Me.LblCurrMove.Size = New System.Drawing.Size(49, 13)
        Me.LblCurrMove.TabIndex = 48
        Me.LblCurrMove.Text = "Move: ---"
        '
        'LblCurrMom
        '
        Me.LblCurrMom.AutoSize = True
        Me.LblCurrMom.Location = New System.Drawing.Point(7, 33)
        Me.LblCurrMom.Name = "LblCurrMom"
        Me.LblCurrMom.Size = New System.Drawing.Size(45, 13)
        Me.LblCurrMom.TabIndex = 49
        Me.LblCurrMom.Text = "Mom: ---"
        '
        'GrpCurrent
        '
        Me.GrpCurrent.Controls.Add(Me.LblCurrState)
        Me.GrpCurrent.Controls.Add(Me.LblCurrMove)
        Me.GrpCurrent.Controls.Add(Me.LblCurrMom)
        Me.GrpCurrent.Location = New System.Drawing.Point(90, 12)
        Me.GrpCurrent.Name = "GrpCurrent"
        Me.GrpCurrent.Size = New System.Drawing.Size(203, 70)
        Me.GrpCurrent.TabIndex = 51
        Me.GrpCurrent.TabStop = False
        Me.GrpCurrent.Text = "Current"
        '
        'LblCurrState
        '
        Me.LblCurrState.AutoSize = True
        Me.LblCurrState.Location = New System.Drawing.Point(7, 16)
        Me.LblCurrState.Name = "LblCurrState"
        Me.LblCurrState.Size = New System.Drawing.Size(47, 13)
        Me.LblCurrState.TabIndex = 56
        Me.LblCurrState.Text = "State: ---"
        '
        'LblUPSVoltage
        '
        Me.LblUPSVoltage.AutoSize = True
        Me.LblUPSVoltage.Location = New System.Drawing.Point(90, 137)
        Me.LblUPSVoltage.Name = "LblUPSVoltage"
        Me.LblUPSVoltage.Size = New System.Drawing.Size(32, 13)
        Me.LblUPSVoltage.TabIndex = 52
        Me.LblUPSVoltage.Text = "UPS:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(90, 86)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 13)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Main power:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(90, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "UPS charged:"
        '
        'PcbMainPower
        '
        Me.PcbMainPower.Location = New System.Drawing.Point(170, 86)
        Me.PcbMainPower.Name = "PcbMainPower"
        Me.PcbMainPower.Size = New System.Drawing.Size(16, 16)
        Me.PcbMainPower.TabIndex = 57
        Me.PcbMainPower.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblLM_State)
        Me.GroupBox1.Controls.Add(Me.PcbLM_LED_Red)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.PcbLM_LED_Gr)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.PcbLM_Button)
        Me.GroupBox1.Controls.Add(Me.LblLM_Avg)
        Me.GroupBox1.Controls.Add(Me.LblLM_Off)
        Me.GroupBox1.Controls.Add(Me.LblLM_Cal)
        Me.GroupBox1.Location = New System.Drawing.Point(90, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(203, 148)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Foamdetector"
        '
        'LblLM_State
        '
        Me.LblLM_State.AutoSize = True
        Me.LblLM_State.Location = New System.Drawing.Point(7, 106)
        Me.LblLM_State.Name = "LblLM_State"
        Me.LblLM_State.Size = New System.Drawing.Size(38, 13)
        Me.LblLM_State.TabIndex = 64
        Me.LblLM_State.Text = "State: "
        '
        'PcbLM_LED_Red
        '
        Me.PcbLM_LED_Red.Location = New System.Drawing.Point(67, 85)
        Me.PcbLM_LED_Red.Name = "PcbLM_LED_Red"
        Me.PcbLM_LED_Red.Size = New System.Drawing.Size(10, 16)
        Me.PcbLM_LED_Red.TabIndex = 63
        Me.PcbLM_LED_Red.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "LED:"
        '
        'PcbLM_LED_Gr
        '
        Me.PcbLM_LED_Gr.Location = New System.Drawing.Point(56, 85)
        Me.PcbLM_LED_Gr.Name = "PcbLM_LED_Gr"
        Me.PcbLM_LED_Gr.Size = New System.Drawing.Size(10, 16)
        Me.PcbLM_LED_Gr.TabIndex = 61
        Me.PcbLM_LED_Gr.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 66)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 60
        Me.Label4.Text = "Button:"
        '
        'PcbLM_Button
        '
        Me.PcbLM_Button.Location = New System.Drawing.Point(56, 66)
        Me.PcbLM_Button.Name = "PcbLM_Button"
        Me.PcbLM_Button.Size = New System.Drawing.Size(16, 16)
        Me.PcbLM_Button.TabIndex = 59
        Me.PcbLM_Button.TabStop = False
        '
        'LblLM_Avg
        '
        Me.LblLM_Avg.AutoSize = True
        Me.LblLM_Avg.Location = New System.Drawing.Point(7, 16)
        Me.LblLM_Avg.Name = "LblLM_Avg"
        Me.LblLM_Avg.Size = New System.Drawing.Size(41, 13)
        Me.LblLM_Avg.TabIndex = 56
        Me.LblLM_Avg.Text = "Avg: ---"
        '
        'LblLM_Off
        '
        Me.LblLM_Off.AutoSize = True
        Me.LblLM_Off.Location = New System.Drawing.Point(7, 48)
        Me.LblLM_Off.Name = "LblLM_Off"
        Me.LblLM_Off.Size = New System.Drawing.Size(39, 13)
        Me.LblLM_Off.TabIndex = 48
        Me.LblLM_Off.Text = "Off:: ---"
        '
        'LblLM_Cal
        '
        Me.LblLM_Cal.AutoSize = True
        Me.LblLM_Cal.Location = New System.Drawing.Point(7, 32)
        Me.LblLM_Cal.Name = "LblLM_Cal"
        Me.LblLM_Cal.Size = New System.Drawing.Size(37, 13)
        Me.LblLM_Cal.TabIndex = 49
        Me.LblLM_Cal.Text = "Cal: ---"
        '
        'PgbUPS
        '
        Me.PgbUPS.Location = New System.Drawing.Point(128, 137)
        Me.PgbUPS.Name = "PgbUPS"
        Me.PgbUPS.Size = New System.Drawing.Size(138, 17)
        Me.PgbUPS.TabIndex = 62
        '
        'LblUPSVal
        '
        Me.LblUPSVal.AutoSize = True
        Me.LblUPSVal.Location = New System.Drawing.Point(272, 141)
        Me.LblUPSVal.Name = "LblUPSVal"
        Me.LblUPSVal.Size = New System.Drawing.Size(10, 13)
        Me.LblUPSVal.TabIndex = 63
        Me.LblUPSVal.Text = "-"
        '
        'PcbUPS
        '
        Me.PcbUPS.Location = New System.Drawing.Point(170, 111)
        Me.PcbUPS.Name = "PcbUPS"
        Me.PcbUPS.Size = New System.Drawing.Size(16, 16)
        Me.PcbUPS.TabIndex = 64
        Me.PcbUPS.TabStop = False
        '
        'Frm_Mon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 356)
        Me.Controls.Add(Me.PcbUPS)
        Me.Controls.Add(Me.LblUPSVal)
        Me.Controls.Add(Me.PgbUPS)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PcbMainPower)
        Me.Controls.Add(Me.LblUPSVoltage)
        Me.Controls.Add(Me.GrpCurrent)
        Me.Controls.Add(Me.LblMon)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GrpBox_IO)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Mon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TaB"
        Me.TopMost = True
        Me.GrpBox_IO.ResumeLayout(False)
        Me.GrpBox_IO.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GrpCurrent.ResumeLayout(False)
        Me.GrpCurrent.PerformLayout()
        CType(Me.PcbMainPower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PcbLM_LED_Red, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcbLM_LED_Gr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcbLM_Button, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PcbUPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents GrpBox_IO As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LblMon As System.Windows.Forms.Label
    Friend WithEvents LblCurrMove As System.Windows.Forms.Label
    Friend WithEvents LblCurrMom As System.Windows.Forms.Label
    Friend WithEvents GrpCurrent As System.Windows.Forms.GroupBox
    Friend WithEvents LblCurrState As System.Windows.Forms.Label
    Friend WithEvents LblUPSVoltage As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PcbMainPower As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblLM_Avg As System.Windows.Forms.Label
    Friend WithEvents LblLM_Off As System.Windows.Forms.Label
    Friend WithEvents LblLM_Cal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PcbLM_LED_Gr As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PcbLM_Button As System.Windows.Forms.PictureBox
    Friend WithEvents PcbLM_LED_Red As System.Windows.Forms.PictureBox
    Friend WithEvents LblLM_State As System.Windows.Forms.Label
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PgbUPS As System.Windows.Forms.ProgressBar
    Friend WithEvents LblUPSVal As System.Windows.Forms.Label
    Friend WithEvents LblMonAct As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LblMonCnt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PcbUPS As System.Windows.Forms.PictureBox
End Class
