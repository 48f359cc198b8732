<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class serialComm
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ExitButton As System.Windows.Forms.Button
	Public WithEvents timeOutBox As System.Windows.Forms.TextBox
	Public WithEvents responseBox As System.Windows.Forms.TextBox
	Public WithEvents clearButton As System.Windows.Forms.Button
	Public WithEvents closePort As System.Windows.Forms.Button
	Public WithEvents openPort As System.Windows.Forms.Button
	Public WithEvents stopBitChoice As System.Windows.Forms.ComboBox
	Public WithEvents baudChoice As System.Windows.Forms.ComboBox
	Public WithEvents parityChoice As System.Windows.Forms.ComboBox
	Public WithEvents dataBitChoice As System.Windows.Forms.ComboBox
	Public WithEvents portChoice As System.Windows.Forms.ComboBox
	Public WithEvents commandString As System.Windows.Forms.TextBox
	Public WithEvents lblTimeOut As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblStopBit As System.Windows.Forms.Label
	Public WithEvents lblBaudRate As System.Windows.Forms.Label
	Public WithEvents lblParity As System.Windows.Forms.Label
	Public WithEvents lblDataBits As System.Windows.Forms.Label
	Public WithEvents lblPortName As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(serialComm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExitButton = New System.Windows.Forms.Button
        Me.timeOutBox = New System.Windows.Forms.TextBox
        Me.responseBox = New System.Windows.Forms.TextBox
        Me.clearButton = New System.Windows.Forms.Button
        Me.closePort = New System.Windows.Forms.Button
        Me.openPort = New System.Windows.Forms.Button
        Me.stopBitChoice = New System.Windows.Forms.ComboBox
        Me.baudChoice = New System.Windows.Forms.ComboBox
        Me.parityChoice = New System.Windows.Forms.ComboBox
        Me.dataBitChoice = New System.Windows.Forms.ComboBox
        Me.portChoice = New System.Windows.Forms.ComboBox
        Me.commandString = New System.Windows.Forms.TextBox
        Me.lblTimeOut = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblStopBit = New System.Windows.Forms.Label
        Me.lblBaudRate = New System.Windows.Forms.Label
        Me.lblParity = New System.Windows.Forms.Label
        Me.lblDataBits = New System.Windows.Forms.Label
        Me.lblPortName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.deviceChoice = New System.Windows.Forms.ComboBox
        Me.ProgramButton = New System.Windows.Forms.Button
        Me.txtDefinition = New System.Windows.Forms.RichTextBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.EraseButton = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.SystemColors.Control
        Me.ExitButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExitButton.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitButton.ForeColor = System.Drawing.Color.Red
        Me.ExitButton.Location = New System.Drawing.Point(240, 216)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ExitButton.Size = New System.Drawing.Size(105, 25)
        Me.ExitButton.TabIndex = 2
        Me.ExitButton.Text = "CLOSE"
        Me.ExitButton.UseVisualStyleBackColor = False
        Me.ExitButton.Visible = False
        '
        'timeOutBox
        '
        Me.timeOutBox.AcceptsReturn = True
        Me.timeOutBox.BackColor = System.Drawing.SystemColors.Window
        Me.timeOutBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.timeOutBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeOutBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.timeOutBox.Location = New System.Drawing.Point(426, 62)
        Me.timeOutBox.MaxLength = 0
        Me.timeOutBox.Name = "timeOutBox"
        Me.timeOutBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.timeOutBox.Size = New System.Drawing.Size(10, 20)
        Me.timeOutBox.TabIndex = 19
        Me.timeOutBox.Text = "500 "
        Me.timeOutBox.Visible = False
        '
        'responseBox
        '
        Me.responseBox.AcceptsReturn = True
        Me.responseBox.BackColor = System.Drawing.SystemColors.Window
        Me.responseBox.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.responseBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.responseBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.responseBox.Location = New System.Drawing.Point(8, 172)
        Me.responseBox.MaxLength = 0
        Me.responseBox.Multiline = True
        Me.responseBox.Name = "responseBox"
        Me.responseBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.responseBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.responseBox.Size = New System.Drawing.Size(428, 116)
        Me.responseBox.TabIndex = 17
        '
        'clearButton
        '
        Me.clearButton.BackColor = System.Drawing.SystemColors.Control
        Me.clearButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.clearButton.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clearButton.ForeColor = System.Drawing.Color.SteelBlue
        Me.clearButton.Location = New System.Drawing.Point(8, 294)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.clearButton.Size = New System.Drawing.Size(105, 25)
        Me.clearButton.TabIndex = 16
        Me.clearButton.Text = "CLEAR"
        Me.clearButton.UseVisualStyleBackColor = False
        '
        'closePort
        '
        Me.closePort.BackColor = System.Drawing.SystemColors.Control
        Me.closePort.Cursor = System.Windows.Forms.Cursors.Default
        Me.closePort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.closePort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closePort.ForeColor = System.Drawing.SystemColors.Control
        Me.closePort.Location = New System.Drawing.Point(147, 89)
        Me.closePort.Name = "closePort"
        Me.closePort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.closePort.Size = New System.Drawing.Size(10, 25)
        Me.closePort.TabIndex = 14
        Me.closePort.Text = "Close Port"
        Me.closePort.UseVisualStyleBackColor = False
        Me.closePort.Visible = False
        '
        'openPort
        '
        Me.openPort.BackColor = System.Drawing.SystemColors.Control
        Me.openPort.Cursor = System.Windows.Forms.Cursors.Default
        Me.openPort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.openPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openPort.ForeColor = System.Drawing.SystemColors.Control
        Me.openPort.Location = New System.Drawing.Point(27, 89)
        Me.openPort.Name = "openPort"
        Me.openPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.openPort.Size = New System.Drawing.Size(10, 25)
        Me.openPort.TabIndex = 13
        Me.openPort.Text = "Open Port"
        Me.openPort.UseVisualStyleBackColor = False
        Me.openPort.Visible = False
        '
        'stopBitChoice
        '
        Me.stopBitChoice.BackColor = System.Drawing.SystemColors.Window
        Me.stopBitChoice.Cursor = System.Windows.Forms.Cursors.Default
        Me.stopBitChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stopBitChoice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.stopBitChoice.Items.AddRange(New Object() {"1", "2"})
        Me.stopBitChoice.Location = New System.Drawing.Point(426, 62)
        Me.stopBitChoice.Name = "stopBitChoice"
        Me.stopBitChoice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.stopBitChoice.Size = New System.Drawing.Size(10, 24)
        Me.stopBitChoice.TabIndex = 11
        Me.stopBitChoice.Visible = False
        '
        'baudChoice
        '
        Me.baudChoice.BackColor = System.Drawing.SystemColors.Window
        Me.baudChoice.Cursor = System.Windows.Forms.Cursors.Default
        Me.baudChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.baudChoice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.baudChoice.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.baudChoice.Location = New System.Drawing.Point(331, 61)
        Me.baudChoice.Name = "baudChoice"
        Me.baudChoice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.baudChoice.Size = New System.Drawing.Size(105, 24)
        Me.baudChoice.TabIndex = 9
        '
        'parityChoice
        '
        Me.parityChoice.BackColor = System.Drawing.SystemColors.Window
        Me.parityChoice.Cursor = System.Windows.Forms.Cursors.Default
        Me.parityChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.parityChoice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.parityChoice.Items.AddRange(New Object() {"None", "Even", "Odd"})
        Me.parityChoice.Location = New System.Drawing.Point(426, 60)
        Me.parityChoice.Name = "parityChoice"
        Me.parityChoice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.parityChoice.Size = New System.Drawing.Size(10, 24)
        Me.parityChoice.TabIndex = 7
        Me.parityChoice.Visible = False
        '
        'dataBitChoice
        '
        Me.dataBitChoice.BackColor = System.Drawing.SystemColors.Window
        Me.dataBitChoice.Cursor = System.Windows.Forms.Cursors.Default
        Me.dataBitChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dataBitChoice.ForeColor = System.Drawing.SystemColors.WindowText
        Me.dataBitChoice.Items.AddRange(New Object() {"7", "8"})
        Me.dataBitChoice.Location = New System.Drawing.Point(426, 60)
        Me.dataBitChoice.Name = "dataBitChoice"
        Me.dataBitChoice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.dataBitChoice.Size = New System.Drawing.Size(10, 24)
        Me.dataBitChoice.TabIndex = 5
        Me.dataBitChoice.Visible = False
        '
        'portChoice
        '
        Me.portChoice.BackColor = System.Drawing.SystemColors.Window
        Me.portChoice.Cursor = System.Windows.Forms.Cursors.Default
        Me.portChoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.portChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.portChoice.ForeColor = System.Drawing.SystemColors.Control
        Me.portChoice.Location = New System.Drawing.Point(195, 178)
        Me.portChoice.Name = "portChoice"
        Me.portChoice.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.portChoice.Size = New System.Drawing.Size(10, 24)
        Me.portChoice.TabIndex = 4
        Me.portChoice.Visible = False
        '
        'commandString
        '
        Me.commandString.AcceptsReturn = True
        Me.commandString.BackColor = System.Drawing.SystemColors.Window
        Me.commandString.CausesValidation = False
        Me.commandString.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.commandString.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commandString.ForeColor = System.Drawing.SystemColors.Control
        Me.commandString.Location = New System.Drawing.Point(112, 176)
        Me.commandString.MaxLength = 0
        Me.commandString.Name = "commandString"
        Me.commandString.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.commandString.Size = New System.Drawing.Size(10, 22)
        Me.commandString.TabIndex = 0
        Me.commandString.Visible = False
        '
        'lblTimeOut
        '
        Me.lblTimeOut.BackColor = System.Drawing.SystemColors.Control
        Me.lblTimeOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTimeOut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTimeOut.Location = New System.Drawing.Point(426, 67)
        Me.lblTimeOut.Name = "lblTimeOut"
        Me.lblTimeOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTimeOut.Size = New System.Drawing.Size(10, 10)
        Me.lblTimeOut.TabIndex = 18
        Me.lblTimeOut.Text = "Timeout (ms) :"
        Me.lblTimeOut.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 153)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(193, 22)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Response From Module"
        '
        'lblStopBit
        '
        Me.lblStopBit.BackColor = System.Drawing.SystemColors.Control
        Me.lblStopBit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStopBit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStopBit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStopBit.Location = New System.Drawing.Point(426, 67)
        Me.lblStopBit.Name = "lblStopBit"
        Me.lblStopBit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStopBit.Size = New System.Drawing.Size(10, 10)
        Me.lblStopBit.TabIndex = 12
        Me.lblStopBit.Text = "Stop Bits :"
        Me.lblStopBit.Visible = False
        '
        'lblBaudRate
        '
        Me.lblBaudRate.BackColor = System.Drawing.SystemColors.Control
        Me.lblBaudRate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBaudRate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaudRate.ForeColor = System.Drawing.Color.Red
        Me.lblBaudRate.Location = New System.Drawing.Point(237, 65)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBaudRate.Size = New System.Drawing.Size(95, 17)
        Me.lblBaudRate.TabIndex = 10
        Me.lblBaudRate.Text = "BAUD RATE:"
        '
        'lblParity
        '
        Me.lblParity.BackColor = System.Drawing.SystemColors.Control
        Me.lblParity.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblParity.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblParity.Location = New System.Drawing.Point(426, 67)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblParity.Size = New System.Drawing.Size(10, 10)
        Me.lblParity.TabIndex = 8
        Me.lblParity.Text = "Parity :"
        Me.lblParity.Visible = False
        '
        'lblDataBits
        '
        Me.lblDataBits.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataBits.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDataBits.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataBits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDataBits.Location = New System.Drawing.Point(426, 67)
        Me.lblDataBits.Name = "lblDataBits"
        Me.lblDataBits.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDataBits.Size = New System.Drawing.Size(10, 10)
        Me.lblDataBits.TabIndex = 6
        Me.lblDataBits.Text = "Data Bits:"
        Me.lblDataBits.Visible = False
        '
        'lblPortName
        '
        Me.lblPortName.BackColor = System.Drawing.SystemColors.Control
        Me.lblPortName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPortName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortName.ForeColor = System.Drawing.Color.Red
        Me.lblPortName.Location = New System.Drawing.Point(24, 65)
        Me.lblPortName.Name = "lblPortName"
        Me.lblPortName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPortName.Size = New System.Drawing.Size(82, 17)
        Me.lblPortName.TabIndex = 3
        Me.lblPortName.Text = "COM PORT:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 95)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(424, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Press <PROGRAM> to update/load firmware and use <CONTINUE> for Serial Port"
        '
        'SerialPort1
        '
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(27, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 17)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "DEVICE:"
        '
        'deviceChoice
        '
        Me.deviceChoice.BackColor = System.Drawing.SystemColors.Window
        Me.deviceChoice.FormattingEnabled = True
        Me.deviceChoice.Location = New System.Drawing.Point(111, 26)
        Me.deviceChoice.Name = "deviceChoice"
        Me.deviceChoice.Size = New System.Drawing.Size(325, 22)
        Me.deviceChoice.TabIndex = 9
        '
        'ProgramButton
        '
        Me.ProgramButton.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgramButton.ForeColor = System.Drawing.Color.Green
        Me.ProgramButton.Location = New System.Drawing.Point(331, 116)
        Me.ProgramButton.Name = "ProgramButton"
        Me.ProgramButton.Size = New System.Drawing.Size(105, 30)
        Me.ProgramButton.TabIndex = 22
        Me.ProgramButton.Text = "PROGRAM"
        Me.ProgramButton.UseVisualStyleBackColor = True
        '
        'txtDefinition
        '
        Me.txtDefinition.ForeColor = System.Drawing.SystemColors.Control
        Me.txtDefinition.Location = New System.Drawing.Point(173, 178)
        Me.txtDefinition.Name = "txtDefinition"
        Me.txtDefinition.Size = New System.Drawing.Size(10, 22)
        Me.txtDefinition.TabIndex = 23
        Me.txtDefinition.Text = ""
        Me.txtDefinition.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(112, 62)
        Me.ComboBox1.MaxDropDownItems = 99
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(119, 22)
        Me.ComboBox1.TabIndex = 24
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(8, 116)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(149, 30)
        Me.ProgressBar1.TabIndex = 25
        '
        'EraseButton
        '
        Me.EraseButton.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EraseButton.Location = New System.Drawing.Point(57, 230)
        Me.EraseButton.Name = "EraseButton"
        Me.EraseButton.Size = New System.Drawing.Size(100, 30)
        Me.EraseButton.TabIndex = 26
        Me.EraseButton.Text = "ERASE"
        Me.EraseButton.UseVisualStyleBackColor = True
        Me.EraseButton.Visible = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(331, 294)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 25)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "CONTINUE"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(173, 294)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 25)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "REFRESH"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Green
        Me.Button3.Location = New System.Drawing.Point(195, 116)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(105, 30)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "PREPARE"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'serialComm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(448, 327)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ProgramButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.deviceChoice)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.responseBox)
        Me.Controls.Add(Me.clearButton)
        Me.Controls.Add(Me.closePort)
        Me.Controls.Add(Me.openPort)
        Me.Controls.Add(Me.baudChoice)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblBaudRate)
        Me.Controls.Add(Me.lblPortName)
        Me.Controls.Add(Me.timeOutBox)
        Me.Controls.Add(Me.stopBitChoice)
        Me.Controls.Add(Me.parityChoice)
        Me.Controls.Add(Me.dataBitChoice)
        Me.Controls.Add(Me.lblTimeOut)
        Me.Controls.Add(Me.lblStopBit)
        Me.Controls.Add(Me.lblParity)
        Me.Controls.Add(Me.lblDataBits)
        Me.Controls.Add(Me.portChoice)
        Me.Controls.Add(Me.txtDefinition)
        Me.Controls.Add(Me.commandString)
        Me.Controls.Add(Me.EraseButton)
        Me.Controls.Add(Me.ExitButton)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Red
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Location = New System.Drawing.Point(3, 26)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "serialComm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.Text = "Device Programmer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents deviceChoice As System.Windows.Forms.ComboBox
    Public WithEvents ProgramButton As System.Windows.Forms.Button
    Friend WithEvents txtDefinition As System.Windows.Forms.RichTextBox
    Public WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Public WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Public WithEvents EraseButton As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents Button2 As System.Windows.Forms.Button
    Public WithEvents Button3 As System.Windows.Forms.Button
#End Region
End Class
