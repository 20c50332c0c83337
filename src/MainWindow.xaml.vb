''' <summary>
''' Each double-click on the xplorer element opens a new, separate filesystem window without
''' blocking this one.
''' </summary>
Public Class MainWindow
    Private Sub xplorer_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs)
        Dim explorer As New filesystem
        explorer.Show()
    End Sub
End Class
