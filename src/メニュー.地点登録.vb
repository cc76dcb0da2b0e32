' Builds a batch of point records from a typed latitude/longitude pair and saves the batch to a
' CSV file. 登録_Click validates the input, converts the WGS84 decimal coordinates to the
' Bessel-based Tokyo datum, formats them as degree/minute/second text and stores one row in spot
' at index i_max. csv作成_Click appends rows 1 to i_max to the chosen file in Shift-JIS and resets
' i_max to zero, so a new batch starts after each export. 終了_Click asks for confirmation before
' closing while i_max still counts unwritten rows. The handlers share form-level fields such as
' i_max, spot, ctrl and ret that are declared elsewhere in the class.
Partial Public Class メニュー
    Inherits System.Windows.Forms.Form

    '地点登録
    Private Sub 登録_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登録.Click

        ' The entry is refused only when both boxes are empty; one filled box is enough, and when
        ' both are filled the Google box is the one used below.
        If google緯度経度.Text = "" And mapfan緯度経度.Text = "" Then
            ret = MessageBox.Show("登録地点の緯度経度を入力して下さい。　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            google緯度経度.Focus()
            Exit Sub
        End If

        ' The name is checked after the coordinates, so a missing coordinate pair is reported
        ' first.
        If 地点名.Text = "" Then
            ret = MessageBox.Show("地点名を入力して下さい。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            地点名.Focus()
            Exit Sub
        End If

        '緯度経度　変換
        If google緯度経度.Text <> "" Then
            w_google緯度経度 = google緯度経度.Text
        Else
            '空白で区切られているので_,_に変換
            w_moji = mapfan緯度経度.Text.Trim
            ' Turns the space-separated form into the comma form, e.g. "35.1 139.2" becomes "35.1,
            ' 139.2"; the space left in front of the longitude is accepted by Decimal.TryParse.
            w_google緯度経度 = w_moji.Replace(" ", ", ")
        End If
        '緯度経度　分割
        w_len = w_google緯度経度.Length
        ' The text before the first comma is taken as latitude, and everything after it as
        ' longitude. With no comma the whole text is the latitude and the longitude is empty, so
        ' the checks below report it.
        w_pos = w_google緯度経度.IndexOf(",")
        If w_pos < 0 Then
            w_google緯度 = w_google緯度経度
            w_google経度 = ""
        Else
            w_google緯度 = w_google緯度経度.Substring(0, w_pos)
            w_google経度 = w_google緯度経度.Substring(w_pos + 1, w_len - w_pos - 1)
        End If

        ' Parsing into Decimal rejects text that is not a number, such as a degree sign or
        ' letters; the values are not checked against any range.
        If Decimal.TryParse(w_google緯度, w_緯度wgs84) = False Then
            ret = MessageBox.Show("数値以外が含まれています。　　　　　　　　　　　　　　" & Environment.NewLine & Environment.NewLine _
                                  & "緯度データを確認して下さい。　　　　" & Environment.NewLine, _
                                  "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Decimal.TryParse(w_google経度, w_経度wgs84) = False Then
            ret = MessageBox.Show("数値以外が含まれています。　　　　　　　　　　　　　　" & Environment.NewLine & Environment.NewLine _
                                  & "経度データを確認して下さい。　　　　" & Environment.NewLine, _
                                  "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        '-----世界測地系から日本測地系へ変換--------------
        '（１）　測地緯度Bと経度Lから座標(X,Y,Z)を計算，
        '（２）　(X,Y,Z)に座標変換パラメータを外挿し，日本測地系の直交座標(X',Y',Z')に
        '（３）　(X',Y',Z')から再び測地座標(B',L')を計算し，座標変換終了．

        '100 '　　DEGREES TO RADIAN 度からラジアンへの変換
        pai = Math.PI
        w_緯度84_rad = pai / 180 * w_緯度wgs84
        w_経度84_rad = pai / 180 * w_経度wgs84

        '110 '　楕円体高Hを1m追加する
        alt = 1 'Add Alt Ellipsoid Height Add 1m Height

        '120 '　測地系（楕円体パラメータ）の定数の設定　(WGS84 楕円体)
        a84 = 6378137
        ' Flattening of the WGS84 ellipsoid; the squared first eccentricity e2 is derived from it
        ' as f(2 − f).
        f84 = 1 / 298.257223563
        '　　　　　　　　　E2 第一離心率
        e2 = f84 * (2 - f84)

        '130 '　　卯酉線曲率半径 N
        N = a84 / Math.Sqrt(1 - e2 * (Math.Sin(w_緯度84_rad) * Math.Sin(w_緯度84_rad)))

        '140 '　　地心直交座標（X_84,Y_84,Z_84）の計算
        x_84 = (N + alt) * Math.Cos(w_緯度84_rad) * Math.Cos(w_経度84_rad)
        y_84 = (N + alt) * Math.Cos(w_緯度84_rad) * Math.Sin(w_経度84_rad)
        ' The Z term uses N(1 − e2) because the ellipsoid is flattened toward the poles; the fixed
        ' 1 m height is added on every axis.
        z_84 = (N * (1 - e2) + alt) * Math.Sin(w_緯度84_rad)

        '-----座標変換------------------
        '150 '　座標変換（Molodensky の簡易式)
        '160 '　　　世界測地系の座標から日本測地系ベッセル楕円体の座標へ
        x_tokyo = x_84 + 147.54  '139-288.91
        ' The Earth-centred point is moved by fixed offsets in metres from the WGS84 frame into
        ' the Tokyo frame; only a translation is applied, with no rotation or scale.
        y_tokyo = y_84 - 507.26  '139-288.71
        z_tokyo = z_84 - 680.47  '139-288.84

        '180 '　　ベッセル楕円体のパラメータ

        a_tokyo = 6377397.155  '長半径
        f_tokyo = 1 / 299.152813  '楕円体の偏平率
        b_tokyo = a_tokyo * (1 - f_tokyo)  '短半径

        '190 '　　測地経度Lと測地緯度B

        P = Math.Sqrt(x_tokyo * x_tokyo + y_tokyo * y_tokyo)
        ' Th is an auxiliary angle built from the Bessel semi-axes, which lets B be found in one
        ' closed-form step instead of by iteration; the height above the ellipsoid is not
        ' recovered.
        Th = Math.Atan(z_tokyo * a_tokyo / (P * b_tokyo))
        ee2 = (a_tokyo * a_tokyo - b_tokyo * b_tokyo) / (a_tokyo * a_tokyo)
        Edash2 = (a_tokyo * a_tokyo - b_tokyo * b_tokyo) / (b_tokyo * b_tokyo)
        B_bunbo = P - (ee2 * a_tokyo) * (Math.Cos(Th) * Math.Cos(Th) * Math.Cos(Th))
        B_bunshi = z_tokyo + (Edash2 * b_tokyo) * (Math.Sin(Th) * Math.Sin(Th) * Math.Sin(Th))
        B = Math.Atan(B_bunshi / B_bunbo)
        ' Atan of y/x returns only angles from −90 to 90 degrees, which is why a negative result
        ' is shifted below.
        L = Math.Atan(y_tokyo / x_tokyo)

        '200 '　RADIAN TO DEGREES  ラジアンから度に変換

        w_緯度tokyo = B * (180 / pai)
        w_経度tokyo = L * (180 / pai)
        ' When x is negative and y positive, y/x is negative and Atan gives a negative angle;
        ' adding 180 moves it into the 90 to 180 range, e.g. −40 becomes 140.
        If w_経度tokyo < 0 Then
            w_経度tokyo = 180 + w_経度tokyo
        End If
        w_緯度 = w_緯度tokyo.ToString
        w_経度 = w_経度tokyo.ToString

        '緯度変換　30.888199999931 → 30度53分17.519999755231秒
        w_len = Len(w_緯度)
        ' InStr is 1-based, so w_pos − 1 is the length of the whole-degree part and
        ' Substring(w_pos, ...) takes everything after the point. Tracing 30.888199999931: the
        ' degrees are "30", 0.888199999931 × 60 = 53.29199999586 gives the minutes "53", and
        ' 0.29199999586 × 60 gives the seconds.
        w_pos = InStr(w_緯度, ".")
        w_google度 = w_緯度.Substring(0, w_pos - 1)
        w_google分 = w_緯度.Substring(w_pos, w_len - w_pos)
        w_google分 = "0." & w_google分
        Decimal.TryParse(w_google分, w_分)
        w_分 = w_分 * 60
        w_moji = w_分.ToString
        'moji = 17.5199999752312
        w_len = Len(w_moji)
        w_pos = InStr(w_moji, ".")
        w_google分 = w_moji.Substring(0, w_pos - 1)
        w_google秒 = w_moji.Substring(w_pos, w_len - w_pos)
        w_google秒 = "0." & w_google秒
        Decimal.TryParse(w_google秒, w_秒)
        w_秒 = w_秒 * 60
        w_google秒 = w_秒.ToString
        ' The text carries "度" and "分" markers with the seconds appended without a unit sign, and
        ' it becomes column 4 of the row.
        w_緯度 = w_google度 & "度" & w_google分 & "分" & w_google秒

        '経度変換
        w_len = Len(w_経度)
        w_pos = InStr(w_経度, ".")
        ' Longitude goes through the same two steps as latitude: the fraction of a degree times 60
        ' gives minutes, and the fraction of a minute times 60 gives seconds.
        w_google度 = w_経度.Substring(0, w_pos - 1)
        w_google分 = w_経度.Substring(w_pos, w_len - w_pos)
        w_google分 = "0." & w_google分
        Decimal.TryParse(w_google分, w_分)
        w_分 = w_分 * 60
        w_moji = w_分.ToString
        'moji = 17.5199999752312
        w_len = Len(w_moji)
        w_pos = InStr(w_moji, ".")
        w_google分 = w_moji.Substring(0, w_pos - 1)
        w_google秒 = w_moji.Substring(w_pos, w_len - w_pos)
        w_google秒 = "0." & w_google秒
        Decimal.TryParse(w_google秒, w_秒)
        w_秒 = w_秒 * 60
        w_google秒 = w_秒.ToString
        w_経度 = w_google度 & "度" & w_google分 & "分" & w_google秒

        ' This becomes the new row's index, so stored rows start at 1 and row 0 of spot is never
        ' written.
        i_max = i_max + 1

        ' i_max is counted up before this check, so the limit allows rows 1 to 1000 in one batch. A
        ' refused row takes its count back.
        If i_max > 1000 Then
            ret = MessageBox.Show("一度にこれ以上登録できません。　　　　　　　　" & Environment.NewLine & Environment.NewLine _
                                  & "一度［csv作成］し、その後登録を継続してください。　　　　　" & Environment.NewLine, _
                                  "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Error)
            i_max = i_max - 1
            Exit Sub
        End If

        '全角数字を半角へ
        w_地点名 = 地点名.Text
        ' StrConv with vbNarrow turns full-width characters, such as full-width digits, into their
        ' half-width forms.
        w_地点名 = StrConv(w_地点名, vbNarrow)
        'カンマをハイフンへ
        w_地点名 = w_地点名.Replace(",", "-")

        w_メモ = メモ.Text
        w_tel = tel.Text
        w_住所 = 住所.Text

        ' Commas are replaced in every free-text field because the CSV writer joins columns with
        ' plain commas and adds no quoting.
        If w_メモ <> "" Then
            w_メモ = StrConv(w_メモ, vbNarrow)
            w_メモ = w_メモ.Replace(",", "-")
        End If
        If w_tel <> "" Then
            w_tel = StrConv(w_tel, vbNarrow)
            w_tel = w_tel.Replace(",", "-")
        End If
        If w_住所 <> "" Then
            w_住所 = StrConv(w_住所, vbNarrow)
            w_住所 = w_住所.Replace(",", "-")
        End If

        'name2 = 電話番号@@メモ==住所
        If w_tel = "" And w_メモ = "" And w_住所 = "" Then
            ' Separators appear only between parts that are present: e.g. tel "03-1111" with no
            ' memo and address "Kyoto" gives "03-1111==Kyoto", while a memo on its own is written
            ' with no marker.
            w_telメモ = ""
        ElseIf w_tel = "" And w_メモ = "" And w_住所 <> "" Then
            w_telメモ = "==" & w_住所
        ElseIf w_tel = "" And w_メモ <> "" And w_住所 = "" Then
            w_telメモ = w_メモ
        ElseIf w_tel = "" And w_メモ <> "" And w_住所 <> "" Then
            w_telメモ = w_メモ & "==" & w_住所
        ElseIf w_tel <> "" And w_メモ = "" And w_住所 = "" Then
            w_telメモ = w_tel
        ElseIf w_tel <> "" And w_メモ = "" And w_住所 <> "" Then
            w_telメモ = w_tel & "==" & w_住所
        ElseIf w_tel <> "" And w_メモ <> "" And w_住所 = "" Then
            w_telメモ = w_tel & "@@" & w_メモ
        Else
            w_telメモ = w_tel & "@@" & w_メモ & "==" & w_住所
        End If

        '項目　１  　2     3       4     　5  
        'id    　 name1　 name2　　緯度　    経度

        spot(i_max, 1) = "0"
        spot(i_max, 2) = w_地点名
        spot(i_max, 3) = w_telメモ
        spot(i_max, 4) = w_緯度
        spot(i_max, 5) = w_経度

        ret = MessageBox.Show("登録しました。　　　　　　　　　　　　" & Environment.NewLine & Environment.NewLine _
                              & "地点名：" & 地点名.Text & "  " & メモ.Text & Environment.NewLine, _
                              "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ' ctrl is set to "on" after a row is stored and back to "off" after an export.
        ctrl = "on"

        '表示初期化
        google緯度経度.Text = ""
        mapfan緯度経度.Text = ""
        地点名.Text = ""
        メモ.Text = ""
        tel.Text = ""
        住所.Text = ""
        オービスタイプ.Text = ""
        進入角.Text = ""
        ' All input boxes are cleared so the next point starts empty, while the batch held in spot
        ' is kept.
        google緯度経度.Focus()

    End Sub

    'csv作成
    Private Sub csv作成_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csv作成.Click

        'データが登録されていない場合の処理
        If i_max = 0 Then
            ret = MessageBox.Show("［登録］ボタンが押されていません。　　　　　　　　" & Environment.NewLine _
                                  & "先に地点登録して下さい。　　　　　　　　　" & Environment.NewLine, _
                                  "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            登録.Focus()
            Exit Sub
        End If

        'ファイル名がない場合
        If 出力ファイル名.Text = "" Then
            ret = MessageBox.Show("出力ファイル名が設定されていません。　　　　　　　　　　" & Environment.NewLine _
                   & "ファイル名を「Mylocalspot.csv」に設定して良いですか？　　　　" & Environment.NewLine, _
                   "Gorilla tool", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            ' The default button is No, so pressing Enter leaves the file name unset and returns
            ' focus to its box.
            If ret = MsgBoxResult.No Then
                出力ファイル名.Focus()
                Exit Sub
            End If
            w_ファイル名 = "Mylocalspot.csv"
            出力ファイル名.Text = "Mylocalspot.csv"
        Else
            w_ファイル名 = 出力ファイル名.Text
        End If

        'SaveFileDialogの概要を設定
        SaveFileDialog1.Title = w_ファイル名 & "の保存"
        SaveFileDialog1.Filter = "テキスト ファイル|*.csv;*.txt" '拡張子が.csv又は.txtのファイルを選択
        SaveFileDialog1.FileName = w_ファイル名

        SaveFileDialog1.CreatePrompt = True

        'ダイアログボックスを表示
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            ret = MessageBox.Show("保存をキャンセルしました。　　　　　　　　　　" & Environment.NewLine & Environment.NewLine, _
                                  "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        fileName = SaveFileDialog1.FileName()
        ' Any ".csv" anywhere in the name counts, and a name picked as "spots.txt" becomes
        ' "spots.txt.csv".
        w_pos = fileName.IndexOf(".csv")
        If w_pos < 0 Then
            fileName = fileName & ".csv"
        End If

        '文字コード
        Dim sjisEnc As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)      '（Shift-JIS）

        ' The second argument True opens the file in append mode, so the rows are added after
        ' whatever an existing file already holds.
        Dim sw As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(fileName, True, sjisEnc)

        ' Each row's columns are joined with commas in order 1 to 5; the text fields were made
        ' comma-free when they were registered.
        For cnt As Integer = 1 To i_max

            buffer = ""
            buffer = buffer & spot(cnt, 1) & ","
            buffer = buffer & spot(cnt, 2) & ","
            buffer = buffer & spot(cnt, 3) & ","
            buffer = buffer & spot(cnt, 4) & ","
            buffer = buffer & spot(cnt, 5)

            sw.WriteLine(buffer)

        Next
        sw.Close()

        ret = MessageBox.Show("ファイルに出力しました。　　　　　　　　　　　　" & Environment.NewLine & Environment.NewLine _
                              & "出力先：" & fileName & Environment.NewLine, _
                               "Gorilla tool", MessageBoxButtons.OK, MessageBoxIcon.Information)

        ctrl = "off"
        ' Resetting the counter starts a new batch; the old rows stay in spot but are overwritten
        ' as new rows are registered.
        i_max = 0

        Me.地点名.Text = ""
        Me.メモ.Text = ""
        Me.tel.Text = ""

    End Sub

    '終了処理
    Private Sub 終了_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 終了.Click

        ' Rows still counted in i_max have not been written since the last export; the default No
        ' keeps the form open and moves focus to the export button.
        If i_max > 0 Then
            ret = MessageBox.Show("［csv作成］ボタンが押されていません。　　　　　　　　" & Environment.NewLine _
                   & "作成せずに終了しますか？　　　　　　　　　" & Environment.NewLine, _
                   "Gorilla tool", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If ret = MsgBoxResult.No Then
                csv作成.Focus()
                Exit Sub
            End If
        End If 'i_max > 0 Then

        Me.Close()

    End Sub

End Class
