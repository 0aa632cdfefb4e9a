' Reads one registry value as a string. The hive enum picks the matching root key, then the subkey
' is opened and the named value read. Failures come back through the optional ByRef ErrInfo, not
' as exceptions.
Option Compare Text

Module RegRead

    Public Function RegValue(ByVal Hive As Microsoft.Win32.RegistryHive, ByVal Key As String, ByVal ValueName As String, Optional ByRef ErrInfo As String = "") As String
        Dim regrootkey As Microsoft.Win32.RegistryKey
        Dim regkey As Microsoft.Win32.RegistryKey
        Dim strValue As String
        ' A hive with no case here leaves regrootkey as Nothing. The OpenSubKey call then throws,
        ' and the catch puts that message into ErrInfo.
        Select Case Hive
            Case Microsoft.Win32.RegistryHive.ClassesRoot : regrootkey = Microsoft.Win32.Registry.ClassesRoot
            Case Microsoft.Win32.RegistryHive.CurrentConfig : regrootkey = Microsoft.Win32.Registry.CurrentConfig
            Case Microsoft.Win32.RegistryHive.CurrentUser : regrootkey = Microsoft.Win32.Registry.CurrentUser
            Case Microsoft.Win32.RegistryHive.DynData : regrootkey = Microsoft.Win32.Registry.DynData
            Case Microsoft.Win32.RegistryHive.LocalMachine : regrootkey = Microsoft.Win32.Registry.LocalMachine
            Case Microsoft.Win32.RegistryHive.PerformanceData : regrootkey = Microsoft.Win32.Registry.PerformanceData
            Case Microsoft.Win32.RegistryHive.Users : regrootkey = Microsoft.Win32.Registry.Users
        End Select
        Try
            regkey = regrootkey.OpenSubKey(Key)
            If Not regkey Is Nothing Then
                strValue = CStr(regkey.GetValue(ValueName))
            End If
        Catch ex As Exception
            ErrInfo = ex.Message
        Finally
            ' If nothing failed but the result is empty, ErrInfo gets a not-found message. This
            ' covers a missing key, a missing value, or an empty string value. The caller still
            ' gets the empty or Nothing result.
            If ErrInfo = "" And strValue = "" Then ErrInfo = "No value found for requested registry key"
            If Not regkey Is Nothing Then regkey.Close()
        End Try
        Return strValue
    End Function

End Module
