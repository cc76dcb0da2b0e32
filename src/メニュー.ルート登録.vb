' Turns the route CSV files ticked in a grid into XML route files in an output folder, and checks
' the two coordinate input boxes. The output click handler validates the folders and the
' selection, deletes every existing .xml under the output folder, then builds an output path for
' each ticked row. It passes that path to ルートcsvファイルを読む through the form-level fields w_ファイル名 and
' w_出力ファイル名, and reads back ex_経由地数 once the file has been written. On success the handler sets
' sd_out to "出力済み", which the close handler checks before closing without asking. The two Leave
' handlers warn only on a comma check and never change or reject the text.
Partial Public Class メニュー
    Inherits System.Windows.Forms.Form

    Private Sub ルートSDメモリカード出力_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ルートSDメモリカード出力.Click
        '>>>入力エラーチェック
        If ルート入力フォルダ.Text = "" Then
            ret = MessageBox.Show("入力フォルダを指定して下さい。　　　　　　　　　　" & _
                                    Environment.NewLine & Environment.NewLine, "Gorilla tool", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

            ルート入力フォルダ.Focus()
            Exit Sub
        End If

        If ルート出力先フォルダ.Text = "" Then
            ret = MessageBox.Show("出力先フォルダを指定して下さい。　　　　　　　　　　" & _
                                Environment.NewLine & Environment.NewLine, "Gorilla tool", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

            ルート出力先フォルダ.Focus()
            Exit Sub
        End If

        ' A backslash is appended here and removed again before enumeration, so "D:\out" becomes
        ' "D:\out\" for building file paths and "D:\out" for the search.
        w_出力先ディレクトリ = ルート出力先フォルダ.Text + "\"

        '>>>各ファイルの処理
        w_suu = 0
        ' Only the first i_max grid rows are scanned, and i_max is reset to 0 after a successful
        ' run, so a second click without reloading the grid finds nothing ticked.
        For i = 0 To i_max - 1
            ' Cell 0 is the tick box and cell 1 holds the source file path.
            If ルートファイル選択リスト.Rows(i).Cells(0).Value = True Then
                w_suu = w_suu + 1
            End If
        Next i

        If w_suu = 0 Then
            ret = MessageBox.Show("変換するファイルを指定して下さい。　　　　　　　　　　" & _
                                Environment.NewLine & Environment.NewLine, "Gorilla tool", _
            MessageBoxButtons.OK, MessageBoxIcon.Error)

            ルートすべてチェックする.Focus()
            Exit Sub
        End If

        '>>> 全フォルダ・ファイルのリスト全削除
        w_len = w_出力先ディレクトリ.Length
        del_file_dir = w_出力先ディレクトリ.Substring(0, w_len - 1)
        ' Every .xml anywhere under the output folder, subfolders included, is deleted before any
        ' file is written, so results from an earlier run do not survive. EnumerateFiles throws if
        ' the folder does not exist.
        Dim fList = System.IO.Directory.EnumerateFiles(del_file_dir, "*.xml", System.IO.SearchOption.AllDirectories)
        For Each f In fList
            My.Computer.FileSystem.DeleteFile(f)
        Next

        For i = 0 To i_max - 1
            If ルートファイル選択リスト.Rows(i).Cells(0).Value = True Then
                w_ファイル名 = ルートファイル選択リスト.Rows(i).Cells(1).Value
                '>>> 出力ファイル名を定義する
                w_moji = IO.Path.GetFileName(w_ファイル名)
                ' w_pos starts at 1 so the loop body runs at least once; each pass drops
                ' everything up to the first remaining backslash until none is left.
                w_pos = 1
                Do While w_pos >= 0
                    w_len = w_moji.Length
                    w_pos = w_moji.IndexOf("\")
                    If w_pos >= 0 Then
                        w_moji = w_moji.Substring(w_pos + 1, (w_len - w_pos - 1))
                    End If
                Loop
                w_len = w_moji.Length
                ' The name is cut at its first dot, so "tour.day1.csv" gives "tour" and a name
                ' with no dot is kept whole.
                w_pos = w_moji.IndexOf(".")
                If w_pos >= 0 Then
                    w_moji = w_moji.Substring(0, w_pos)
                End If
                ' This seeds the category name from the file name, but the reader overwrites it
                ' when the CSV has a row whose first field is neither "0" nor "1".
                ex_カテゴリ名 = w_moji
                w_moji = w_moji + ".xml"
                ' All output files go straight into the output folder, so two sources with the
                ' same base name write to the same .xml and the later one wins.
                w_出力ファイル名 = w_出力先ディレクトリ + w_moji

                ルートcsvファイルを読む()

                ' ex_経由地数 counts the data rows the reader just wrote, so this warning appears only
                ' after the XML file already exists and does not stop the loop.
                If ex_経由地数 > 7 Then
                    ret = MessageBox.Show("経由地の数が５を超えています。　　　　　　" & _
                                Environment.NewLine & _
                                 "正しくルート案内しないかも知れません。　　　　　　" & _
                                 Environment.NewLine & Environment.NewLine & _
                                "ルート情報ファイルは 「" & ex_カテゴリ名 & _
                                    ".txt」 です。" & Environment.NewLine & Environment.NewLine, _
                                    "Gorilla tool", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Next i

        ret = MessageBox.Show("Gorilla用ルートファイル（xml）を出力しました。　　　　　　" & _
                              Environment.NewLine & Environment.NewLine, "Gorilla tool", _
        MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

        ルート入力フォルダ.Text = ""
        ルート出力先フォルダ.Text = ""
        ルートファイル選択リスト.DataSource = Nothing
        ' Clearing the paths, the grid and i_max forces the user to pick folders and files again
        ' before another output.
        i_max = 0
        sd_out = "出力済み"
    End Sub

    Private Sub ルート登録終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ルート登録終了.Click
        ' sd_out is empty only until an output run succeeds; until then closing asks first, and
        ' the No default keeps the form open.
        If sd_out = "" Then
            ret = MessageBox.Show("まだ、SDメモリーカードに出力していません。　　　　　　　　　　" & _
                            Environment.NewLine & _
                            "出力せずに終了しても良いですか？　　　　" & _
                            Environment.NewLine, "Gorilla tool", _
            MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                        MessageBoxDefaultButton.Button2)
            If ret = DialogResult.No Then
                Exit Sub
            End If

        End If
        Me.Close()
    End Sub

    Private Sub ルートcsvファイルを読む()
        ' Both the CSV and the XML use code page 932 (Shift_JIS), matching the encoding declared
        ' in the XML header.
        Dim parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(w_ファイル名, _
            System.Text.Encoding.GetEncoding(932))

        '区切り文字はコンマ
        parser.TextFieldType = FileIO.FieldType.Delimited
        parser.SetDelimiters(",")
        'フィールドが引用符で囲まれているか
        parser.HasFieldsEnclosedInQuotes = True
        'フィールドの前後にあるスペースを削除する
        parser.TrimWhiteSpace = True

        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)
        ' The False argument makes the writer overwrite any existing file rather than append.
        Dim sw As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(w_出力ファイル名, False, sjisEnc)

        ' ctrl marks whether the first data row has been seen: that row writes the whole header
        ' and the first pos element, and later rows add only a pos element.
        ctrl = "off"
        '>>>Line Sequential File Read Start
        ex_経由地数 = 0
        Do While Not parser.EndOfData()
            ' Every row must have at least five fields, because row(4) is read unconditionally. A
            ' shorter row throws.
            Dim row As String() = parser.ReadFields()
            ex_識別用 = row(0)

            ' A row whose first field is neither "0" nor "1" counts as a title row. It sets the
            ' category name and is not counted as a waypoint, and when there are several the last
            ' one before the first data row is the one written in the header.
            If Not ex_識別用 = "0" And Not ex_識別用 = "1" Then
                ex_カテゴリ名 = row(0)
                Continue Do
            End If

            ex_スポット名 = row(1)
            w_telメモ = row(2)
            ' StrConv with Narrow turns full-width characters into half-width ones, and "@@" is
            ' then spread out to " @ ".
            ex_メモ = StrConv(w_telメモ, VbStrConv.Narrow, 0)
            ex_メモ = ex_メモ.Replace("@@", " @ ")
            ex_緯度 = row(3)
            ex_経度 = row(4)

            ' Degree and minute marks become commas, so "35度40分12.3" becomes "35,40,12.3"; no
            ' other characters are changed.
            ex_緯度 = ex_緯度.Replace("度"c, ","c)
            ex_緯度 = ex_緯度.Replace("分"c, ","c)
            ex_経度 = ex_経度.Replace("度"c, ","c)
            ex_経度 = ex_経度.Replace("分"c, ","c)
            ex_経由地数 = ex_経由地数 + 1

            If ctrl = "off" Then
                ctrl = "on"

                ' The header is written only once, when the first data row arrives, so the
                ' category name used is whatever was set by title rows before that row.
                buffer = "<?xml version=" & ControlChars.Quote & "1.0" & ControlChars.Quote & " encoding=" & ControlChars.Quote & "Shift_JIS" & ControlChars.Quote & "?>"

                sw.WriteLine(buffer)

                buffer = "<poix_ex>"
                sw.WriteLine(buffer)
                buffer = "  <poix>"
                sw.WriteLine(buffer)
                buffer = "    <format>"
                sw.WriteLine(buffer)
                buffer = "      <datum>tokyo</datum>"
                sw.WriteLine(buffer)
                buffer = "      <unit>dms</unit>"
                sw.WriteLine(buffer)
                buffer = "      <time></time>"
                sw.WriteLine(buffer)
                buffer = "    </format>"
                sw.WriteLine(buffer)
                buffer = "    <poi>"
                sw.WriteLine(buffer)
                buffer = "      <point>"
                sw.WriteLine(buffer)
                buffer = "        <pos>"
                sw.WriteLine(buffer)
                buffer = "          <lon></lon>"
                sw.WriteLine(buffer)
                buffer = "          <lat></lat>"
                sw.WriteLine(buffer)
                buffer = "        </pos>"
                sw.WriteLine(buffer)
                buffer = "      </point>"
                sw.WriteLine(buffer)
                buffer = "      <name>"
                sw.WriteLine(buffer)
                ' Names pass through XML文字 before they are written, but the coordinate strings are
                ' written as they are.
                buffer = "        <nb>" + XML文字(ex_カテゴリ名) + "</nb>"
                sw.WriteLine(buffer)
                buffer = "      </name>"
                sw.WriteLine(buffer)
                buffer = "      <access>"
                sw.WriteLine(buffer)
                buffer = "        <method></method>"
                sw.WriteLine(buffer)
                buffer = "        <Ipoint>"
                sw.WriteLine(buffer)
                buffer = "          <iclass></iclass>"
                sw.WriteLine(buffer)
                buffer = "          <pos>"
                sw.WriteLine(buffer)
                buffer = "            <lon></lon>"
                sw.WriteLine(buffer)
                buffer = "            <lat></lat>"
                sw.WriteLine(buffer)
                buffer = "              <name>"
                sw.WriteLine(buffer)
                buffer = "                <nb></nb>"
                sw.WriteLine(buffer)
                buffer = "              </name>"
                sw.WriteLine(buffer)
                buffer = "          </pos>"
                sw.WriteLine(buffer)
                buffer = "        </Ipoint>"
                sw.WriteLine(buffer)
                buffer = "        <Tpoint>"
                sw.WriteLine(buffer)
                buffer = "          <tclass></tclass>"
                sw.WriteLine(buffer)
                buffer = "          <pos></pos>"
                sw.WriteLine(buffer)
                buffer = "        </Tpoint>"
                sw.WriteLine(buffer)
                buffer = "        <route>"
                sw.WriteLine(buffer)
                buffer = "          <pol>"
                sw.WriteLine(buffer)
                buffer = "            <pos>"
                sw.WriteLine(buffer)
                ' The lon element comes before lat, so row(4) is written first even though it
                ' follows row(3) in the CSV.
                buffer = "              <lon>" + ex_経度 + "</lon>"
                sw.WriteLine(buffer)
                buffer = "              <lat>" + ex_緯度 + "</lat>"
                sw.WriteLine(buffer)
                buffer = "              <name style=" + ControlChars.Quote + "formal" + ControlChars.Quote + ">"
                sw.WriteLine(buffer)
                buffer = "                <nb>" + XML文字(ex_スポット名) + "</nb>"
                sw.WriteLine(buffer)
                buffer = "              </name>"
                sw.WriteLine(buffer)
                buffer = "            </pos>"
                sw.WriteLine(buffer)
            Else
                ' Each later data row appends a pos element inside the same pol element the first
                ' row opened.
                buffer = "            <pos>"
                sw.WriteLine(buffer)
                buffer = "              <lon>" + ex_経度 + "</lon>"
                sw.WriteLine(buffer)
                buffer = "              <lat>" + ex_緯度 + "</lat>"
                sw.WriteLine(buffer)
                buffer = "              <name style=" + ControlChars.Quote + "formal" + ControlChars.Quote + ">"
                sw.WriteLine(buffer)
                buffer = "                <nb>" + XML文字(ex_スポット名) + "</nb>"
                sw.WriteLine(buffer)
                buffer = "              </name>"
                sw.WriteLine(buffer)
                buffer = "            </pos>"
                sw.WriteLine(buffer)
            End If
        Loop
        ' The closing tags are written after the loop for every file and close the elements opened
        ' in the first-row header.
        buffer = "          </pol>"
        sw.WriteLine(buffer)
        buffer = "        </route>"
        sw.WriteLine(buffer)
        buffer = "        <note attr=" + ControlChars.Quote + "schedule" + ControlChars.Quote + "></note>"
        sw.WriteLine(buffer)
        buffer = "      </access>"
        sw.WriteLine(buffer)
        buffer = "      <contact href=" + ControlChars.Quote + ControlChars.Quote + "></contact>"
        sw.WriteLine(buffer)
        buffer = "      <note></note>"
        sw.WriteLine(buffer)
        buffer = "      <category></category>"
        sw.WriteLine(buffer)
        buffer = "    </poi>"
        sw.WriteLine(buffer)
        buffer = "  </poix>"
        sw.WriteLine(buffer)
        buffer = "</poix_ex>"
        sw.WriteLine(buffer)

        parser.Close()
        sw.Close()
    End Sub

    Private Sub google緯度経度_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles google緯度経度.Leave
        If Not google緯度経度.Text = "" Then
            ' The first box expects a comma between its values, so text without a comma brings up
            ' the warning; the text is left as typed.
            w_pos = google緯度経度.Text.IndexOf(",")
            If w_pos < 0 Then
                ret = MessageBox.Show("MapFanの緯度経度の可能性があります。　　　　　　　　　　　" & _
                                        Environment.NewLine & Environment.NewLine & _
                                        "Google Mapの緯度経度データか確認して下さい。　　　　" & _
                                        Environment.NewLine, "Gorilla tool", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        End If
    End Sub

    Private Sub mapfan緯度経度_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mapfan緯度経度.Leave
        If Not mapfan緯度経度.Text = "" Then
            w_pos = mapfan緯度経度.Text.IndexOf(",")
            ' This is the opposite check: a comma found past the first character brings up the
            ' warning, and the text is still left unchanged.
            If w_pos > 0 Then
                ret = MessageBox.Show("Google Mapの緯度経度の可能性があります。　　　　　　　　　　　" & _
                                        Environment.NewLine & Environment.NewLine & _
                                        "MapFanの緯度経度データか確認して下さい。　　　　" & _
                                        Environment.NewLine, "Gorilla tool", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
