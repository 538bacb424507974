Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents DownloadSettingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveRecallSetGroup As GroupBox
    Friend WithEvents SanitizeBttn As Button
    Friend WithEvents FactoryResetBttn As Button
    Friend WithEvents recallCombo As ComboBox
    Friend WithEvents saveCombo As ComboBox
    Friend WithEvents ServiceModeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents chGate2 As ComboBox
    Friend WithEvents chGate3 As ComboBox
    Friend WithEvents chGate4 As ComboBox
    Friend WithEvents chGate5 As ComboBox
    Friend WithEvents chGate6 As ComboBox
    Friend WithEvents chGate7 As ComboBox
    Friend WithEvents chGate8 As ComboBox
    Friend WithEvents chGate1 As ComboBox
    Friend WithEvents Label28 As Windows.Forms.Label
    Friend WithEvents MUXBox8 As TextBox
    Friend WithEvents MUXBox7 As TextBox
    Friend WithEvents MUXBox6 As TextBox
    Friend WithEvents MUXBox5 As TextBox
    Friend WithEvents MUXBox4 As TextBox
    Friend WithEvents MUXBox3 As TextBox
    Friend WithEvents MUXBox2 As TextBox
    Friend WithEvents MUXBox1 As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents rearmBttn As Button
    Friend WithEvents Label30 As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents retrigMode As Button
    Friend WithEvents Label31 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents mainformBaud As ComboBox
    Friend WithEvents recallMemoryBttn As Button
    Friend WithEvents saveMemoryBttn As Button
    Friend WithEvents autoUpdate As CheckBox
    Friend WithEvents UpdateDisplay As Button
End Class
