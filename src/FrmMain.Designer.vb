<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.SerialPortLON = New System.IO.Ports.SerialPort(Me.components)
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel_Serial = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_MsgSend = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_MsgRec = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_MsgError = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Ack = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Nack = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_MsgTap = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_MsgAlarm = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Offline = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_TapReadTmr = New System.Windows.Forms.ToolStripStatusLabel
        Me.PB_Main = New System.Windows.Forms.ToolStripProgressBar
        Me.TsLVipVal = New System.Windows.Forms.ToolStripStatusLabel
        Me.Tmr_Logging = New System.Windows.Forms.Timer(Me.components)
        Me.TmrSerialTimeOut = New System.Windows.Forms.Timer(Me.components)
        Me.LstTap = New System.Windows.Forms.ListView
        Me.ContextMenuStripTap = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Tsi_ClearTap = New System.Windows.Forms.ToolStripMenuItem
        Me.Tsi_TapToExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.TmrReadTapAct = New System.Windows.Forms.Timer(Me.components)
        Me.RichTextBox_Log = New System.Windows.Forms.RichTextBox
        Me.ContextMenuStripLog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BtnRefreshCOM = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.BtnStart = New System.Windows.Forms.Button
        Me.CboSerialPorts = New System.Windows.Forms.ComboBox
        Me.Btn_GetConfig = New System.Windows.Forms.Button
        Me.BtnGotoServicePos = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.BtnServMin = New System.Windows.Forms.Button
        Me.BtnServMax = New System.Windows.Forms.Button
        Me.TrbServoPos = New System.Windows.Forms.TrackBar
        Me.BtnSetPos = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.LblServoPos = New System.Windows.Forms.Label
        Me.BtnSaveClosePos = New System.Windows.Forms.Button
        Me.BtnSaveOpenPos = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.BtnSaveServPos = New System.Windows.Forms.Button
        Me.BtnCheckAlive = New System.Windows.Forms.Button
        Me.ChkNoTapResp = New System.Windows.Forms.CheckBox
        Me.BtnStop = New System.Windows.Forms.Button
        Me.BtnResetError = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DoTap4 = New System.Windows.Forms.Button
        Me.Cmb4 = New System.Windows.Forms.ComboBox
        Me.TxtCal4 = New System.Windows.Forms.TextBox
        Me.ChkFlowD4 = New System.Windows.Forms.CheckBox
        Me.LblInp4 = New System.Windows.Forms.Label
        Me.CboFoam = New System.Windows.Forms.ComboBox
        Me.DoTap3 = New System.Windows.Forms.Button
        Me.DoTap2 = New System.Windows.Forms.Button
        Me.DoTap1 = New System.Windows.Forms.Button
        Me.TxtMaxMoveCurr = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TxtMaxHoldCurr = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Cmb3 = New System.Windows.Forms.ComboBox
        Me.Cmb2 = New System.Windows.Forms.ComboBox
        Me.Cmb1 = New System.Windows.Forms.ComboBox
        Me.TxtCal3 = New System.Windows.Forms.TextBox
        Me.TxtCal2 = New System.Windows.Forms.TextBox
        Me.TxtCal1 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ChkFlowD3 = New System.Windows.Forms.CheckBox
        Me.ChkFlowD2 = New System.Windows.Forms.CheckBox
        Me.ChkFlowD1 = New System.Windows.Forms.CheckBox
        Me.BtnConfig = New System.Windows.Forms.Button
        Me.BtnMon_BAT = New System.Windows.Forms.Button
        Me.ChkLogDebug = New System.Windows.Forms.CheckBox
        Me.BtnVipVal = New System.Windows.Forms.Button
        Me.ChkBlockVIPTap = New System.Windows.Forms.CheckBox
        Me.ChkNoCRCCheck = New System.Windows.Forms.CheckBox
        Me.ChkShowRaw = New System.Windows.Forms.CheckBox
        Me.BtnClearTap = New System.Windows.Forms.Button
        Me.BtnClearLog = New System.Windows.Forms.Button
        Me.StatusStrip.SuspendLayout()
        Me.ContextMenuStripTap.SuspendLayout()
        Me.ContextMenuStripLog.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.TrbServoPos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'SerialPortLON
        '
        Me.SerialPortLON.BaudRate = 19200
        Me.SerialPortLON.ReadBufferSize = 2
        '
        'StatusStrip
        '
        Me.StatusStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel_Serial, Me.ToolStripStatusLabel_MsgSend, Me.ToolStripStatusLabel_MsgRec, Me.ToolStripStatusLabel_MsgError, Me.ToolStripStatusLabel_Ack, Me.ToolStripStatusLabel_Nack, Me.ToolStripStatusLabel_MsgTap, Me.ToolStripStatusLabel_MsgAlarm, Me.ToolStripStatusLabel_Offline, Me.ToolStripStatusLabel_TapReadTmr, Me.PB_Main, Me.TsLVipVal})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 682)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(858, 24)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 1
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel_Serial
        '
        Me.ToolStripStatusLabel_Serial.Name = "ToolStripStatusLabel_Serial"
        Me.ToolStripStatusLabel_Serial.Size = New System.Drawing.Size(35, 19)
        Me.ToolStripStatusLabel_Serial.Text = "Serial"
        '
        'ToolStripStatusLabel_MsgSend
        '
        Me.ToolStripStatusLabel_MsgSend.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_MsgSend.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_MsgSend.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel_MsgSend.Name = "ToolStripStatusLabel_MsgSend"
        Me.ToolStripStatusLabel_MsgSend.Size = New System.Drawing.Size(49, 19)
        Me.ToolStripStatusLabel_MsgSend.Text = "Send: 0"
        '
        'ToolStripStatusLabel_MsgRec
        '
        Me.ToolStripStatusLabel_MsgRec.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_MsgRec.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_MsgRec.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel_MsgRec.Name = "ToolStripStatusLabel_MsgRec"
        Me.ToolStripStatusLabel_MsgRec.Size = New System.Drawing.Size(70, 19)
        Me.ToolStripStatusLabel_MsgRec.Text = "Received: 0"
        '
        'ToolStripStatusLabel_MsgError
        '
        Me.ToolStripStatusLabel_MsgError.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_MsgError.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_MsgError.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel_MsgError.Name = "ToolStripStatusLabel_MsgError"
        Me.ToolStripStatusLabel_MsgError.Size = New System.Drawing.Size(48, 19)
        Me.ToolStripStatusLabel_MsgError.Text = "Error: 0"
        '
        'ToolStripStatusLabel_Ack
        '
        Me.ToolStripStatusLabel_Ack.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Ack.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_Ack.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel_Ack.Name = "ToolStripStatusLabel_Ack"
        Me.ToolStripStatusLabel_Ack.Size = New System.Drawing.Size(46, 19)
        Me.ToolStripStatusLabel_Ack.Text = "ACK: 0"
        '
        'ToolStripStatusLabel_Nack
        '
        Me.ToolStripStatusLabel_Nack.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Nack.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_Nack.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel_Nack.Name = "ToolStripStatusLabel_Nack"
        Me.ToolStripStatusLabel_Nack.Size = New System.Drawing.Size(55, 19)
        Me.ToolStripStatusLabel_Nack.Text = "NACK: 0"
        '
        'ToolStripStatusLabel_MsgTap
        '
        Me.ToolStripStatusLabel_MsgTap.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_MsgTap.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_MsgTap.ForeColor = System.Drawing.Color.Fuchsia
        Me.ToolStripStatusLabel_MsgTap.Name = "ToolStripStatusLabel_MsgTap"
        Me.ToolStripStatusLabel_MsgTap.Size = New System.Drawing.Size(41, 19)
        Me.ToolStripStatusLabel_MsgTap.Text = "Tap: 0"
        '
        'ToolStripStatusLabel_MsgAlarm
        '
        Me.ToolStripStatusLabel_MsgAlarm.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_MsgAlarm.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.ToolStripStatusLabel_MsgAlarm.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.ToolStripStatusLabel_MsgAlarm.Name = "ToolStripStatusLabel_MsgAlarm"
        Me.ToolStripStatusLabel_MsgAlarm.Size = New System.Drawing.Size(55, 19)
        Me.ToolStripStatusLabel_MsgAlarm.Text = "Alarm: 0"
        '
        'ToolStripStatusLabel_Offline
        '
        Me.ToolStripStatusLabel_Offline.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel_Offline.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.ToolStripStatusLabel_Offline.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.ToolStripStatusLabel_Offline.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel_Offline.ForeColor = System.Drawing.Color.Lime
        Me.ToolStripStatusLabel_Offline.Name = "ToolStripStatusLabel_Offline"
        Me.ToolStripStatusLabel_Offline.Size = New System.Drawing.Size(50, 19)
        Me.ToolStripStatusLabel_Offline.Text = "ONLINE"
        '
        'ToolStripStatusLabel_TapReadTmr
        '
        Me.ToolStripStatusLabel_TapReadTmr.Name = "ToolStripStatusLabel_TapReadTmr"
        Me.ToolStripStatusLabel_TapReadTmr.Size = New System.Drawing.Size(71, 19)
        Me.ToolStripStatusLabel_TapReadTmr.Text = "TapReadTmr"
        '
        'PB_Main
        '
        Me.PB_Main.Maximum = 10000
        Me.PB_Main.Name = "PB_Main"
        Me.PB_Main.Size = New System.Drawing.Size(100, 18)
        '
        'TsLVipVal
        '
        Me.TsLVipVal.BackColor = System.Drawing.Color.Gold
        Me.TsLVipVal.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TsLVipVal.Name = "TsLVipVal"
        Me.TsLVipVal.Size = New System.Drawing.Size(39, 19)
        Me.TsLVipVal.Text = "VipVal"
        '
        'Tmr_Logging
        '
        Me.Tmr_Logging.Enabled = True
        Me.Tmr_Logging.Interval = 10
        '
        'TmrSerialTimeOut
        '
        Me.TmrSerialTimeOut.Enabled = True
        Me.TmrSerialTimeOut.Interval = 1
        '
        'LstTap
        '
        Me.LstTap.BackColor = System.Drawing.Color.LightBlue
        Me.LstTap.ContextMenuStrip = Me.ContextMenuStripTap
        Me.LstTap.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstTap.FullRowSelect = True
        Me.LstTap.GridLines = True
        Me.LstTap.HideSelection = False
        Me.LstTap.Location = New System.Drawing.Point(0, 0)
        Me.LstTap.Name = "LstTap"
        Me.LstTap.Size = New System.Drawing.Size(439, 353)
        Me.LstTap.TabIndex = 1
        Me.LstTap.UseCompatibleStateImageBehavior = False
        Me.LstTap.View = System.Windows.Forms.View.Details
        '
        'ContextMenuStripTap
        '
        Me.ContextMenuStripTap.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStripTap.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Tsi_ClearTap, Me.Tsi_TapToExcel})
        Me.ContextMenuStripTap.Name = "ContextMenuStripTap"
        Me.ContextMenuStripTap.Size = New System.Drawing.Size(137, 48)
        '
        'Tsi_ClearTap
        '
        Me.Tsi_ClearTap.Name = "Tsi_ClearTap"
        Me.Tsi_ClearTap.Size = New System.Drawing.Size(136, 22)
        Me.Tsi_ClearTap.Text = "Clear"
        '
        'Tsi_TapToExcel
        '
        Me.Tsi_TapToExcel.Name = "Tsi_TapToExcel"
        Me.Tsi_TapToExcel.Size = New System.Drawing.Size(136, 22)
        Me.Tsi_TapToExcel.Text = "Tap to Excel"
        '
        'TmrReadTapAct
        '
        Me.TmrReadTapAct.Interval = 1000
        '
        'RichTextBox_Log
        '
        Me.RichTextBox_Log.BackColor = System.Drawing.SystemColors.Window
        Me.RichTextBox_Log.ContextMenuStrip = Me.ContextMenuStripLog
        Me.RichTextBox_Log.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox_Log.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox_Log.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox_Log.Name = "RichTextBox_Log"
        Me.RichTextBox_Log.Size = New System.Drawing.Size(439, 322)
        Me.RichTextBox_Log.TabIndex = 12
        Me.RichTextBox_Log.Text = ""
        Me.RichTextBox_Log.WordWrap = False
        '
        'ContextMenuStripLog
        '
        Me.ContextMenuStripLog.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStripLog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearToolStripMenuItem})
        Me.ContextMenuStripLog.Name = "ContextMenuStripLog"
        Me.ContextMenuStripLog.Size = New System.Drawing.Size(102, 26)
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(101, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Location = New System.Drawing.Point(2, 2)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.RichTextBox_Log)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.LstTap)
        Me.SplitContainer1.Size = New System.Drawing.Size(439, 677)
        Me.SplitContainer1.SplitterDistance = 322
        Me.SplitContainer1.SplitterWidth = 2
        Me.SplitContainer1.TabIndex = 13
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.BtnRefreshCOM)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.BtnStart)
        Me.GroupBox1.Controls.Add(Me.CboSerialPorts)
        Me.GroupBox1.Controls.Add(Me.Btn_GetConfig)
        Me.GroupBox1.Controls.Add(Me.BtnGotoServicePos)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.BtnCheckAlive)
        Me.GroupBox1.Controls.Add(Me.ChkNoTapResp)
        Me.GroupBox1.Controls.Add(Me.BtnStop)
        Me.GroupBox1.Controls.Add(Me.BtnResetError)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.BtnMon_BAT)
        Me.GroupBox1.Controls.Add(Me.ChkLogDebug)
        Me.GroupBox1.Controls.Add(Me.BtnVipVal)
        Me.GroupBox1.Controls.Add(Me.ChkBlockVIPTap)
        Me.GroupBox1.Controls.Add(Me.ChkNoCRCCheck)
        Me.GroupBox1.Controls.Add(Me.ChkShowRaw)
        Me.GroupBox1.Controls.Add(Me.BtnClearTap)
        Me.GroupBox1.Controls.Add(Me.BtnClearLog)
        Me.GroupBox1.Location = New System.Drawing.Point(448, 3)
        Me.GroupBox1.MaximumSize = New System.Drawing.Size(410, 676)
        Me.GroupBox1.MinimumSize = New System.Drawing.Size(410, 676)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(410, 676)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'BtnRefreshCOM
        '
        Me.BtnRefreshCOM.AutoSize = True
        Me.BtnRefreshCOM.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnRefreshCOM.Image = Global.TaB.My.Resources.Resources.Refresh_16_16
        Me.BtnRefreshCOM.Location = New System.Drawing.Point(131, 15)
        Me.BtnRefreshCOM.Name = "BtnRefreshCOM"
        Me.BtnRefreshCOM.Size = New System.Drawing.Size(22, 22)
        Me.BtnRefreshCOM.TabIndex = 148
        Me.BtnRefreshCOM.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(100, 114)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(115, 13)
        Me.Label17.TabIndex = 147
        Me.Label17.Text = "Max Hold current (mA):"
        '
        'BtnStart
        '
        Me.BtnStart.AutoSize = True
        Me.BtnStart.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BtnStart.Image = CType(resources.GetObject("BtnStart.Image"), System.Drawing.Image)
        Me.BtnStart.Location = New System.Drawing.Point(103, 15)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(22, 22)
        Me.BtnStart.TabIndex = 142
        Me.BtnStart.UseVisualStyleBackColor = True
        '
        'CboSerialPorts
        '
        Me.CboSerialPorts.FormattingEnabled = True
        Me.CboSerialPorts.Location = New System.Drawing.Point(6, 15)
        Me.CboSerialPorts.Name = "CboSerialPorts"
        Me.CboSerialPorts.Size = New System.Drawing.Size(88, 21)
        Me.CboSerialPorts.TabIndex = 141
        '
        'Btn_GetConfig
        '
        Me.Btn_GetConfig.BackColor = System.Drawing.SystemColors.Control
        Me.Btn_GetConfig.Image = Global.TaB.My.Resources.Resources.Actions_svn_update_icon_24_24
        Me.Btn_GetConfig.Location = New System.Drawing.Point(324, 425)
        Me.Btn_GetConfig.Name = "Btn_GetConfig"
        Me.Btn_GetConfig.Size = New System.Drawing.Size(34, 34)
        Me.Btn_GetConfig.TabIndex = 140
        Me.Btn_GetConfig.Tag = "Get config"
        Me.Btn_GetConfig.UseVisualStyleBackColor = False
        '
        'BtnGotoServicePos
        '
        Me.BtnGotoServicePos.BackColor = System.Drawing.SystemColors.Control
        Me.BtnGotoServicePos.Image = Global.TaB.My.Resources.Resources.preferences_system
        Me.BtnGotoServicePos.Location = New System.Drawing.Point(194, 425)
        Me.BtnGotoServicePos.Name = "BtnGotoServicePos"
        Me.BtnGotoServicePos.Size = New System.Drawing.Size(34, 34)
        Me.BtnGotoServicePos.TabIndex = 139
        Me.BtnGotoServicePos.Tag = "Set servo to Service position"
        Me.BtnGotoServicePos.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.BtnServMin)
        Me.GroupBox3.Controls.Add(Me.BtnServMax)
        Me.GroupBox3.Controls.Add(Me.TrbServoPos)
        Me.GroupBox3.Controls.Add(Me.BtnSetPos)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.LblServoPos)
        Me.GroupBox3.Controls.Add(Me.BtnSaveClosePos)
        Me.GroupBox3.Controls.Add(Me.BtnSaveOpenPos)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.BtnSaveServPos)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 465)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(398, 205)
        Me.GroupBox3.TabIndex = 138
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Servo Position"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label16.Location = New System.Drawing.Point(316, 185)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(25, 13)
        Me.Label16.TabIndex = 140
        Me.Label16.Text = "130"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label15.Location = New System.Drawing.Point(198, 185)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(25, 13)
        Me.Label15.TabIndex = 139
        Me.Label15.Text = "100"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label14.Location = New System.Drawing.Point(80, 185)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(19, 13)
        Me.Label14.TabIndex = 138
        Me.Label14.Text = "50"
        '
        'BtnServMin
        '
        Me.BtnServMin.BackColor = System.Drawing.SystemColors.Control
        Me.BtnServMin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnServMin.Image = Global.TaB.My.Resources.Resources.Minus_Red_Button_icon
        Me.BtnServMin.Location = New System.Drawing.Point(13, 19)
        Me.BtnServMin.Name = "BtnServMin"
        Me.BtnServMin.Size = New System.Drawing.Size(30, 30)
        Me.BtnServMin.TabIndex = 136
        Me.BtnServMin.Tag = ""
        Me.BtnServMin.UseVisualStyleBackColor = False
        '
        'BtnServMax
        '
        Me.BtnServMax.BackColor = System.Drawing.SystemColors.Control
        Me.BtnServMax.BackgroundImage = Global.TaB.My.Resources.Resources.Add_Green_Button_icon
        Me.BtnServMax.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnServMax.Location = New System.Drawing.Point(352, 23)
        Me.BtnServMax.Name = "BtnServMax"
        Me.BtnServMax.Size = New System.Drawing.Size(30, 30)
        Me.BtnServMax.TabIndex = 137
        Me.BtnServMax.Tag = ""
        Me.BtnServMax.UseVisualStyleBackColor = False
        '
        'TrbServoPos
        '
        Me.TrbServoPos.Location = New System.Drawing.Point(4, 59)
        Me.TrbServoPos.Maximum = 200
        Me.TrbServoPos.Name = "TrbServoPos"
        Me.TrbServoPos.Size = New System.Drawing.Size(388, 45)
        Me.TrbServoPos.TabIndex = 127
        '
        'BtnSetPos
        '
        Me.BtnSetPos.Location = New System.Drawing.Point(14, 103)
        Me.BtnSetPos.Name = "BtnSetPos"
        Me.BtnSetPos.Size = New System.Drawing.Size(378, 23)
        Me.BtnSetPos.TabIndex = 128
        Me.BtnSetPos.Text = "Set servo position"
        Me.BtnSetPos.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(312, 169)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 135
        Me.Label12.Text = "Close"
        '
        'LblServoPos
        '
        Me.LblServoPos.AutoSize = True
        Me.LblServoPos.Location = New System.Drawing.Point(166, 43)
        Me.LblServoPos.Name = "LblServoPos"
        Me.LblServoPos.Size = New System.Drawing.Size(13, 13)
        Me.LblServoPos.TabIndex = 129
        Me.LblServoPos.Text = "0"
        '
        'BtnSaveClosePos
        '
        Me.BtnSaveClosePos.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSaveClosePos.Image = Global.TaB.My.Resources.Resources.Actions_document_save_icon_24_24
        Me.BtnSaveClosePos.Location = New System.Drawing.Point(311, 132)
        Me.BtnSaveClosePos.Name = "BtnSaveClosePos"
        Me.BtnSaveClosePos.Size = New System.Drawing.Size(34, 34)
        Me.BtnSaveClosePos.TabIndex = 134
        Me.BtnSaveClosePos.Tag = "Save close pos"
        Me.BtnSaveClosePos.UseVisualStyleBackColor = False
        '
        'BtnSaveOpenPos
        '
        Me.BtnSaveOpenPos.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSaveOpenPos.Image = Global.TaB.My.Resources.Resources.Actions_document_save_icon_24_24
        Me.BtnSaveOpenPos.Location = New System.Drawing.Point(73, 132)
        Me.BtnSaveOpenPos.Name = "BtnSaveOpenPos"
        Me.BtnSaveOpenPos.Size = New System.Drawing.Size(34, 34)
        Me.BtnSaveOpenPos.TabIndex = 130
        Me.BtnSaveOpenPos.Tag = "Save open pos"
        Me.BtnSaveOpenPos.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(189, 169)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 133
        Me.Label2.Text = "Service"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 169)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "Open"
        '
        'BtnSaveServPos
        '
        Me.BtnSaveServPos.BackColor = System.Drawing.SystemColors.Control
        Me.BtnSaveServPos.Image = Global.TaB.My.Resources.Resources.Actions_document_save_icon_24_24
        Me.BtnSaveServPos.Location = New System.Drawing.Point(192, 132)
        Me.BtnSaveServPos.Name = "BtnSaveServPos"
        Me.BtnSaveServPos.Size = New System.Drawing.Size(34, 34)
        Me.BtnSaveServPos.TabIndex = 132
        Me.BtnSaveServPos.Tag = "Save serv Pos"
        Me.BtnSaveServPos.UseVisualStyleBackColor = False
        '
        'BtnCheckAlive
        '
        Me.BtnCheckAlive.BackColor = System.Drawing.SystemColors.Control
        Me.BtnCheckAlive.Image = Global.TaB.My.Resources.Resources.connect_established
        Me.BtnCheckAlive.Location = New System.Drawing.Point(47, 425)
        Me.BtnCheckAlive.Name = "BtnCheckAlive"
        Me.BtnCheckAlive.Size = New System.Drawing.Size(34, 34)
        Me.BtnCheckAlive.TabIndex = 126
        Me.BtnCheckAlive.Tag = "Check Alive"
        Me.BtnCheckAlive.UseVisualStyleBackColor = False
        '
        'ChkNoTapResp
        '
        Me.ChkNoTapResp.AutoSize = True
        Me.ChkNoTapResp.Location = New System.Drawing.Point(276, 68)
        Me.ChkNoTapResp.Name = "ChkNoTapResp"
        Me.ChkNoTapResp.Size = New System.Drawing.Size(108, 17)
        Me.ChkNoTapResp.TabIndex = 125
        Me.ChkNoTapResp.Text = "No Tap response"
        Me.ChkNoTapResp.UseVisualStyleBackColor = True
        '
        'BtnStop
        '
        Me.BtnStop.BackColor = System.Drawing.SystemColors.Control
        Me.BtnStop.BackgroundImage = CType(resources.GetObject("BtnStop.BackgroundImage"), System.Drawing.Image)
        Me.BtnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.BtnStop.Location = New System.Drawing.Point(276, 195)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(40, 40)
        Me.BtnStop.TabIndex = 124
        Me.BtnStop.Tag = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = False
        '
        'BtnResetError
        '
        Me.BtnResetError.Location = New System.Drawing.Point(276, 159)
        Me.BtnResetError.Name = "BtnResetError"
        Me.BtnResetError.Size = New System.Drawing.Size(75, 23)
        Me.BtnResetError.TabIndex = 123
        Me.BtnResetError.Text = "Reset Error"
        Me.BtnResetError.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DoTap4)
        Me.GroupBox2.Controls.Add(Me.Cmb4)
        Me.GroupBox2.Controls.Add(Me.TxtCal4)
        Me.GroupBox2.Controls.Add(Me.ChkFlowD4)
        Me.GroupBox2.Controls.Add(Me.LblInp4)
        Me.GroupBox2.Controls.Add(Me.CboFoam)
        Me.GroupBox2.Controls.Add(Me.DoTap3)
        Me.GroupBox2.Controls.Add(Me.DoTap2)
        Me.GroupBox2.Controls.Add(Me.DoTap1)
        Me.GroupBox2.Controls.Add(Me.TxtMaxMoveCurr)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.TxtMaxHoldCurr)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Cmb3)
        Me.GroupBox2.Controls.Add(Me.Cmb2)
        Me.GroupBox2.Controls.Add(Me.Cmb1)
        Me.GroupBox2.Controls.Add(Me.TxtCal3)
        Me.GroupBox2.Controls.Add(Me.TxtCal2)
        Me.GroupBox2.Controls.Add(Me.TxtCal1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.ChkFlowD3)
        Me.GroupBox2.Controls.Add(Me.ChkFlowD2)
        Me.GroupBox2.Controls.Add(Me.ChkFlowD1)
        Me.GroupBox2.Controls.Add(Me.BtnConfig)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 132)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(264, 227)
        Me.GroupBox2.TabIndex = 122
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Node Setup"
        '
        'DoTap4
        '
        Me.DoTap4.Location = New System.Drawing.Point(231, 120)
        Me.DoTap4.Name = "DoTap4"
        Me.DoTap4.Size = New System.Drawing.Size(20, 22)
        Me.DoTap4.TabIndex = 157
        Me.DoTap4.Text = "T"
        Me.DoTap4.UseVisualStyleBackColor = True
        '
        'Cmb4
        '
        Me.Cmb4.FormattingEnabled = True
        Me.Cmb4.Location = New System.Drawing.Point(93, 122)
        Me.Cmb4.Name = "Cmb4"
        Me.Cmb4.Size = New System.Drawing.Size(108, 21)
        Me.Cmb4.TabIndex = 156
        '
        'TxtCal4
        '
        Me.TxtCal4.Location = New System.Drawing.Point(29, 123)
        Me.TxtCal4.Name = "TxtCal4"
        Me.TxtCal4.Size = New System.Drawing.Size(58, 20)
        Me.TxtCal4.TabIndex = 155
        '
        'ChkFlowD4
        '
        Me.ChkFlowD4.AutoSize = True
        Me.ChkFlowD4.Location = New System.Drawing.Point(207, 125)
        Me.ChkFlowD4.Name = "ChkFlowD4"
        Me.ChkFlowD4.Size = New System.Drawing.Size(15, 14)
        Me.ChkFlowD4.TabIndex = 154
        Me.ChkFlowD4.UseVisualStyleBackColor = True
        '
        'LblInp4
        '
        Me.LblInp4.AutoSize = True
        Me.LblInp4.Location = New System.Drawing.Point(29, 125)
        Me.LblInp4.Name = "LblInp4"
        Me.LblInp4.Size = New System.Drawing.Size(108, 13)
        Me.LblInp4.TabIndex = 153
        Me.LblInp4.Text = "FIXED AS FOBSTOP"
        '
        'CboFoam
        '
        Me.CboFoam.FormattingEnabled = True
        Me.CboFoam.Items.AddRange(New Object() {"No Foamdetection", "Foam in Inp 4", "Foam in Inp 4 (inverted)", "Internal foamdetector"})
        Me.CboFoam.Location = New System.Drawing.Point(10, 19)
        Me.CboFoam.Name = "CboFoam"
        Me.CboFoam.Size = New System.Drawing.Size(164, 21)
        Me.CboFoam.TabIndex = 143
        '
        'DoTap3
        '
        Me.DoTap3.Location = New System.Drawing.Point(231, 100)
        Me.DoTap3.Name = "DoTap3"
        Me.DoTap3.Size = New System.Drawing.Size(20, 22)
        Me.DoTap3.TabIndex = 152
        Me.DoTap3.Text = "T"
        Me.DoTap3.UseVisualStyleBackColor = True
        '
        'DoTap2
        '
        Me.DoTap2.Location = New System.Drawing.Point(231, 80)
        Me.DoTap2.Name = "DoTap2"
        Me.DoTap2.Size = New System.Drawing.Size(20, 22)
        Me.DoTap2.TabIndex = 151
        Me.DoTap2.Text = "T"
        Me.DoTap2.UseVisualStyleBackColor = True
        '
        'DoTap1
        '
        Me.DoTap1.Location = New System.Drawing.Point(231, 60)
        Me.DoTap1.Name = "DoTap1"
        Me.DoTap1.Size = New System.Drawing.Size(20, 22)
        Me.DoTap1.TabIndex = 150
        Me.DoTap1.Text = "T"
        Me.DoTap1.UseVisualStyleBackColor = True
        '
        'TxtMaxMoveCurr
        '
        Me.TxtMaxMoveCurr.Location = New System.Drawing.Point(133, 186)
        Me.TxtMaxMoveCurr.Name = "TxtMaxMoveCurr"
        Me.TxtMaxMoveCurr.Size = New System.Drawing.Size(58, 20)
        Me.TxtMaxMoveCurr.TabIndex = 149
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 189)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 13)
        Me.Label11.TabIndex = 148
        Me.Label11.Text = "Max Move current (mA):"
        '
        'TxtMaxHoldCurr
        '
        Me.TxtMaxHoldCurr.Location = New System.Drawing.Point(133, 165)
        Me.TxtMaxHoldCurr.Name = "TxtMaxHoldCurr"
        Me.TxtMaxHoldCurr.Size = New System.Drawing.Size(58, 20)
        Me.TxtMaxHoldCurr.TabIndex = 147
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 13)
        Me.Label10.TabIndex = 146
        Me.Label10.Text = "Max Hold current (mA):"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(121, 46)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 145
        Me.Label9.Text = "Type"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(43, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(22, 13)
        Me.Label8.TabIndex = 144
        Me.Label8.Text = "Cal"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(196, 43)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 13)
        Me.Label7.TabIndex = 141
        Me.Label7.Text = "FLOW"
        '
        'Cmb3
        '
        Me.Cmb3.FormattingEnabled = True
        Me.Cmb3.Location = New System.Drawing.Point(93, 102)
        Me.Cmb3.Name = "Cmb3"
        Me.Cmb3.Size = New System.Drawing.Size(108, 21)
        Me.Cmb3.TabIndex = 139
        '
        'Cmb2
        '
        Me.Cmb2.FormattingEnabled = True
        Me.Cmb2.Location = New System.Drawing.Point(93, 82)
        Me.Cmb2.Name = "Cmb2"
        Me.Cmb2.Size = New System.Drawing.Size(108, 21)
        Me.Cmb2.TabIndex = 138
        '
        'Cmb1
        '
        Me.Cmb1.FormattingEnabled = True
        Me.Cmb1.Location = New System.Drawing.Point(93, 62)
        Me.Cmb1.Name = "Cmb1"
        Me.Cmb1.Size = New System.Drawing.Size(108, 21)
        Me.Cmb1.TabIndex = 137
        '
        'TxtCal3
        '
        Me.TxtCal3.Location = New System.Drawing.Point(29, 103)
        Me.TxtCal3.Name = "TxtCal3"
        Me.TxtCal3.Size = New System.Drawing.Size(58, 20)
        Me.TxtCal3.TabIndex = 135
        '
        'TxtCal2
        '
        Me.TxtCal2.Location = New System.Drawing.Point(29, 83)
        Me.TxtCal2.Name = "TxtCal2"
        Me.TxtCal2.Size = New System.Drawing.Size(58, 20)
        Me.TxtCal2.TabIndex = 134
        '
        'TxtCal1
        '
        Me.TxtCal1.Location = New System.Drawing.Point(29, 63)
        Me.TxtCal1.Name = "TxtCal1"
        Me.TxtCal1.Size = New System.Drawing.Size(58, 20)
        Me.TxtCal1.TabIndex = 133
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "4"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 131
        Me.Label5.Text = "3"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 130
        Me.Label4.Text = "2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "1"
        '
        'ChkFlowD3
        '
        Me.ChkFlowD3.AutoSize = True
        Me.ChkFlowD3.Location = New System.Drawing.Point(207, 104)
        Me.ChkFlowD3.Name = "ChkFlowD3"
        Me.ChkFlowD3.Size = New System.Drawing.Size(15, 14)
        Me.ChkFlowD3.TabIndex = 127
        Me.ChkFlowD3.UseVisualStyleBackColor = True
        '
        'ChkFlowD2
        '
        Me.ChkFlowD2.AutoSize = True
        Me.ChkFlowD2.Location = New System.Drawing.Point(207, 84)
        Me.ChkFlowD2.Name = "ChkFlowD2"
        Me.ChkFlowD2.Size = New System.Drawing.Size(15, 14)
        Me.ChkFlowD2.TabIndex = 126
        Me.ChkFlowD2.UseVisualStyleBackColor = True
        '
        'ChkFlowD1
        '
        Me.ChkFlowD1.AutoSize = True
        Me.ChkFlowD1.Location = New System.Drawing.Point(207, 64)
        Me.ChkFlowD1.Name = "ChkFlowD1"
        Me.ChkFlowD1.Size = New System.Drawing.Size(15, 14)
        Me.ChkFlowD1.TabIndex = 125
        Me.ChkFlowD1.UseVisualStyleBackColor = True
        '
        'BtnConfig
        '
        Me.BtnConfig.BackColor = System.Drawing.SystemColors.Control
        Me.BtnConfig.Image = Global.TaB.My.Resources.Resources.document_export
        Me.BtnConfig.Location = New System.Drawing.Point(197, 166)
        Me.BtnConfig.Name = "BtnConfig"
        Me.BtnConfig.Size = New System.Drawing.Size(36, 38)
        Me.BtnConfig.TabIndex = 122
        Me.BtnConfig.Tag = "Config"
        Me.BtnConfig.UseVisualStyleBackColor = False
        '
        'BtnMon_BAT
        '
        Me.BtnMon_BAT.BackColor = System.Drawing.SystemColors.Control
        Me.BtnMon_BAT.Image = CType(resources.GetObject("BtnMon_BAT.Image"), System.Drawing.Image)
        Me.BtnMon_BAT.Location = New System.Drawing.Point(6, 425)
        Me.BtnMon_BAT.Name = "BtnMon_BAT"
        Me.BtnMon_BAT.Size = New System.Drawing.Size(34, 34)
        Me.BtnMon_BAT.TabIndex = 121
        Me.BtnMon_BAT.Tag = "Monitor"
        Me.BtnMon_BAT.UseVisualStyleBackColor = False
        '
        'ChkLogDebug
        '
        Me.ChkLogDebug.AutoSize = True
        Me.ChkLogDebug.Location = New System.Drawing.Point(149, 68)
        Me.ChkLogDebug.Name = "ChkLogDebug"
        Me.ChkLogDebug.Size = New System.Drawing.Size(95, 17)
        Me.ChkLogDebug.TabIndex = 48
        Me.ChkLogDebug.Text = "Debug logging"
        Me.ChkLogDebug.UseVisualStyleBackColor = True
        '
        'BtnVipVal
        '
        Me.BtnVipVal.BackColor = System.Drawing.Color.Gold
        Me.BtnVipVal.Location = New System.Drawing.Point(6, 103)
        Me.BtnVipVal.Name = "BtnVipVal"
        Me.BtnVipVal.Size = New System.Drawing.Size(75, 23)
        Me.BtnVipVal.TabIndex = 47
        Me.BtnVipVal.Text = "VipVal"
        Me.BtnVipVal.UseVisualStyleBackColor = False
        '
        'ChkBlockVIPTap
        '
        Me.ChkBlockVIPTap.AutoSize = True
        Me.ChkBlockVIPTap.Location = New System.Drawing.Point(149, 91)
        Me.ChkBlockVIPTap.Name = "ChkBlockVIPTap"
        Me.ChkBlockVIPTap.Size = New System.Drawing.Size(95, 17)
        Me.ChkBlockVIPTap.TabIndex = 46
        Me.ChkBlockVIPTap.Text = "Block VIP Tap"
        Me.ChkBlockVIPTap.UseVisualStyleBackColor = True
        '
        'ChkNoCRCCheck
        '
        Me.ChkNoCRCCheck.AutoSize = True
        Me.ChkNoCRCCheck.Location = New System.Drawing.Point(276, 45)
        Me.ChkNoCRCCheck.Name = "ChkNoCRCCheck"
        Me.ChkNoCRCCheck.Size = New System.Drawing.Size(99, 17)
        Me.ChkNoCRCCheck.TabIndex = 45
        Me.ChkNoCRCCheck.Text = "No CRC Check"
        Me.ChkNoCRCCheck.UseVisualStyleBackColor = True
        '
        'ChkShowRaw
        '
        Me.ChkShowRaw.AutoSize = True
        Me.ChkShowRaw.Location = New System.Drawing.Point(149, 45)
        Me.ChkShowRaw.Name = "ChkShowRaw"
        Me.ChkShowRaw.Size = New System.Drawing.Size(108, 17)
        Me.ChkShowRaw.TabIndex = 44
        Me.ChkShowRaw.Text = "Show RAW Data"
        Me.ChkShowRaw.UseVisualStyleBackColor = True
        '
        'BtnClearTap
        '
        Me.BtnClearTap.Location = New System.Drawing.Point(6, 74)
        Me.BtnClearTap.Name = "BtnClearTap"
        Me.BtnClearTap.Size = New System.Drawing.Size(75, 23)
        Me.BtnClearTap.TabIndex = 43
        Me.BtnClearTap.Text = "Clear Tap"
        Me.BtnClearTap.UseVisualStyleBackColor = True
        '
        'BtnClearLog
        '
        Me.BtnClearLog.Location = New System.Drawing.Point(6, 45)
        Me.BtnClearLog.Name = "BtnClearLog"
        Me.BtnClearLog.Size = New System.Drawing.Size(75, 23)
        Me.BtnClearLog.TabIndex = 42
        Me.BtnClearLog.Text = "Clear Log"
        Me.BtnClearLog.UseVisualStyleBackColor = True
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(858, 706)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Table à Bierre v2.0"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ContextMenuStripTap.ResumeLayout(False)
        Me.ContextMenuStripLog.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.TrbServoPos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPortLON As System.IO.Ports.SerialPort
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel_Serial As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Tmr_Logging As System.Windows.Forms.Timer
    Friend WithEvents TmrSerialTimeOut As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel_MsgSend As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_MsgRec As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_MsgError As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LstTap As System.Windows.Forms.ListView
    Friend WithEvents ToolStripStatusLabel_MsgTap As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Ack As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Nack As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_Offline As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel_MsgAlarm As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents TmrReadTapAct As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel_TapReadTmr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents RichTextBox_Log As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuStripLog As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripTap As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Tsi_ClearTap As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tsi_TapToExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents PB_Main As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents TsLVipVal As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnVipVal As System.Windows.Forms.Button
    Friend WithEvents ChkBlockVIPTap As System.Windows.Forms.CheckBox
    Friend WithEvents ChkNoCRCCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ChkShowRaw As System.Windows.Forms.CheckBox
    Friend WithEvents BtnClearTap As System.Windows.Forms.Button
    Friend WithEvents BtnClearLog As System.Windows.Forms.Button
    Friend WithEvents ChkLogDebug As System.Windows.Forms.CheckBox
    Friend WithEvents BtnMon_BAT As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnConfig As System.Windows.Forms.Button
    Friend WithEvents TxtCal3 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCal2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtCal1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ChkFlowD3 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFlowD2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkFlowD1 As System.Windows.Forms.CheckBox
    Friend WithEvents Cmb3 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb2 As System.Windows.Forms.ComboBox
    Friend WithEvents Cmb1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtMaxMoveCurr As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TxtMaxHoldCurr As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents BtnResetError As System.Windows.Forms.Button
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents ChkNoTapResp As System.Windows.Forms.CheckBox
    Friend WithEvents BtnCheckAlive As System.Windows.Forms.Button
    Friend WithEvents BtnSetPos As System.Windows.Forms.Button
    Friend WithEvents TrbServoPos As System.Windows.Forms.TrackBar
    Friend WithEvents LblServoPos As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveClosePos As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveServPos As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSaveOpenPos As System.Windows.Forms.Button
    Friend WithEvents BtnServMin As System.Windows.Forms.Button
    Friend WithEvents BtnServMax As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DoTap3 As System.Windows.Forms.Button
    Friend WithEvents DoTap2 As System.Windows.Forms.Button
    Friend WithEvents DoTap1 As System.Windows.Forms.Button
    Friend WithEvents LblInp4 As System.Windows.Forms.Label
    Friend WithEvents BtnGotoServicePos As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Btn_GetConfig As System.Windows.Forms.Button
    Friend WithEvents BtnStart As System.Windows.Forms.Button
    Friend WithEvents CboSerialPorts As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents CboFoam As System.Windows.Forms.ComboBox
    Friend WithEvents DoTap4 As System.Windows.Forms.Button
    Friend WithEvents Cmb4 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtCal4 As System.Windows.Forms.TextBox
    Friend WithEvents ChkFlowD4 As System.Windows.Forms.CheckBox
    Friend WithEvents BtnRefreshCOM As System.Windows.Forms.Button

End Class
