Public Class Form1Tests
    Private Class Start
        Inherits WaveTest.My.MyApplication
        Public Function MainFormCreated() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    <Fact>
    Public Sub StartOpensForm1WithKan1()
        Dim f As WaveTest.Form1 = New Start().MainFormCreated()
        f.Show()
        Assert.Equal(11025, BitConverter.ToInt32(f.WaveByte, 24))
        Assert.Equal("11025", f.TextBox8.Text)
        Assert.Equal("F", f.ComboBox1.Text)
        Assert.Equal(vbCrLf & "z", f.Button5.Text)
        Assert.Equal(vbCrLf & "[", f.Button41.Text)
        f.Close()
    End Sub
End Class
