''' <summary>
''' On load, fills wwwelipse with the mecolor setting's color; a parse failure leaves the fill
''' unchanged.
''' </summary>
Public Class internetcontrol

    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        Try
            Dim mycolor = CType(ColorConverter.ConvertFromString(My.Settings.mecolor), Color)
            wwwelipse.Fill = New SolidColorBrush(mycolor)
        Catch
        End Try
    End Sub
End Class
