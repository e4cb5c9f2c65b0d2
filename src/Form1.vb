' Turns one short WAV recording into a playable scale by rewriting the sample-rate field of its
' header in memory and replaying it, so a higher written rate plays the same samples faster and
' higher. WaveByte holds the whole file. The radio buttons load it from an embedded resource, or
' Button1 loads it from disk, and CheckHeadre then copies its header fields into read-only text
' boxes, with TextBox8 becoming the base rate. Keyboard keys, on-screen key buttons and both
' PlayData players end in WaveKeyDown, which scales that base rate by a frequency ratio taken from
' HZ. One note index is shared by key1, ButtonArray, HZ and CdAr, so those arrays must stay in the
' same order.
Imports System.IO.MemoryStream
Public Class Form1
    ''' <summary>
    ''' Kept across calls so StopSound can stop and dispose the previous sound; only the older play
    ''' path and Button4 assign it.
    ''' </summary>
    Dim player As System.Media.SoundPlayer = Nothing
    ''' <summary>
    ''' Default file read by Button4 and CheckHeadre_Old until Button1 replaces it with the chosen
    ''' file.
    ''' </summary>
    Dim waveFile As String = "F:\mylist_n\vb2010\test\WaveTest\ファンファーレ小.wav"
    ''' <summary>
    ''' 49 frequencies in Hz, where HZ(i) pairs with CdAr(i) and ButtonArray(i); every 12 entries
    ''' the value doubles (220, 440, 880, 1760, 3520), so HZ(12 + n) for n in 0 to 11 is the
    ''' reference row used with cmbar.
    ''' </summary>
    Dim HZ As Double() = {220.0, 233.08, 246.94, 261.63, 277.18, 293.66, 311.13, 329.63, 349.23, 369.99, 392.0, 415.3, 440.0, _
                          466.16, 493.88, 523.25, 554.37, 587.33, 622.25, 659.26, 698.46, 739.99, 783.99, 830.61, 880.0, _
                          932.33, 987.77, 1046.5, 1108.73, 1174.66, 1244.51, 1318.51, 1396.91, 1479.98, 1567.98, 1661.22, 1760.0, _
                          1864.66, 1975.53, 2093.0, 2217.46, 2349.32, 2489.02, 2637.02, 2793.83, 2959.96, 3135.96, 3322.44, 3520.0}
    ''' <summary>
    ''' Button5 through Button41 in key order, 37 buttons; the position is the note index, and
    ''' KeyButtons_Click recovers it as the button number minus 5.
    ''' </summary>
    Dim ButtonArray As Button()
    Dim TextboxArray As TextBox()
    Dim KeyButtons As Button()
    ''' <summary>
    ''' The whole WAV file as bytes; header fields are patched in place before each playback, so its
    ''' sample-rate bytes hold the rate of the last note played, not the file's.
    ''' </summary>
    Public WaveByte As Byte()
    ''' <summary>
    ''' The character at position i selects ButtonArray(i); the string has 38 characters, so the
    ''' last one, the backslash, never passes the bound check in Form1_KeyPress.
    ''' </summary>
    Dim key1 As String = "zsxcfvgbnjmk,l./:q2we4r5t6yu8i9op-@^[\"
    ''' <summary>
    ''' Index of the button last highlighted red, so the next highlight can reset it to transparent
    ''' first.
    ''' </summary>
    Dim oix As Integer = 0
    ''' <summary>
    ''' Current row of PlayData for Timer1_Tick and PlayLoop.
    ''' </summary>
    Dim cdtix As Integer
    ''' <summary>
    ''' Duration scale in percent: 100 keeps the stored lengths, 200 doubles them, 50 halves them.
    ''' </summary>
    Dim SpeedBai As Integer
    ''' <summary>
    ''' Stream from an embedded resource, read fully into WaveByte and then closed by the
    ''' radio-button handlers.
    ''' </summary>
    Dim waveFilestrm As System.IO.Stream
    Dim _bs As Byte
    ''' <summary>
    ''' Twelve note names whose index n is a semitone offset from A; ComboBox1 lists them, and the
    ''' selected one picks HZ(12 + n) as the pitch of the loaded recording.
    ''' </summary>
    Dim cmbar As String() = {"A", "A#", "B", "C", "C#", "D", "D#", "E", "F", "F#", "G", "G#"}
    ''' <summary>
    ''' Set by Button44 to end PlayLoop; PlayLoop clears it when it starts.
    ''' </summary>
    Dim PlayStop As Boolean = False
    ''' <summary>
    ''' Note names for PlayData rows, aligned by index with HZ; only indices 0 to 36 (A2 to A5) fall
    ''' inside ButtonArray, so A5# to A6 are skipped by the players' bound checks.
    ''' </summary>
    Dim CdAr As String() = {"A2", "A2#", "B2", "C2", "C2#", "D2", "D2#", "E2", "F2", "F2#", "G2", "G2#", _
                            "A3", "A3#", "B3", "C3", "C3#", "D3", "D3#", "E3", "F3", "F3#", "G3", "G3#", _
                            "A4", "A4#", "B4", "C4", "C4#", "D4", "D4#", "E4", "F4", "F4#", "G4", "G4#", _
                            "A5", "A5#", "B5", "C5", "C5#", "D5", "D5#", "E5", "F5", "F5#", "G5", "G5#", _
                            "A6"}

    'キー入力を検知するもの
    Private Sub Form1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Maps the typed character through key1 to a key button and presses it with PerformClick,
        ' so the keyboard takes the same KeyButtons_Click path as a mouse click. Example: "z" is
        ' index 0, which is Button5 and plays HZ(0) = 220. A character not in key1 gives -1 and
        ' does nothing.
        ToolStripStatusLabel3.Text = e.KeyChar

        Dim ix As Integer = key1.IndexOf(e.KeyChar)

        If ix >= 0 And ix < ButtonArray.Length Then
            ' Clears the previous highlight before marking the new key, so only one key is red at
            ' a time.
            ButtonArray(oix).BackColor = Color.Transparent
            ButtonArray(ix).BackColor = Color.Red
            ButtonArray(ix).PerformClick()
            oix = ix
        End If
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' When this changes the checked state, RadioButton2's handler loads kan01 into WaveByte
        ' and fills the header boxes, so keys can play before any file is chosen.
        RadioButton2.Checked = True
        ComboBox1.Items.Clear()

        For ix As Integer = 0 To cmbar.Length - 1
            ComboBox1.Items.Add(cmbar(ix))
        Next ix

        ' The order must match key1, HZ and CdAr, since one index is used for all four.
        ButtonArray = {Button5, Button6, Button7, Button8, Button9, Button10, Button11, Button12, Button13, Button14, Button15, Button16, Button17, Button18, Button19, Button20, Button21, Button22, Button23, Button24, Button25, Button26, Button27, Button28, Button29, Button30, Button31, Button32, Button33, Button34, Button35, Button36, Button37, Button38, Button39, Button40, Button41}
        TextboxArray = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox7, TextBox8, TextBox9, TextBox10, TextBox11, TextBox12, TextBox13}
        ' Click plays the note; MouseDown and MouseUp only paint the key red while the mouse
        ' button is held.
        For ix As Integer = 0 To ButtonArray.Length - 1
            AddHandler ButtonArray(ix).Click, AddressOf KeyButtons_Click
        Next ix
        For ix As Integer = 0 To ButtonArray.Length - 1
            AddHandler ButtonArray(ix).MouseDown, AddressOf KeyButtons_MouseDown
        Next ix
        For ix As Integer = 0 To ButtonArray.Length - 1
            AddHandler ButtonArray(ix).MouseUp, AddressOf KeyButtons_MouseUp
        Next ix

        For ix As Integer = 0 To ButtonArray.Length - 1
            ButtonArray(ix).Font = New Font("", 14)
            ' The caption becomes a line break followed by the keyboard character that plays this
            ' button; this needs key1 to be at least as long as ButtonArray.
            ButtonArray(ix).Text = vbCrLf & key1(ix)
        Next ix

        For ix As Integer = 0 To TextboxArray.Length - 1
            TextboxArray(ix).ReadOnly = True
        Next ix

        ' KeyPreview lets Form1_KeyPress see keys even when a button or text box has focus.
        Me.KeyPreview = True
    End Sub
    'ボタンをクリックした時の動作(ボタンの名前から自動的に蝶番されるので数が増えてもOK
    Private Sub KeyButtons_Click(sender As System.Object, e As System.EventArgs)
        ' Derives the note index from the control name: "Button17" becomes "17", and minus 5 gives
        ' 12, so HZ(12) = 440 is played. A name that is not a number after removing "Button"
        ' throws in the conversion and is ignored by the empty Catch.
        Dim bName As String = CType(sender, Button).Name
        bName = bName.Replace("Button", "")

        ToolStripStatusLabel1.Text = bName

        Try
            Dim ix As Integer = CType(bName, Integer) - 5
            WaveKeyDown(ix)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub KeyButtons_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        CType(sender, Button).BackColor = System.Drawing.Color.Red
    End Sub
    Private Sub KeyButtons_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        CType(sender, Button).BackColor = System.Drawing.Color.Transparent
    End Sub

    ''' <summary>
    ''' Plays note ix by scaling the base rate shown in TextBox8 by HZ(ix) / HZ(12 + combos),
    ''' writing the result over bytes 24 to 27 (the WAV sample-rate field) and playing WaveByte from
    ''' a new MemoryStream. Because the base comes from TextBox8 rather than WaveByte, repeated
    ''' notes don't compound earlier changes.
    ''' </summary>
    Private Sub WaveKeyDown(ix As Integer)
        ' Unknown or empty combo text gives -1 and falls back to 0, treating the recording as A
        ' (HZ(12) = 440).
        Dim combos As Integer = Array.IndexOf(cmbar, ComboBox1.Text)
        If combos < 0 Or combos > 11 Then
            combos = 0
        End If
        ToolStripStatusLabel2.Text = "Combo:" & combos.ToString

        ' Any error inside this block, such as an index outside HZ, WaveByte not yet loaded or
        ' non-numeric TextBox8, is swallowed silently.
        Try
            ToolStripStatusLabel3.Text = HZ(ix).ToString & "/" & HZ(12 + combos).ToString

            ' Example: combo "F" gives combos 8 and reference HZ(20) = 698.46; key index 32
            ' (1396.91) gives a rate of 2.0, so a base of 44100 becomes 88200 and the sound plays
            ' an octave higher and half as long.
            Dim rate As Double = HZ(ix) / HZ(12 + combos)
            ' The Double product is rounded to Integer on assignment.
            Dim sbr As Integer = CInt(TextBox8.Text) * rate

            Dim datb As Byte() = BitConverter.GetBytes(sbr)
            For ix2 As Integer = 24 To 27
                WaveByte(ix2) = datb(ix2 - 24)
            Next ix2

            ' Builds a fresh stream for each note, rewound to 0 so SoundPlayer reads the header
            ' from the start.
            Dim ms As New IO.MemoryStream
            ms.Write(WaveByte, 0, WaveByte.Length)
            ms.Seek(0, IO.SeekOrigin.Begin)

            Dim player2 As New System.Media.SoundPlayer(ms)
            player2.Play()

        Catch ex As Exception

        End Try


    End Sub


    'ファイルから読み込む時のボタンクリック
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Loads the chosen file into WaveByte and refreshes the header boxes; CheckHeadre must
        ' follow ReadWaveByte because TextBox8 becomes the base rate for every later note.
        OpenFileDialog1.Filter = "wave|*.wav"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            waveFile = OpenFileDialog1.FileName
            TextBox14.Text = waveFile

            ReadWaveByte(waveFile)

            CheckHeadre()
            RadioButton1.Checked = True

        End If
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        ' Writes the displayed base rate back into the header, replacing any rate left by
        ' WaveKeyDown, and plays the recording at its own pitch. The implicit string-to-Integer
        ' conversion throws if TextBox8 is not numeric.
        Dim sbr As Integer = TextBox8.Text
        Dim datb As Byte() = BitConverter.GetBytes(sbr)
        For ix2 As Integer = 24 To 27
            WaveByte(ix2) = datb(ix2 - 24)
        Next ix2

        Dim ms As New IO.MemoryStream
        ms.Write(WaveByte, 0, WaveByte.Length)
        ms.Seek(0, IO.SeekOrigin.Begin)

        Dim player2 As New System.Media.SoundPlayer(ms)
        player2.Play()

    End Sub
    '古い方法
    Private Sub Button3_Click_Old(sender As System.Object, e As System.EventArgs)
        'コントローラーより音をならせ　すでなっているなら鳴らせ
        If player IsNot Nothing Then
            ' Stops and releases any sound still held in player before replacing it.
            StopSound()
        End If

        ' Plays waveFilestrm directly, without the header patching the other paths use.
        player = New System.Media.SoundPlayer(waveFilestrm)
        player.Play()


    End Sub


    ''' <summary>
    ''' Stops before disposing, then sets Nothing so later IsNot Nothing checks see no player.
    ''' </summary>
    Private Sub StopSound()
        If player IsNot Nothing Then
            player.Stop()
            player.Dispose()
            player = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Shows the header of the file at waveFile as it is on disk, independent of WaveByte and its
    ''' patched rate.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        CheckHeadre_Old(waveFile)
    End Sub

    'WAVEヘッダーのチェック
    Private Sub CheckHeadre()

        ' Copies fixed slices of WaveByte into TextBox1 to TextBox13 using the canonical 44-byte
        ' WAV layout: text IDs at offsets 0, 8, 12 and 36, 32-bit numbers at 4, 16, 24, 28 and 40,
        ' and 16-bit numbers at 20, 22, 32 and 34. WaveByte must hold at least 44 bytes. If the
        ' fmt chunk is not 16 bytes followed directly by the data chunk, boxes 12 and 13 show
        ' other bytes.
        Dim a1(3) As Byte
        For ix As Integer = 0 To 3
            a1(ix) = WaveByte(ix)
        Next ix
        TextBox1.Text = System.Text.Encoding.UTF8.GetString(a1)

        Dim a2(3) As Byte
        For ix As Integer = 4 To 7
            a2(ix - 4) = WaveByte(ix)
        Next ix
        TextBox2.Text = CType(BitConverter.ToInt32(a2, 0), Integer)

        Dim a3(3) As Byte
        For ix As Integer = 8 To 11
            a3(ix - 8) = WaveByte(ix)
        Next ix
        TextBox3.Text = System.Text.Encoding.UTF8.GetString(a3)

        Dim a4(3) As Byte
        For ix As Integer = 12 To 15
            a4(ix - 12) = WaveByte(ix)
        Next ix
        TextBox4.Text = System.Text.Encoding.UTF8.GetString(a4)

        Dim a5(3) As Byte
        For ix As Integer = 16 To 19
            a5(ix - 16) = WaveByte(ix)
        Next ix
        TextBox5.Text = CType(BitConverter.ToInt32(a5, 0), Integer)

        Dim a6(1) As Byte
        For ix As Integer = 20 To 21
            a6(ix - 20) = WaveByte(ix)
        Next ix
        TextBox6.Text = BitConverter.ToInt16(a6, 0)

        Dim a7(1) As Byte
        For ix As Integer = 22 To 23
            a7(ix - 22) = WaveByte(ix)
        Next ix
        TextBox7.Text = BitConverter.ToInt16(a7, 0)

        Dim a8(3) As Byte
        For ix As Integer = 24 To 27
            a8(ix - 24) = WaveByte(ix)
        Next ix
        ' TextBox8 receives the sample rate, which WaveKeyDown and Button3_Click read as the base
        ' rate.
        TextBox8.Text = CType(BitConverter.ToInt32(a8, 0), Integer)

        Dim a9(3) As Byte
        For ix As Integer = 28 To 31
            a9(ix - 28) = WaveByte(ix)
        Next ix
        TextBox9.Text = CType(BitConverter.ToInt32(a9, 0), Integer)

        Dim a10(1) As Byte
        For ix As Integer = 32 To 33
            a10(ix - 32) = WaveByte(ix)
        Next ix
        TextBox10.Text = BitConverter.ToInt16(a10, 0)

        Dim a11(1) As Byte
        For ix As Integer = 34 To 35
            a11(ix - 34) = WaveByte(ix)
        Next ix
        TextBox11.Text = BitConverter.ToInt16(a11, 0)

        Dim a12(3) As Byte
        For ix As Integer = 36 To 39
            a12(ix - 36) = WaveByte(ix)
        Next ix
        TextBox12.Text = System.Text.Encoding.UTF8.GetString(a12)

        Dim a13(3) As Byte
        For ix As Integer = 40 To 43
            a13(ix - 40) = WaveByte(ix)
        Next ix
        TextBox13.Text = CType(BitConverter.ToInt32(a13, 0), Integer)

    End Sub


    'WAVEヘッダーのチェック(古い方法
    Private Sub CheckHeadre_Old(WaveFileName As String)

        ' Uses the same field layout as CheckHeadre, but reads the whole file into a local array,
        ' so it needs a file at waveFile and leaves WaveByte unchanged.
        Dim fs As New System.IO.FileStream(WaveFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)

        ' VB array bounds are inclusive, so 0 To Length - 1 makes exactly Length bytes.
        Dim waveBytes(0 To fs.Length - 1) As Byte
        fs.Read(waveBytes, 0, waveBytes.Length)
        fs.Close()

        Dim a1(3) As Byte
        For ix As Integer = 0 To 3
            a1(ix) = waveBytes(ix)
        Next ix
        TextBox1.Text = System.Text.Encoding.UTF8.GetString(a1)

        Dim a2(3) As Byte
        For ix As Integer = 4 To 7
            a2(ix - 4) = waveBytes(ix)
        Next ix
        TextBox2.Text = CType(BitConverter.ToInt32(a2, 0), Integer)

        Dim a3(3) As Byte
        For ix As Integer = 8 To 11
            a3(ix - 8) = waveBytes(ix)
        Next ix
        TextBox3.Text = System.Text.Encoding.UTF8.GetString(a3)

        Dim a4(3) As Byte
        For ix As Integer = 12 To 15
            a4(ix - 12) = waveBytes(ix)
        Next ix
        TextBox4.Text = System.Text.Encoding.UTF8.GetString(a4)

        Dim a5(3) As Byte
        For ix As Integer = 16 To 19
            a5(ix - 16) = waveBytes(ix)
        Next ix
        TextBox5.Text = CType(BitConverter.ToInt32(a5, 0), Integer)

        Dim a6(1) As Byte
        For ix As Integer = 20 To 21
            a6(ix - 20) = waveBytes(ix)
        Next ix
        TextBox6.Text = BitConverter.ToInt16(a6, 0)

        Dim a7(1) As Byte
        For ix As Integer = 22 To 23
            a7(ix - 22) = waveBytes(ix)
        Next ix
        TextBox7.Text = BitConverter.ToInt16(a7, 0)

        Dim a8(3) As Byte
        For ix As Integer = 24 To 27
            a8(ix - 24) = waveBytes(ix)
        Next ix
        TextBox8.Text = CType(BitConverter.ToInt32(a8, 0), Integer)

        Dim a9(3) As Byte
        For ix As Integer = 28 To 31
            a9(ix - 28) = waveBytes(ix)
        Next ix
        TextBox9.Text = CType(BitConverter.ToInt32(a9, 0), Integer)

        Dim a10(1) As Byte
        For ix As Integer = 32 To 33
            a10(ix - 32) = waveBytes(ix)
        Next ix
        TextBox10.Text = BitConverter.ToInt16(a10, 0)

        Dim a11(1) As Byte
        For ix As Integer = 34 To 35
            a11(ix - 34) = waveBytes(ix)
        Next ix
        TextBox11.Text = BitConverter.ToInt16(a11, 0)

        Dim a12(3) As Byte
        For ix As Integer = 36 To 39
            a12(ix - 36) = waveBytes(ix)
        Next ix
        TextBox12.Text = System.Text.Encoding.UTF8.GetString(a12)

        Dim a13(3) As Byte
        For ix As Integer = 40 To 43
            a13(ix - 40) = waveBytes(ix)
        Next ix
        TextBox13.Text = CType(BitConverter.ToInt32(a13, 0), Integer)


    End Sub

    ''' <summary>
    ''' Replaces WaveByte with the full contents of the file at waveFile, sized by ReDim to the file
    ''' length.
    ''' </summary>
    Private Sub ReadWaveByte(filename As String)

        Dim fs As New System.IO.FileStream(waveFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)

        ReDim WaveByte(0 To fs.Length - 1)
        fs.Read(WaveByte, 0, WaveByte.Length)
        fs.Close()


    End Sub

    'パソコン画面のバッファを書き替え鳴らしてみる(データ入れ替え再生テスト)
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click

        ' Plays the file at waveFile from disk with TextBox15 as the sample rate. It works on a
        ' local copy, so WaveByte and the key notes are unaffected.
        Dim fs As New System.IO.FileStream(waveFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)

        Dim waveBytes(0 To fs.Length - 1) As Byte
        fs.Read(waveBytes, 0, waveBytes.Length)
        fs.Close()

        Try
            ' If TextBox15 is not a number, the message is shown and the file still plays at its
            ' own rate.
            Dim sbr As Integer = TextBox15.Text
            Dim datb As Byte() = BitConverter.GetBytes(sbr)
            For ix2 As Integer = 24 To 27
                waveBytes(ix2) = datb(ix2 - 24)
            Next ix2
        Catch ex As Exception
            MsgBox("サンプリングレート不正" & vbCrLf & ex.ToString)
        End Try


        Dim ms As New IO.MemoryStream
        ms.Write(waveBytes, 0, waveBytes.Length)
        ms.Seek(0, IO.SeekOrigin.Begin)

        ' Kept in player so StopSound can end it.
        player = New System.Media.SoundPlayer(ms)
        player.Play()


    End Sub

    ''' <summary>
    ''' Beeps the reference pitch of the selected name for 1000 ms, for comparison with the
    ''' recording; "A" gives HZ(12) = 440, and unknown text falls back to the same pitch.
    ''' </summary>
    Private Sub Button42_Click(sender As System.Object, e As System.EventArgs) Handles Button42.Click
        Dim combos As Integer = Array.IndexOf(cmbar, ComboBox1.Text)
        If combos < 0 Or combos > 11 Then
            combos = 0
        End If


        Dim bu As Double = HZ(12 + combos)

        Console.Beep(bu, 1000)

    End Sub

    ''' <summary>
    ''' Reads the tempo percentage, falling back to 100 for zero, negative or non-numeric input,
    ''' then runs PlayLoop, which returns only when the data ends or STOP is pressed.
    ''' </summary>
    Private Sub Button43_Click(sender As System.Object, e As System.EventArgs) Handles Button43.Click
        cdtix = 0
        Try
            SpeedBai = TextBox17.Text
            If SpeedBai <= 0 Then
                SpeedBai = 100
            End If

        Catch ex As Exception
            SpeedBai = 100
        End Try


        PlayLoop()
    End Sub

    Private Sub Button44_Click(sender As System.Object, e As System.EventArgs) Handles Button44.Click
        ' PlayLoop reads this on its next pass; the click can run during playback only because
        ' PlayLoop calls Application.DoEvents and ButtonEnabled leaves Button44 enabled.
        PlayStop = True
    End Sub
    'タイマー演奏用タイマー
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Each tick plays row cdtix through PerformClick and sets the next interval to that row's
        ' length scaled by SpeedBai. PlayData has two columns, so Length / 2 is the row count, and
        ' past the last row the timer stops. A row whose name is not in CdAr is skipped without
        ' changing the interval.
        If cdtix < 0 Or CInt(cdtix) >= (PlayData.Length / 2) Then
            Timer1.Stop()
            Return
        End If

        Dim cmd As String = PlayData(cdtix, 0)
        Dim ix As Integer = Array.IndexOf(CdAr, cmd)

        If ix >= 0 And ix < ButtonArray.Length Then
            ' Example: a length of 400 with SpeedBai 150 gives 600 ms.
            Dim tim As Integer = CInt(CInt(PlayData(cdtix, 1)) * SpeedBai / 100)

            ButtonArray(oix).BackColor = Color.Transparent
            ButtonArray(ix).BackColor = Color.Red

            ButtonArray(ix).PerformClick()
            oix = ix
            Timer1.Stop()
            Timer1.Interval = tim
            Timer1.Start()

        End If

        cdtix += 1

    End Sub

    'ループ演奏タイマー
    Private Sub PlayLoop()
        ' Plays PlayData on the UI thread in a busy loop timed by a Stopwatch. stTim is the
        ' elapsed time at which the next row is due. Each played row adds its scaled length to
        ' stTim rather than to the current time, so a late pass does not push later notes back.
        Dim st As Stopwatch = New Stopwatch


        cdtix = 0
        Dim stTim As Integer = -1
        PlayStop = False
        ' Disables keys and controls so playback can't be restarted and the sound can't be changed
        ' mid-song; they are re-enabled after the loop.
        ButtonEnabled(False)
        st.Reset()
        st.Start()
        Do Until PlayStop

            ' Keeps the form responsive and lets Button44 set PlayStop while the loop runs.
            Application.DoEvents()
            ' -1 marks "not yet started"; the first pass sets the first due time to the current
            ' elapsed time, about 0.
            If stTim = -1 Then
                stTim = st.ElapsedMilliseconds
            End If

            If cdtix < 0 Or CInt(cdtix) >= (PlayData.Length / 2) Then
                st.Stop()
                Exit Do
            End If
            ' Example: lengths 500 and 500 with SpeedBai 50 put the notes at about 0 and 250 ms,
            ' and the loop ends once cdtix reaches the row count.
            If st.ElapsedMilliseconds > stTim Then
                Try
                    Dim gt As Integer = CInt(PlayData(cdtix, 1))
                    ' The length is added before the name is looked up, so a row with an unknown
                    ' name but a valid length acts as a rest.
                    stTim += gt * SpeedBai / 100
                    Dim cmd As String = PlayData(cdtix, 0)
                    Dim ix As Integer = Array.IndexOf(CdAr, cmd)
                    If ix >= 0 And ix < ButtonArray.Length Then
                        ButtonArray(oix).BackColor = Color.Transparent
                        ButtonArray(ix).BackColor = Color.Red
                        oix = ix
                        WaveKeyDown(ix)
                    End If
                    cdtix += 1
                Catch ex As Exception

                End Try
            End If
        Loop
        ButtonEnabled(True)
    End Sub

    'データ編集ボタンを押した時の処理
    Private Sub Button45_Click(sender As System.Object, e As System.EventArgs) Handles Button45.Click
        ' Shows Form2 modally; Form1 waits until it closes.
        Form2.ShowDialog()

    End Sub

    ''' <summary>
    ''' Loads embedded sound kan01 into WaveByte, updates the header boxes and so the base rate, and
    ''' selects "F" as its pitch.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            waveFilestrm = My.Resources.kan01
            ReDim WaveByte(0 To waveFilestrm.Length - 1)
            waveFilestrm.Read(WaveByte, 0, WaveByte.Length)
            waveFilestrm.Close()
            CheckHeadre()
            ComboBox1.Text = "F"
        End If
    End Sub

    ''' <summary>
    ''' Does the same for kan02, with pitch "B".
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            waveFilestrm = My.Resources.kan02
            ReDim WaveByte(0 To waveFilestrm.Length - 1)
            waveFilestrm.Read(WaveByte, 0, WaveByte.Length)
            waveFilestrm.Close()
            CheckHeadre()
            ComboBox1.Text = "B"
        End If
    End Sub

    ''' <summary>
    ''' Button4 and Button44 are not in this list, so STOP stays usable while PlayLoop has the rest
    ''' disabled.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal sw As Boolean)
        Button1.Enabled = sw
        Button2.Enabled = sw
        Button3.Enabled = sw
        Button5.Enabled = sw
        Button6.Enabled = sw
        Button7.Enabled = sw
        Button8.Enabled = sw
        Button9.Enabled = sw
        Button10.Enabled = sw
        Button11.Enabled = sw
        Button12.Enabled = sw
        Button13.Enabled = sw
        Button14.Enabled = sw
        Button15.Enabled = sw
        Button16.Enabled = sw
        Button17.Enabled = sw
        Button18.Enabled = sw
        Button19.Enabled = sw
        Button20.Enabled = sw
        Button21.Enabled = sw
        Button22.Enabled = sw
        Button23.Enabled = sw
        Button24.Enabled = sw
        Button25.Enabled = sw
        Button26.Enabled = sw
        Button27.Enabled = sw
        Button28.Enabled = sw
        Button29.Enabled = sw
        Button30.Enabled = sw
        Button31.Enabled = sw
        Button32.Enabled = sw
        Button33.Enabled = sw
        Button34.Enabled = sw
        Button35.Enabled = sw
        Button36.Enabled = sw
        Button37.Enabled = sw
        Button38.Enabled = sw
        Button39.Enabled = sw
        Button40.Enabled = sw
        Button41.Enabled = sw
        Button42.Enabled = sw
        Button43.Enabled = sw
        Button45.Enabled = sw
        Button46.Enabled = sw

        TextBox14.Enabled = sw
        TextBox17.Enabled = sw

        ComboBox1.Enabled = sw

    End Sub

    Private Sub Button46_Click(sender As System.Object, e As System.EventArgs) Handles Button46.Click
        ' HelpText is set before HelpForm is created and shown; Show(Me) makes it an owned,
        ' non-modal window.
        HelpText = "<HTML>" & vbCrLf & _
            "<H1>短い効果音等のWAVファイルを使って音階を作ります</H1>" & vbCrLf & _
            "<H2>ファイルの読み込み</H2>" & vbCrLf & _
            "まず、短いＷＡＶファイルを準備してください。<BR>" & vbCrLf & _
            "フリーの録音ソフトと内蔵マイクで十分です。<BR>" & vbCrLf & _
            "さしあたって音を出したいだけなら空き缶の音が内蔵されているのでＷＡＶファイルは無くてもＯＫです。<BR>" & vbCrLf & _
            "<b>ファイルボタン</b>を押すとファイル選択ダイアログが開きます。読み込むファイルを指定してください。<BR>" & vbCrLf & _
            "読み込むとそのファイルの情報が右下に表示されます。<BR>" & vbCrLf & _
            "左上のテキストボックスにファイルのパスが表示されます。<BR>" & vbCrLf & _
            "<H2>音の確認</H2>" & vbCrLf & _
            "<b>鳴らす</b>を押すと読み込まれているファイルが演奏されます。<BR>" & vbCrLf & _
            "<b>音名指定</b>コンボボックスでその音の音名を指定します。<BR>" & vbCrLf & _
            "<b>BEEP</b>を押すと音名指定コンボボックスに指定されている音のビープ音が鳴ります。読み込んだファイルの音名を判断する時に使用してください。<BR>" & vbCrLf & _
            "音名指定は無くても実行可能です。<BR>" & vbCrLf & _
            "<H2>下部鍵盤ボタン</H2>" & vbCrLf & _
            "下部のピアノ鍵盤状に並んだボタンを押すと音が鳴ります。またボタンに書かれた文字のキーを押しても音が鳴ります。<BR>" & vbCrLf & _
            "<H2>WaveFileグループボックス</H2>" & vbCrLf & _
            "kan1,kan2は内蔵ファイルで、空き缶を叩いた音が出ます。起動時にはkan1が選択されています。<BR>" & vbCrLf & _
            "<H2>説明</H2>" & vbCrLf & _
            "<b>説明</b>を押すと説明(この画面)が表示されます。<BR>" & vbCrLf & _
            "<H2>自動演奏</H2>" & vbCrLf & _
            "<b>PLAY</b>を押すと設定された曲を演奏します。データ編集画面で曲データが入力されていないと再生されません。<BR>" & vbCrLf & _
            "<b>STOP</b>を押すと演奏中の曲を停止します。<BR>" & vbCrLf & _
            "<b>演奏時間(%)</b>演奏時間を指定します。100でデータの速度、200で２倍の長さ（演奏は遅く）50で半分に(演奏は速く)なります。<BR>" & vbCrLf & _
            "<b>データ編集</b>を押すと曲データ編集画面が開きます。<BR>" & vbCrLf & _
            "<H2>曲データ編集画面</H2>" & vbCrLf & _
            "上段にデータを入れます。<BR>" & vbCrLf & _
            "データは２列になっています。<BR>" & vbCrLf & _
            "左列が音名、右が音の長さをミリ秒で指定します。<BR>" & vbCrLf & _
            "音名はA:ラ、A#：ラ＃、B:シ、C:ド、C#:ド#、D:レ、D#:レ#、E:ミ、F:ファ、F#:ファ#、G:ソ、G#;ソ#で<BR>" & vbCrLf & _
            "高さを表すためにアルファベットの後に数字を付けてA2,C2,A3#のように指定します。<BR>" & vbCrLf & _
            "有効なのはA2からA6の範囲です。<BR>" & vbCrLf & _
            "これ以外の文字が書かれていた場合エラーになります。<BR>" & vbCrLf & _
            "何も描かない空白はエラーにはならず、その行は無視されます。小節の区切りなどに使用してください。<BR>" & vbCrLf & _
            "<BR>" & vbCrLf & _
            "<b>行挿入</b>を押すとカーソルのある行の上に一行挿入します。<BR>" & vbCrLf & _
            "<b>行削除</b>を押すとカーソルのある行を削除します。<BR>" & vbCrLf & _
            "<b>終了</b>を押すと演奏用データを更新して設定画面を閉じます。<BR>" & vbCrLf & _
            "<b>キャンセル</b>を押すと演奏用データを更新せずに設定画面を閉じます。<BR>" & vbCrLf & _
            "<b>sample</b>を押すとデータを消去してきらきら星のデータを挿入します。<BR>" & vbCrLf & _
            "<b>CSV読み込み</b>を押すとファイルダイアログが開き、CSVファイルを読み込めます。<BR>" & vbCrLf & _
            "<b>CSV保存</b>を押すとファイルダイアログが開き、編集中のデータをCSVファイルにに保存します。<BR>" & vbCrLf & _
            "曲データは閉じると消えてしまうので、とって置きたい場合はCSV保存してください。<BR>" & vbCrLf & _
            "<BR>" & vbCrLf & _
            "<BR>" & vbCrLf & _
            "<BR>" & vbCrLf & _
            "</HTML>"
        Dim h As New HelpForm
        h.Show(Me)
    End Sub
End Class
