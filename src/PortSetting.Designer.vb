<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PortSetting
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PortSetting))
        Me.BaudRateSet = New System.Windows.Forms.ComboBox()
        Me.ParitySet = New System.Windows.Forms.ComboBox()
        Me.ApplySetBttn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.FlowControlSet = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.StopBitSet = New System.Windows.Forms.TextBox()
        Me.DataBitSet = New System.Windows.Forms.TextBox()
        Me.CancelBttn = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SystemDelay = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'BaudRateSet
        '
        Me.BaudRateSet.FormattingEnabled = True
        Me.BaudRateSet.Items.AddRange(New Object() {"4800", "9600", "19200", "38400", "57600", "115200"})
        Me.BaudRateSet.Location = New System.Drawing.Point(107, 20)
        Me.BaudRateSet.Name = "BaudRateSet"
        Me.BaudRateSet.Size = New System.Drawing.Size(100, 21)
        Me.BaudRateSet.TabIndex = 0
        Me.BaudRateSet.Text = "115200"
        '
        'ParitySet
        '
        Me.ParitySet.FormattingEnabled = True
        Me.ParitySet.Items.AddRange(New Object() {"0 - None", "1 - Odd", "2 - Even", "3 - Mark", "4 - Space"})
        Me.ParitySet.Location = New System.Drawing.Point(107, 47)
        Me.ParitySet.Name = "ParitySet"
        Me.ParitySet.Size = New System.Drawing.Size(100, 21)
        Me.ParitySet.TabIndex = 1
        Me.ParitySet.Text = "0 - None"
        '
        'ApplySetBttn
        '
        Me.ApplySetBttn.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ApplySetBttn.Location = New System.Drawing.Point(132, 242)
        Me.ApplySetBttn.Name = "ApplySetBttn"
        Me.ApplySetBttn.Size = New System.Drawing.Size(75, 25)
        Me.ApplySetBttn.TabIndex = 4
        Me.ApplySetBttn.Text = "Apply"
        Me.ApplySetBttn.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Baud Rate"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(41, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Parity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Data Bits"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(41, 105)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Stop Bit"
        '
        'FlowControlSet
        '
        Me.FlowControlSet.FormattingEnabled = True
        Me.FlowControlSet.Items.AddRange(New Object() {"None", "XON/OFF", "RTS/CTS", "DSR/DTR"})
        Me.FlowControlSet.Location = New System.Drawing.Point(107, 130)
        Me.FlowControlSet.Name = "FlowControlSet"
        Me.FlowControlSet.Size = New System.Drawing.Size(100, 21)
        Me.FlowControlSet.TabIndex = 9
        Me.FlowControlSet.Text = "None"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(41, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Flow Control"
        '
        'StopBitSet
        '
        Me.StopBitSet.Location = New System.Drawing.Point(107, 102)
        Me.StopBitSet.Name = "StopBitSet"
        Me.StopBitSet.Size = New System.Drawing.Size(100, 20)
        Me.StopBitSet.TabIndex = 11
        Me.StopBitSet.Text = "1"
        '
        'DataBitSet
        '
        Me.DataBitSet.Location = New System.Drawing.Point(107, 75)
        Me.DataBitSet.Name = "DataBitSet"
        Me.DataBitSet.Size = New System.Drawing.Size(100, 20)
        Me.DataBitSet.TabIndex = 12
        Me.DataBitSet.Text = "8"
        '
        'CancelBttn
        '
        Me.CancelBttn.Location = New System.Drawing.Point(44, 242)
        Me.CancelBttn.Name = "CancelBttn"
        Me.CancelBttn.Size = New System.Drawing.Size(75, 25)
        Me.CancelBttn.TabIndex = 13
        Me.CancelBttn.Text = "Cancel"
        Me.CancelBttn.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(41, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Dongle Delay"
        '
        'SystemDelay
        '
        Me.SystemDelay.AutoCompleteCustomSource.AddRange(New String() {"0", "5", "10", "15", "20", "25", "30", "45", "60"})
        Me.SystemDelay.FormattingEnabled = True
        Me.SystemDelay.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "45", "60"})
        Me.SystemDelay.Location = New System.Drawing.Point(118, 190)
        Me.SystemDelay.Name = "SystemDelay"
        Me.SystemDelay.Size = New System.Drawing.Size(60, 21)
        Me.SystemDelay.TabIndex = 15
        Me.SystemDelay.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(48, 291)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 13)
        Me.Label7.TabIndex = 16
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(44, 284)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(187, 46)
        Me.TextBox1.TabIndex = 17
        Me.TextBox1.Text = "Set Dongle Delay when experiencing communication issue especially when using USB " &
    "to Serial Adapter "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(34, 284)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(11, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(184, 196)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "ms"
        '
        'PortSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(243, 342)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.SystemDelay)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.CancelBttn)
        Me.Controls.Add(Me.DataBitSet)
        Me.Controls.Add(Me.StopBitSet)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.FlowControlSet)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ApplySetBttn)
        Me.Controls.Add(Me.ParitySet)
        Me.Controls.Add(Me.BaudRateSet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PortSetting"
        Me.Text = "PortSetting"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BaudRateSet As ComboBox
    Friend WithEvents ParitySet As ComboBox
    Friend WithEvents ApplySetBttn As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents FlowControlSet As ComboBox
    Friend WithEvents Label5 As Label
    Friend WithEvents StopBitSet As TextBox
    Friend WithEvents DataBitSet As TextBox
    Friend WithEvents CancelBttn As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents SystemDelay As ComboBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
End Class
