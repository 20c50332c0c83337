' Paints both labels in the mecolor setting's color on load, then rereads the setting from a
' one‑second timer so that later changes show up; parse failures leave the current brushes in
' place.
Imports System.Windows.Threading

Public Class mesocial

    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        Try
            Dim mycolor = CType(ColorConverter.ConvertFromString(My.Settings.mecolor), Color)
            label.Foreground = New SolidColorBrush(mycolor)
            label_Copy.Foreground = New SolidColorBrush(mycolor)
        Catch

        End Try

        ' The timer exists only in this local variable; the Unloaded lambda captures it so it can
        ' be stopped without a field.
        Dim socialtimer As New DispatcherTimer
        AddHandler socialtimer.Tick, AddressOf socialtimer_Tick
        ' It ticks every second, so a changed mecolor appears within about a second.
        socialtimer.Interval = New TimeSpan(0, 0, 1)
        socialtimer.Start()
        AddHandler Me.Unloaded, Sub() socialtimer.Stop()
    End Sub

    Private Sub socialtimer_Tick(sender As Object, e As EventArgs)
        Try
            Dim mycolor = CType(ColorConverter.ConvertFromString(My.Settings.mecolor), Color)
            label.Foreground = New SolidColorBrush(mycolor)
            label_Copy.Foreground = New SolidColorBrush(mycolor)
        Catch

        End Try
    End Sub
End Class
