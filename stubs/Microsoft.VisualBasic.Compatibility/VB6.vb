' Stand-in for the VB6 compatibility library, which is not to be had here: only the member that
' DMDDisplay calls.
Public Module VB6
    ''' <summary>
    ''' App.Path: the folder of the running program, with no trailing separator.
    ''' </summary>
    Public Function GetPath() As String
        Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd(System.IO.Path.DirectorySeparatorChar)
    End Function
End Module
