<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Customise_Colours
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
        Me.ThemePicker = New System.Windows.Forms.ComboBox()
        Me.ColourList = New System.Windows.Forms.ListBox()
        Me.Swatch = New System.Windows.Forms.Panel()
        Me.ChangeButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.DiscardButton = New System.Windows.Forms.Button()
        Me.ColourPicker = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'ThemePicker
        '
        Me.ThemePicker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ThemePicker.FormattingEnabled = True
        Me.ThemePicker.Items.AddRange(New Object() {"Standard", "Night", "Tertiary"})
        Me.ThemePicker.Location = New System.Drawing.Point(12, 12)
        Me.ThemePicker.Name = "ThemePicker"
        Me.ThemePicker.Size = New System.Drawing.Size(220, 24)
        Me.ThemePicker.TabIndex = 0
        '
        'ColourList
        '
        Me.ColourList.FormattingEnabled = True
        Me.ColourList.IntegralHeight = False
        Me.ColourList.Items.AddRange(New Object() {"TextBG", "TextFG", "SidebarBG", "SidebarFG", "StatBG", "StatFG", "NotifyColourCritical", "NotifyColourWarning", "NotifyColourInfo", "NotifyTextColourCritical", "NotifyTextColourWarning", "NotifyTextColourInfo"})
        Me.ColourList.Location = New System.Drawing.Point(12, 42)
        Me.ColourList.Name = "ColourList"
        Me.ColourList.Size = New System.Drawing.Size(220, 212)
        Me.ColourList.TabIndex = 1
        '
        'Swatch
        '
        Me.Swatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Swatch.Location = New System.Drawing.Point(238, 42)
        Me.Swatch.Name = "Swatch"
        Me.Swatch.Size = New System.Drawing.Size(75, 75)
        Me.Swatch.TabIndex = 2
        '
        'ChangeButton
        '
        Me.ChangeButton.Location = New System.Drawing.Point(238, 123)
        Me.ChangeButton.Name = "ChangeButton"
        Me.ChangeButton.Size = New System.Drawing.Size(75, 28)
        Me.ChangeButton.TabIndex = 3
        Me.ChangeButton.Text = "Change..."
        Me.ChangeButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(238, 260)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(75, 28)
        Me.SaveButton.TabIndex = 5
        Me.SaveButton.Text = "Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'DiscardButton
        '
        Me.DiscardButton.Location = New System.Drawing.Point(12, 260)
        Me.DiscardButton.Name = "DiscardButton"
        Me.DiscardButton.Size = New System.Drawing.Size(75, 28)
        Me.DiscardButton.TabIndex = 4
        Me.DiscardButton.Text = "Cancel"
        Me.DiscardButton.UseVisualStyleBackColor = True
        '
        'Customise_Colours
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 295)
        Me.Controls.Add(Me.DiscardButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.ChangeButton)
        Me.Controls.Add(Me.Swatch)
        Me.Controls.Add(Me.ColourList)
        Me.Controls.Add(Me.ThemePicker)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.AcceptButton = Me.SaveButton
        Me.CancelButton = Me.DiscardButton
        Me.Name = "Customise_Colours"
        Me.Text = "Edit Themes"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ThemePicker As ComboBox
    Friend WithEvents ColourList As ListBox
    Friend WithEvents Swatch As Panel
    Friend WithEvents ChangeButton As Button
    Friend WithEvents SaveButton As Button
    Friend WithEvents DiscardButton As Button
    Friend WithEvents ColourPicker As ColorDialog
End Class
