<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Status_Bar_Options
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
        Me.StatBarChars = New System.Windows.Forms.CheckBox()
        Me.StatBarDate = New System.Windows.Forms.CheckBox()
        Me.StatBarDir = New System.Windows.Forms.CheckBox()
        Me.StatBarFontSize = New System.Windows.Forms.CheckBox()
        Me.StatBarSize = New System.Windows.Forms.CheckBox()
        Me.StatBarStatus = New System.Windows.Forms.CheckBox()
        Me.StatBarMode = New System.Windows.Forms.CheckBox()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.DiscardButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'StatBarChars
        '
        Me.StatBarChars.AutoSize = True
        Me.StatBarChars.Location = New System.Drawing.Point(12, 12)
        Me.StatBarChars.Name = "StatBarChars"
        Me.StatBarChars.Size = New System.Drawing.Size(150, 21)
        Me.StatBarChars.TabIndex = 0
        Me.StatBarChars.Text = "Characters"
        Me.StatBarChars.UseVisualStyleBackColor = True
        '
        'StatBarDate
        '
        Me.StatBarDate.AutoSize = True
        Me.StatBarDate.Location = New System.Drawing.Point(12, 38)
        Me.StatBarDate.Name = "StatBarDate"
        Me.StatBarDate.Size = New System.Drawing.Size(150, 21)
        Me.StatBarDate.TabIndex = 1
        Me.StatBarDate.Text = "Date"
        Me.StatBarDate.UseVisualStyleBackColor = True
        '
        'StatBarDir
        '
        Me.StatBarDir.AutoSize = True
        Me.StatBarDir.Location = New System.Drawing.Point(12, 64)
        Me.StatBarDir.Name = "StatBarDir"
        Me.StatBarDir.Size = New System.Drawing.Size(150, 21)
        Me.StatBarDir.TabIndex = 2
        Me.StatBarDir.Text = "Directory"
        Me.StatBarDir.UseVisualStyleBackColor = True
        '
        'StatBarFontSize
        '
        Me.StatBarFontSize.AutoSize = True
        Me.StatBarFontSize.Location = New System.Drawing.Point(12, 90)
        Me.StatBarFontSize.Name = "StatBarFontSize"
        Me.StatBarFontSize.Size = New System.Drawing.Size(150, 21)
        Me.StatBarFontSize.TabIndex = 3
        Me.StatBarFontSize.Text = "Font size"
        Me.StatBarFontSize.UseVisualStyleBackColor = True
        '
        'StatBarSize
        '
        Me.StatBarSize.AutoSize = True
        Me.StatBarSize.Location = New System.Drawing.Point(12, 116)
        Me.StatBarSize.Name = "StatBarSize"
        Me.StatBarSize.Size = New System.Drawing.Size(150, 21)
        Me.StatBarSize.TabIndex = 4
        Me.StatBarSize.Text = "Size in bytes"
        Me.StatBarSize.UseVisualStyleBackColor = True
        '
        'StatBarStatus
        '
        Me.StatBarStatus.AutoSize = True
        Me.StatBarStatus.Location = New System.Drawing.Point(12, 142)
        Me.StatBarStatus.Name = "StatBarStatus"
        Me.StatBarStatus.Size = New System.Drawing.Size(150, 21)
        Me.StatBarStatus.TabIndex = 5
        Me.StatBarStatus.Text = "Status"
        Me.StatBarStatus.UseVisualStyleBackColor = True
        '
        'StatBarMode
        '
        Me.StatBarMode.AutoSize = True
        Me.StatBarMode.Location = New System.Drawing.Point(12, 168)
        Me.StatBarMode.Name = "StatBarMode"
        Me.StatBarMode.Size = New System.Drawing.Size(150, 21)
        Me.StatBarMode.TabIndex = 6
        Me.StatBarMode.Text = "Mode"
        Me.StatBarMode.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(147, 198)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 28)
        Me.SaveButton.TabIndex = 8
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'DiscardButton
        '
        Me.DiscardButton.Location = New System.Drawing.Point(12, 198)
        Me.DiscardButton.Name = "DiscardButton"
        Me.DiscardButton.Size = New System.Drawing.Size(75, 28)
        Me.DiscardButton.TabIndex = 7
        Me.DiscardButton.Text = "Cancel"
        Me.DiscardButton.UseVisualStyleBackColor = True
        '
        'Status_Bar_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(234, 233)
        Me.Controls.Add(Me.DiscardButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.StatBarMode)
        Me.Controls.Add(Me.StatBarStatus)
        Me.Controls.Add(Me.StatBarSize)
        Me.Controls.Add(Me.StatBarFontSize)
        Me.Controls.Add(Me.StatBarDir)
        Me.Controls.Add(Me.StatBarDate)
        Me.Controls.Add(Me.StatBarChars)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.AcceptButton = Me.SaveButton
        Me.CancelButton = Me.DiscardButton
        Me.Name = "Status_Bar_Options"
        Me.Text = "Status Bar Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatBarChars As CheckBox
    Friend WithEvents StatBarDate As CheckBox
    Friend WithEvents StatBarDir As CheckBox
    Friend WithEvents StatBarFontSize As CheckBox
    Friend WithEvents StatBarSize As CheckBox
    Friend WithEvents StatBarStatus As CheckBox
    Friend WithEvents StatBarMode As CheckBox
    Friend WithEvents SaveButton As Button
    Friend WithEvents DiscardButton As Button
End Class
