Imports Microsoft.Win32

Namespace VALDETIA
    ''' <summary>
    ''' The program's settings under HKEY_CURRENT_USER\Software\VALDETIA\section. Backslashes
    ''' around section are ignored, so "Main" and "\Main\" name the same key.
    ''' </summary>
    Public Module Registry
        Private Function SectionPath(ByVal section As String) As String
            Return "Software\VALDETIA\" & section.Trim("\"c)
        End Function

        Private Function ReadValue(ByVal section As String, ByVal key As String, ByVal defaultValue As Object) As Object
            Using sectionKey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(SectionPath(section))
                If sectionKey Is Nothing Then Return defaultValue
                Return sectionKey.GetValue(key, defaultValue)
            End Using
        End Function

        Private Sub WriteValue(ByVal section As String, ByVal key As String, ByVal value As Object)
            Using sectionKey As RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(SectionPath(section))
                sectionKey.SetValue(key, value)
            End Using
        End Sub

        Public Function RegStringRead(ByVal section As String, ByVal key As String, ByVal defaultValue As String) As String
            Return CStr(ReadValue(section, key, defaultValue))
        End Function

        Public Function RegIntegerRead(ByVal section As String, ByVal key As String, ByVal defaultValue As Integer) As Integer
            Return CInt(ReadValue(section, key, defaultValue))
        End Function

        ''' <summary>
        ''' A Boolean is stored as its text, "True" or "False".
        ''' </summary>
        Public Sub RegStringWrite(ByVal section As String, ByVal key As String, ByVal value As String)
            WriteValue(section, key, value)
        End Sub

        ''' <summary>
        ''' Stores a whole number. A Boolean is stored as 1 or 0, as a CheckState compares with it.
        ''' </summary>
        Public Sub RegIntegerWrite(ByVal section As String, ByVal key As String, ByVal value As Object)
            If TypeOf value Is Boolean Then value = If(CBool(value), 1, 0)
            WriteValue(section, key, CInt(value))
        End Sub

        ''' <summary>
        ''' Removes a value under hive\subKey. Nothing happens when it is not there.
        ''' </summary>
        Public Sub DeleteValue(ByVal hive As RegistryKey, ByVal subKey As String, ByVal name As String)
            Using parent As RegistryKey = hive.OpenSubKey(subKey, True)
                If parent IsNot Nothing Then parent.DeleteValue(name, False)
            End Using
        End Sub
    End Module
End Namespace
