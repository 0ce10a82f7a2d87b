' Stand-in for the Windows API Code Pack taskbar jump list (the Windows taskbar is a host program
' that is not here): it keeps what the program gives it and shows nothing.
Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Class JumpList
        Private ReadOnly Categories As New List(Of JumpListCustomCategory)

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList
        End Function

        Public Sub ClearAllUserTasks()
            Categories.Clear()
        End Sub

        Public Sub AddCustomCategories(ParamArray customCategories As JumpListCustomCategory())
            Categories.AddRange(customCategories)
        End Sub

        Public Sub Refresh()
        End Sub
    End Class

    Public Class JumpListCustomCategory
        Public ReadOnly Property Name As String
        Private ReadOnly Links As New List(Of JumpListLink)

        Public Sub New(categoryName As String)
            Name = categoryName
        End Sub

        Public Sub AddJumpListItems(ParamArray items As JumpListLink())
            Links.AddRange(items)
        End Sub
    End Class

    Public Class JumpListLink
        Public Property Path As String
        Public Property Title As String
        Public Property Arguments As String

        Public Sub New(pathValue As String, titleValue As String)
            Path = pathValue
            Title = titleValue
        End Sub
    End Class

End Namespace
