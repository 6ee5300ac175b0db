Public Class stopwatch
    ''' <summary>
    ''' Counter value at the last Start or Reset, and the seconds counted before that Start. Timer1
    ''' runs only while the watch runs.
    ''' </summary>
    Public startcount As Long = 0
    Public elapsedbefore As Double = 0

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        formmain.Show()
        formmain.BringToFront()
    End Sub

    ''' <summary>
    ''' Start and Stop share one item, whose text names what the next tap does.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If Timer1.Enabled = True Then
            elapsedbefore = elapsed()
            Timer1.Enabled = False
            MenuItem2.Text = "Start"
        Else
            QueryPerformanceCounter(startcount)
            Timer1.Enabled = True
            MenuItem2.Text = "Stop"
        End If
        showtime()
    End Sub

    ''' <summary>
    ''' Back to zero; a running watch goes on counting from there.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        elapsedbefore = 0
        QueryPerformanceCounter(startcount)
        showtime()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        showtime()
    End Sub

    ''' <summary>
    ''' Elapsed seconds, as APIfunc gives them: the counter difference divided by the frequency.
    ''' </summary>
    Function elapsed() As Double
        Dim count, frequency As Long
        If Timer1.Enabled = False Then Return elapsedbefore
        QueryPerformanceCounter(count)
        QueryPerformanceFrequency(frequency)
        Return elapsedbefore + (count - startcount) / frequency
    End Function

    Sub showtime()
        Labeltime.Text = TimeSpan.FromSeconds(elapsed()).ToString("hh\:mm\:ss\.ff")
    End Sub
End Class
