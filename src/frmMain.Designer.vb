<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbPort1 = New System.Windows.Forms.ComboBox
        Me.cmbBaud1 = New System.Windows.Forms.ComboBox
        Me.btnConnect1 = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.JogAccel1 = New System.Windows.Forms.NumericUpDown
        Me.JogAccel0 = New System.Windows.Forms.NumericUpDown
        Me.GoTo1Inpt = New System.Windows.Forms.NumericUpDown
        Me.GoTo0Inpt = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Jog1RightBtn = New System.Windows.Forms.Button
        Me.Jog0Rightbtn = New System.Windows.Forms.Button
        Me.Jog1Leftbtn = New System.Windows.Forms.Button
        Me.Jog0LeftBtn = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Vel1Inpt = New System.Windows.Forms.NumericUpDown
        Me.Vel0Inpt = New System.Windows.Forms.NumericUpDown
        Me.Accel1Inpt = New System.Windows.Forms.NumericUpDown
        Me.Accel0Inpt = New System.Windows.Forms.NumericUpDown
        Me.Zero1btn = New System.Windows.Forms.Button
        Me.Pos1Lbl = New System.Windows.Forms.Label
        Me.Zero0Btn = New System.Windows.Forms.Button
        Me.Pos0Lbl = New System.Windows.Forms.Label
        Me.JogAccel3 = New System.Windows.Forms.NumericUpDown
        Me.JogAccel2 = New System.Windows.Forms.NumericUpDown
        Me.GoTo3Inpt = New System.Windows.Forms.NumericUpDown
        Me.GoTo2Inpt = New System.Windows.Forms.NumericUpDown
        Me.Jog3RightBtn = New System.Windows.Forms.Button
        Me.Jog2Rightbtn = New System.Windows.Forms.Button
        Me.Jog3LeftBtn = New System.Windows.Forms.Button
        Me.Jog2LeftBtn = New System.Windows.Forms.Button
        Me.Vel3Inpt = New System.Windows.Forms.NumericUpDown
        Me.Vel2Inpt = New System.Windows.Forms.NumericUpDown
        Me.Accel3Inpt = New System.Windows.Forms.NumericUpDown
        Me.Accel2Inpt = New System.Windows.Forms.NumericUpDown
        Me.Zero3Btn = New System.Windows.Forms.Button
        Me.Zero2Btn = New System.Windows.Forms.Button
        Me.Pos3Lbl = New System.Windows.Forms.Label
        Me.Pos2Lbl = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.DMXTimerInpt = New System.Windows.Forms.NumericUpDown
        Me.RefreshButton = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.FileNameLbl = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.MessagesLbl = New System.Windows.Forms.Label
        Me.DMXherzLbl = New System.Windows.Forms.Label
        Me.DMXFrameLbl = New System.Windows.Forms.Label
        Me.DMXFwdBtn = New System.Windows.Forms.Button
        Me.DMXRevBtn = New System.Windows.Forms.Button
        Me.DMXStopBtn = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.TimeElapsedLbl = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Messages2 = New System.Windows.Forms.Label
        Me.MsgsSent = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2.SuspendLayout()
        CType(Me.JogAccel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JogAccel0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoTo1Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoTo0Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vel1Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vel0Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Accel1Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Accel0Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JogAccel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.JogAccel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoTo3Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GoTo2Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vel3Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Vel2Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Accel3Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Accel2Inpt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DMXTimerInpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(30, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Port"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Baud"
        '
        'cmbPort1
        '
        Me.cmbPort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPort1.FormattingEnabled = True
        Me.cmbPort1.Location = New System.Drawing.Point(94, 12)
        Me.cmbPort1.Name = "cmbPort1"
        Me.cmbPort1.Size = New System.Drawing.Size(121, 24)
        Me.cmbPort1.TabIndex = 2
        '
        'cmbBaud1
        '
        Me.cmbBaud1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBaud1.FormattingEnabled = True
        Me.cmbBaud1.Location = New System.Drawing.Point(94, 44)
        Me.cmbBaud1.Name = "cmbBaud1"
        Me.cmbBaud1.Size = New System.Drawing.Size(121, 24)
        Me.cmbBaud1.TabIndex = 3
        '
        'btnConnect1
        '
        Me.btnConnect1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnect1.Location = New System.Drawing.Point(250, 44)
        Me.btnConnect1.Name = "btnConnect1"
        Me.btnConnect1.Size = New System.Drawing.Size(81, 26)
        Me.btnConnect1.TabIndex = 4
        Me.btnConnect1.Text = "Open"
        Me.btnConnect1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.JogAccel1)
        Me.GroupBox2.Controls.Add(Me.JogAccel0)
        Me.GroupBox2.Controls.Add(Me.GoTo1Inpt)
        Me.GroupBox2.Controls.Add(Me.GoTo0Inpt)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Jog1RightBtn)
        Me.GroupBox2.Controls.Add(Me.Jog0Rightbtn)
        Me.GroupBox2.Controls.Add(Me.Jog1Leftbtn)
        Me.GroupBox2.Controls.Add(Me.Jog0LeftBtn)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Vel1Inpt)
        Me.GroupBox2.Controls.Add(Me.Vel0Inpt)
        Me.GroupBox2.Controls.Add(Me.Accel1Inpt)
        Me.GroupBox2.Controls.Add(Me.Accel0Inpt)
        Me.GroupBox2.Controls.Add(Me.Zero1btn)
        Me.GroupBox2.Controls.Add(Me.Pos1Lbl)
        Me.GroupBox2.Controls.Add(Me.Zero0Btn)
        Me.GroupBox2.Controls.Add(Me.Pos0Lbl)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GroupBox2.Location = New System.Drawing.Point(8, 210)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(344, 305)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Axis Controls"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Enabled = False
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(7, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 16)
        Me.Label4.TabIndex = 99
        Me.Label4.Text = "Jog Accel"
        '
        'JogAccel1
        '
        Me.JogAccel1.Enabled = False
        Me.JogAccel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JogAccel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JogAccel1.Location = New System.Drawing.Point(212, 146)
        Me.JogAccel1.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.JogAccel1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.JogAccel1.Name = "JogAccel1"
        Me.JogAccel1.Size = New System.Drawing.Size(100, 24)
        Me.JogAccel1.TabIndex = 100
        Me.JogAccel1.Tag = "1"
        Me.JogAccel1.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'JogAccel0
        '
        Me.JogAccel0.Enabled = False
        Me.JogAccel0.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JogAccel0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JogAccel0.Location = New System.Drawing.Point(101, 146)
        Me.JogAccel0.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.JogAccel0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.JogAccel0.Name = "JogAccel0"
        Me.JogAccel0.Size = New System.Drawing.Size(100, 24)
        Me.JogAccel0.TabIndex = 98
        Me.JogAccel0.Tag = "0"
        Me.JogAccel0.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'GoTo1Inpt
        '
        Me.GoTo1Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GoTo1Inpt.Location = New System.Drawing.Point(211, 220)
        Me.GoTo1Inpt.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.GoTo1Inpt.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.GoTo1Inpt.Name = "GoTo1Inpt"
        Me.GoTo1Inpt.Size = New System.Drawing.Size(98, 26)
        Me.GoTo1Inpt.TabIndex = 95
        Me.GoTo1Inpt.Tag = "1"
        Me.ToolTip1.SetToolTip(Me.GoTo1Inpt, "Typr in a value and press Enter to move axis.")
        '
        'GoTo0Inpt
        '
        Me.GoTo0Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GoTo0Inpt.Location = New System.Drawing.Point(101, 220)
        Me.GoTo0Inpt.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.GoTo0Inpt.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.GoTo0Inpt.Name = "GoTo0Inpt"
        Me.GoTo0Inpt.Size = New System.Drawing.Size(98, 26)
        Me.GoTo0Inpt.TabIndex = 94
        Me.GoTo0Inpt.Tag = "0"
        Me.ToolTip1.SetToolTip(Me.GoTo0Inpt, "Typr in a value and press Enter to move axis.")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 16)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "Go To"
        Me.ToolTip1.SetToolTip(Me.Label3, "Move Axis to specified position")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(7, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 16)
        Me.Label8.TabIndex = 92
        Me.Label8.Text = "Jog"
        '
        'Jog1RightBtn
        '
        Me.Jog1RightBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog1RightBtn.Location = New System.Drawing.Point(260, 72)
        Me.Jog1RightBtn.Name = "Jog1RightBtn"
        Me.Jog1RightBtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog1RightBtn.TabIndex = 89
        Me.Jog1RightBtn.Tag = "1"
        Me.Jog1RightBtn.Text = ">>"
        Me.Jog1RightBtn.UseVisualStyleBackColor = True
        '
        'Jog0Rightbtn
        '
        Me.Jog0Rightbtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog0Rightbtn.Location = New System.Drawing.Point(147, 72)
        Me.Jog0Rightbtn.Name = "Jog0Rightbtn"
        Me.Jog0Rightbtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog0Rightbtn.TabIndex = 88
        Me.Jog0Rightbtn.Tag = "0"
        Me.Jog0Rightbtn.Text = ">>"
        Me.Jog0Rightbtn.UseVisualStyleBackColor = True
        '
        'Jog1Leftbtn
        '
        Me.Jog1Leftbtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog1Leftbtn.Location = New System.Drawing.Point(211, 72)
        Me.Jog1Leftbtn.Name = "Jog1Leftbtn"
        Me.Jog1Leftbtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog1Leftbtn.TabIndex = 85
        Me.Jog1Leftbtn.Tag = "1"
        Me.Jog1Leftbtn.Text = "<<"
        Me.Jog1Leftbtn.UseVisualStyleBackColor = True
        '
        'Jog0LeftBtn
        '
        Me.Jog0LeftBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog0LeftBtn.Location = New System.Drawing.Point(98, 72)
        Me.Jog0LeftBtn.Name = "Jog0LeftBtn"
        Me.Jog0LeftBtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog0LeftBtn.TabIndex = 84
        Me.Jog0LeftBtn.Tag = "0"
        Me.Jog0LeftBtn.Text = "<<"
        Me.Jog0LeftBtn.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(5, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 16)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Jog Speed"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Enabled = False
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(7, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 16)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "Run Accel"
        '
        'Vel1Inpt
        '
        Me.Vel1Inpt.Enabled = False
        Me.Vel1Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel1Inpt.Location = New System.Drawing.Point(210, 182)
        Me.Vel1Inpt.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.Vel1Inpt.Name = "Vel1Inpt"
        Me.Vel1Inpt.Size = New System.Drawing.Size(100, 26)
        Me.Vel1Inpt.TabIndex = 80
        Me.Vel1Inpt.Tag = "1"
        Me.Vel1Inpt.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'Vel0Inpt
        '
        Me.Vel0Inpt.Enabled = False
        Me.Vel0Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel0Inpt.Location = New System.Drawing.Point(100, 182)
        Me.Vel0Inpt.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.Vel0Inpt.Name = "Vel0Inpt"
        Me.Vel0Inpt.Size = New System.Drawing.Size(100, 26)
        Me.Vel0Inpt.TabIndex = 79
        Me.Vel0Inpt.Tag = "0"
        Me.Vel0Inpt.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        '
        'Accel1Inpt
        '
        Me.Accel1Inpt.Enabled = False
        Me.Accel1Inpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accel1Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Accel1Inpt.Location = New System.Drawing.Point(212, 112)
        Me.Accel1Inpt.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.Accel1Inpt.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Accel1Inpt.Name = "Accel1Inpt"
        Me.Accel1Inpt.Size = New System.Drawing.Size(100, 24)
        Me.Accel1Inpt.TabIndex = 76
        Me.Accel1Inpt.Tag = "1"
        Me.Accel1Inpt.Value = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'Accel0Inpt
        '
        Me.Accel0Inpt.Enabled = False
        Me.Accel0Inpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accel0Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Accel0Inpt.Location = New System.Drawing.Point(101, 112)
        Me.Accel0Inpt.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.Accel0Inpt.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Accel0Inpt.Name = "Accel0Inpt"
        Me.Accel0Inpt.Size = New System.Drawing.Size(100, 24)
        Me.Accel0Inpt.TabIndex = 75
        Me.Accel0Inpt.Tag = "0"
        Me.Accel0Inpt.Value = New Decimal(New Integer() {1000000000, 0, 0, 0})
        '
        'Zero1btn
        '
        Me.Zero1btn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Zero1btn.Location = New System.Drawing.Point(220, 260)
        Me.Zero1btn.Name = "Zero1btn"
        Me.Zero1btn.Size = New System.Drawing.Size(75, 27)
        Me.Zero1btn.TabIndex = 72
        Me.Zero1btn.Tag = "1"
        Me.Zero1btn.Text = "Zero"
        Me.Zero1btn.UseVisualStyleBackColor = True
        '
        'Pos1Lbl
        '
        Me.Pos1Lbl.AutoSize = True
        Me.Pos1Lbl.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Pos1Lbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pos1Lbl.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos1Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pos1Lbl.Location = New System.Drawing.Point(211, 30)
        Me.Pos1Lbl.MinimumSize = New System.Drawing.Size(94, 32)
        Me.Pos1Lbl.Name = "Pos1Lbl"
        Me.Pos1Lbl.Size = New System.Drawing.Size(94, 32)
        Me.Pos1Lbl.TabIndex = 69
        Me.Pos1Lbl.Tag = "1"
        Me.Pos1Lbl.Text = "000000"
        Me.Pos1Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Zero0Btn
        '
        Me.Zero0Btn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Zero0Btn.Location = New System.Drawing.Point(108, 260)
        Me.Zero0Btn.Name = "Zero0Btn"
        Me.Zero0Btn.Size = New System.Drawing.Size(75, 27)
        Me.Zero0Btn.TabIndex = 61
        Me.Zero0Btn.Tag = "0"
        Me.Zero0Btn.Text = "Zero"
        Me.Zero0Btn.UseVisualStyleBackColor = True
        '
        'Pos0Lbl
        '
        Me.Pos0Lbl.AutoSize = True
        Me.Pos0Lbl.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Pos0Lbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pos0Lbl.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos0Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pos0Lbl.Location = New System.Drawing.Point(99, 30)
        Me.Pos0Lbl.MinimumSize = New System.Drawing.Size(94, 32)
        Me.Pos0Lbl.Name = "Pos0Lbl"
        Me.Pos0Lbl.Size = New System.Drawing.Size(94, 32)
        Me.Pos0Lbl.TabIndex = 57
        Me.Pos0Lbl.Tag = "0"
        Me.Pos0Lbl.Text = "000000"
        Me.Pos0Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'JogAccel3
        '
        Me.JogAccel3.Enabled = False
        Me.JogAccel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JogAccel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JogAccel3.Location = New System.Drawing.Point(765, 356)
        Me.JogAccel3.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.JogAccel3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.JogAccel3.Name = "JogAccel3"
        Me.JogAccel3.Size = New System.Drawing.Size(100, 24)
        Me.JogAccel3.TabIndex = 102
        Me.JogAccel3.Tag = "3"
        Me.JogAccel3.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.JogAccel3.Visible = False
        '
        'JogAccel2
        '
        Me.JogAccel2.Enabled = False
        Me.JogAccel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.JogAccel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.JogAccel2.Location = New System.Drawing.Point(654, 356)
        Me.JogAccel2.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.JogAccel2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.JogAccel2.Name = "JogAccel2"
        Me.JogAccel2.Size = New System.Drawing.Size(100, 24)
        Me.JogAccel2.TabIndex = 101
        Me.JogAccel2.Tag = "2"
        Me.JogAccel2.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.JogAccel2.Visible = False
        '
        'GoTo3Inpt
        '
        Me.GoTo3Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GoTo3Inpt.Location = New System.Drawing.Point(765, 430)
        Me.GoTo3Inpt.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.GoTo3Inpt.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.GoTo3Inpt.Name = "GoTo3Inpt"
        Me.GoTo3Inpt.Size = New System.Drawing.Size(98, 20)
        Me.GoTo3Inpt.TabIndex = 97
        Me.GoTo3Inpt.Tag = "3"
        Me.GoTo3Inpt.Visible = False
        '
        'GoTo2Inpt
        '
        Me.GoTo2Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GoTo2Inpt.Location = New System.Drawing.Point(654, 430)
        Me.GoTo2Inpt.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.GoTo2Inpt.Minimum = New Decimal(New Integer() {100000, 0, 0, -2147483648})
        Me.GoTo2Inpt.Name = "GoTo2Inpt"
        Me.GoTo2Inpt.Size = New System.Drawing.Size(98, 20)
        Me.GoTo2Inpt.TabIndex = 96
        Me.GoTo2Inpt.Tag = "2"
        Me.GoTo2Inpt.Visible = False
        '
        'Jog3RightBtn
        '
        Me.Jog3RightBtn.Enabled = False
        Me.Jog3RightBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog3RightBtn.Location = New System.Drawing.Point(814, 282)
        Me.Jog3RightBtn.Name = "Jog3RightBtn"
        Me.Jog3RightBtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog3RightBtn.TabIndex = 91
        Me.Jog3RightBtn.Tag = "3"
        Me.Jog3RightBtn.Text = ">>"
        Me.Jog3RightBtn.UseVisualStyleBackColor = True
        Me.Jog3RightBtn.Visible = False
        '
        'Jog2Rightbtn
        '
        Me.Jog2Rightbtn.Enabled = False
        Me.Jog2Rightbtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog2Rightbtn.Location = New System.Drawing.Point(703, 282)
        Me.Jog2Rightbtn.Name = "Jog2Rightbtn"
        Me.Jog2Rightbtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog2Rightbtn.TabIndex = 90
        Me.Jog2Rightbtn.Tag = "2"
        Me.Jog2Rightbtn.Text = ">>"
        Me.Jog2Rightbtn.UseVisualStyleBackColor = True
        Me.Jog2Rightbtn.Visible = False
        '
        'Jog3LeftBtn
        '
        Me.Jog3LeftBtn.Enabled = False
        Me.Jog3LeftBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog3LeftBtn.Location = New System.Drawing.Point(765, 282)
        Me.Jog3LeftBtn.Name = "Jog3LeftBtn"
        Me.Jog3LeftBtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog3LeftBtn.TabIndex = 87
        Me.Jog3LeftBtn.Tag = "3"
        Me.Jog3LeftBtn.Text = "<<"
        Me.Jog3LeftBtn.UseVisualStyleBackColor = True
        Me.Jog3LeftBtn.Visible = False
        '
        'Jog2LeftBtn
        '
        Me.Jog2LeftBtn.Enabled = False
        Me.Jog2LeftBtn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Jog2LeftBtn.Location = New System.Drawing.Point(654, 282)
        Me.Jog2LeftBtn.Name = "Jog2LeftBtn"
        Me.Jog2LeftBtn.Size = New System.Drawing.Size(46, 27)
        Me.Jog2LeftBtn.TabIndex = 86
        Me.Jog2LeftBtn.Tag = "2"
        Me.Jog2LeftBtn.Text = "<<"
        Me.Jog2LeftBtn.UseVisualStyleBackColor = True
        Me.Jog2LeftBtn.Visible = False
        '
        'Vel3Inpt
        '
        Me.Vel3Inpt.Enabled = False
        Me.Vel3Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel3Inpt.Location = New System.Drawing.Point(764, 392)
        Me.Vel3Inpt.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.Vel3Inpt.Name = "Vel3Inpt"
        Me.Vel3Inpt.Size = New System.Drawing.Size(100, 20)
        Me.Vel3Inpt.TabIndex = 82
        Me.Vel3Inpt.Tag = "3"
        Me.Vel3Inpt.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.Vel3Inpt.Visible = False
        '
        'Vel2Inpt
        '
        Me.Vel2Inpt.Enabled = False
        Me.Vel2Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Vel2Inpt.Location = New System.Drawing.Point(653, 392)
        Me.Vel2Inpt.Maximum = New Decimal(New Integer() {500000, 0, 0, 0})
        Me.Vel2Inpt.Name = "Vel2Inpt"
        Me.Vel2Inpt.Size = New System.Drawing.Size(100, 20)
        Me.Vel2Inpt.TabIndex = 81
        Me.Vel2Inpt.Tag = "2"
        Me.Vel2Inpt.Value = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.Vel2Inpt.Visible = False
        '
        'Accel3Inpt
        '
        Me.Accel3Inpt.Enabled = False
        Me.Accel3Inpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accel3Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Accel3Inpt.Location = New System.Drawing.Point(765, 322)
        Me.Accel3Inpt.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.Accel3Inpt.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Accel3Inpt.Name = "Accel3Inpt"
        Me.Accel3Inpt.Size = New System.Drawing.Size(100, 24)
        Me.Accel3Inpt.TabIndex = 78
        Me.Accel3Inpt.Tag = "3"
        Me.Accel3Inpt.Value = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.Accel3Inpt.Visible = False
        '
        'Accel2Inpt
        '
        Me.Accel2Inpt.Enabled = False
        Me.Accel2Inpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Accel2Inpt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Accel2Inpt.Location = New System.Drawing.Point(654, 322)
        Me.Accel2Inpt.Maximum = New Decimal(New Integer() {-1894967296, 0, 0, 0})
        Me.Accel2Inpt.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Accel2Inpt.Name = "Accel2Inpt"
        Me.Accel2Inpt.Size = New System.Drawing.Size(100, 24)
        Me.Accel2Inpt.TabIndex = 77
        Me.Accel2Inpt.Tag = "2"
        Me.Accel2Inpt.Value = New Decimal(New Integer() {1000000000, 0, 0, 0})
        Me.Accel2Inpt.Visible = False
        '
        'Zero3Btn
        '
        Me.Zero3Btn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Zero3Btn.Location = New System.Drawing.Point(784, 456)
        Me.Zero3Btn.Name = "Zero3Btn"
        Me.Zero3Btn.Size = New System.Drawing.Size(75, 27)
        Me.Zero3Btn.TabIndex = 74
        Me.Zero3Btn.Tag = "3"
        Me.Zero3Btn.Text = "Zero"
        Me.Zero3Btn.UseVisualStyleBackColor = True
        Me.Zero3Btn.Visible = False
        '
        'Zero2Btn
        '
        Me.Zero2Btn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Zero2Btn.Location = New System.Drawing.Point(665, 456)
        Me.Zero2Btn.Name = "Zero2Btn"
        Me.Zero2Btn.Size = New System.Drawing.Size(75, 27)
        Me.Zero2Btn.TabIndex = 73
        Me.Zero2Btn.Tag = "2"
        Me.Zero2Btn.Text = "Zero"
        Me.Zero2Btn.UseVisualStyleBackColor = True
        Me.Zero2Btn.Visible = False
        '
        'Pos3Lbl
        '
        Me.Pos3Lbl.AutoSize = True
        Me.Pos3Lbl.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Pos3Lbl.Enabled = False
        Me.Pos3Lbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pos3Lbl.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos3Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pos3Lbl.Location = New System.Drawing.Point(765, 240)
        Me.Pos3Lbl.MinimumSize = New System.Drawing.Size(94, 32)
        Me.Pos3Lbl.Name = "Pos3Lbl"
        Me.Pos3Lbl.Size = New System.Drawing.Size(94, 32)
        Me.Pos3Lbl.TabIndex = 71
        Me.Pos3Lbl.Tag = "3"
        Me.Pos3Lbl.Text = "000000"
        Me.Pos3Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Pos3Lbl.Visible = False
        '
        'Pos2Lbl
        '
        Me.Pos2Lbl.AutoSize = True
        Me.Pos2Lbl.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.Pos2Lbl.Enabled = False
        Me.Pos2Lbl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Pos2Lbl.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pos2Lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Pos2Lbl.Location = New System.Drawing.Point(654, 240)
        Me.Pos2Lbl.MinimumSize = New System.Drawing.Size(94, 32)
        Me.Pos2Lbl.Name = "Pos2Lbl"
        Me.Pos2Lbl.Size = New System.Drawing.Size(94, 32)
        Me.Pos2Lbl.TabIndex = 70
        Me.Pos2Lbl.Tag = "2"
        Me.Pos2Lbl.Text = "000000"
        Me.Pos2Lbl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Pos2Lbl.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Enabled = False
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(662, 500)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 18)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "DMX Interval"
        Me.Label5.Visible = False
        '
        'DMXTimerInpt
        '
        Me.DMXTimerInpt.Enabled = False
        Me.DMXTimerInpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMXTimerInpt.Location = New System.Drawing.Point(760, 497)
        Me.DMXTimerInpt.Name = "DMXTimerInpt"
        Me.DMXTimerInpt.Size = New System.Drawing.Size(48, 24)
        Me.DMXTimerInpt.TabIndex = 71
        Me.DMXTimerInpt.Value = New Decimal(New Integer() {20, 0, 0, 0})
        Me.DMXTimerInpt.Visible = False
        '
        'RefreshButton
        '
        Me.RefreshButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RefreshButton.Location = New System.Drawing.Point(250, 12)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(81, 26)
        Me.RefreshButton.TabIndex = 59
        Me.RefreshButton.Text = "Refresh"
        Me.RefreshButton.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(649, 104)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "OpenFile"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(799, 104)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 23)
        Me.Button2.TabIndex = 61
        Me.Button2.Text = "LoadTo Memory"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'FileNameLbl
        '
        Me.FileNameLbl.AutoSize = True
        Me.FileNameLbl.Enabled = False
        Me.FileNameLbl.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameLbl.Location = New System.Drawing.Point(600, 147)
        Me.FileNameLbl.Name = "FileNameLbl"
        Me.FileNameLbl.Size = New System.Drawing.Size(71, 16)
        Me.FileNameLbl.TabIndex = 63
        Me.FileNameLbl.Text = "File Name"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(577, 12)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(182, 78)
        Me.TextBox1.TabIndex = 64
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(765, 12)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(182, 78)
        Me.TextBox2.TabIndex = 65
        '
        'MessagesLbl
        '
        Me.MessagesLbl.AutoSize = True
        Me.MessagesLbl.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessagesLbl.Location = New System.Drawing.Point(24, 91)
        Me.MessagesLbl.Name = "MessagesLbl"
        Me.MessagesLbl.Size = New System.Drawing.Size(152, 16)
        Me.MessagesLbl.TabIndex = 69
        Me.MessagesLbl.Text = "Other Serial Messages"
        '
        'DMXherzLbl
        '
        Me.DMXherzLbl.AutoSize = True
        Me.DMXherzLbl.Enabled = False
        Me.DMXherzLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMXherzLbl.Location = New System.Drawing.Point(814, 499)
        Me.DMXherzLbl.Name = "DMXherzLbl"
        Me.DMXherzLbl.Size = New System.Drawing.Size(55, 18)
        Me.DMXherzLbl.TabIndex = 73
        Me.DMXherzLbl.Text = "50 Hz  "
        Me.DMXherzLbl.Visible = False
        '
        'DMXFrameLbl
        '
        Me.DMXFrameLbl.AutoSize = True
        Me.DMXFrameLbl.Enabled = False
        Me.DMXFrameLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMXFrameLbl.Location = New System.Drawing.Point(685, 163)
        Me.DMXFrameLbl.Name = "DMXFrameLbl"
        Me.DMXFrameLbl.Size = New System.Drawing.Size(40, 18)
        Me.DMXFrameLbl.TabIndex = 74
        Me.DMXFrameLbl.Text = "0000"
        Me.DMXFrameLbl.Visible = False
        '
        'DMXFwdBtn
        '
        Me.DMXFwdBtn.Enabled = False
        Me.DMXFwdBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMXFwdBtn.Location = New System.Drawing.Point(820, 195)
        Me.DMXFwdBtn.Name = "DMXFwdBtn"
        Me.DMXFwdBtn.Size = New System.Drawing.Size(97, 33)
        Me.DMXFwdBtn.TabIndex = 69
        Me.DMXFwdBtn.Text = "RUN FWD"
        Me.DMXFwdBtn.UseVisualStyleBackColor = True
        Me.DMXFwdBtn.Visible = False
        '
        'DMXRevBtn
        '
        Me.DMXRevBtn.Enabled = False
        Me.DMXRevBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMXRevBtn.Location = New System.Drawing.Point(593, 195)
        Me.DMXRevBtn.Name = "DMXRevBtn"
        Me.DMXRevBtn.Size = New System.Drawing.Size(100, 33)
        Me.DMXRevBtn.TabIndex = 69
        Me.DMXRevBtn.Text = "RUN REV"
        Me.DMXRevBtn.UseVisualStyleBackColor = True
        Me.DMXRevBtn.Visible = False
        '
        'DMXStopBtn
        '
        Me.DMXStopBtn.Enabled = False
        Me.DMXStopBtn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DMXStopBtn.Location = New System.Drawing.Point(714, 195)
        Me.DMXStopBtn.Name = "DMXStopBtn"
        Me.DMXStopBtn.Size = New System.Drawing.Size(87, 33)
        Me.DMXStopBtn.TabIndex = 69
        Me.DMXStopBtn.Text = "STOP"
        Me.DMXStopBtn.UseVisualStyleBackColor = True
        Me.DMXStopBtn.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(755, 163)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 18)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "Run Time"
        Me.Label9.Visible = False
        '
        'TimeElapsedLbl
        '
        Me.TimeElapsedLbl.AutoSize = True
        Me.TimeElapsedLbl.Enabled = False
        Me.TimeElapsedLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeElapsedLbl.Location = New System.Drawing.Point(829, 163)
        Me.TimeElapsedLbl.Name = "TimeElapsedLbl"
        Me.TimeElapsedLbl.Size = New System.Drawing.Size(40, 18)
        Me.TimeElapsedLbl.TabIndex = 76
        Me.TimeElapsedLbl.Text = "0000"
        Me.TimeElapsedLbl.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Enabled = False
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(630, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(51, 18)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Frame"
        Me.Label10.Visible = False
        '
        'Messages2
        '
        Me.Messages2.AutoSize = True
        Me.Messages2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Messages2.Location = New System.Drawing.Point(24, 123)
        Me.Messages2.Name = "Messages2"
        Me.Messages2.Size = New System.Drawing.Size(189, 16)
        Me.Messages2.TabIndex = 78
        Me.Messages2.Text = "Position Messages Received"
        '
        'MsgsSent
        '
        Me.MsgsSent.AutoSize = True
        Me.MsgsSent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MsgsSent.Location = New System.Drawing.Point(26, 157)
        Me.MsgsSent.Name = "MsgsSent"
        Me.MsgsSent.Size = New System.Drawing.Size(145, 16)
        Me.MsgsSent.TabIndex = 103
        Me.MsgsSent.Text = "Serial Messages Sent"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 527)
        Me.Controls.Add(Me.MsgsSent)
        Me.Controls.Add(Me.Messages2)
        Me.Controls.Add(Me.JogAccel3)
        Me.Controls.Add(Me.JogAccel2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.TimeElapsedLbl)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.GoTo3Inpt)
        Me.Controls.Add(Me.DMXStopBtn)
        Me.Controls.Add(Me.GoTo2Inpt)
        Me.Controls.Add(Me.DMXRevBtn)
        Me.Controls.Add(Me.DMXFwdBtn)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DMXTimerInpt)
        Me.Controls.Add(Me.DMXFrameLbl)
        Me.Controls.Add(Me.Jog3RightBtn)
        Me.Controls.Add(Me.DMXherzLbl)
        Me.Controls.Add(Me.Jog2Rightbtn)
        Me.Controls.Add(Me.MessagesLbl)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Jog3LeftBtn)
        Me.Controls.Add(Me.FileNameLbl)
        Me.Controls.Add(Me.Jog2LeftBtn)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RefreshButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnConnect1)
        Me.Controls.Add(Me.Vel3Inpt)
        Me.Controls.Add(Me.cmbBaud1)
        Me.Controls.Add(Me.Vel2Inpt)
        Me.Controls.Add(Me.cmbPort1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Accel3Inpt)
        Me.Controls.Add(Me.Pos2Lbl)
        Me.Controls.Add(Me.Accel2Inpt)
        Me.Controls.Add(Me.Pos3Lbl)
        Me.Controls.Add(Me.Zero2Btn)
        Me.Controls.Add(Me.Zero3Btn)
        Me.MinimumSize = New System.Drawing.Size(100, 38)
        Me.Name = "frmMain"
        Me.Text = "SimpleSerialTest"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.JogAccel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JogAccel0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoTo1Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoTo0Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vel1Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vel0Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Accel1Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Accel0Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JogAccel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.JogAccel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoTo3Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GoTo2Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vel3Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Vel2Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Accel3Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Accel2Inpt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DMXTimerInpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbPort1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBaud1 As System.Windows.Forms.ComboBox
    Friend WithEvents btnConnect1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Pos0Lbl As System.Windows.Forms.Label
    Friend WithEvents RefreshButton As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FileNameLbl As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Zero0Btn As System.Windows.Forms.Button
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents MessagesLbl As System.Windows.Forms.Label
    Friend WithEvents DMXTimerInpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DMXherzLbl As System.Windows.Forms.Label
    Friend WithEvents DMXFrameLbl As System.Windows.Forms.Label
    Friend WithEvents DMXFwdBtn As System.Windows.Forms.Button
    Friend WithEvents DMXRevBtn As System.Windows.Forms.Button
    Friend WithEvents DMXStopBtn As System.Windows.Forms.Button
    Friend WithEvents Pos1Lbl As System.Windows.Forms.Label
    Friend WithEvents Pos3Lbl As System.Windows.Forms.Label
    Friend WithEvents Pos2Lbl As System.Windows.Forms.Label
    Friend WithEvents Jog3RightBtn As System.Windows.Forms.Button
    Friend WithEvents Jog2Rightbtn As System.Windows.Forms.Button
    Friend WithEvents Jog1RightBtn As System.Windows.Forms.Button
    Friend WithEvents Jog0Rightbtn As System.Windows.Forms.Button
    Friend WithEvents Jog3LeftBtn As System.Windows.Forms.Button
    Friend WithEvents Jog2LeftBtn As System.Windows.Forms.Button
    Friend WithEvents Jog1Leftbtn As System.Windows.Forms.Button
    Friend WithEvents Jog0LeftBtn As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Vel3Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Vel2Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Vel1Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Vel0Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Accel3Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Accel2Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Accel1Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Accel0Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Zero3Btn As System.Windows.Forms.Button
    Friend WithEvents Zero2Btn As System.Windows.Forms.Button
    Friend WithEvents Zero1btn As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GoTo3Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents GoTo2Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents GoTo1Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents GoTo0Inpt As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents JogAccel3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents JogAccel2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents JogAccel1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents JogAccel0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TimeElapsedLbl As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Messages2 As System.Windows.Forms.Label
    Friend WithEvents MsgsSent As System.Windows.Forms.Label

    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
