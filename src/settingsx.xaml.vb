' On load, fills xback with the mecolor setting and xfront with the backcolor setting.
Imports System.Windows.Media.Animation

Public Class settingsx

    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        ' Both colors are parsed before either fill is set, so one bad setting leaves both shapes
        ' unchanged.
        Try
            Dim c1 As Color = ColorConverter.ConvertFromString(My.Settings.mecolor)
            Dim c2 As Color = ColorConverter.ConvertFromString(My.Settings.backcolor)
            xback.Fill = New SolidColorBrush(c1)
            xfront.Fill = New SolidColorBrush(c2)
        Catch
        End Try
    End Sub
End Class
