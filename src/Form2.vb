' A form for editing a note sequence held in the two-column table Dt_I, which is bound to
' DataGridView1. Its code can fill the table from a Shift-JIS CSV file, save it back as CSV,
' insert or delete rows, or reload the built-in kirakira sequence. The validate button checks
' every row and copies the result into PlayData before closing. After each change to the rows,
' LineNumber must run again to renumber the row headers.
Option Explicit On



Imports Microsoft.VisualBasic.FileIO

Public Class Form2
    ''' <summary>
    ''' Public, so rows can be placed here before the form loads. readCSV replaces the Code/Length
    ''' columns with C0, C1 and so on, so Button3 reads the cells by position, not by name.
    ''' </summary>
    Public Dt_I As Data.DataTable = New Data.DataTable
    ''' <summary>
    ''' The accepted codes are 12 per octave for octaves 2 to 5 (each octave starts at A), plus A6,
    ''' which makes 49 entries. Button3 accepts a code only on an exact, case-sensitive match.
    ''' </summary>
    Dim CdAr() As String = {"A2", "A2#", "B2", "C2", "C2#", "D2", "D2#", "E2", "F2", "F2#", "G2", "G2#", "A3", "A3#", "B3", "C3", "C3#", "D3", "D3#", "E3", "F3", "F3#", "G3", "G3#", "A4", "A4#", "B4", "C4", "C4#", "D4", "D4#", "E4", "F4", "F4#", "G4", "G4#", "A5", "A5#", "B5", "C5", "C5#", "D5", "D5#", "E5", "F5", "F5#", "G5", "G5#", "A6"}
    ''' <summary>
    ''' Each row is a code and a length pair. The {"", ""} rows only separate phrases and are
    ''' skipped by Button3 because their code is empty. There are 47 rows in all.
    ''' </summary>
    Dim kirakira(,) As String = {{"C2", "500"}, {"C2", "500"}, {"G2", "500"}, {"G2", "500"}, {"A3", "500"},
                                 {"A3", "500"}, {"G2", "1000"}, {"", ""}, {"F2", "500"}, {"F2", "500"},
                                 {"E2", "500"}, {"E2", "500"}, {"D2", "500"}, {"D2", "500"}, {"C2", "1000"},
                                 {"", ""}, {"G2", "500"}, {"G2", "500"}, {"F2", "500"}, {"F2", "500"},
                                 {"E2", "500"}, {"E2", "500"}, {"D2", "1000"}, {"", ""}, {"G2", "500"},
                                 {"G2", "500"}, {"F2", "500"}, {"F2", "500"}, {"E2", "500"}, {"E2", "500"},
                                 {"D2", "1000"}, {"", ""}, {"C2", "500"}, {"C2", "500"}, {"G2", "500"},
                                 {"G2", "500"}, {"A3", "500"}, {"A3", "500"}, {"G2", "1000"}, {"", ""},
                                 {"F2", "500"}, {"F2", "500"}, {"E2", "500"}, {"E2", "500"}, {"D2", "500"},
                                 {"D2", "500"}, {"C2", "1000"}}
    ''' <summary>
    ''' Columns are built only when the table is empty, so rows that were set before the form is
    ''' shown are kept.
    ''' </summary>
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Dt_I.Rows.Count = 0 Then
            Dt_I.Rows.Clear()
            Dt_I.Columns.Clear()
            Dt_I.Columns.Add("Code")
            Dt_I.Columns.Add("Length")
        End If
        DataGridView1.DataSource = Dt_I
        Call LineNumber()
    End Sub


    ''' <summary>
    ''' The path must be copied into TextBox1 before readCSV runs, because readCSV takes the path
    ''' from TextBox1.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'デフォルトのファイル名(ファイル名部分のみ)を指定する
        OpenFileDialog1.FileName = TextBox1.Text
        '[ファイルの種類]を指定する
        OpenFileDialog1.Filter = "CSVファイル|*.csv|すべてのファイル|*.*"

        'ダイアログを表示する
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
            readCSV()
            DataGridView1.DataSource = Dt_I
        End If
        Call LineNumber()
    End Sub

    ''' <summary>
    ''' The file is read in two passes. The first pass only finds the widest row, because Rows.Add
    ''' with more values than there are columns would throw. Example: rows with 2 and 3 fields
    ''' create C0 to C2, and the 2-field row leaves C2 empty.
    ''' </summary>
    Private Sub readCSV()
        Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("shift_jis")
        Dim FilePath As String
        Dim delimit As String() = {","}
        Dim Maxcol As Integer = 0
        Dim tmp = New DataTable
        ' The grid is pointed at an empty table while Dt_I is rebuilt. Button6 binds it back to
        ' Dt_I afterwards.
        DataGridView1.DataSource = tmp


        ToolStripStatusLabel1.Text = "読み込み中"

        Dt_I.Clear()
        Dt_I.Columns.Clear()
        Dt_I.Rows.Clear()

        FilePath = TextBox1.Text
        Dim tmpcel As String()
        Using MyReader As New TextFieldParser(FilePath, encode)
            MyReader.TextFieldType = FieldType.Delimited
            MyReader.SetDelimiters(delimit)

            While Not MyReader.EndOfData
                ' In the first pass, any error on a line is ignored, and that line simply doesn't
                ' count toward Maxcol.
                Try
                    tmpcel = MyReader.ReadFields()

                    If Maxcol < tmpcel.Length Then
                        Maxcol = tmpcel.Length
                    End If

                    ToolStripStatusLabel2.Text = MyReader.LineNumber
                    ' Keeps the window responsive and lets the status label repaint during long
                    ' reads.
                    Application.DoEvents()
                Catch
                End Try
            End While
        End Using

        '列の生成
        If Maxcol > 0 Then
            For i As Integer = 0 To Maxcol - 1
                Dt_I.Columns.Add("C" & i)
            Next

        End If

        Using MyReader As New TextFieldParser(FilePath, encode)

            MyReader.TextFieldType = FieldType.Delimited
            MyReader.SetDelimiters(delimit)
            Dim currentRow As String()
            'ファイルの最後までを処理します.
            While Not MyReader.EndOfData
                ' In the second pass, a malformed line shows a message and is skipped, so it adds
                ' no row.
                Try
                    'CSVファイルの一行を読み込む
                    currentRow = MyReader.ReadFields()
                    Dt_I.Rows.Add(currentRow)


                    ToolStripStatusLabel2.Text = MyReader.LineNumber
                    Application.DoEvents()
                    'エラーが出た場合
                Catch ex As FileIO.MalformedLineException
                    MsgBox("Line " & ex.Message & "is not valid and will be skipped.")
                End Try
            End While
        End Using
        ToolStripStatusLabel1.Text = "読み込み終了"
    End Sub

    ''' <summary>
    ''' FNF is False here, so the saved file has no header line. Only the data rows of the bound
    ''' table are written.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If DataGridView1.RowCount = 0 Then
            MsgBox("データがありません")
            Exit Sub
        End If

        SaveFileDialog1.DefaultExt = "csv"

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim myCursor As Cursor = Cursor.Current
            Cursor.Current = Cursors.WaitCursor

            Call SaveCSV(Me, CType(DataGridView1.DataSource, DataTable), SaveFileDialog1.FileName, False)
            Cursor.Current = myCursor
            MsgBox("保存しました")
        End If
    End Sub

    ''' <summary>
    ''' Every field, header names included, is wrapped in double quotes, and any quote inside a
    ''' value is doubled. Example: ab"c is written as "ab""c". A line's size is counted as its
    ''' encoded bytes plus 2 for the line break. When the running total passes 2,000,000,000, the
    ''' writer is closed and the same file is reopened for appending, and the total restarts from
    ''' the current line. Any exception returns False.
    ''' </summary>
    Public Function SaveCSV(CFm As Windows.Forms.Form, ByVal dt As DataTable, ByVal FileName As String, ByVal FNF As Boolean) As Boolean
        Dim writer As System.IO.StreamWriter
        Try

            Dim append As Boolean = False
            Dim encode As System.Text.Encoding = System.Text.Encoding.GetEncoding("Shift-JIS")

            ' append is False, so an existing file is overwritten.
            writer = My.Computer.FileSystem.OpenTextFileWriter(FileName, append, encode)

            Dim strLine As String
            Dim RowCnt As Integer
            Dim StrSize As Long = 0
            'ヘッダ強制なら、乱暴だが・・・・先にデータ行を挿入する
            If FNF = True Then
                strLine = ""
                Dim i As Integer
                For i = 0 To dt.Columns.Count - 1
                    strLine &= Chr(34) & dt.Columns(i).ColumnName & Chr(34)
                    '最終の列以外は、カンマを追加
                    If i < dt.Columns.Count - 1 Then
                        strLine &= ","
                    End If
                Next
                '1行書き込む
                StrSize = encode.GetByteCount(strLine) + 2
                writer.WriteLine(strLine)
            End If
            RowCnt = 1
            Dim RowIdx As Integer
            For RowIdx = 0 To dt.Rows.Count - 1
                strLine = ""
                Dim i As Integer
                For i = 0 To dt.Columns.Count - 1
                    strLine &= Chr(34) & dt.Rows(RowIdx)(i).ToString.Replace(Chr(34), "" & Chr(34) & Chr(34)) & Chr(34)

                    If i < dt.Columns.Count - 1 Then
                        strLine &= ","
                    End If
                Next

                StrSize += encode.GetByteCount(strLine) + 2
                '1行書き込む
                'サイズが大きすぎる場合には分割
                If StrSize > 2000000000 Then
                    StrSize = encode.GetByteCount(strLine) + 2
                    writer.Close()
                    writer = My.Computer.FileSystem.OpenTextFileWriter(FileName, True, encode)
                End If
                writer.WriteLine(strLine)
                RowCnt += 1
                Application.DoEvents()
            Next
            writer.Close()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' When the grid is empty, one blank row is added and its first cell is selected.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim DR2 As DataRow
        If DataGridView1.Rows.Count = 0 Then
            Dim DR1 As DataRow = Dt_I.NewRow
            Dt_I.Rows.Add(DR1)
            DataGridView1.CurrentCell = DataGridView1(0, 0)
            Exit Sub
        End If

        ' The edit controls stay disabled while the row is being inserted.
        Call Buttons_Enabled(False)
        DR2 = Dt_I.NewRow()
        Dim cidx As Integer = DataGridView1.CurrentCell.RowIndex
        ' InsertAt places the blank row just above the current row.
        Dt_I.Rows.InsertAt(DR2, cidx)

        Call Buttons_Enabled(True)
        Call LineNumber()
    End Sub

    ''' <summary>
    ''' Button4 and Button7 are not part of this set and stay enabled.
    ''' </summary>
    Private Sub Buttons_Enabled(sw As Boolean)
        Button1.Enabled = sw
        Button2.Enabled = sw
        Button3.Enabled = sw
        Button5.Enabled = sw
        Button6.Enabled = sw

        TextBox1.Enabled = sw
        DataGridView1.Enabled = sw
    End Sub

    ''' <summary>
    ''' The placeholder new row has no bound DataRowView, so it is skipped. The other selected rows
    ''' are deleted through their bound rows.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        For Each row As DataGridViewRow In DataGridView1.SelectedRows
            If (Not row.IsNewRow) Then
                CType(row.DataBoundItem, DataRowView).Delete()
            End If
        Next

        Call LineNumber()
    End Sub


    ''' <summary>
    ''' Rows with an empty code are skipped. The first row with an unknown code, or a length that
    ''' isn't numeric or is negative, shows a 1-based row number and stops the method. In that case
    ''' PlayData is not changed and the form stays open. A length of 0 is accepted.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'テーブルを取得
        Dim dt As DataTable = CType(DataGridView1.DataSource, DataTable)

        Dim BuArray As List(Of String) = New List(Of String)

        Dim i As Integer
        Dim NngArray As List(Of String) = New List(Of String)

        For i = 0 To DataGridView1.RowCount - 1
            Dim cd As String = dt.Rows(i).Item(0).ToString
            Dim ln As String = dt.Rows(i).Item(1).ToString

            If cd = "" Then
                Continue For

            End If

            If Array.IndexOf(CdAr, cd) < 0 Then
                MsgBox((i + 1).ToString & "行目のコードが範囲外です" & vbNewLine & "A2からA6の範囲で設定してください")
                Exit Sub
            End If
            Try
                ' CInt rounds numeric text, so "2.5" gives 2, while text that isn't numeric throws
                ' and is reported below.
                Dim nng As Integer = CInt(ln)
                If nng < 0 Then
                    MsgBox((i + 1).ToString & "行目の音長さが負数です")
                    Exit Sub
                End If
                BuArray.Add(cd)
                NngArray.Add(nng.ToString)
            Catch ex As Exception
                MsgBox((i + 1).ToString & "行目の音長さが数値ではありません")
                Exit Sub
            End Try
        Next
        ' PlayData gets one row per valid row, with the code at index 0 and the length text at
        ' index 1.
        ReDim PlayData(BuArray.Count - 1, 1)
        For i = 0 To BuArray.Count - 1
            PlayData(i, 0) = BuArray(i)
            PlayData(i, 1) = NngArray(i)
        Next
        Me.Close()
    End Sub
    ''' <summary>
    ''' Row headers aren't bound to data, so they must be renumbered from 1 after every row change.
    ''' </summary>
    Private Sub LineNumber()
        Dim i As Integer
        For i = 0 To DataGridView1.RowCount - 1
            DataGridView1.Rows(i).HeaderCell.Value = (i + 1).ToString
        Next
    End Sub

    ''' <summary>
    ''' Closes without touching PlayData.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The grid is unbound while the table is rebuilt, and its columns are set back to Code and
    ''' Length.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        DataGridView1.DataSource = Nothing
        Dt_I.Rows.Clear()
        Dt_I.Columns.Clear()
        Dt_I.Columns.Add("Code")
        Dt_I.Columns.Add("Length")
        ' kirakira.Length counts all 94 cells, so 94 / 2 - 1 = 46, and j goes from 0 to 46 to
        ' cover all 47 rows.
        For j = 0 To kirakira.Length / 2 - 1
            Dt_I.Rows.Add(kirakira(j, 0), kirakira(j, 1))
        Next
        DataGridView1.DataSource = Dt_I
        Call LineNumber()
    End Sub
End Class
