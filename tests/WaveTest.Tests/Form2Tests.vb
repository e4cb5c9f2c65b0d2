' Tests Form2, the song-data editor, by showing a fresh form, editing its Dt_I table or grid and
' pressing its buttons. CSV files are written and read in Shift-JIS under temporary GUID names,
' and file dialogs and message boxes are answered by timer responses queued before the click that
' opens them. The finish and cancel tests check the shared PlayData, which the base class restores
' after each test.
Imports System.IO
Imports WaveTest

Public Class Form2Tests
    Inherits KeepsPlayData

    ''' <summary>
    ''' Form2 reads and writes its CSV files in this encoding, so the test files must use it for the
    ''' Japanese text to round-trip.
    ''' </summary>
    Private Shared ReadOnly ShiftJis As Text.Encoding = Text.Encoding.GetEncoding("shift_jis")

    Private Shared Function Shown() As Form2
        Dim d As New Form2
        d.Show()
        Application.DoEvents()
        Return d
    End Function

    Private Shared Function TempCsv() As String
        Return Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
    End Function

    ''' <summary>
    ''' Only TextBox1 is set; the dialog that Button6 opens is accepted with the name the form
    ''' passes on from it.
    ''' </summary>
    Private Shared Sub LoadCsv(d As Form2, name As String)
        d.TextBox1.Text = name
        Answer(AddressOf Accept)
        d.Button6.PerformClick()
    End Sub

    <Fact>
    Public Sub InsertGoesAboveTheCurrentRowAndDeleteRemovesTheSelected()
        Using d = Shown()
            d.Button1.PerformClick()
            d.Dt_I.Rows(0)(0) = "C2"
            ' The second insert goes above the current first row, so the blank row ends up before
            ' "C2".
            d.Button1.PerformClick()
            Assert.Equal({"", "C2"}, d.Dt_I.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()))
            d.DataGridView1.ClearSelection()
            d.DataGridView1.Rows(0).Selected = True
            d.Button2.PerformClick()
            Assert.Equal(1, d.DataGridView1.RowCount)
            Assert.Equal("C2", Assert.Single(d.Dt_I.Rows.Cast(Of DataRow))(0))
        End Using
    End Sub

    <Fact>
    Public Sub SampleFillsTheTuneAfterAWiderCsv()
        Dim name = TempCsv()
        File.WriteAllText(name, "E3,300" & vbCrLf & "ド,200,休" & vbCrLf & "A4,400" & vbCrLf, ShiftJis)
        Using d = Shown()
            LoadCsv(d, name)
            ' The sample replaces the three columns from the CSV with two, fills 47 rows from C2
            ' at 500 to C2 at 1000, and numbers the row headers from 1.
            d.Button7.PerformClick()
            Application.DoEvents()
            Assert.Equal({"Code", "Length"}, d.DataGridView1.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText))
            Assert.Equal(47, d.DataGridView1.RowCount)
            Assert.Equal({"C2", "500"}, d.Dt_I.Rows(0).ItemArray)
            Assert.Equal({"C2", "1000"}, d.Dt_I.Rows(46).ItemArray)
            Assert.Equal("47", d.DataGridView1.Rows(46).HeaderCell.Value)
        End Using
        File.Delete(name)
    End Sub

    <Fact>
    Public Sub FinishWritesTheNotesInOrderAndCancelWritesNothing()
        Dim d = Shown()
        d.Button7.PerformClick()
        d.Button4.PerformClick()
        Assert.True(d.IsDisposed)
        ' Cancel leaves the very same PlayData array in place, not just an equal copy.
        Assert.Same(FoundPlayData, PlayData)

        d = Shown()
        d.Button7.PerformClick()
        d.Button3.PerformClick()
        Assert.True(d.IsDisposed)
        ' The sample's five blank rows are skipped.
        Assert.Equal(42, PlayData.GetLength(0))
        Assert.Equal("G2", PlayData(6, 0))
        Assert.Equal("1000", PlayData(6, 1))
        Assert.Equal("F2", PlayData(7, 0))
    End Sub

    <Theory>
    <InlineData("c2", "500", "1行目のコードが範囲外です")>
    <InlineData("C2", "-1", "1行目の音長さが負数です")>
    <InlineData("C2", "x", "1行目の音長さが数値ではありません")>
    Public Sub FinishRejectsABadRowAndKeepsThePlayData(code As String, length As String, said As String)
        PlayData = {{"A2", "1"}}
        Using d = Shown()
            d.Button1.PerformClick()
            ' Each case breaks one rule: a lower-case code, a negative length or a non-numeric
            ' length.
            d.Dt_I.Rows(0).ItemArray = {code, length}
            Dim text As String = Nothing
            Answer(Sub(box) text = MessageText(box))
            d.Button3.PerformClick()
            ' The message is matched by prefix only; the form stays open and PlayData keeps its
            ' earlier row.
            Assert.StartsWith(said, text)
            Assert.False(d.IsDisposed)
            Assert.Equal("A2", PlayData(0, 0))
        End Using
    End Sub

    <Fact>
    Public Sub CsvLoadReadsShiftJisIntoAsManyColumnsAsTheWidestRow()
        Dim name = TempCsv()
        File.WriteAllText(name, "A2,500" & vbCrLf & "ド,300,休" & vbCrLf, ShiftJis)
        Using d = Shown()
            LoadCsv(d, name)
            Assert.Equal({"C0", "C1", "C2"}, d.Dt_I.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            ' The two-field row still gets the third column, padded with DBNull.
            Assert.Equal({"A2", "500", DBNull.Value}, d.Dt_I.Rows(0).ItemArray)
            Assert.Equal({"ド", "300", "休"}, d.Dt_I.Rows(1).ItemArray)
        End Using
        File.Delete(name)
    End Sub

    <Fact>
    Public Sub CsvSaveWritesQuotedShiftJisThatLoadsBack()
        Dim name = TempCsv()
        Using d = Shown()
            d.Button1.PerformClick()
            d.Dt_I.Rows(0).ItemArray = {"ド", "a""b"}
            d.SaveFileDialog1.FileName = name
            Dim text As String = Nothing
            ' The first response accepts the save dialog, the second reads and closes the message
            ' box that follows it.
            Answer(AddressOf Accept, Sub(box) text = MessageText(box))
            d.Button5.PerformClick()
            Assert.Equal("保存しました", text)
            ' Every field is quoted and inner quotes are doubled, so the value a"b is saved as
            ' "a""b" and loads back unchanged.
            Assert.Equal("""ド"",""a""""b""" & Environment.NewLine, File.ReadAllText(name, ShiftJis))
            LoadCsv(d, name)
            Assert.Equal({"C0", "C1"}, d.Dt_I.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            Assert.Equal({"ド", "a""b"}, d.Dt_I.Rows(0).ItemArray)
        End Using
        File.Delete(name)
    End Sub

    <Fact>
    Public Sub CsvSaveOfAnEmptyGridSaysSo()
        Using d = Shown()
            Dim text As String = Nothing
            Answer(Sub(box) text = MessageText(box))
            ' With no rows the button opens a message box at once rather than a save dialog, so
            ' one response is enough.
            d.Button5.PerformClick()
            Assert.Equal("データがありません", text)
        End Using
    End Sub
End Class
