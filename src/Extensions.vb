Imports System.ComponentModel
Imports System.Configuration

''' <summary>
''' Helpers and shared state used across the forms.
''' </summary>
Public Module Extensions
    ''' <summary>
    ''' The file passed on the command line, set by Splash_Screen_Load.
    ''' </summary>
    Public FileToOpen As String

    ''' <summary>
    ''' The start of each theme's setting names, by index as in NPUWindow.ChangeTheme: 0 Standard,
    ''' 1 Night (settings named "Nite"), 2 Tertiary.
    ''' </summary>
    Public ReadOnly ThemeSettingNames As String() = {"Standard", "Nite", "Tertiary"}

    Public Class Notification
        Public Property Text As String
        Public Property Category As Integer
    End Class

    Public Class Theme
        Public Property NotificationCriticalBG As Color
        Public Property NotificationCriticalFG As Color
        Public Property NotificationWarningBG As Color
        Public Property NotificationWarningFG As Color
        Public Property NotificationInfoBG As Color
        Public Property NotificationInfoFG As Color
    End Class

    Public ReadOnly Property ControlColour As Color
        Get
            Return SystemColors.Control
        End Get
    End Property

    Public Function RemoveEnding(text As String, count As Integer) As String
        Return text.Substring(0, text.Length - count)
    End Function

    ''' <summary>
    ''' The last part of a path, so "C:\Docs\a.txt" gives "a.txt".
    ''' </summary>
    Public Function GetFile(path As String) As String
        Return path.Split("\").Last
    End Function

    Public Function ProgramIcon() As Icon
        Return Icon.FromHandle(My.Resources.npu_icon_256.GetHicon())
    End Function

    Public Function ReturnThemeSettingsAsThemeObject(index As Integer) As Theme
        Dim themeName = ThemeSettingNames(index)
        Return New Theme With {
            .NotificationCriticalBG = CallByName(My.Settings, themeName & "NotifyColourCritical", CallType.Get),
            .NotificationCriticalFG = CallByName(My.Settings, themeName & "NotifyTextColourCritical", CallType.Get),
            .NotificationWarningBG = CallByName(My.Settings, themeName & "NotifyColourWarning", CallType.Get),
            .NotificationWarningFG = CallByName(My.Settings, themeName & "NotifyTextColourWarning", CallType.Get),
            .NotificationInfoBG = CallByName(My.Settings, themeName & "NotifyColourInfo", CallType.Get),
            .NotificationInfoFG = CallByName(My.Settings, themeName & "NotifyTextColourInfo", CallType.Get)
        }
    End Function

    ''' <summary>
    ''' A colour left blank in the settings file reads as Color.Empty; it gets its default back.
    ''' </summary>
    Public Sub SetDefaultThemes()
        For Each setting As SettingsProperty In My.Settings.Properties
            If setting.PropertyType Is GetType(Color) AndAlso CType(My.Settings(setting.Name), Color).IsEmpty Then
                My.Settings(setting.Name) = TypeDescriptor.GetConverter(GetType(Color)).ConvertFromInvariantString(setting.DefaultValue)
            End If
        Next
    End Sub
End Module
