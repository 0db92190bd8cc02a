<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Open_Passed_File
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
        Me.FileNameLabel = New System.Windows.Forms.Label()
        Me.SetDirectoryButton = New System.Windows.Forms.Button()
        Me.CopyButton = New System.Windows.Forms.Button()
        Me.MoveButton = New System.Windows.Forms.Button()
        Me.CancelOpenButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'FileNameLabel
        '
        Me.FileNameLabel.Location = New System.Drawing.Point(12, 9)
        Me.FileNameLabel.Name = "FileNameLabel"
        Me.FileNameLabel.Size = New System.Drawing.Size(386, 40)
        Me.FileNameLabel.TabIndex = 0
        Me.FileNameLabel.Text = "file name"
        '
        'SetDirectoryButton
        '
        Me.SetDirectoryButton.Location = New System.Drawing.Point(12, 52)
        Me.SetDirectoryButton.Name = "SetDirectoryButton"
        Me.SetDirectoryButton.Size = New System.Drawing.Size(110, 28)
        Me.SetDirectoryButton.TabIndex = 1
        Me.SetDirectoryButton.Text = "Set directory"
        Me.SetDirectoryButton.UseVisualStyleBackColor = True
        '
        'CopyButton
        '
        Me.CopyButton.Location = New System.Drawing.Point(128, 52)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(75, 28)
        Me.CopyButton.TabIndex = 2
        Me.CopyButton.Text = "Copy"
        Me.CopyButton.UseVisualStyleBackColor = True
        '
        'MoveButton
        '
        Me.MoveButton.Location = New System.Drawing.Point(209, 52)
        Me.MoveButton.Name = "MoveButton"
        Me.MoveButton.Size = New System.Drawing.Size(75, 28)
        Me.MoveButton.TabIndex = 3
        Me.MoveButton.Text = "Move"
        Me.MoveButton.UseVisualStyleBackColor = True
        '
        'CancelOpenButton
        '
        Me.CancelOpenButton.Location = New System.Drawing.Point(323, 52)
        Me.CancelOpenButton.Name = "CancelOpenButton"
        Me.CancelOpenButton.Size = New System.Drawing.Size(75, 28)
        Me.CancelOpenButton.TabIndex = 4
        Me.CancelOpenButton.Text = "Cancel"
        Me.CancelOpenButton.UseVisualStyleBackColor = True
        '
        'Open_Passed_File
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(410, 87)
        Me.Controls.Add(Me.CancelOpenButton)
        Me.Controls.Add(Me.MoveButton)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.SetDirectoryButton)
        Me.Controls.Add(Me.FileNameLabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.CancelButton = Me.CancelOpenButton
        Me.Name = "Open_Passed_File"
        Me.Text = "Open File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FileNameLabel As Label
    Friend WithEvents SetDirectoryButton As Button
    Friend WithEvents CopyButton As Button
    Friend WithEvents MoveButton As Button
    Friend WithEvents CancelOpenButton As Button
End Class
