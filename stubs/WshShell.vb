' Stand-in for the Windows Script Host's WScript.Shell, a COM object that can't be had here. Only
' CreateShortcut, TargetPath and Save: the shortcut it saves is a symbolic link at its path to its
' target, which Mono's Process.Start runs as it would the target itself.
Imports System.Runtime.InteropServices
Imports Mono.Unix

Namespace IWshRuntimeLibrary

    <ProgId("WScript.Shell")>
    Public Class WshShell
        Public Function CreateShortcut(PathLink As String) As WshShortcut
            Return New WshShortcut With {.FullName = PathLink}
        End Function
    End Class

    Public Class WshShortcut
        Public Property FullName As String
        Public Property TargetPath As String

        Public Sub Save()
            ' A native call: MONO_IOMAP does not reach it, so the separators are turned here.
            Dim link As New UnixSymbolicLinkInfo(FullName.Replace("\", "/"))
            If link.Exists Then link.Delete()
            link.CreateSymbolicLinkTo(TargetPath)
        End Sub
    End Class

End Namespace
