Module Msec
    ''' <summary>
    ''' Waits ms milliseconds while the UI goes on processing its messages.
    ''' </summary>
    Public Sub msecDelay(ByVal ms As Integer)
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do While watch.ElapsedMilliseconds < ms
            Application.DoEvents()
            Threading.Thread.Sleep(1)
        Loop
    End Sub
End Module
