''' <summary>
''' Edits the colours of the three themes. Edits are kept apart until Save, so Cancel drops them.
''' </summary>
Public Class Customise_Colours
    ''' <summary>
    ''' Pending colours keyed by full setting name; picking again for the same setting replaces the
    ''' earlier pick.
    ''' </summary>
    Dim edits As New Dictionary(Of String, Color)

    ''' <summary>
    ''' The setting name of the selected colour, such as "NiteTextBG".
    ''' </summary>
    Private Function SelectedSetting() As String
        Return ThemeSettingNames(ThemePicker.SelectedIndex) & ColourList.SelectedItem
    End Function

    Private Sub Customise_Colours_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Setting the indices raises SelectedIndexChanged, which fills the swatch.
        ThemePicker.SelectedIndex = My.Settings.CurrentTheme
        ColourList.SelectedIndex = 0
    End Sub

    Private Sub ShowSelectedColour() Handles ThemePicker.SelectedIndexChanged, ColourList.SelectedIndexChanged
        ' While loading, the theme is chosen before any colour, so the first event finds
        ' ColourList at -1 and returns.
        If ThemePicker.SelectedIndex = -1 Or ColourList.SelectedIndex = -1 Then Exit Sub
        Dim setting = SelectedSetting()
        ' A pending edit wins over the saved value, so returning to an edited colour shows the
        ' edit.
        Swatch.BackColor = If(edits.ContainsKey(setting), edits(setting), My.Settings(setting))
    End Sub

    Private Sub ChangeButton_Click(sender As Object, e As EventArgs) Handles ChangeButton.Click, ColourList.DoubleClick
        ColourPicker.Color = Swatch.BackColor
        If ColourPicker.ShowDialog() = DialogResult.OK Then
            edits(SelectedSetting()) = ColourPicker.Color
            Swatch.BackColor = ColourPicker.Color
        End If
    End Sub

    Private Sub SaveButton_Click(sender As Object, e As EventArgs) Handles SaveButton.Click
        For Each edit In edits
            My.Settings(edit.Key) = edit.Value
        Next
        ' Settings are saved before the main window reloads its theme.
        My.Settings.Save()
        NPUWindow.reloadCurrentTheme()
        Me.Close()
    End Sub

    Private Sub DiscardButton_Click(sender As Object, e As EventArgs) Handles DiscardButton.Click
        ' Nothing from edits is written, so My.Settings stays as it was.
        Me.Close()
    End Sub
End Class
