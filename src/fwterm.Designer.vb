<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fwterm
    Inherits System.Windows.Forms.Form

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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblPortName = New System.Windows.Forms.Label
        Me.portChoice = New System.Windows.Forms.ComboBox
        Me.lblBaudRate = New System.Windows.Forms.Label
        Me.baudChoice = New System.Windows.Forms.ComboBox
        Me.openPort = New System.Windows.Forms.Button
        Me.closePort = New System.Windows.Forms.Button
        Me.commandString = New System.Windows.Forms.TextBox
        Me.sendButton = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.responseBox = New System.Windows.Forms.TextBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblPortName
        '
        Me.lblPortName.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortName.ForeColor = System.Drawing.Color.Red
        Me.lblPortName.Location = New System.Drawing.Point(24, 29)
        Me.lblPortName.Name = "lblPortName"
        Me.lblPortName.Size = New System.Drawing.Size(82, 17)
        Me.lblPortName.TabIndex = 0
        Me.lblPortName.Text = "COM PORT:"
        '
        'portChoice
        '
        Me.portChoice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.portChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.portChoice.Location = New System.Drawing.Point(112, 26)
        Me.portChoice.Name = "portChoice"
        Me.portChoice.Size = New System.Drawing.Size(119, 24)
        Me.portChoice.TabIndex = 1
        '
        'lblBaudRate
        '
        Me.lblBaudRate.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaudRate.ForeColor = System.Drawing.Color.Red
        Me.lblBaudRate.Location = New System.Drawing.Point(237, 29)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(95, 17)
        Me.lblBaudRate.TabIndex = 2
        Me.lblBaudRate.Text = "BAUD RATE:"
        '
        'baudChoice
        '
        Me.baudChoice.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.baudChoice.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200", "38400", "57600", "115200"})
        Me.baudChoice.Location = New System.Drawing.Point(331, 26)
        Me.baudChoice.Name = "baudChoice"
        Me.baudChoice.Size = New System.Drawing.Size(105, 24)
        Me.baudChoice.TabIndex = 3
        '
        'openPort
        '
        Me.openPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.openPort.Location = New System.Drawing.Point(112, 60)
        Me.openPort.Name = "openPort"
        Me.openPort.Size = New System.Drawing.Size(119, 25)
        Me.openPort.TabIndex = 4
        Me.openPort.Text = "Open Port"
        Me.openPort.UseVisualStyleBackColor = True
        '
        'closePort
        '
        Me.closePort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closePort.Location = New System.Drawing.Point(331, 60)
        Me.closePort.Name = "closePort"
        Me.closePort.Size = New System.Drawing.Size(105, 25)
        Me.closePort.TabIndex = 5
        Me.closePort.Text = "Close Port"
        Me.closePort.UseVisualStyleBackColor = True
        '
        'commandString
        '
        Me.commandString.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.commandString.Location = New System.Drawing.Point(8, 97)
        Me.commandString.Name = "commandString"
        Me.commandString.Size = New System.Drawing.Size(317, 22)
        Me.commandString.TabIndex = 6
        '
        'sendButton
        '
        Me.sendButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sendButton.Location = New System.Drawing.Point(331, 95)
        Me.sendButton.Name = "sendButton"
        Me.sendButton.Size = New System.Drawing.Size(105, 25)
        Me.sendButton.TabIndex = 7
        Me.sendButton.Text = "Send"
        Me.sendButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(193, 22)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Response From Module"
        '
        'responseBox
        '
        Me.responseBox.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.responseBox.Location = New System.Drawing.Point(8, 150)
        Me.responseBox.Multiline = True
        Me.responseBox.Name = "responseBox"
        Me.responseBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.responseBox.Size = New System.Drawing.Size(428, 138)
        Me.responseBox.TabIndex = 9
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'fwterm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 300)
        Me.Controls.Add(Me.responseBox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.sendButton)
        Me.Controls.Add(Me.commandString)
        Me.Controls.Add(Me.closePort)
        Me.Controls.Add(Me.openPort)
        Me.Controls.Add(Me.baudChoice)
        Me.Controls.Add(Me.lblBaudRate)
        Me.Controls.Add(Me.portChoice)
        Me.Controls.Add(Me.lblPortName)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "fwterm"
        Me.Text = "Serial Terminal"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblPortName As System.Windows.Forms.Label
    Public WithEvents portChoice As System.Windows.Forms.ComboBox
    Public WithEvents lblBaudRate As System.Windows.Forms.Label
    Public WithEvents baudChoice As System.Windows.Forms.ComboBox
    Public WithEvents openPort As System.Windows.Forms.Button
    Public WithEvents closePort As System.Windows.Forms.Button
    Public WithEvents commandString As System.Windows.Forms.TextBox
    Public WithEvents sendButton As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents responseBox As System.Windows.Forms.TextBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
