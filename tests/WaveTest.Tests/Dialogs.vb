Imports System.Reflection

' The forms share one display, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers what the next call opens, one response a tick: a timer ticks inside the modal loop of a
''' dialog or message box (or inside PlayLoop's DoEvents) and hands the form on top to the response.
''' </summary>
Module Dialogs
    Public Sub Answer(ParamArray responses As Action(Of Form)())
        Dim t As New Timer With {.Interval = 100}
        Dim answered = 0
        AddHandler t.Tick, Sub()
                               t.Stop()
                               answered += 1
                               responses(answered - 1)(Application.OpenForms(Application.OpenForms.Count - 1))
                               If answered < responses.Length Then t.Start()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Accepts a file dialog with the file name that the program or the test put in it.
    ''' </summary>
    Public Sub Accept(dialog As Form)
        ' The dialog lists its folder on another thread, and a click before that ends can hang it.
        Dim wait = Stopwatch.StartNew()
        Do While wait.ElapsedMilliseconds < 300
            Application.DoEvents()
        Loop
        dialog.AcceptButton.PerformClick()
    End Sub

    ''' <summary>
    ''' Closes the form on top and returns its text, if it is a message box.
    ''' </summary>
    Public Function MessageText(box As Form) As String
        Dim text = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        box.Close()
        Return If(text Is Nothing, Nothing, text.GetValue(box))
    End Function
End Module
