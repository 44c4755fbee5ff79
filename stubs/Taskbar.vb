' Stand-in for the Windows API Code Pack's taskbar, with only the members 003 uses. It hands on to the
' framework's System.Windows.Shell: the main window's TaskbarItemInfo, and the application's JumpList.
Imports System.Windows
Imports System.Windows.Media.Imaging
Imports System.Windows.Shell

Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Class TaskbarManager

        Public Shared ReadOnly Property Instance As New TaskbarManager()

        Public Sub SetProgressValue(ByVal currentValue As Integer, ByVal maximumValue As Integer)
            Dim info = MainTaskbarItem()
            info.ProgressState = TaskbarItemProgressState.Normal
            info.ProgressValue = currentValue / maximumValue
        End Sub

        ''' <param name="imagePath">The overlay image's path; Nothing takes the overlay away.</param>
        Public Sub SetOverlayIcon(ByVal imagePath As String, ByVal accessibilityText As String)
            Dim info = MainTaskbarItem()
            info.Overlay = If(imagePath Is Nothing, Nothing, New BitmapImage(New Uri(imagePath, UriKind.RelativeOrAbsolute)))
            info.Description = accessibilityText
        End Sub

        Private Shared Function MainTaskbarItem() As TaskbarItemInfo
            Dim window = Application.Current.MainWindow
            If window.TaskbarItemInfo Is Nothing Then window.TaskbarItemInfo = New TaskbarItemInfo()
            Return window.TaskbarItemInfo
        End Function
    End Class

    Public Class JumpList

        Private ReadOnly shellList As New System.Windows.Shell.JumpList()

        Public Shared Function CreateJumpList() As JumpList
            Return New JumpList()
        End Function

        Public Sub AddUserTasks(ByVal ParamArray links() As JumpListLink)
            For Each link In links
                shellList.JumpItems.Add(New JumpTask With {.ApplicationPath = link.Path, .Title = link.Title})
            Next
        End Sub

        ''' <summary>Shows this list's tasks in the application's jump list.</summary>
        Public Sub Refresh()
            System.Windows.Shell.JumpList.SetJumpList(Application.Current, shellList)
            shellList.Apply()
        End Sub
    End Class

    Public Class JumpListLink

        Public Sub New(ByVal linkPath As String, ByVal linkTitle As String)
            Path = linkPath
            Title = linkTitle
        End Sub

        Public ReadOnly Property Path As String
        Public ReadOnly Property Title As String
    End Class

End Namespace
