' Stand-in for TD.SandBar (outside toolbar/menu library, not available here): SandBarManager and its four ToolBarContainer docks; the program puts no bars in them.
Imports System.ComponentModel

Namespace TD.SandBar

    Public Class SandBarManager
        Inherits Component

        Public Property OwnerForm As Form
        Public Property TopContainer As ToolBarContainer
        Public Property BottomContainer As ToolBarContainer
        Public Property LeftContainer As ToolBarContainer
        Public Property RightContainer As ToolBarContainer
    End Class

    ' An empty dock: it holds no bars, so it takes no room.
    Public Class ToolBarContainer
        Inherits Panel

        Public Sub New()
            Size = New Size(0, 0)
        End Sub

        Public Property Manager As SandBarManager
    End Class

End Namespace
