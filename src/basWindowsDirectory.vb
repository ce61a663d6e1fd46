''' <summary>
''' The Windows and system folders that bolfunIniRead asks for, in the shape of the Windows calls
''' of the same names: the folder is written at the start of the buffer and its length returned,
''' or 0 where there is no such folder (as outside Windows) or it does not fit in nSize.
''' </summary>
Module basWindowsDirectory

    Public Function GetSystemDirectory(ByRef lpBuffer As String, ByVal nSize As Integer) As Integer
        Return funCopyFolder(Environment.SystemDirectory, lpBuffer, nSize)
    End Function

    Public Function GetWindowsDirectory(ByRef lpBuffer As String, ByVal nSize As Integer) As Integer
        Return funCopyFolder(Environment.GetFolderPath(Environment.SpecialFolder.Windows), lpBuffer, nSize)
    End Function

    Private Function funCopyFolder(ByVal strFolder As String, ByRef lpBuffer As String, ByVal nSize As Integer) As Integer
        If strFolder = "" Or Len(strFolder) >= nSize Then
            Return 0
        End If
        lpBuffer = strFolder & Mid(lpBuffer, Len(strFolder) + 1)
        Return Len(strFolder)
    End Function

End Module
