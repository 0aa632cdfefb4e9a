Option Compare Text

Module MyLocation

    Public strMyLocation As String

    ''' <summary>
    ''' Sets strMyLocation to the assembly's folder with a trailing backslash, e.g.
    ''' "C:\Inst\Triple.exe" gives "C:\Inst\". The result lives only in strMyLocation.
    ''' </summary>
    Public Function GetAppPath() As String
        Dim intANSI As Integer = 0
        Dim intANSI2 As Integer
        Dim strAppLocation As String
        Dim strTemp As String
        strAppLocation = System.Reflection.Assembly.GetExecutingAssembly().Location
        Do While 1
            intANSI = InStr(intANSI + 1, strAppLocation, IO.Path.DirectorySeparatorChar,
                          CompareMethod.Text)
            If intANSI = 0 Then
                If Right(Mid(strAppLocation, 1, intANSI2), 1) <> IO.Path.DirectorySeparatorChar Then
                    strMyLocation = Mid(strAppLocation, 1, intANSI2) + IO.Path.DirectorySeparatorChar
                Else
                    strMyLocation = Mid(strAppLocation, 1, intANSI2)
                End If

                Exit Do
            Else
                ' Keeps the last separator found.
                intANSI2 = intANSI
            End If
        Loop

    End Function

End Module
