' Stand-in for Windows Script Host's WScript.Shell (CreateObject("WScript.Shell")): special folders
' are folders under the user's home, made when missing, and a shortcut's Save writes its fields
' into the shortcut file as text.
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary

    <ProgId("WScript.Shell")>
    Public Class WshShell
        Public ReadOnly Property SpecialFolders(ByVal name As String) As String
            Get
                Dim folder As String
                Select Case name
                    Case "AllUsersDesktop", "Desktop"
                        folder = "Desktop"
                    Case "Startup"
                        folder = Path.Combine(".config", "autostart")
                    Case "Favorites"
                        folder = "Favorites"
                    Case Else
                        Return ""
                End Select
                folder = Path.Combine(Environment.GetEnvironmentVariable("HOME"), folder)
                Directory.CreateDirectory(folder)
                Return folder
            End Get
        End Property

        ''' <summary>
        ''' Unlike WSH's CreateShortcut, which raises an error unless the path ends in .lnk or .url,
        ''' this stub accepts any path without checking.
        ''' </summary>
        Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut
            Return New WshShortcut(PathLink)
        End Function
    End Class

    Public Class WshShortcut
        Private ReadOnly linkPath As String
        Public Property TargetPath As String = ""
        Public Property WindowStyle As Integer = 1
        Public Property WorkingDirectory As String = ""
        Public Property Description As String = ""
        Public Property IconLocation As String = ""

        Friend Sub New(ByVal fullName As String)
            linkPath = fullName
        End Sub

        Public Sub Save()
            Dim target As String = linkPath
            If Path.DirectorySeparatorChar = "/"c Then target = target.Replace("\"c, "/"c)
            File.WriteAllLines(target, New String() {"[Shortcut]", "TargetPath=" & TargetPath,
                "WindowStyle=" & WindowStyle, "WorkingDirectory=" & WorkingDirectory,
                "Description=" & Description, "IconLocation=" & IconLocation})
        End Sub
    End Class

End Namespace
