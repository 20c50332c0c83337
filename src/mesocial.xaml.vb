Imports System.Windows.Threading

Public Class mesocial

    ''' <summary>
    ''' The tint is set once so it shows at once, not only after the first tick.
    ''' </summary>
    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        Try
            Dim mycolor = CType(ColorConverter.ConvertFromString(My.Settings.mecolor), Color)
            label.Foreground = New SolidColorBrush(mycolor)
            label_Copy.Foreground = New SolidColorBrush(mycolor)
        Catch

        End Try

        Dim timer1month As New DispatcherTimer
        AddHandler timer1month.Tick, AddressOf socialtimer_Tick
        ' Despite the timer's name, it ticks every second. This makes a changed mecolor appear
        ' within about a second.
        timer1month.Interval = New TimeSpan(0, 0, 1)
        timer1month.Start()
        AddHandler Me.Unloaded, Sub() timer1month.Stop()
    End Sub

    ''' <summary>
    ''' If the setting can't be parsed, the previous tint stays.
    ''' </summary>
    Private Sub socialtimer_Tick(sender As Object, e As EventArgs)
        Try
            Dim mycolor = CType(ColorConverter.ConvertFromString(My.Settings.mecolor), Color)
            label.Foreground = New SolidColorBrush(mycolor)
            label_Copy.Foreground = New SolidColorBrush(mycolor)
        Catch

        End Try
    End Sub
End Class
