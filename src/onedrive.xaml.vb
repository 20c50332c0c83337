Imports System.Windows.Media.Animation

Public Class onedrive
    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        ' The converter returns an Object that is unboxed to Color; an empty or unparseable
        ' setting throws here, which leaves the outline as it is.
        Try
            Dim c1 As Color = ColorConverter.ConvertFromString(My.Settings.mecolor)
            onedrivecon.Stroke = New SolidColorBrush(c1)
        Catch
        End Try
        ' Re-reads the accent colour every second so the outline follows a change made while the
        ' tile is shown.
        Dim timer As New System.Windows.Threading.DispatcherTimer
        AddHandler timer.Tick, AddressOf onedrivetimer_Tick
        timer.Interval = New TimeSpan(0, 0, 1)
        timer.Start()
        AddHandler Me.Unloaded, Sub() timer.Stop()
    End Sub
    Private Sub onedrivetimer_Tick(sender As Object, e As EventArgs)
        Try
            Dim c1 As Color = ColorConverter.ConvertFromString(My.Settings.mecolor)
            onedrivecon.Stroke = New SolidColorBrush(c1)
        Catch
        End Try
    End Sub
End Class
