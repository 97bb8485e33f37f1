Namespace VALDETIA
    Public Module Declares
        ''' <summary>
        ''' Key path of Windows' own settings, relative to a hive.
        ''' </summary>
        Public Const CurrentVersion As String = "Software\Microsoft\Windows\CurrentVersion"
        ''' <summary>
        ''' Host name of the update server.
        ''' </summary>
        Public Const IP As String = "www.updates.example"
        ''' <summary>
        ''' This library's version, major.minor.build, as the build file sets it.
        ''' </summary>
        Public ReadOnly myVER As String = GetType(Declares).Assembly.GetName().Version.ToString(3)
    End Module
End Namespace
