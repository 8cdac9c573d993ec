Module RegistryAccess

    ' The string value valueName of subKey under the root key hKey (&H80000001 is HKEY_CURRENT_USER),
    ' or Nothing where there is none.
    Public Function GetString(ByVal hKey As Integer, ByVal subKey As String, ByVal valueName As String) As String
        Using root As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(hKey, Microsoft.Win32.RegistryView.Default),
              key As Microsoft.Win32.RegistryKey = root.OpenSubKey(subKey.Trim("\"c))
            Return CStr(key?.GetValue(valueName))
        End Using
    End Function

End Module
