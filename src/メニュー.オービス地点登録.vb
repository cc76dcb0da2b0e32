' Registers speed-camera points one at a time and writes them to a CSV file. It also prepares a
' folder-based file list. オービス登録_Click validates the form, splits the Google "latitude,longitude"
' text, and converts it from WGS84 to the Tokyo datum. It formats the result as degrees, minutes
' and seconds and stores one row of the shared orbis array at index i_max. オービスcsv作成_Click writes
' rows 1 to i_max in code page 932 and then resets i_max to 0. 入力フォルダを選択_Click also sets i_max, to
' the number of CSV files found, so the two paths share that counter.
Imports System.IO
Imports System.Text
Partial Public Class メニュー

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The checks run in a fixed order. The first one that fails shows a message and exits, so
    ''' nothing is stored and i_max is unchanged until every field passes.
    ''' </summary>
    Private Sub オービス登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オービス登録.Click

        If (ob_google緯度経度.Text = "") Then
            ret = MessageBox.Show("緯度経度を入力して下さい。　　　　　　　" & Environment.NewLine _
            & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ob_google緯度経度.Focus()
            Exit Sub
        End If

        If (オービス道路名.Text = "") Then
            ret = MessageBox.Show("道路名を入力して下さい。　　　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            オービス道路名.Focus()
            Exit Sub
        End If
        ob_道路名 = オービス道路名.Text
        ' The road name is narrowed before spaces are removed, so the Replace works on the
        ' narrowed text. The cleaned name is what 方向有無 and 方向 later receive and what goes into the
        ' row.
        ob_道路名 = StrConv(ob_道路名, VbStrConv.Narrow, 0)
        ob_道路名 = ob_道路名.Replace(" ", "")

        If (オービス地点名.Text = "") Then
            ret = MessageBox.Show("地点名を入力して下さい。　　　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            オービス地点名.Focus()
            Exit Sub
        End If

        ' A direction checkbox is required only when 方向有無 reports "無し" for the cleaned road name.
        ' Otherwise the direction is taken from 方向 further down.
        If (上り.Checked = False And 下り.Checked = False And 方向有無(ob_道路名) = "無し") Then
            ret = MessageBox.Show("上り、下り の方向を設定して下さい。　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If (オービスタイプ.Text = "") Then
            ret = MessageBox.Show("オービスタイプを入力して下さい。　　　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            オービスタイプ.Focus()
            Exit Sub
        End If

        If (進入角.Text = "") Then
            ret = MessageBox.Show("進入角を入力して下さい。　　　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            進入角.Focus()
            Exit Sub
        End If
        ' Integer parsing rejects text such as "45.5". On failure w_進入角 is left at 0, but the
        ' method exits before using it.
        If Int32.TryParse(進入角.Text, w_進入角) = False Then
            ret = MessageBox.Show("進入角に数値以外が含まれています。　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            進入角.Focus()
            Exit Sub
        End If
        ' The sectors below cover 0 to 359 only.
        If (w_進入角 < 0 Or w_進入角 > 359) Then
            ret = MessageBox.Show("進入角は０～３５９で入力して下さい。　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            進入角.Focus()
            Exit Sub
        End If

        ' At least one road type must be chosen. If both are checked, 有料道路 wins further down.
        If (有料道路.Checked = False And 一般道路.Checked = False) Then
            ret = MessageBox.Show("道路種別を選択して下さい。　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '------------------------------------------------
        '   Google 緯度、経度 分離
        '------------------------------------------------
        w_google緯度経度 = ob_google緯度経度.Text
        w_len = w_google緯度経度.Length
        ' The input must be "latitude,longitude", split at the first comma. For example,
        ' "35.6812,139.7671" gives "35.6812" and "139.7671". A space after the comma is accepted
        ' by Decimal.TryParse. With no comma the whole text is the latitude and the longitude is
        ' empty, so the checks below report it.
        w_pos = w_google緯度経度.IndexOf(",")
        If w_pos < 0 Then
            w_google緯度 = w_google緯度経度
            w_google経度 = ""
        Else
            w_google緯度 = w_google緯度経度.Substring(0, w_pos)
            w_google経度 = w_google緯度経度.Substring(w_pos + 1, w_len - w_pos - 1)
        End If
        If (Decimal.TryParse(w_google緯度, w_緯度wgs84) = False) Then
            ret = MessageBox.Show("数値以外が含まれています。　　　　　　　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine & "Googleの緯度データを確認して下さい。　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If (Decimal.TryParse(w_google経度, w_経度wgs84) = False) Then
            ret = MessageBox.Show("数値以外が含まれています。　　　　　　　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine & "Googleの経度データを確認して下さい。　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '--------------------------------------------------------
        '   世界測地系(GPS)から旧日本測地系(ゴリラ)に変換
        '--------------------------------------------------------
        '   円周率設定
        pai = Math.PI
        '   角度制をラジアン表記へ変換
        w_緯度84_rad = (pai / 180) * w_緯度wgs84
        w_経度84_rad = (pai / 180) * w_経度wgs84
        '   準備
        '   GPSデータ
        alt = 1
        ' These are the WGS84 semi-major axis and flattening. e2 is the first eccentricity
        ' squared, computed as f(2 - f).
        a84 = 6378137
        f84 = 1 / 298.257223563
        e2 = f84 * (2 - f84)
        '   卯酉線曲率半径（東西に切ったときの半径、N）
        N = (a84 / (Math.Sqrt(1 - e2 * (Math.Sin(w_緯度84_rad) * Math.Sin(w_緯度84_rad)))))
        '   直交座標算出（世界測地系）
        x_84 = ((N + alt) * Math.Cos(w_緯度84_rad) * Math.Cos(w_経度84_rad))
        y_84 = ((N + alt) * Math.Cos(w_緯度84_rad) * Math.Sin(w_経度84_rad))
        z_84 = (((N * (1 - e2)) + alt) * Math.Sin(w_緯度84_rad))
        '   直交座標から平均成分を計算し、移動量を元に変換
        x_tokyo = (x_84 + 147.54)
        y_tokyo = (y_84 - 507.26)
        z_tokyo = (z_84 - 680.47)
        '   旧日本測地系（佐偉界）の楕円体の長半径（赤道半径）と扁平率
        a_tokyo = 6377397.155
        f_tokyo = 1 / 299.152813
        ' b_tokyo is the semi-minor axis, derived from the Bessel semi-major axis and flattening
        ' above.
        b_tokyo = a_tokyo * (1 - f_tokyo)
        '   緯度経度算出（旧日本測地系）
        P = Math.Sqrt((x_tokyo * x_tokyo + y_tokyo * y_tokyo))
        ' Bowring's non-iterative method: Th is an auxiliary angle. ee2 and Edash2 are the first
        ' and second eccentricities squared, and B is the geodetic latitude in radians.
        Th = Math.Atan((z_tokyo * a_tokyo) / (P * b_tokyo))
        ee2 = ((a_tokyo * a_tokyo) - (b_tokyo * b_tokyo)) / (a_tokyo * a_tokyo)
        Edash2 = ((a_tokyo * a_tokyo) - (b_tokyo * b_tokyo)) / (b_tokyo * b_tokyo)
        B_bunbo = P - (ee2 * a_tokyo * (Math.Cos(Th) * Math.Cos(Th) * Math.Cos(Th)))
        B_bunshi = z_tokyo + (Edash2 * b_tokyo * (Math.Sin(Th) * Math.Sin(Th) * Math.Sin(Th)))
        B = Math.Atan(B_bunshi / B_bunbo)
        ' Atan(y / x) only returns -90° to 90°. For Japanese longitudes x is negative and y
        ' positive, so the raw result is negative. For example, for about 139.77° Atan gives about
        ' -40.23°, and adding 180 gives 139.77°.
        L = Math.Atan(y_tokyo / x_tokyo)
        w_緯度tokyo = B * (180 / pai)
        w_経度tokyo = L * (180 / pai)
        If (w_経度tokyo < 0) Then
            w_経度tokyo = 180 + w_経度tokyo
        End If

        '   Gorilla 緯度、経度 度、分、秒に変換
        w_緯度 = w_緯度tokyo.ToString
        w_経度 = w_経度tokyo.ToString
        '   緯度
        w_len = Len(w_緯度)
        w_pos = InStr(w_緯度, ".", CompareMethod.Binary)
        w_google度 = w_緯度.Substring(0, w_pos - 1)
        w_google分 = w_緯度.Substring(w_pos, w_len - w_pos)
        w_google分 = "0." & w_google分
        Decimal.TryParse(w_google分, w_分)
        w_分 = w_分 * 60
        w_moji = w_分.ToString
        w_len = Len(w_moji)
        w_pos = InStr(w_moji, ".", CompareMethod.Binary)
        w_google分 = w_moji.Substring(0, w_pos - 1)
        w_google秒 = w_moji.Substring(w_pos, w_len - w_pos)
        w_google秒 = "0." & w_google秒
        Decimal.TryParse(w_google秒, w_秒)
        w_秒 = w_秒 * 60
        w_google秒 = w_秒.ToString
        ' Degrees and minutes are truncated to whole numbers. The seconds keep every decimal digit
        ' that Decimal.ToString produces, and no "秒" suffix is added.
        w_緯度 = w_google度 & "度" & w_google分 & "分" & w_google秒
        '   経度
        w_len = Len(w_経度)
        w_pos = InStr(w_経度, ".", CompareMethod.Binary)
        w_google度 = w_経度.Substring(0, w_pos - 1)
        w_google分 = w_経度.Substring(w_pos, w_len - w_pos)
        w_google分 = "0." & w_google分
        Decimal.TryParse(w_google分, w_分)
        w_分 = w_分 * 60
        w_moji = w_分.ToString
        w_len = Len(w_moji)
        w_pos = InStr(w_moji, ".", CompareMethod.Binary)
        w_google分 = w_moji.Substring(0, w_pos - 1)
        w_google秒 = w_moji.Substring(w_pos, w_len - w_pos)
        w_google秒 = "0." & w_google秒
        Decimal.TryParse(w_google秒, w_秒)
        w_秒 = w_秒 * 60
        w_google秒 = w_秒.ToString
        w_経度 = (w_google度 & "度" & w_google分 & "分" & w_google秒)

        ' The count is raised before the check, and at most 1000 rows are stored per batch. Rows
        ' start at index 1. A refused row takes its count back.
        i_max = i_max + 1
        If (i_max > 1000) Then
            ret = MessageBox.Show("一度にこれ以上登録できません。　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine & "一度［csv作成］し、その後登録を継続してください。　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            i_max = i_max - 1
            Exit Sub
        Else
            '       道路に方向が含まれていない場合
            If (方向有無(ob_道路名) = "無し") Then
                If (上り.Checked = True) Then
                    ob_方向 = "上り"
                Else
                    ob_方向 = "下り"
                End If
                '       道路に方向が含まれている場合
            Else
                ob_方向 = 方向(ob_道路名)
            End If

            If (有料道路.Checked = True) Then
                ob_道路種別 = "有料道路"
            Else
                ob_道路種別 = "一般道路"
            End If

            ' Each band maps an angle to its lower bound, giving 32 sectors of 11 or 12 degrees.
            ' Bands starting at 0, 45, 90, 135 and so on are 12 wide. For example, 100 maps to
            ' "90" and 146 maps to "135".
            Select Case w_進入角
                Case 0 To 11
                    ob_進入角 = "0"
                Case 12 To 22
                    ob_進入角 = "12"
                Case 23 To 33
                    ob_進入角 = "23"
                Case 34 To 44
                    ob_進入角 = "34"
                Case 45 To 56
                    ob_進入角 = "45"
                Case 57 To 67
                    ob_進入角 = "57"
                Case 68 To 78
                    ob_進入角 = "68"
                Case 79 To 89
                    ob_進入角 = "79"
                Case 90 To 101
                    ob_進入角 = "90"
                Case 102 To 112
                    ob_進入角 = "102"
                Case 113 To 123
                    ob_進入角 = "113"
                Case 124 To 134
                    ob_進入角 = "124"
                Case 135 To 146
                    ob_進入角 = "135"
                Case 147 To 157
                    ob_進入角 = "147"
                Case 158 To 168
                    ob_進入角 = "158"
                Case 169 To 179
                    ob_進入角 = "169"
                Case 180 To 191
                    ob_進入角 = "180"
                Case 192 To 202
                    ob_進入角 = "192"
                Case 203 To 213
                    ob_進入角 = "203"
                Case 214 To 224
                    ob_進入角 = "214"
                Case 225 To 236
                    ob_進入角 = "225"
                Case 237 To 247
                    ob_進入角 = "237"
                Case 248 To 258
                    ob_進入角 = "248"
                Case 259 To 269
                    ob_進入角 = "259"
                Case 270 To 281
                    ob_進入角 = "270"
                Case 282 To 292
                    ob_進入角 = "282"
                Case 293 To 303
                    ob_進入角 = "293"
                Case 304 To 314
                    ob_進入角 = "304"
                Case 315 To 326
                    ob_進入角 = "315"
                Case 327 To 337
                    ob_進入角 = "327"
                Case 338 To 348
                    ob_進入角 = "338"
                Case 349 To 359
                    ob_進入角 = "349"
            End Select
            ' Each row has nine columns. Column 1 is always "1", followed by road, direction,
            ' location, type, angle sector, road type, latitude and longitude. The location name
            ' and type are stored exactly as typed.
            orbis(i_max, 1) = "1"
            orbis(i_max, 2) = ob_道路名
            orbis(i_max, 3) = ob_方向
            orbis(i_max, 4) = オービス地点名.Text
            orbis(i_max, 5) = オービスタイプ.Text
            orbis(i_max, 6) = ob_進入角
            orbis(i_max, 7) = ob_道路種別
            orbis(i_max, 8) = w_緯度
            orbis(i_max, 9) = w_経度

            ret = MessageBox.Show("登録しました。　　　　　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine _
            & "道路名：" & ob_道路名 & "(" & ob_方向 & ")、地点名：" & オービス地点名.Text _
            & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' ctrl is "on" while rows are waiting to be written; the CSV method sets it back to
            ' "off".
            ctrl = "on"

            '実行後のフォーカス設定
            ob_google緯度経度.Text = ""
            オービス地点名.Text = ""
            オービスタイプ.Text = ""
            進入角.Text = ""
            ob_google緯度経度.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Writes the rows held in orbis to a file chosen by the user, then empties the batch by
    ''' setting i_max to 0.
    ''' </summary>
    Private Sub オービスcsv作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オービスcsv作成.Click

        ' i_max of 0 means no rows are held, so there is nothing to write.
        If (i_max = 0) Then
            ret = MessageBox.Show("［登録］ボタンが押されていません。　　　　　　　　" & Environment.NewLine _
            & "先に地点登録して下さい。　　　　　　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            登録.Focus()
            Exit Sub
        End If
        '-----------------------------------------------------
        '   ファイル名が未入力の場合、固定値代入
        '-----------------------------------------------------
        If (オービス出力ファイル名.Text = "") Then
            ret = MessageBox.Show("出力ファイル名が設定されていません。　　　　　　　　　　" & Environment.NewLine _
            & "ファイル名を「Myorbis_spot.csv」に設定して良いですか？　　　　" & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            ' No is the default button, so pressing Enter returns to the name field instead of
            ' accepting the default name.
            If (ret = DialogResult.No) Then
                オービス出力ファイル名.Focus()
                Exit Sub
            End If
            w_ファイル名 = "Myorbis_spot.csv"
            オービス出力ファイル名.Text = "Myorbis_spot.csv"
        Else
            w_ファイル名 = オービス出力ファイル名.Text
        End If
        '-----------------------------------------------------
        '   入力フォルダ取得
        '   ファイルのフルパス名を取得
        '-----------------------------------------------------
        SaveFileDialog1.Title = w_ファイル名 & "の保存"
        SaveFileDialog1.Filter = "テキスト ファイル|*.csv;*.txt"
        SaveFileDialog1.FileName = w_ファイル名
        ' CreatePrompt makes the dialog ask before creating a file that does not exist yet.
        SaveFileDialog1.CreatePrompt = True

        If (SaveFileDialog1.ShowDialog() <> DialogResult.OK) Then
            ret = MessageBox.Show("保存をキャンセルしました。　　　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine _
            , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        '   選択されたファイル名を取得する
        fileName = SaveFileDialog1.FileName
        ' The check is case-sensitive and matches ".csv" anywhere in the path. For example,
        ' "spot.txt" becomes "spot.txt.csv", while "spot.CSV" becomes "spot.CSV.csv".
        w_pos = fileName.IndexOf(".csv")
        If (w_pos < 0) Then
            fileName = fileName & ".csv"
        End If
        ' Code page 932 is Shift_JIS, so Japanese text is written in that encoding instead of
        ' UTF-8.
        Dim enc As Encoding = Encoding.GetEncoding(932)
        Dim w_地点名, w_道路名 As String
        ' The True argument opens the file for appending. Writing to an existing file adds rows
        ' after its current content, and writing the same batch twice duplicates it.
        Dim sw As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(fileName, True, enc)
        For x As Integer = 1 To i_max
            buffer = ""
            buffer = buffer & orbis(x, 1) & ","
            w_道路名 = orbis(x, 2)
            ' Spaces are removed again and commas become hyphens, so a road name cannot add an
            ' extra column.
            w_道路名 = w_道路名.Replace(" ", "").Replace(",", "-")
            buffer = buffer & w_道路名 & ","
            buffer = buffer & orbis(x, 3) & ","
            w_地点名 = orbis(x, 4)
            ' The location name is narrowed only when written, so the confirmation shown at
            ' registration displays it as typed. Commas become hyphens, as on the spot tab, so the
            ' columns do not shift.
            w_地点名 = StrConv(w_地点名, VbStrConv.Narrow, 0).Replace(",", "-")
            buffer = buffer & w_地点名 & ","
            buffer = buffer & orbis(x, 5) & ","
            buffer = buffer & orbis(x, 6) & ","
            buffer = buffer & orbis(x, 7) & ","
            buffer = buffer & orbis(x, 8) & ","
            ' The last column has no trailing comma, so each line has exactly nine fields.
            buffer = buffer & orbis(x, 9)
            sw.WriteLine(buffer)
        Next
        sw.Close()
        ret = MessageBox.Show("ファイルに出力しました。　　　　　　　　　　　　" & Environment.NewLine _
        & Environment.NewLine & "出力先：" & fileName _
        & Environment.NewLine _
        , "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' After a write the count starts again at 0, so the next registration overwrites row 1.
        ' The road name and road type fields are left as they were.
        ctrl = "off"
        i_max = 0
        オービス地点名.Text = ""
        オービスタイプ.Text = ""
        進入角.Text = ""
    End Sub

    Private Sub オービス終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles オービス終了.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the SD card conversion fields. sd_out is cleared and the progress bar hidden until a
    ''' conversion runs.
    ''' </summary>
    Private Sub Gorilla用SDカードへ変換_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gorilla用SDカードへ変換.Click
        ファイル選択リスト.Font = New Font(ファイル選択リスト.Font.Name, 12)
        入力フォルダ.Text = ""
        出力先フォルダ.Text = ""
        sd_out = ""
        ProgressBar1.Visible = False
    End Sub

    '入力ファイル選択
    Private Sub 入力フォルダを選択_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 入力フォルダを選択.Click

        'フォルダ参照ダイアログボックスのインスタンス作成
        Dim dlgFolder As New FolderBrowserDialog()

        'フォルダ参照ダイアログボックスの説明文を指定
        dlgFolder.Description = "地点情報ファイルのあるフォルダを指定して下さい。"

        'ルートフォルダを指定
        dlgFolder.RootFolder = System.Environment.SpecialFolder.MyComputer

        '初期選択するフォルダを指定
        dlgFolder.SelectedPath = "C:\"

        '「新しいフォルダーの作成」ボタンの表示指定
        '(ボタンの表示・非表示を指定)
        dlgFolder.ShowNewFolderButton = False

        'ダイアログボックス表示；「OK」ボタンクリック時の処理
        If (dlgFolder.ShowDialog() = DialogResult.OK) Then
            ' The selected path is kept in the shared w_ディレクトリ名 field as well as being shown in
            ' 入力フォルダ.
            w_ディレクトリ名 = dlgFolder.SelectedPath
        Else
            'キャンセル時の処理
            w_ディレクトリ名 = ""
            ret = MessageBox.Show("フォルダの選択をキャンセルしました。　　　　　　　　　　" & Environment.NewLine _
            & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The dialog is disposed on both the cancel path and the OK path.
            dlgFolder.Dispose()
            Exit Sub
        End If
        'フォルダ参照ダイアログボックス開放
        dlgFolder.Dispose()

        入力フォルダ.Text = w_ディレクトリ名

        '一覧の作成
        Dim table As New DataTable
        ' The Boolean column starts as True for every file. The second column holds the path as
        ' returned by Directory.GetFiles.
        table.Columns.Add(New DataColumn("ﾁｪｯｸ", GetType(Boolean)))
        table.Columns.Add(New DataColumn("ファイル名", GetType(String)))
        '   csvファイル件数を集計
        i_max = 0
        Dim row As DataRow
        ' The loop variable is the shared fileName field, so after the loop it holds the last path
        ' listed.
        For Each fileName In Directory.GetFiles(w_ディレクトリ名, "*.csv")
            row = table.NewRow()
            row(0) = True
            row(1) = fileName
            table.Rows.Add(row)
            i_max = i_max + 1
        Next

        '一覧の説明－グリッドコントロールにDataTableのデータをバインドする
        ファイル選択リスト.DataSource = table
        ファイル選択リスト.AllowUserToAddRows = False
        ファイル選択リスト.AllowUserToDeleteRows = False
        ファイル選択リスト.ReadOnly = True       '編集可/不可
        ファイル選択リスト.MultiSelect = False   '複数行選択可/不可
        ファイル選択リスト.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ファイル選択リスト.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
        ファイル選択リスト.RowHeadersVisible = False
        ファイル選択リスト.AllowUserToResizeRows = False
        'ソート禁止
        For Each col As System.Windows.Forms.DataGridViewColumn In ファイル選択リスト.Columns
            ' Sorting is disabled so the grid keeps the order in which Directory.GetFiles returned
            ' the files.
            col.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

End Class
