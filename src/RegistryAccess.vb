Module RegistryAccess

    ' The string value valueName of subKey under the root key hive, or Nothing where there is none.
    Public Function GetString(ByVal hive As Microsoft.Win32.RegistryHive, ByVal subKey As String, ByVal valueName As String) As String
        Using root As Microsoft.Win32.RegistryKey = Microsoft.Win32.RegistryKey.OpenBaseKey(hive, Microsoft.Win32.RegistryView.Default),
              key As Microsoft.Win32.RegistryKey = root.OpenSubKey(subKey.Trim("\"c))
            Return CStr(key?.GetValue(valueName))
        End Using
    End Function

End Module
