Imports System.IO
Imports System.Text

Public Class 地点登録Tests

    Private Shared Sub 入力(w As 画面, google As String, name As String, Optional memo As String = "",
                          Optional telNo As String = "", Optional address As String = "")
        ' Optional fields default to empty, so every case sets all five inputs.
        w.Form.google緯度経度.Text = google
        w.Form.地点名.Text = name
        w.Form.メモ.Text = memo
        w.Form.tel.Text = telNo
        w.Form.住所.Text = address
    End Sub

    <Fact>
    Public Sub 登録すると一行が日本測地系の度分秒で入る()
        Using w As New 画面(0)
            入力(w, "35.6812, 139.7671", "東京駅", "丸の内", "03-1111-2222", "千代田区")
            w.押す(w.Form.登録)
            Assert.StartsWith("登録しました。", w.最後)
            Assert.Equal(1, i_max)
            Assert.Equal("0", spot(1, 1))
            Assert.Equal("東京駅", spot(1, 2))
            ' Phone number, memo and address are joined into one field as tel@@memo==address.
            Assert.Equal("03-1111-2222@@丸の内==千代田区", spot(1, 3))
            ' A plain conversion of 35.6812 would give 35度40分52.32. The expected seconds reflect
            ' the Japanese geodetic system named in the test, and only the leading digits are
            ' pinned.
            Assert.StartsWith("35度40分40.67", spot(1, 4))
            Assert.StartsWith("139度46分13.17", spot(1, 5))
            ' The name field is cleared after a successful registration.
            Assert.Equal("", w.Form.地点名.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MapFanの空白区切りでも同じ点になる()
        Using w As New 画面(0)
            ' The MapFan field takes a space-separated pair, the form the Google field rejects,
            ' and yields the same stored coordinates.
            w.Form.mapfan緯度経度.Text = "35.6812 139.7671"
            w.Form.地点名.Text = "東京駅"
            w.押す(w.Form.登録)
            Assert.StartsWith("35度40分40.67", spot(1, 4))
            Assert.StartsWith("139度46分13.17", spot(1, 5))
        End Using
    End Sub

    <Theory>
    <InlineData("", "東京駅", "登録地点の緯度経度を入力して下さい。")>
    <InlineData("35.6812, 139.7671", "", "地点名を入力して下さい。")>
    <InlineData("北緯35.6812, 139.7671", "東京駅", "緯度データを確認して下さい。")>
    <InlineData("35.6812, 東経139.7671", "東京駅", "経度データを確認して下さい。")>
    <InlineData("35.6812 139.7671", "東京駅", "緯度データを確認して下さい。")>
    Public Sub 入力に誤りがあれば登録しない(google As String, name As String, message As String)
        Using w As New 画面(0)
            入力(w, google, name)
            w.押す(w.Form.登録)
            ' Each error stops registration with its own message, and the count stays at zero.
            Assert.Contains(message, w.最後)
            Assert.Equal(0, i_max)
        End Using
    End Sub

    <Fact>
    Public Sub 千件を超える登録は数えない()
        Using w As New 画面(0)
            ' The count a thousand registrations leave.
            i_max = 1000
            入力(w, "35.6812, 139.7671", "東京駅")
            w.押す(w.Form.登録)
            ' At 1000 the entry is refused and the count is left unchanged.
            Assert.Contains("一度にこれ以上登録できません。", w.最後)
            Assert.Equal(1000, i_max)
        End Using
    End Sub

    <Theory>
    <InlineData("", "", "", "")>
    <InlineData("", "", "千代田区", "==千代田区")>
    <InlineData("", "丸の内", "", "丸の内")>
    <InlineData("", "丸の内", "千代田区", "丸の内==千代田区")>
    <InlineData("03-1111-2222", "", "", "03-1111-2222")>
    <InlineData("03-1111-2222", "", "千代田区", "03-1111-2222==千代田区")>
    <InlineData("０３-1111-2222", "丸の内，北口", "", "03-1111-2222@@丸の内-北口")>
    Public Sub telとメモと住所をつなぐ(telNo As String, memo As String, address As String, joined As String)
        Using w As New 画面(0)
            入力(w, "35.6812, 139.7671", "東京駅", memo, telNo, address)
            w.押す(w.Form.登録)
            ' @@ appears only when both phone and memo are given, and == whenever an address is
            ' given. Full-width digits become half-width, and a full-width comma becomes a hyphen.
            Assert.Equal(joined, spot(1, 3))
        End Using
    End Sub

    <Fact>
    Public Sub 座標欄を離れると他方のサイトの書式を警告する()
        Using w As New 画面(0)
            w.Form.google緯度経度.Text = "35.6812 139.7671"
            w.Form.mapfan緯度経度.Text = "35.6812, 139.7671"
            ' Leaving the Google field with a space-separated pair warns that it may be MapFan's.
            ' Leaving the MapFan field with a comma-separated pair warns that it may be Google's.
            w.Form.google緯度経度.Focus()
            w.する(AddressOf w.Form.mapfan緯度経度.Focus)
            Assert.Contains("MapFanの緯度経度の可能性があります。", w.最後)
            w.する(AddressOf w.Form.地点名.Focus)
            Assert.Contains("Google Mapの緯度経度の可能性があります。", w.最後)
            w.Form.google緯度経度.Text = "35.6812, 139.7671"
            w.Form.google緯度経度.Focus()
            w.する(AddressOf w.Form.地点名.Focus)
            ' Once the Google value is comma-separated, leaving that field raises no warning.
            Assert.Empty(w.表示)
        End Using
    End Sub

End Class

Public Class 地点CsvTests

    <Fact>
    Public Sub csv作成で行がShiftJISのファイルに書き足される()
        Using w As New 画面(0)
            w.Form.google緯度経度.Text = "35.6812, 139.7671"
            w.Form.地点名.Text = "東京駅"
            w.Form.メモ.Text = "丸の内"
            w.押す(w.Form.登録)
            Dim file = Path.Combine(w.作業, "spots.txt")
            w.押す(w.Form.csv作成, "Yes", file, "OK", "OK")
            ' The file name field shows a fixed default name, not the chosen path.
            Assert.Equal("Mylocalspot.csv", w.Form.出力ファイル名.Text)
            ' Export empties the registered list, so the count returns to zero.
            Assert.Equal(0, i_max)
            w.Form.google緯度経度.Text = "35, 139"
            w.Form.地点名.Text = "二つ目"
            w.押す(w.Form.登録)
            w.押す(w.Form.csv作成, file & ".csv", "OK", "OK")
            ' The first line read from the .csv-suffixed path is the row from the first export. So
            ' that export wrote to this same path, and the second export appended to it.
            Dim lines = System.IO.File.ReadAllLines(file & ".csv", Encoding.GetEncoding(932))
            Assert.Equal(2, lines.Length)
            Assert.StartsWith("0,東京駅,丸の内,35度40分40.67", lines(0))
            Assert.Contains(",139度46分13.17", lines(0))
            ' A blank memo leaves the third field empty.
            Assert.StartsWith("0,二つ目,,", lines(1))
        End Using
    End Sub

    <Fact>
    Public Sub 登録がないか保存をやめれば書かない()
        Using w As New 画面(0)
            w.押す(w.Form.csv作成)
            Assert.Contains("先に地点登録して下さい。", w.最後)
            w.Form.google緯度経度.Text = "35.6812, 139.7671"
            w.Form.地点名.Text = "東京駅"
            w.押す(w.Form.登録)
            w.押す(w.Form.csv作成, "No")
            ' With No, the file name field stays empty. With Cancel, the save is reported as
            ' cancelled. In both cases the registration stays counted and nothing is written to
            ' the work folder.
            Assert.Equal("", w.Form.出力ファイル名.Text)
            w.Form.出力ファイル名.Text = "spots.csv"
            w.押す(w.Form.csv作成, "Cancel")
            Assert.Contains("保存をキャンセルしました。", w.最後)
            Assert.Equal(1, i_max)
            Assert.Empty(Directory.GetFiles(w.作業))
        End Using
    End Sub

End Class
