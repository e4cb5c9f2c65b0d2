Module Module1
    ''' <summary>
    ''' The song rows that Form2 writes and Form1 plays: note name in column 0, length in ms as text
    ''' in column 1. It starts with no rows, so PLAY before any data is entered plays nothing.
    ''' </summary>
    Public PlayData(-1, 1) As String
    ''' <summary>
    ''' The HTML text that Form1 fills and HelpForm shows.
    ''' </summary>
    Public HelpText As String
End Module
