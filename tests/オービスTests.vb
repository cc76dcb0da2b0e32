Imports System.IO
Imports System.Text

Public Class オービスTests

    ''' <summary>Fills every field of the camera tab with valid values.</summary>
    Friend Shared Sub 入力(w As 画面, Optional road As String = "国道 1号", Optional angle As String = "115")
        w.Form.ob_google緯度経度.Text = "35.6812,139.7671"
        w.Form.オービス道路名.Text = road
        w.Form.オービス地点名.Text = "品川"
        w.Form.上り.Checked = True
        w.Form.オービスタイプ.Text = "Hシステム"
        w.Form.進入角.Text = angle
        w.Form.有料道路.Checked = True
    End Sub

    <Fact>
    Public Sub 登録すると一行が入り進入角は区分の始まりになる()
        Using w As New 画面(1)
            入力(w)
            w.押す(w.Form.オービス登録)
            Assert.StartsWith("登録しました。", w.最後)
            ' The stored row drops the space in 国道 1号 and turns the entered angle 115 into 113.
            Assert.Equal({"1", "国道1号", "上り", "品川", "Hシステム", "113", "有料道路"},
                         Enumerable.Range(1, 7).Select(Function(c) CStr(orbis(1, c))).ToArray())
            ' Only the leading digits are pinned. A plain conversion of 35.6812 would give
            ' 35度40分52.32, so the expected 40.67 seconds reflect the shift to the Japanese
            ' geodetic system.
            Assert.StartsWith("35度40分40.67", orbis(1, 8))
            Assert.StartsWith("139度46分13.17", orbis(1, 9))
        End Using
    End Sub

    <Fact>
    Public Sub 道路名の括弧から方向を取る()
        Using w As New 画面(1)
            入力(w, road:="国道1号（下り）")
            w.Form.上り.Checked = False
            w.Form.一般道路.Checked = True
            w.押す(w.Form.オービス登録)
            ' Full-width brackets become half-width in the stored road. The direction 下り is taken
            ' from the bracket even though 上り is unchecked.
            Assert.Equal("国道1号(下り)", orbis(1, 2))
            Assert.Equal("下り", orbis(1, 3))
            Assert.Equal("一般道路", orbis(1, 7))
        End Using
    End Sub

    <Theory>
    <InlineData(0, "0")>
    <InlineData(11, "0")>
    <InlineData(12, "12")>
    <InlineData(112, "102")>
    <InlineData(113, "113")>
    <InlineData(123, "113")>
    <InlineData(124, "124")>
    <InlineData(359, "349")>
    Public Sub 進入角は区分の端で切り替わる(angle As Integer, sector As String)
        Using w As New 画面(1)
            入力(w, angle:=angle.ToString())
            w.押す(w.Form.オービス登録)
            ' Each expected value is the start of the 11.25-degree sector holding the angle,
            ' rounded up. 112 falls in sector 9: 9 × 11.25 = 101.25, giving 102. 123 falls in
            ' sector 10: 112.5, giving 113. 124 falls in sector 11: 123.75, giving 124.
            Assert.Equal(sector, orbis(1, 6))
        End Using
    End Sub

    <Theory>
    <InlineData("緯度経度", "", "緯度経度を入力して下さい。")>
    <InlineData("緯度経度", "北緯35,139.7671", "Googleの緯度データを確認して下さい。")>
    <InlineData("緯度経度", "35.6812,東経139", "Googleの経度データを確認して下さい。")>
    <InlineData("緯度経度", "35.6812 139.7671", "Googleの緯度データを確認して下さい。")>
    <InlineData("道路名", "", "道路名を入力して下さい。")>
    <InlineData("地点名", "", "地点名を入力して下さい。")>
    <InlineData("方向", "", "上り、下り の方向を設定して下さい。")>
    <InlineData("タイプ", "", "オービスタイプを入力して下さい。")>
    <InlineData("進入角", "", "進入角を入力して下さい。")>
    <InlineData("進入角", "北", "進入角に数値以外が含まれています。")>
    <InlineData("進入角", "360", "進入角は０～３５９で入力して下さい。")>
    <InlineData("道路種別", "", "道路種別を選択して下さい。")>
    Public Sub 欠けたか数値でない項目があれば登録しない(field As String, value As String, message As String)
        Using w As New 画面(1)
            入力(w)
            ' The 方向 and 道路種別 cases ignore the value and uncheck the one selected button instead.
            ' A coordinate pair separated only by a space is reported as a latitude error.
            Select Case field
                Case "緯度経度" : w.Form.ob_google緯度経度.Text = value
                Case "道路名" : w.Form.オービス道路名.Text = value
                Case "地点名" : w.Form.オービス地点名.Text = value
                Case "方向" : w.Form.上り.Checked = False
                Case "タイプ" : w.Form.オービスタイプ.Text = value
                Case "進入角" : w.Form.進入角.Text = value
                Case "道路種別" : w.Form.有料道路.Checked = False
            End Select
            w.押す(w.Form.オービス登録)
            Assert.Contains(message, w.最後)
            ' A refused entry leaves the count at zero.
            Assert.Equal(0, i_max)
        End Using
    End Sub

    <Fact>
    Public Sub 千件を超える登録は数えない()
        Using w As New 画面(1)
            ' The count a thousand registrations leave.
            i_max = 1000
            入力(w)
            w.押す(w.Form.オービス登録)
            Assert.Contains("一度にこれ以上登録できません。", w.最後)
            Assert.Equal(1000, i_max)
        End Using
    End Sub

    <Fact>
    Public Sub csv作成を二度しても各行は一度だけ書かれる()
        Using w As New 画面(1)
            入力(w)
            w.押す(w.Form.オービス登録)
            Dim file = Path.Combine(w.作業, "orbis.csv")
            w.押す(w.Form.オービスcsv作成, "Yes", file, "OK", "OK")
            Assert.Equal("Myorbis_spot.csv", w.Form.オービス出力ファイル名.Text)
            入力(w, road:="県道（上り）")
            ' The full-width katakana and comma are written to the csv as half-width katakana and
            ' a hyphen, so the name cannot add a field.
            w.Form.オービス地点名.Text = "シナガワ，北"
            w.押す(w.Form.オービス登録)
            w.押す(w.Form.オービスcsv作成, file, "OK", "OK")
            Dim lines = System.IO.File.ReadAllLines(file, Encoding.GetEncoding(932))
            ' Two lines after two exports shows the second export did not write the first row
            ' again.
            Assert.Equal(2, lines.Length)
            Assert.StartsWith("1,国道1号,上り,品川,Hシステム,113,有料道路,35度40分40.67", lines(0))
            Assert.StartsWith("1,県道(上り),上り,ｼﾅｶﾞﾜ-北,Hシステム,", lines(1))
            ' A third export with no new registration is refused, so each export empties the
            ' registered list.
            w.押す(w.Form.オービスcsv作成)
            Assert.Contains("先に地点登録して下さい。", w.最後)
        End Using
    End Sub

End Class

Public Class 方向Tests

    <Theory>
    <InlineData("国道1号(上り)", "有り", "上り")>
    <InlineData("国道1号（下り）", "有り", "無し")>
    <InlineData("国道1号", "無し", "無し")>
    Public Sub 括弧の有無と中身(road As String, hasDirection As String, direction As String)
        ' 方向有無 detects brackets of either width. 方向 reads the direction only from half-width
        ' brackets and yields 無し for the full-width case.
        Assert.Equal(hasDirection, 方向有無(road))
        Assert.Equal(direction, 方向(road))
    End Sub

End Class
