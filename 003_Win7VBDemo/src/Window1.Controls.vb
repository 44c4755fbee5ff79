' Fills a data grid and an album combo box from one shared ImageData instance, then filters the
' grid by the chosen album. Other handlers drive Windows 7 taskbar features: a jump list task
' built from two text boxes and a progress indicator set from a slider.
Imports Microsoft.WindowsAPICodePack.Taskbar

Partial Public Class Window1

    Private oData As New ImageData

    Private Sub Window1_Initialized(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Initialized
        LoadData()
    End Sub

    Private Sub LoadData()
        myDataGrid.ItemsSource = oData.GetImages
        cbAlbums.DisplayMemberPath = "Name"
        ' SelectedValue will return the chosen album's Id, which the selection handler passes to
        ' GetImages.
        cbAlbums.SelectedValuePath = "Id"
        cbAlbums.ItemsSource = oData.GetAlbums

    End Sub

    Private Sub cbAlbums_SelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs)
        ' With no album selected, SelectedValue is Nothing and CType turns it into 0.
        myDataGrid.ItemsSource = oData.GetImages(CType(cbAlbums.SelectedValue, Integer))
    End Sub

    Private Sub btnAddTask_Click(ByVal sender As System.Object, ByVal e As System.Windows.RoutedEventArgs)
        Dim jumpList1 As JumpList = JumpList.CreateJumpList()
        jumpList1.AddUserTasks(New JumpListLink(Me.txtTaskLink.Text, txtTaskName.Text))
        ' The task does not reach the taskbar until Refresh commits the list.
        jumpList1.Refresh()
    End Sub


    Private Sub cbType_SelectionChanged(ByVal sender As System.Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs)


    End Sub

    Private Sub mySlider_ValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.RoutedPropertyChangedEventArgs(Of Double))
        ' CInt rounds the slider value, so 42.6 is shown as 43 out of 100.
        TaskbarManager.Instance.SetProgressValue(CInt(mySlider.Value), 100)
    End Sub

    Private Sub RibbonCommand_CanExecute(ByVal sender As Object, ByVal e As System.Windows.Input.CanExecuteRoutedEventArgs)
        ' The command is always enabled.
        e.CanExecute = True
    End Sub

    Private Sub RibbonCommand_Executed(ByVal sender As Object, ByVal e As System.Windows.Input.ExecutedRoutedEventArgs)
        System.Windows.MessageBox.Show("I've been Clicked!")
    End Sub

End Class
