Imports Microsoft.Win32
Partial Public Class FrmOptionsSystem
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one value under a key of the given registry hive, creating the key when it is
    ''' missing; CangeLang uses it for the user's regional settings ("Control Panel\International").
    ''' </summary>
    Private Sub WriteToRegistry(ByVal ParentKeyHive As RegistryHive, ByVal SubKeyName As String, ByVal ValueName As String, ByVal Value As Object)
        Using Key As RegistryKey = RegistryKey.OpenBaseKey(ParentKeyHive, RegistryView.Default).CreateSubKey(SubKeyName)
            Key.SetValue(ValueName, Value)
        End Using
    End Sub
End Class
