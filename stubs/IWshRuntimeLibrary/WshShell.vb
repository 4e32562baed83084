' Stand-in for Windows Script Host's COM library (IWshRuntimeLibrary), which does not exist
' off Windows. It holds only what Archive Manager calls: WshShell / WshShellClass.CreateShortcut
' and a shortcut's TargetPath, IconLocation, Description and Save. The .lnk it writes is a plain
' text file of "Name=Value" lines, not the Windows binary format; CreateShortcut on an existing
' .lnk reads those values back.
Imports System.IO

Public Class WshShell
    Public Function CreateShortcut(ByVal PathLink As String) As Object
        Return New WshShortcut(PathLink)
    End Function
End Class

Public Class WshShellClass
    Inherits WshShell
End Class

Public Class WshShortcut
    Public FullName As String
    Public TargetPath As String = ""
    Public IconLocation As String = ""
    Public Description As String = ""

    Public Sub New(ByVal PathLink As String)
        FullName = PathLink
        If Not File.Exists(PathLink) Then Return
        For Each line As String In File.ReadAllLines(PathLink)
            Dim marker As Integer = line.IndexOf("=")
            If marker < 0 Then Continue For
            Dim value As String = line.Substring(marker + 1)
            Select Case line.Substring(0, marker)
                Case "TargetPath" : TargetPath = value
                Case "IconLocation" : IconLocation = value
                Case "Description" : Description = value
            End Select
        Next
    End Sub

    Public Sub Save()
        File.WriteAllLines(FullName, New String() {"TargetPath=" & TargetPath, "IconLocation=" & IconLocation, "Description=" & Description})
    End Sub
End Class
