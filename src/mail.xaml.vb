''' <summary>
''' On load, sets the strokes of m1 and m2 to the mecolor setting's color; a parse failure leaves
''' both strokes unchanged.
''' </summary>
Public Class mail


    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)
        Try
            Dim mycolor = CType(ColorConverter.ConvertFromString(My.Settings.mecolor), Color)
            m1.Stroke = New SolidColorBrush(mycolor)
            m2.Stroke = New SolidColorBrush(mycolor)

        Catch

        End Try
    End Sub
End Class
