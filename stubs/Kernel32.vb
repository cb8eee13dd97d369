' Stand-in for the Windows INI-file functions of kernel32 (GetPrivateProfileString and
' WritePrivateProfileString), which can't be had here. The INI work is handed to ini-parser.

''' <summary>
''' Text is read and written in the system's default encoding, as the ANSI entry points did.
''' </summary>
Module Kernel32

    ''' <summary>
    ''' Gives the key's value in the section, or lpDefault where the file, section or key is
    ''' missing, cut to nSize - 1 characters, and returns the number of characters given.
    ''' </summary>
    Function GetPrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByRef lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer
        Dim value As String = Nothing
        If System.IO.File.Exists(lpFileName) Then
            Dim data As IniParser.Model.IniData = New IniParser.FileIniDataParser().ReadFile(lpFileName, System.Text.Encoding.Default)
            If data.Sections.ContainsSection(lpApplicationName) Then value = data(lpApplicationName)(lpKeyName)
        End If
        If value Is Nothing Then value = lpDefault
        lpReturnedString = Strings.Left(value, nSize - 1)
        Return lpReturnedString.Length
    End Function

    ''' <summary>
    ''' Writes or replaces the key, creating the file and the section where needed. Returns 1 on
    ''' success and 0 on failure.
    ''' </summary>
    Function WritePrivateProfileString(ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
        Try
            Dim parser As New IniParser.FileIniDataParser()
            Dim data As New IniParser.Model.IniData()
            If System.IO.File.Exists(lpFileName) Then data = parser.ReadFile(lpFileName, System.Text.Encoding.Default)
            data(lpApplicationName)(lpKeyName) = lpString
            parser.WriteFile(lpFileName, data, System.Text.Encoding.Default)
            Return 1
        Catch ex As Exception
            Return 0
        End Try
    End Function
End Module
