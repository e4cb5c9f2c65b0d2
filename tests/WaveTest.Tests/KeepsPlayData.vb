''' <summary>
''' Gives back, after each test, the song data that the test found, so that a test can see the
''' program's own.
''' </summary>
Public MustInherit Class KeepsPlayData
    Implements IDisposable

    Protected ReadOnly FoundPlayData As String(,) = WaveTest.PlayData

    Public Sub Dispose() Implements IDisposable.Dispose
        WaveTest.PlayData = FoundPlayData
    End Sub
End Class
