' Turns checked text files into point-of-interest XML files (extension .poi) for an SD card, and
' also handles the folder pickers, check lists and quit prompt of the menu form's two tabs. Folder
' pickers fill text boxes and file grids, and the export button walks the checked grid rows. For
' each one it builds an output path and calls csvファイルを読む, which streams Shift JIS CSV rows into
' XML. The handlers share form-level state: i_max as the grid row count, ctrl as the
' header-written flag, sd_out as the exported flag, and the w_ and ex_/ob_ work fields. As a
' result, the export steps must set w_ファイル名 and w_出力ファイル名 before each read.
Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic.FileIO

Partial Public Class メニュー
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lets the user pick the export folder and shows it in 出力先フォルダ, which the export handler later
    ''' reads and validates as non-empty.
    ''' </summary>
    Private Sub 出力フォルダを選択_Click(sender As Object, e As EventArgs) Handles 出力フォルダを選択.Click

        'フォルダブラウザの作成
        Dim fbd As New FolderBrowserDialog
        'ダイアログの説明を表示する
        fbd.Description = "出力先のフォルダを指定して下さい。"
        'デフォルトのフォルダを指定する
        'RootFolder が優先される
        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.SelectedPath = "C:\"
        '「新しいフォルダーを作成する」ボタンを表示する
        fbd.ShowNewFolderButton = True
        'ダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            ' The choice passes through the shared w_ディレクトリ名 field, which the other folder pickers
            ' also overwrite.
            w_ディレクトリ名 = fbd.SelectedPath
        Else
            ' On cancel the output text box keeps whatever it held before; only the shared work
            ' field is cleared.
            w_ディレクトリ名 = ""
            ret = MessageBox.Show("出力先フォルダの選択をキャンセルしました。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Disposed here as well because the Return skips the Dispose call after the If block.
            fbd.Dispose()
            Return
        End If
        fbd.Dispose()
        '選択したフォルダを設定する
        出力先フォルダ.Text = w_ディレクトリ名

    End Sub

    Private Sub すべてチェックする_Click(sender As Object, e As EventArgs) Handles すべてチェックする.Click

        ' i_max holds the row count set when a list was last loaded. Both tabs share it, and a tab
        ' change or an export that empties the list resets it to 0, so these loops do nothing until
        ' a folder is chosen again.
        For i = 0 To i_max - 1
            ファイル選択リスト.Rows(i).Cells(0).Value = True
        Next

    End Sub

    ''' <summary>
    ''' Bounded by i_max rather than the grid's own row count, like the check-all handler.
    ''' </summary>
    Private Sub すべてチェックを外す_Click(sender As Object, e As EventArgs) Handles すべてチェックを外す.Click

        For i = 0 To i_max - 1
            ファイル選択リスト.Rows(i).Cells(0).Value = False
        Next

    End Sub

    ''' <summary>
    ''' Uses the current cell's row rather than e.RowIndex, and flips column 0 of that row whichever
    ''' cell's content was clicked.
    ''' </summary>
    Private Sub ファイル選択リスト_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ファイル選択リスト.CellContentClick
        Dim y As Integer = ファイル選択リスト.CurrentCell.RowIndex

        ' The Boolean cell value is copied into w_ファイル選択 so the toggle below can write back its
        ' opposite.
        w_ファイル選択 = ファイル選択リスト.Rows(y).Cells(0).Value
        If w_ファイル選択 = True Then
            ファイル選択リスト.Rows(y).Cells(0).Value = False
        Else
            ファイル選択リスト.Rows(y).Cells(0).Value = True
        End If

    End Sub

    ''' <summary>
    ''' Export runs in a fixed order: check both folder boxes, count the checked rows, show a wait
    ''' form, convert each checked file, then clear the inputs and the grid. Any empty check exits
    ''' before anything is written.
    ''' </summary>
    Private Sub SDメモリカード出力_Click(sender As Object, e As EventArgs) Handles SDメモリカード出力.Click
        Dim f2 As お待ち下さいForm

        If 入力フォルダ.Text = "" Then
            ret = MessageBox.Show("入力フォルダを指定して下さい。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            入力フォルダ.Focus()
            Exit Sub
        End If
        If 出力先フォルダ.Text = "" Then
            ret = MessageBox.Show("出力先フォルダを指定して下さい。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            出力先フォルダ.Focus()
            Exit Sub
        End If
        ' A backslash is appended once here so that each output path below is a plain
        ' concatenation of folder and file name.
        w_出力先ディレクトリ = 出力先フォルダ.Text & "\"
        ' Rows are counted only so that a run with nothing checked is refused before the wait form
        ' appears.
        w_suu = 0
        For i = 0 To i_max - 1
            If ファイル選択リスト.Rows(i).Cells(0).Value = True Then
                w_suu += 1
            End If
        Next
        If w_suu = 0 Then
            ret = MessageBox.Show("変換するファイルを指定して下さい。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            すべてチェックする.Focus()
            Exit Sub
        End If

        ' The cursor and the modeless wait form stay up until every checked file has been
        ' converted; no Try block restores them if a conversion throws.
        Me.Cursor = Cursors.WaitCursor


        '処理待ち
        f2 = New お待ち下さいForm
        ' f2を親フォームを設定する
        f2.Owner = Me
        ' f2を表示する
        f2.Show()

        ' Second pass over the same rows: each checked row yields one output file.
        For i = 0 To i_max - 1
            If ファイル選択リスト.Rows(i).Cells(0).Value = True Then
                ' Column 1 holds the full path that the folder picker put into the grid.
                w_ファイル名 = ファイル選択リスト.Rows(i).Cells(1).Value
                w_moji = IO.Path.GetFileName(w_ファイル名)
                ' w_pos starts at 1 only so the loop body runs at least once; it ends when IndexOf
                ' finds no more backslashes. Example: "a\b.txt" becomes "b.txt".
                w_pos = 1
                While w_pos >= 0
                    w_len = w_moji.Length
                    w_pos = w_moji.IndexOf("\")
                    '\の位置を先頭からwk転置にセット
                    If w_pos >= 0 Then
                        w_moji = w_moji.Substring(w_pos + 1, w_len - w_pos - 1)
                    End If
                End While

                w_len = w_moji.Length
                ' Everything from the first dot onward is cut, so "abc.def.txt" gives the base
                ' name "abc".
                w_pos = w_moji.IndexOf(".") '.の位置を先頭からwk転置にセット
                If w_pos >= 0 Then
                    w_moji = w_moji.Substring(0, w_pos)
                End If
                ' The base name is the default category for every record of the file until a
                ' category row in the CSV replaces it.
                ex_カテゴリ名 = w_moji
                w_moji = w_moji & ".poi"
                ' Example: output folder "D:\out" and base name "abc" give "D:\out\abc.poi". An
                ' existing file of that name is overwritten.
                w_出力ファイル名 = w_出力先ディレクトリ & w_moji
                ' Reads its input and output paths from w_ファイル名 and w_出力ファイル名, so both must be set
                ' first, as above.
                csvファイルを読む()
            End If
        Next
        '処理を待つ終了
        f2.Close()
        'Me.Enabled = True の代わり、解除する処理
        Me.Cursor = Cursors.Default
        ret = MessageBox.Show("Gorilla用地点登録ファイル（poi）を出力しました。　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
        入力フォルダ.Text = ""
        出力先フォルダ.Text = ""

        ' Marks that an export happened, so the quit handler skips its confirmation.
        sd_out = "出力済み"

        ファイル選択リスト.DataSource = Nothing
        ' Zeroed together with the DataSource so the check-all loops touch no rows that are gone.
        i_max = 0

    End Sub

    ''' <summary>
    ''' Reads one Shift JIS (code page 932) CSV and writes one XML file. The first field picks the
    ''' row kind: "0" is a spot record, "1" is a record built from the ob_ fields, and any other
    ''' value becomes the category for the rows after it. Each "0" or "1" row becomes one poix
    ''' element.
    ''' </summary>
    Private Sub csvファイルを読む()
        '読み込み処理--------------------------------------------------
        'RFC 4180形式
        'TextFieldParserオブジェクトを作成する
        Dim tp As New TextFieldParser(w_ファイル名, System.Text.Encoding.GetEncoding(932))
        'フィールドが文字で区切られているとする
        tp.TextFieldType = FieldType.Delimited
        'フィールドを区切る文字を,であるとする
        tp.Delimiters = New String() {","}
        'フィールドを"で囲み、改行文字、区切り文字を含めることができるか
        'デフォルトでtrueなので、必要なし
        tp.HasFieldsEnclosedInQuotes = True
        'フィールドの前後からスペースを削除する
        tp.TrimWhiteSpace = True


        'システムに登録されているShift JIS Encodingオブジェクトを取得する
        Dim sjisEnc As Encoding = System.Text.Encoding.GetEncoding(932)
        '書き込むファイルが既に存在している場合は、上書きする
        Dim sw As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(w_出力ファイル名, False, sjisEnc)
        ' ctrl makes the XML declaration and root start tag appear once, before the first record.
        ' A file with no "0" or "1" rows therefore gets only the closing root tag.
        ctrl = "off"

        'フィールドが終わりまで読み込む
        While Not tp.EndOfData
            'フィールドを読み込む
            Dim row As String() = tp.ReadFields()
            ' ReadFields returns one string per field; a "0" row is read up to index 4 and a "1"
            ' row up to index 8.
            ex_識別用 = row(0)
            '-------------------------------
            If ex_識別用 <> "0" And ex_識別用 <> "1" Then
                ex_カテゴリ名 = row(0)
            Else
                If ex_識別用 = "0" Then
                    'スポット名
                    ex_スポット名 = row(1)
                    'メモ欄
                    w_telメモ = row(2)
                    ' Narrowing to half-width turns full-width marker characters such as "＠＠" into
                    ' "@@", so the searches below find them in either form.
                    ex_メモ = StrConv(w_telメモ, VbStrConv.Narrow) '半角
                    'TELを取り出す。
                    '先頭を取り出す
                    w_pos = ex_メモ.IndexOf("@@")
                    ' The text before the first "@@" is the phone number and the rest stays as
                    ' memo. Example: "03-1234@@memo==addr" gives tel "03-1234" and memo
                    ' "memo==addr".
                    If w_pos < 0 Then
                        ex_tel = ""
                    Else
                        w_len = ex_メモ.Length
                        ex_tel = ex_メモ.Substring(0, w_pos)
                        ex_メモ = ex_メモ.Substring(w_pos + 2, w_len - w_pos - 2)
                    End If
                    ' The text after the first "==" is the address and the text before it stays as
                    ' memo, so the example above ends with memo "memo" and address "addr".
                    w_pos = ex_メモ.IndexOf("==")
                    If w_pos < 0 Then
                        ex_住所 = ""
                    Else
                        '先頭を取り出す
                        w_len = ex_メモ.Length
                        ex_住所 = ex_メモ.Substring(w_pos + 2, w_len - w_pos - 2)
                        ex_メモ = ex_メモ.Substring(0, w_pos)
                    End If
                    '改行処理（GUIの改行コードは@@です。）
                    ex_メモ = ex_メモ.Replace("@@", vbCrLf)
                    ' Any markers left after the splits become line breaks inside the comment
                    ' note.
                    ex_メモ = ex_メモ.Replace("==", vbCrLf)
                    '緯度、経度
                    ex_緯度 = row(3)
                    ex_経度 = row(4)
                    ' Degree and minute marks become commas, so "35度40分12.3" is written as
                    ' "35,40,12.3", matching the dms unit declared in each record.
                    ex_緯度 = ex_緯度.Replace("度"c, ","c)
                    ex_緯度 = ex_緯度.Replace("分"c, ","c)
                    ex_経度 = ex_経度.Replace("度"c, ","c)
                    ex_経度 = ex_経度.Replace("分"c, ","c)

                    ' Same one-time header as in the "1" branch; whichever record kind comes first
                    ' writes it.
                    If ctrl = "off" Then
                        ctrl = "on"
                        buffer = "<?xml version=""1.0"" encoding=""Shift_JIS""?>"
                        sw.WriteLine(buffer)
                        buffer = "<poix_ex>"
                        sw.WriteLine(buffer)
                    End If
                    ' Each record repeats a fixed format block (datum and unit) and empty db_use
                    ' and mate elements; only the values vary.
                    buffer = "  <poix>"
                    sw.WriteLine(buffer)
                    buffer = "    <format>"
                    sw.WriteLine(buffer)
                    buffer = "      <datum>tokyo</datum>"
                    sw.WriteLine(buffer)
                    buffer = "      <unit>dms</unit>"
                    sw.WriteLine(buffer)
                    buffer = "    </format>"
                    sw.WriteLine(buffer)
                    buffer = "    <poi>"
                    sw.WriteLine(buffer)
                    buffer = "      <point>"
                    sw.WriteLine(buffer)
                    buffer = "        <pos>"
                    sw.WriteLine(buffer)
                    ' Longitude is written before latitude. Coordinates are written as-is, while
                    ' the text fields below go through XML文字.
                    buffer = "          <lon>" & ex_経度 & "</lon>"
                    sw.WriteLine(buffer)
                    buffer = "          <lat>" & ex_緯度 & "</lat>"
                    sw.WriteLine(buffer)
                    buffer = "          <name style=""formal"">"
                    sw.WriteLine(buffer)
                    buffer = "            <nb>" & XML文字(ex_スポット名) & "</nb>"
                    sw.WriteLine(buffer)
                    buffer = "          </name>"
                    sw.WriteLine(buffer)
                    buffer = "          <db_use>"
                    sw.WriteLine(buffer)
                    buffer = "            <db_name></db_name>"
                    sw.WriteLine(buffer)
                    buffer = "            <db_index></db_index>"
                    sw.WriteLine(buffer)
                    buffer = "          </db_use>"
                    sw.WriteLine(buffer)
                    buffer = "        </pos>"
                    sw.WriteLine(buffer)
                    buffer = "      </point>"
                    sw.WriteLine(buffer)
                    buffer = "      <name style=""formal"">"
                    sw.WriteLine(buffer)
                    buffer = "        <nb></nb>"
                    sw.WriteLine(buffer)
                    buffer = "      </name>"
                    sw.WriteLine(buffer)
                    buffer = "      <contact href=""tel:"">tel:" & XML文字(ex_tel) & "</contact>"
                    sw.WriteLine(buffer)
                    buffer = "      <note attr=""address"">" & XML文字(ex_住所) & "</note>"
                    sw.WriteLine(buffer)
                    buffer = "      <note attr=""comment"">" & XML文字(ex_メモ) & "</note>"
                    sw.WriteLine(buffer)
                    buffer = "      <category>" & XML文字(ex_カテゴリ名) & "</category>"
                    sw.WriteLine(buffer)
                    buffer = "      <mate href=""""></mate>"
                    sw.WriteLine(buffer)
                    buffer = "    </poi>"
                    sw.WriteLine(buffer)
                    buffer = "  </poix>"
                    sw.WriteLine(buffer)

                Else


                    ' Spaces are removed from the road name after narrowing, so the name passed to
                    ' 方向有無 and 方向 has no blanks in either width.
                    ob_道路名 = StrConv(row(1), VbStrConv.Narrow).Replace(" ", "")
                    ob_方向 = row(2)
                    ob_地点名 = StrConv(row(3), VbStrConv.Narrow)
                    ob_タイプ = row(4)
                    ob_進入角 = row(5)
                    ob_道路種別 = row(6)
                    ob_緯度 = row(7)
                    ob_経度 = row(8)
                    ob_緯度 = ob_緯度.Replace("度"c, ","c)
                    ob_緯度 = ob_緯度.Replace("分"c, ","c)
                    ob_経度 = ob_経度.Replace("度"c, ","c)
                    ob_経度 = ob_経度.Replace("分"c, ","c)
                    If ctrl = "off" Then
                        ctrl = "on"
                        buffer = "<?xml version=""1.0"" encoding=""Shift_JIS""?>"
                        sw.WriteLine(buffer)
                        buffer = "<poix_ex>"
                        sw.WriteLine(buffer)
                    End If
                    buffer = "  <poix>"
                    sw.WriteLine(buffer)
                    buffer = "    <format>"
                    sw.WriteLine(buffer)
                    buffer = "      <datum>tokyo</datum>"
                    sw.WriteLine(buffer)
                    buffer = "      <unit>dms</unit>"
                    sw.WriteLine(buffer)
                    buffer = "    </format>"
                    sw.WriteLine(buffer)
                    buffer = "    <poi>"
                    sw.WriteLine(buffer)
                    buffer = "      <point>"
                    sw.WriteLine(buffer)
                    buffer = "        <pos>"
                    sw.WriteLine(buffer)
                    buffer = "          <lon>" & ob_経度 & "</lon>"
                    sw.WriteLine(buffer)
                    buffer = "          <lat>" & ob_緯度 & "</lat>"
                    sw.WriteLine(buffer)
                    buffer = "          <name style=""formal"">"
                    sw.WriteLine(buffer)
                    ' When 方向有無 returns "有り", the road and point names are joined as-is. Otherwise
                    ' the CSV direction goes between them in parentheses, e.g. "R1", "上", "X" give
                    ' "R1(上)X".
                    If 方向有無(ob_道路名) = "有り" Then
                        buffer = "            <nb>" & XML文字(ob_道路名 & ob_地点名) & "</nb>"
                    Else
                        buffer = "            <nb>" & XML文字(ob_道路名 & "(" & ob_方向 & ")" & ob_地点名) & "</nb>"
                    End If
                    sw.WriteLine(buffer)
                    buffer = "          </name>"
                    sw.WriteLine(buffer)
                    buffer = "          <db_use>"
                    sw.WriteLine(buffer)
                    buffer = "            <db_name></db_name>"
                    sw.WriteLine(buffer)
                    buffer = "            <db_index></db_index>"
                    sw.WriteLine(buffer)
                    buffer = "          </db_use>"
                    sw.WriteLine(buffer)
                    buffer = "        </pos>"
                    sw.WriteLine(buffer)
                    buffer = "      </point>"
                    sw.WriteLine(buffer)
                    buffer = "      <name style=""formal"">"
                    sw.WriteLine(buffer)
                    ' The same name is written a second time as the poi-level name, so this test
                    ' must stay in step with the one above.
                    If 方向有無(ob_道路名) = "有り" Then
                        buffer = "            <nb>" & XML文字(ob_道路名 & ob_地点名) & "</nb>"
                    Else
                        buffer = "            <nb>" & XML文字(ob_道路名 & "(" & ob_方向 & ")" & ob_地点名) & "</nb>"
                    End If
                    sw.WriteLine(buffer)
                    buffer = "      </name>"
                    sw.WriteLine(buffer)
                    buffer = "      <contact href=""tel:"">tel:</contact>"
                    sw.WriteLine(buffer)
                    buffer = "      <note attr=""address"">" & XML文字(ob_地点名) & "</note>"
                    sw.WriteLine(buffer)

                    ' ob_方向 is overwritten with what 方向 returns for the road name, after the name
                    ' elements above have used the CSV value.
                    ob_方向 = 方向(ob_道路名)
                    ' Example: direction "上", type "A", road "B" give the comment "方向：上 種別：A
                    ' 道路：B".
                    w_moji = "方向：" & ob_方向 & " 種別：" & ob_タイプ & " 道路：" & ob_道路種別
                    buffer = "      <note attr=""comment"">" & XML文字(w_moji) & "</note>"
                    sw.WriteLine(buffer)
                    buffer = "      <note attr=""orvis-sys"">" & XML文字(ob_タイプ) & "</note>"
                    sw.WriteLine(buffer)
                    ' The entry angle and road type are written without XML文字, unlike the other
                    ' text notes.
                    buffer = "      <note attr=""orvis-dir"">" & ob_進入角 & "</note>"
                    sw.WriteLine(buffer)
                    buffer = "      <note attr=""orvis-type"">" & ob_道路種別 & "</note>"
                    sw.WriteLine(buffer)
                    ' The category is the one from the last category row, or the file's base name
                    ' if there was none.
                    buffer = "      <category>" & XML文字(ex_カテゴリ名) & "</category>"
                    sw.WriteLine(buffer)
                    buffer = "      <mate href=""""></mate>"
                    sw.WriteLine(buffer)
                    buffer = "    </poi>"
                    sw.WriteLine(buffer)
                    buffer = "  </poix>"
                    sw.WriteLine(buffer)
                End If

            End If

        End While
        ' The closing root tag is written on every run, even when no record was written.
        buffer = "</poix_ex>"
        sw.WriteLine(buffer)
        'stream を閉じる
        tp.Close()
        ' The reader and writer are closed only on this normal path; there is no Try/Finally
        ' around the loop.
        sw.Close()

    End Sub

    ''' <summary>
    ''' Asks before closing when no export has happened since the last tab change.
    ''' </summary>
    Private Sub 終了2_Click(sender As Object, e As EventArgs) Handles 終了2.Click

        ' sd_out is set to "出力済み" only by a finished export and cleared by a tab change.
        If sd_out = "" Then
            ret = MessageBox.Show("まだ、SDメモリーカードに出力していません。　　　　　　　　　　" & Environment.NewLine & "出力せずに終了しても良いですか？　　　　" & Environment.NewLine, "Gorilla tool", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' No is the default button, so pressing Enter cancels the quit.
            If ret = DialogResult.No Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both tabs share one set of work fields, so switching tabs clears the entry boxes and resets
    ''' the shared flags and row count.
    ''' </summary>
    Private Sub Tab_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Tab.SelectedIndexChanged
        google緯度経度.Text = ""
        地点名.Text = ""
        ob_google緯度経度.Text = ""
        オービス道路名.Text = ""
        オービス地点名.Text = ""
        オービスタイプ.Text = ""
        進入角.Text = ""
        オービス出力ファイル名.Text = ""
        sd_out = ""
        i_max = 0
        ' Resetting ctrl means the next conversion writes its XML header again.
        ctrl = "off"

    End Sub

    ''' <summary>
    ''' Picks the input folder on the second tab and fills its grid with one checked row per .txt
    ''' file.
    ''' </summary>
    Private Sub ルートのフォルダを選択_Click(sender As Object, e As EventArgs) Handles ルートのフォルダを選択.Click
        'フォルダブラウザの作成
        Dim fbd As New FolderBrowserDialog
        'ダイアログの説明を表示する
        fbd.Description = "地点情報ファイルのあるフォルダを指定して下さい。"
        'デフォルトのフォルダを指定する
        'RootFolder が優先される
        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.SelectedPath = "C:\"
        '「新しいフォルダーを作成する」ボタンを表示する
        fbd.ShowNewFolderButton = False
        'ダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            w_ディレクトリ名 = fbd.SelectedPath
        Else
            ' Cancel leaves the grid and i_max from the last load unchanged.
            w_ディレクトリ名 = ""
            ret = MessageBox.Show("フォルダの選択をキャンセルしました。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            fbd.Dispose()
            Return
        End If
        fbd.Dispose()
        '選択したフォルダを設定する
        ルート入力フォルダ.Text = w_ディレクトリ名

        ' A check column of type Boolean and a path column are built in a DataTable and bound to
        ' the grid below.
        Dim dt As DataTable = New DataTable()
        Dim dr As DataRow

        dt.Columns.Add(New DataColumn("ﾁｪｯｸ", GetType(Boolean)))
        dt.Columns.Add(New DataColumn("ファイル名", GetType(String)))

        ' i_max is counted in step with the rows added, so the check-all loops can use it as the
        ' row count.
        i_max = 0
        ' 引数のディレクトリにあるファイルを取得し、GetFiles()メソッドの戻り値の配列を作成する
        For Each fileName In Directory.GetFiles(w_ディレクトリ名, "*.txt")
            ' ファイル名を表示する
            dr = dt.NewRow()
            ' Every file starts checked.
            dr(0) = True
            ' GetFiles returns full paths, so column 1 holds the whole path and not just the file
            ' name.
            dr(1) = fileName
            dt.Rows.Add(dr)
            i_max = i_max + 1
        Next

        ルートファイル選択リスト.DataSource = dt

        ルートファイル選択リスト.AllowUserToAddRows = False  ' 最後列の行を削除
        ルートファイル選択リスト.AllowUserToDeleteRows = False
        ルートファイル選択リスト.ReadOnly = True            'セル単位を編集不可
        ルートファイル選択リスト.MultiSelect = False         '複数行選択不可
        ルートファイル選択リスト.SelectionMode = DataGridViewSelectionMode.FullRowSelect '行選択
        ルートファイル選択リスト.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ルートファイル選択リスト.RowHeadersVisible = False
        ルートファイル選択リスト.AllowUserToResizeRows = False

        ' With sorting turned off, the rows stay in the order GetFiles returned them.
        For Each clm As DataGridViewColumn In ルートファイル選択リスト.Columns
            'ルートファイル選択リスト（DataGridView）の全ての列をソート無効にする
            clm.SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    ''' <summary>
    ''' Picks the output folder on the second tab; the pattern is the same as the first tab's
    ''' picker, but the result goes into ルート出力先フォルダ.
    ''' </summary>
    Private Sub ルート出力フォルダを選択_Click(sender As Object, e As EventArgs) Handles ルート出力フォルダを選択.Click
        'フォルダブラウザの作成
        Dim fbd As New FolderBrowserDialog
        'ダイアログの説明を表示する
        fbd.Description = "出力先のフォルダを指定して下さい。"
        'デフォルトのフォルダを指定する
        'RootFolder が優先される
        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        fbd.SelectedPath = "C:\"
        '「新しいフォルダーを作成する」ボタンを表示する
        fbd.ShowNewFolderButton = True
        'ダイアログを表示する
        If fbd.ShowDialog() = DialogResult.OK Then
            w_ディレクトリ名 = fbd.SelectedPath
        Else
            w_ディレクトリ名 = ""
            ret = MessageBox.Show("出力先フォルダの選択をキャンセルしました。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            fbd.Dispose()
            Return
        End If
        fbd.Dispose()
        '選択したフォルダを設定する
        ルート出力先フォルダ.Text = w_ディレクトリ名
    End Sub

    ''' <summary>
    ''' Relies on i_max from the last folder load, which other handlers share and reset.
    ''' </summary>
    Private Sub ルートすべてチェックする_Click(sender As Object, e As EventArgs) Handles ルートすべてチェックする.Click
        For i = 0 To i_max - 1
            ルートファイル選択リスト.Rows(i).Cells(0).Value = True
        Next
    End Sub

    ''' <summary>
    ''' Same bound as the check-all loop above.
    ''' </summary>
    Private Sub ルートすべてチェックを外す_Click(sender As Object, e As EventArgs) Handles ルートすべてチェックを外す.Click
        For i = 0 To i_max - 1
            ルートファイル選択リスト.Rows(i).Cells(0).Value = False
        Next
    End Sub

    ''' <summary>
    ''' The grid is ReadOnly, so this handler does the check-box toggling, using the current cell's
    ''' row.
    ''' </summary>
    Private Sub ルートファイル選択リスト_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles ルートファイル選択リスト.CellContentClick
        Dim y As Integer = ルートファイル選択リスト.CurrentCell.RowIndex

        w_ファイル選択 = ルートファイル選択リスト.Rows(y).Cells(0).Value
        If w_ファイル選択 = True Then
            ルートファイル選択リスト.Rows(y).Cells(0).Value = False
        Else
            ルートファイル選択リスト.Rows(y).Cells(0).Value = True
        End If
    End Sub
End Class
