' Colors the icon once when its load handler runs. The background shape takes mecolor and the play
' shape takes backcolor, each converted from its setting string.
Imports System.Windows

Public Class youtubeicon

    Private Sub UserControl_Loaded_1(sender As Object, e As RoutedEventArgs)
        ' set shape colors based on settings
        Try
            Dim mecolor As Windows.Media.Color = Windows.Media.ColorConverter.ConvertFromString(My.Settings.mecolor)
            Dim backcolor As Windows.Media.Color = Windows.Media.ColorConverter.ConvertFromString(My.Settings.backcolor)
            xback.Fill = New Windows.Media.SolidColorBrush(mecolor)
            playicon.Fill = New Windows.Media.SolidColorBrush(backcolor)
        Catch ex As Exception

        End Try
    End Sub
End Class
