' Drives Form1 on a live message loop and checks what it exposes: wave bytes, text boxes and
' status labels. Each test shows a fresh form with Shown, presses buttons with PerformClick, and
' reads the playback sample rate from the loaded WAV header with Rate. A click can open a dialog
' or message box and does not return until that box's modal loop ends, so its answers are queued
' with Answer before the click. The base class puts PlayData back after each test, so a test that
' sets song data leaves no trace.
Imports System.IO
Imports System.Reflection
Imports WaveTest

Public Class Form1Tests
    Inherits KeepsPlayData

    ''' <summary>
    ''' Subclasses the application object only to reach its protected OnCreateMainForm, so the
    ''' startup form can be built and checked without running the application.
    ''' </summary>
    Private Class Start
        Inherits WaveTest.My.MyApplication
        Public Function MainFormCreated() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    ''' <summary>
    ''' Showing the form and pumping the queue once lets its Load handler run before the test reads
    ''' any control.
    ''' </summary>
    Private Shared Function Shown() As Form1
        Dim f As New Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Bytes 24 to 27 of a canonical WAV header hold the sample rate as a little-endian Int32, so a
    ''' pitch change shows up here as a rate change.
    ''' </summary>
    Private Shared Function Rate(f As Form1) As Integer
        Return BitConverter.ToInt32(f.WaveByte, 24)
    End Function

    ''' <summary>
    ''' Writes the loaded clip with another sample rate to a file, and chooses it with the file button.
    ''' </summary>
    Private Shared Function ChooseFile(f As Form1, sampleRate As Integer) As String
        ' Only the clone gets the new rate, so the form's own bytes stay as loaded and the file
        ' differs from them in that one field.
        Dim wav As Byte() = f.WaveByte.Clone()
        BitConverter.GetBytes(sampleRate).CopyTo(wav, 24)
        Dim name = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".wav")
        File.WriteAllBytes(name, wav)
        f.OpenFileDialog1.FileName = name
        ' The accept response must be queued before the click, because the click blocks inside the
        ' file dialog until it closes.
        Answer(AddressOf Accept)
        f.Button1.PerformClick()
        Return name
    End Function

    <Fact>
    Public Sub StartOpensForm1WithKan1()
        Dim f As Form1 = New Start().MainFormCreated()
        f.Show()
        Assert.Equal(11025, Rate(f))
        Assert.Equal("RIFF", f.TextBox1.Text)
        Assert.Equal("11025", f.TextBox8.Text)
        Assert.Equal("F", f.ComboBox1.Text)
        Assert.Equal(vbCrLf & "z", f.Button5.Text)
        Assert.Equal(vbCrLf & "[", f.Button41.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub BuiltInClipsLoadWithTheirReference()
        Using f = Shown()
            Dim kan1 = f.WaveByte
            ' Clearing TextBox1 first makes the later "RIFF" check prove that the radio button
            ' reloaded the header.
            f.TextBox1.Text = ""
            f.RadioButton3.Checked = True
            Assert.Equal("B", f.ComboBox1.Text)
            Assert.Equal("RIFF", f.TextBox1.Text)
            Assert.NotEqual(kan1, f.WaveByte)
            f.RadioButton2.Checked = True
            Assert.Equal("F", f.ComboBox1.Text)
            Assert.Equal(kan1, f.WaveByte)
        End Using
    End Sub

    <Fact>
    Public Sub KeyButtonPlaysAtItsPitchWithoutCompounding()
        Using f = Shown()
            ' Key 32 is an octave above the reference F.
            f.Button37.PerformClick()
            ' 22050 is twice the recorded 11025, one octave up, and the two frequencies in the
            ' third status label are in the same 2:1 ratio.
            Assert.Equal(22050, Rate(f))
            Assert.Equal("37", f.ToolStripStatusLabel1.Text)
            Assert.Equal("Combo:8", f.ToolStripStatusLabel2.Text)
            Assert.Equal("1396.91/698.46", f.ToolStripStatusLabel3.Text)
            ' A second press still gives 22050, not 44100, so each key derives its rate from the
            ' recorded rate rather than the current one.
            f.Button37.PerformClick()
            Assert.Equal(22050, Rate(f))
        End Using
    End Sub

    <Fact>
    Public Sub KeyboardPlaysTheKeyOfItsCharacterButNotThe38th()
        Using f = Shown()
            Dim press = Sub(c As Char)
                            ' &H102 is WM_CHAR, and passing it to the protected ProcessKeyMessage
                            ' by reflection feeds the form's key handling as if the character were
                            ' typed.
                            Dim m = Message.Create(f.Button5.Handle, &H102, New IntPtr(AscW(c)), IntPtr.Zero)
                            GetType(Control).GetMethod("ProcessKeyMessage", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Button5, {m})
                        End Sub
            press("s"c)
            Assert.Equal("6", f.ToolStripStatusLabel1.Text)
            Assert.Equal(Drawing.Color.Red, f.Button6.BackColor)
            Assert.Equal(3679, Rate(f))
            ' The backslash only reaches the third status label; the key number and rate stay as
            ' "s" left them.
            press("\"c)
            Assert.Equal("\", f.ToolStripStatusLabel3.Text)
            Assert.Equal("6", f.ToolStripStatusLabel1.Text)
            Assert.Equal(3679, Rate(f))
        End Using
    End Sub

    <Fact>
    Public Sub ReferenceNamePicksThePitchAndUnknownFallsBackToA()
        Using f = Shown()
            f.ComboBox1.Text = "C"
            f.Button20.PerformClick()
            Assert.Equal("Combo:3", f.ToolStripStatusLabel2.Text)
            Assert.Equal(11025, Rate(f))
            ' A name outside the list falls back to index 0, and the same key that gave 22050
            ' under F now gives 35002.
            f.ComboBox1.Text = "H"
            f.Button37.PerformClick()
            Assert.Equal("Combo:0", f.ToolStripStatusLabel2.Text)
            Assert.Equal(35002, Rate(f))
        End Using
    End Sub

    <Fact>
    Public Sub SoundButtonRestoresTheRecordedRate()
        Using f = Shown()
            f.Button37.PerformClick()
            f.Button3.PerformClick()
            Assert.Equal(11025, Rate(f))
        End Using
    End Sub

    <Fact>
    Public Sub FileButtonLoadsTheChosenWaveForTheKeys()
        Using f = Shown()
            Dim name = ChooseFile(f, 8000)
            Assert.Equal(name, f.TextBox14.Text)
            Assert.Equal("8000", f.TextBox8.Text)
            Assert.True(f.RadioButton1.Checked)
            f.Button25.PerformClick()
            Assert.Equal(8000, Rate(f))
            File.Delete(name)
        End Using
    End Sub

    <Fact>
    Public Sub HeaderButtonReadsTheFileAgain()
        Using f = Shown()
            Dim name = ChooseFile(f, 8000)
            Dim wav = File.ReadAllBytes(name)
            ' The header is changed on disk after loading, so 16000 in TextBox8 shows that Button2
            ' reads the file again rather than the bytes already held.
            BitConverter.GetBytes(16000).CopyTo(wav, 24)
            File.WriteAllBytes(name, wav)
            f.Button2.PerformClick()
            Assert.Equal("16000", f.TextBox8.Text)
            File.Delete(name)
        End Using
    End Sub

    <Fact>
    Public Sub BeepSoundsTheReference()
        Using f = Shown()
            f.ComboBox1.Text = "G#"
            ' No assertion: the test only requires that sounding the G# reference completes
            ' without throwing.
            f.Button42.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub PlayDisablesTheKeysUntilStop()
        ' A 60000 ms first note keeps the play loop busy well past the 100 ms tick, so the
        ' response below runs mid-song.
        PlayData = {{"A3", "60000"}, {"A4", "10"}}
        Using f = Shown()
            Dim enabledWhilePlaying = True
            ' Runs inside the play loop's DoEvents, records whether the play button or a key was
            ' enabled, then stops playback with Button44.
            Answer(Sub(top)
                       enabledWhilePlaying = f.Button43.Enabled Or f.Button5.Enabled
                       f.Button44.PerformClick()
                   End Sub)
            f.Button43.PerformClick()
            Assert.False(enabledWhilePlaying)
            Assert.True(f.Button43.Enabled And f.Button5.Enabled)
            Assert.Equal(6945, Rate(f))
        End Using
    End Sub

    <Theory>
    <InlineData("50", 50)>
    <InlineData("0", 100)>
    <InlineData("x", 100)>
    Public Sub PlayWithoutSongDataPlaysNothingAtAnySpeed(speed As String, percent As Integer)
        Using f = Shown()
            f.TextBox17.Text = speed
            f.Button43.PerformClick()
            Assert.Equal(percent, GetType(Form1).GetField("SpeedBai", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
            Assert.Equal(11025, Rate(f))
            Assert.True(f.Button43.Enabled And f.Button5.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub DataEditOpensForm2KeepingItsData()
        Using f = Shown()
            ' The first opening fills the sample and closes with Button4; the second only counts
            ' the rows, and 47 shows the sample outlived the close.
            Answer(Sub(d)
                       CType(d, Form2).Button7.PerformClick()
                       CType(d, Form2).Button4.PerformClick()
                   End Sub)
            f.Button45.PerformClick()
            Dim rows = 0
            Answer(Sub(d)
                       rows = CType(d, Form2).DataGridView1.RowCount
                       d.Close()
                   End Sub)
            f.Button45.PerformClick()
            Assert.Equal(47, rows)
        End Using
        ' Clears the default Form2 instance held by My.Forms so the sample rows do not carry into
        ' other tests.
        WaveTest.My.MyProject.Forms.Form2 = Nothing
    End Sub

    <Fact>
    Public Sub HelpButtonOpensHelpFormWithTheText()
        Using f = Shown()
            f.Button46.PerformClick()
            Assert.IsType(Of HelpForm)(Assert.Single(f.OwnedForms))
            Assert.StartsWith("<HTML>", HelpText)
        End Using
    End Sub
End Class
