' Stand-in for the Shell32 COM library (no COM here). Shell.NameSpace, Folder.ParseName and
' FolderItem.Verbs look at the real folder and file. There is no taskbar on this system, so a file
' offers no verbs (the list is empty) and nothing is pinned.
Namespace Shell32
    Public Class Shell
        Public Function [NameSpace](dir As Object) As Folder
            Return If(Directory.Exists(CStr(dir)), New Folder(CStr(dir)), Nothing)
        End Function
    End Class

    Public Class Folder
        Private ReadOnly path As String
        Friend Sub New(path As String)
            Me.path = path
        End Sub
        Public Function ParseName(name As String) As FolderItem
            Return If(File.Exists(IO.Path.Combine(path, name)), New FolderItem, Nothing)
        End Function
    End Class

    Public Class FolderItem
        Public Function Verbs() As FolderItemVerbs
            Return New FolderItemVerbs
        End Function
    End Class

    Public Class FolderItemVerbs
        Private ReadOnly list As New List(Of FolderItemVerb)
        Public Function Count() As Integer
            Return list.Count
        End Function
        Public Function Item(index As Object) As FolderItemVerb
            Return list(CInt(index))
        End Function
    End Class

    Public Class FolderItemVerb
        Public ReadOnly Property Name As String = ""
        Public Sub DoIt()
        End Sub
    End Class
End Namespace
