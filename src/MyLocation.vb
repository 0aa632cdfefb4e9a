Option Compare Text

Module MyLocation

    Public strMyLocation As String

    ''' <summary>
    ''' Sets strMyLocation to the assembly's folder with a trailing path separator, e.g.
    ''' "C:\Inst\Triple.exe" gives "C:\Inst\". The result lives only in strMyLocation.
    ''' </summary>
    Public Function GetAppPath() As String
        Dim intSeparator As Integer = 0
        Dim intLastSeparator As Integer
        Dim strAppLocation As String
        strAppLocation = System.Reflection.Assembly.GetExecutingAssembly().Location
        Do While 1
            intSeparator = InStr(intSeparator + 1, strAppLocation, IO.Path.DirectorySeparatorChar,
                          CompareMethod.Text)
            If intSeparator = 0 Then
                If Right(Mid(strAppLocation, 1, intLastSeparator), 1) <> IO.Path.DirectorySeparatorChar Then
                    strMyLocation = Mid(strAppLocation, 1, intLastSeparator) + IO.Path.DirectorySeparatorChar
                Else
                    strMyLocation = Mid(strAppLocation, 1, intLastSeparator)
                End If

                Exit Do
            Else
                ' Keeps the last separator found.
                intLastSeparator = intSeparator
            End If
        Loop

    End Function

End Module
