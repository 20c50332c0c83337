' Keeps the word, effect1 and effect2 shapes filled with the mecolor setting: the color is applied
' on load, then re-read every second by a dispatcher timer, so a changed setting shows within
' about a second.
Imports System.Windows.Media.Animation

Public Class exceltile
    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        Try
            Dim c1 As Color = ColorConverter.ConvertFromString(My.Settings.mecolor)
            word.Fill = New SolidColorBrush(c1)
            effect1.Fill = New SolidColorBrush(c1)
            effect2.Fill = New SolidColorBrush(c1)
        Catch
        End Try
        ' The timer is created on the UI thread, so its Tick runs there and may set the fills
        ' directly.
        Dim timer As New System.Windows.Threading.DispatcherTimer
        AddHandler timer.Tick, AddressOf colortimer_Tick
        timer.Interval = New TimeSpan(0, 0, 1)
        timer.Start()
        ' Without this the timer would keep ticking after the control leaves the tree.
        AddHandler Me.Unloaded, Sub() timer.Stop()
    End Sub
    Private Sub colortimer_Tick(sender As Object, e As EventArgs)
        ' A bad setting on one tick is skipped; the next tick tries again.
        Try
            Dim c1 As Color = ColorConverter.ConvertFromString(My.Settings.mecolor)
            word.Fill = New SolidColorBrush(c1)
            effect1.Fill = New SolidColorBrush(c1)
            effect2.Fill = New SolidColorBrush(c1)
        Catch
        End Try
    End Sub
End Class
