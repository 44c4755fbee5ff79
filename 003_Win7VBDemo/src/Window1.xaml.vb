' Loads all albums when the window opens, binds them to the list, and sets the taskbar overlay
' icon from the first album's image path.
Imports Microsoft.WindowsAPICodePack.Taskbar


Class Window1
    Private oImage As New ImageData

    Private Sub Window_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded

        Dim oAlbums = oImage.GetAlbums
        AddTaskList(oAlbums)


    End Sub

    Private Sub AddTaskList(ByVal albums As IEnumerable(Of Album))
        Me.uxList.ItemsSource = albums
        ' Only the first album's ImagePath is used, and with no albums FirstOrDefault passes
        ' Nothing.
        TaskbarManager.Instance.SetOverlayIcon((From c In albums
                            Select c.ImagePath).FirstOrDefault, "")
    End Sub

End Class
