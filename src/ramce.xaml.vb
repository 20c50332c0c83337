' Declares the Ramce control, whose load handler is empty and changes nothing.
Imports System.Windows.Media.Animation

Public Class Ramce

    Private Sub UserControl_Loaded(sender As Object, e As RoutedEventArgs)

    End Sub
End Class
