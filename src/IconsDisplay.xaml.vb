''' <summary>
''' Keeps the control's rectangles colored from the mecolor setting. On load it applies the colors
''' and starts a one-second DispatcherTimer whose ticks apply them again, so a changed setting shows
''' up without reloading the control. UpdateColors does all the work for both load and tick, and
''' unloading stops the timer.
''' </summary>
Public Class xplorer
    ''' <summary>
    ''' Assigned only in the Loaded handler, so the Unloaded handler depends on a load having come
    ''' first.
    ''' </summary>
    Private Timer As System.Windows.Threading.DispatcherTimer

    Private Sub UserControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' apply shape colors once control is loaded
        UpdateColors()
        ' periodically check for setting changes
        Timer = New System.Windows.Threading.DispatcherTimer With {
            .Interval = TimeSpan.FromSeconds(1)
        }
        AddHandler Timer.Tick, AddressOf TimerTick
        Timer.Start()
    End Sub

    Private Sub UserControl_Unloaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Unloaded
        ' stop the timer so a removed control is not kept alive; the next load starts a new one
        Timer.Stop()
    End Sub

    Private Sub TimerTick(ByVal sender As Object, ByVal e As EventArgs)
        ' apply colors on every tick but catch errors if invalid color format
        UpdateColors()
    End Sub

    Private Sub UpdateColors()
        ' set shape colors based on settings
        Try
            Dim mecolor As System.Windows.Media.Color = System.Windows.Media.Colors.White
            ' The If turns a Nothing setting into an empty string so Trim cannot throw, and a
            ' blank value leaves White in place.
            Dim colorvalue As String = If(My.Settings.mecolor, String.Empty).Trim()
            If Not String.IsNullOrEmpty(colorvalue) Then
                ' Accepts named colors such as "Red" or hex forms such as "#80FF0000".
                Dim colorObj = System.Windows.Media.ColorConverter.ConvertFromString(colorvalue)
                If colorObj IsNot Nothing Then
                    mecolor = DirectCast(colorObj, System.Windows.Media.Color)
                End If
            End If

            Dim shapes() As System.Windows.Shapes.Rectangle = {r1, r2, r3, r4, r5, r6, r7, x4}
            For Each sh As System.Windows.Shapes.Rectangle In shapes
                If sh Is Nothing Then Continue For
                ' A frozen brush, such as one shared from XAML resources, cannot be changed, so it
                ' is replaced; an unfrozen brush is recolored in place so each tick does not
                ' allocate a new one.
                Dim scb As System.Windows.Media.SolidColorBrush = TryCast(sh.Fill, System.Windows.Media.SolidColorBrush)
                If scb IsNot Nothing AndAlso Not scb.IsFrozen Then
                    scb.Color = mecolor
                Else
                    sh.Fill = New System.Windows.Media.SolidColorBrush(mecolor)
                End If

                ' A new shadow is created only when no DropShadowEffect is attached.
                Dim dse As System.Windows.Media.Effects.DropShadowEffect = TryCast(sh.Effect, System.Windows.Media.Effects.DropShadowEffect)
                If dse IsNot Nothing Then
                    dse.Color = mecolor
                Else
                    sh.Effect = New System.Windows.Media.Effects.DropShadowEffect With {
                        .Color = mecolor,
                        .BlurRadius = If(sh.Width <= 2, 6, 8),
                        .ShadowDepth = 0,
                        .Opacity = 0.9
                    }
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
