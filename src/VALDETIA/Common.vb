Imports System.IO

Namespace VALDETIA
    Public Module Common
        ''' <summary>
        ''' The folder of this library, ending with the path separator.
        ''' </summary>
        Public ReadOnly AppPath As String = Path.GetDirectoryName(GetType(Common).Assembly.Location) & Path.DirectorySeparatorChar

        ''' <summary>
        ''' The picture name.png from the images folder beside this library.
        ''' </summary>
        Public Function GetFileImage(ByVal name As String) As Image
            Return Image.FromFile(Path.Combine(AppPath, "images", name & ".png"))
        End Function

        Public Function ReturnIcon(ByVal image As Image) As Icon
            Return Icon.FromHandle(New Bitmap(image).GetHicon())
        End Function

        ''' <summary>
        ''' The MD5 of a file's contents, as lowercase hex.
        ''' </summary>
        Public Function MD5File(ByVal path As String) As String
            Using md5 = Security.Cryptography.MD5.Create(), contents = File.OpenRead(path)
                Return BitConverter.ToString(md5.ComputeHash(contents)).Replace("-", "").ToLowerInvariant()
            End Using
        End Function

        ''' <summary>
        ''' Whole seconds from 1970-01-01 UTC to moment.
        ''' </summary>
        Public Function UNIX_Timestamp(ByVal moment As Date) As Long
            Return New DateTimeOffset(moment).ToUnixTimeSeconds()
        End Function

        ''' <summary>
        ''' The address of path on the update server.
        ''' </summary>
        Public Function Domain(ByVal path As String) As String
            Return "http://" & Declares.IP & "/" & path
        End Function

        ''' <summary>
        ''' Opens url in the user's browser.
        ''' </summary>
        Public Sub BrowseTo(ByVal url As String, ByVal arguments As String, ByVal newWindow As Boolean)
            OpenAddress(url)
        End Sub

        ''' <summary>
        ''' Opens the help file that ships beside this library.
        ''' </summary>
        Public Sub LaunchHelpfile()
            OpenAddress(AppPath & "help.html")
        End Sub

        ''' <summary>
        ''' Opens a document or an address with the desktop's opener. On Unix, Mono no longer hands
        ''' them on by itself, so xdg-open is started there, with the address as its one argument.
        ''' </summary>
        Private Sub OpenAddress(ByVal address As String)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start(New ProcessStartInfo("xdg-open", """" & address & """") With {.UseShellExecute = False})
            Else
                Process.Start(address)
            End If
        End Sub
    End Module
End Namespace
