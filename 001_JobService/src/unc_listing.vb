Imports System.Collections.ObjectModel

''' <summary>
''' Under Mono, My.Computer.FileSystem.GetFiles and GetDirectories list a folder named by a UNC
''' path ("\\host\share\folder") with Linux paths ("/host/share/folder/name"), where Windows gives
''' "\\host\share\folder\name". The archive run matches exclusions, and the maintenance run and the
''' deleted-file scan map archive paths to their sources, by text, so they list through these,
''' which name each entry under the folder as it was given.
''' </summary>
Module unc_listing
    Public Function GetFiles(ByVal folder As String) As ReadOnlyCollection(Of String)
        Return under(folder, My.Computer.FileSystem.GetFiles(folder))
    End Function

    Public Function GetDirectories(ByVal folder As String) As ReadOnlyCollection(Of String)
        Return under(folder, My.Computer.FileSystem.GetDirectories(folder))
    End Function

    Private Function under(ByVal folder As String, ByVal entries As ReadOnlyCollection(Of String)) As ReadOnlyCollection(Of String)
        Dim named As New List(Of String)
        For Each entry As String In entries
            named.Add(folder & "\" & IO.Path.GetFileName(entry))
        Next
        Return named.AsReadOnly
    End Function
End Module
