''' <summary>
''' On load, colors word2's text with the mecolor setting's color; a parse failure leaves it
''' unchanged.
''' </summary>
Public Class calendarcontrol

    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        Try
            Dim c1 As Color = ColorConverter.ConvertFromString(My.Settings.mecolor)
            word2.Foreground = New SolidColorBrush(c1)
        Catch
        End Try
    End Sub
End Class
