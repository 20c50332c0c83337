Imports System.Windows
Imports System.Windows.Input

Public Class filesystem
    ''' <summary>
    ''' Holds the panel's original children, captured once at load, so the home view can put the
    ''' same element instances back after another view has cleared the panel.
    ''' </summary>
    Private homelabels As UIElement()

    Private Sub Label_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs)
        ' Closing raises Closed, which stops the title timer added in Window_Loaded.
        Me.Close()
    End Sub

    Private Sub Window_Loaded(sender As Object, e As RoutedEventArgs)
        Me.Title = Environment.UserName
        Me.explorer_name.Content = "home"
        ' ToArray copies the child list, so later calls to Children.Clear leave this snapshot
        ' intact.
        homelabels = Me.menu.Children.Cast(Of UIElement).ToArray()
        ' With the nine panel labels this shows "7 folders".
        Me.foldercounter.Content = (Me.menu.Children.Count - 2) & " folders"
        ' Ticks every second and is kept alive only by the Closed lambda that stops it.
        Dim sysNotifyTimer = New System.Windows.Threading.DispatcherTimer
        AddHandler sysNotifyTimer.Tick, AddressOf sysNotifyTimer_Tick
        sysNotifyTimer.Interval = New TimeSpan(0, 0, 1)
        sysNotifyTimer.Start()
        ' The lambda captures the local timer, which is the only way to reach it after loading.
        AddHandler Me.Closed, Sub() sysNotifyTimer.Stop()
    End Sub

    Private Sub sysNotifyTimer_Tick(ByVal sender As Object, ByVal e As EventArgs)
        ' Content is an Object, so this is a late-bound comparison. The title follows the user
        ' name only on the home view.
        If (Me.explorer_name.Content = "home") Then
            Me.Title = Environment.UserName
        End If

    End Sub

    Private Sub Rectangle_MouseLeftButtonDown(sender As Object, e As MouseButtonEventArgs)
        ' DragMove needs the left button held down, which this event guarantees.
        Me.DragMove
    End Sub

    Private Sub Label_MouseDoubleClick_1(sender As Object, e As MouseButtonEventArgs)
        Me.Title = "documents"
        Me.explorer_name.Content = "documents"
        ' This removes every label, including music and c:/; home puts them back.
        Me.menu.Children.Clear()
        ' GetDirectories returns only the immediate subfolders of Documents, one label each.
        For Each folder In New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)).GetDirectories()
            Me.menu.Children.Add(New Label With {.Content = folder.Name})
        Next
        ' No labels are subtracted here because the panel now holds only folder labels, so three
        ' subfolders show "3 folders".
        Me.foldercounter.Content = (Me.menu.Children.Count) & " folders"
    End Sub

    Private Sub music_MouseDoubleClick_1(sender As Object, e As MouseButtonEventArgs)
        Me.Title = "music"
        Me.explorer_name.Content = "music"
        Me.menu.Children.Clear()
        ' GetFiles lists every top-level file in the Music folder, whatever its type, and each one
        ' is counted as a song.
        For Each song In New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)).GetFiles()
            Me.menu.Children.Add(New Label With {.Content = song.Name})
        Next
        Me.foldercounter.Content = (Me.menu.Children.Count()) & " songs"
    End Sub

    Private Sub explorer_name_MouseDoubleClick(sender As Object, e As MouseButtonEventArgs) Handles explorer_name.MouseDoubleClick
        ' Any state other than Maximized, including Minimized, switches to Maximized.
        If Me.WindowState = WindowState.Maximized Then
            Me.WindowState = WindowState.Normal
        Else
            Me.WindowState = WindowState.Maximized
        End If
    End Sub

    Private Sub cdrive(sender As Object, e As MouseButtonEventArgs)
        Me.Title = "c:/"
        ' Only the title and header change, and the panel keeps its current labels.
        Me.explorer_name.Content = "c:/"
    End Sub

    Private Sub Window_KeyUp(sender As Object, e As KeyEventArgs)
        ' Escape closes the window in the same way as the close label.
        If e.Key = Key.Escape Then Me.Close()
    End Sub

    Private Sub Label_MouseDoubleClick_2(sender As Object, e As MouseButtonEventArgs)
    End Sub

    Private Sub Label_MouseDoubleClick_3(sender As Object, e As MouseButtonEventArgs)
        Me.Title = "search the internet"
        ' The title is set first because the content copies it.
        Me.explorer_name.Content = Me.Title
    End Sub

    Private Sub Label_MouseDoubleClick_4(sender As Object, e As MouseButtonEventArgs)
        Me.Title = Environment.UserName
        Me.explorer_name.Content = "home"
        Me.menu.Children.Clear()
        ' The cleared panel no longer parents these elements, so they can be added again.
        For Each homelabel In homelabels
            Me.menu.Children.Add(homelabel)
        Next
        ' Uses the same count as Window_Loaded, so returning home shows the original figure.
        Me.foldercounter.Content = (Me.menu.Children.Count - 2) & " folders"
    End Sub
End Class
