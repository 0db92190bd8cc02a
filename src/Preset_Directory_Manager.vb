''' <summary>
''' Dialog listing preset folders with Add, Remove, Save and Cancel buttons.
''' </summary>
Public Class Preset_Directory_Manager

    Private Sub Preset_Directory_Manager_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
