<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryForm))
        Me.EntryBox = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.clearBttn = New System.Windows.Forms.Button()
        Me.cancelBttn = New System.Windows.Forms.Button()
        Me.minBttnEntry = New System.Windows.Forms.Button()
        Me.MaxBttnEntry = New System.Windows.Forms.Button()
        Me.defaultBttn = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'EntryBox
        '
        Me.EntryBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntryBox.Location = New System.Drawing.Point(31, 42)
        Me.EntryBox.Name = "EntryBox"
        Me.EntryBox.Size = New System.Drawing.Size(274, 29)
        Me.EntryBox.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(176, 77)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 40)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "APPLY"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'clearBttn
        '
        Me.clearBttn.Location = New System.Drawing.Point(241, 123)
        Me.clearBttn.Name = "clearBttn"
        Me.clearBttn.Size = New System.Drawing.Size(65, 30)
        Me.clearBttn.TabIndex = 3
        Me.clearBttn.Text = "CLEAR"
        Me.clearBttn.UseVisualStyleBackColor = True
        '
        'cancelBttn
        '
        Me.cancelBttn.Location = New System.Drawing.Point(31, 77)
        Me.cancelBttn.Name = "cancelBttn"
        Me.cancelBttn.Size = New System.Drawing.Size(130, 40)
        Me.cancelBttn.TabIndex = 4
        Me.cancelBttn.Text = "CANCEL"
        Me.cancelBttn.UseVisualStyleBackColor = True
        '
        'minBttnEntry
        '
        Me.minBttnEntry.Location = New System.Drawing.Point(31, 123)
        Me.minBttnEntry.Name = "minBttnEntry"
        Me.minBttnEntry.Size = New System.Drawing.Size(65, 30)
        Me.minBttnEntry.TabIndex = 5
        Me.minBttnEntry.Text = "Min"
        Me.minBttnEntry.UseVisualStyleBackColor = True
        '
        'MaxBttnEntry
        '
        Me.MaxBttnEntry.Location = New System.Drawing.Point(171, 123)
        Me.MaxBttnEntry.Name = "MaxBttnEntry"
        Me.MaxBttnEntry.Size = New System.Drawing.Size(65, 30)
        Me.MaxBttnEntry.TabIndex = 6
        Me.MaxBttnEntry.Text = "Max"
        Me.MaxBttnEntry.UseVisualStyleBackColor = True
        '
        'defaultBttn
        '
        Me.defaultBttn.Location = New System.Drawing.Point(101, 123)
        Me.defaultBttn.Name = "defaultBttn"
        Me.defaultBttn.Size = New System.Drawing.Size(65, 30)
        Me.defaultBttn.TabIndex = 7
        Me.defaultBttn.Text = "Default"
        Me.defaultBttn.UseVisualStyleBackColor = True
        '
        'EntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(329, 198)
        Me.Controls.Add(Me.defaultBttn)
        Me.Controls.Add(Me.MaxBttnEntry)
        Me.Controls.Add(Me.minBttnEntry)
        Me.Controls.Add(Me.cancelBttn)
        Me.Controls.Add(Me.clearBttn)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.EntryBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EntryForm"
        Me.Text = "Entry Form"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents EntryBox As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents clearBttn As Button
    Friend WithEvents cancelBttn As Button
    Friend WithEvents minBttnEntry As Button
    Friend WithEvents MaxBttnEntry As Button
    Friend WithEvents defaultBttn As Button
End Class
