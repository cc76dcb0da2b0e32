Imports System.IO
Imports System.Text

Public Class SDカードTests

    Private Const 東京駅 As String = "0,東京駅,03-1111-2222@@丸の内==千代田区,35度40分40.67,139度46分13.17"
    Private Const 品川 As String = "1,国道1号(下り),上り,品川,Hシステム,113,有料道路,35度37分,139度44分"

    ''' <summary>Lists the folder in and picks the folder out, as the user does with the two buttons.</summary>
    Private Shared Function 選ぶ(w As 画面) As String
        ' CreateDirectory returns the existing folder if out was already written to, so any files
        ' placed there beforehand are kept.
        Dim output = Directory.CreateDirectory(Path.Combine(w.作業, "out")).FullName
        w.押す(w.Form.入力フォルダを選択, Path.Combine(w.作業, "in"))
        w.押す(w.Form.出力フォルダを選択, output)
        Return output
    End Function

    ''' <summary>
    ''' Output is read as code page 932, the Shift_JIS encoding named in the written XML
    ''' declaration, so Japanese text compares correctly.
    ''' </summary>
    Private Shared Function 読む(file As String) As String
        Return System.IO.File.ReadAllText(file, Encoding.GetEncoding(932))
    End Function

    <Fact>
    Public Sub フォルダのcsvが全部チェックされて並び一つずつ切り替わる()
        Using w As New 画面(2)
            w.書く("in/a.csv", 東京駅)
            w.書く("in/b.csv", 品川)
            w.書く("in/c.txt", 東京駅)
            Dim output = 選ぶ(w)
            Dim grid = w.Form.ファイル選択リスト
            ' Only .csv files are listed, so c.txt is left out. Names are sorted before comparing,
            ' so the assertion does not depend on row order.
            Assert.Equal({"a.csv", "b.csv"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Path.GetFileName(r.Cells(1).Value)).OrderBy(Function(n) n).ToArray())
            Assert.Equal({True, True}, 画面.チェック(grid))
            Assert.Equal(output, w.Form.出力先フォルダ.Text)
            w.押す(w.Form.すべてチェックを外す)
            Assert.Equal({False, False}, 画面.チェック(grid))
            w.押す(w.Form.すべてチェックする)
            Assert.Equal({True, True}, 画面.チェック(grid))
            画面.チェックを押す(grid, 1)
            ' Toggling row 1 unchecks that row only and leaves row 0 checked.
            Assert.Equal({True, False}, 画面.チェック(grid))
        End Using
    End Sub

    <Fact>
    Public Sub チェックしたリストごとにpoiを書く()
        Using w As New 画面(2)
            ' The lone 駅 line between the two points acts as a category heading. The point before
            ' it takes the file name spots as its category, and the point after it takes 駅, as the
            ' category assertions below expect.
            w.書く("in/spots.csv", 東京駅, "駅", 品川)
            w.書く("in/other.csv", 東京駅)
            w.書く("in/skipped.csv", 東京駅)
            Dim output = 選ぶ(w)
            Dim grid = w.Form.ファイル選択リスト
            画面.チェックを押す(grid, grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value).EndsWith("skipped.csv")).Index)
            w.押す(w.Form.SDメモリカード出力)
            Assert.Contains("poi）を出力しました。", w.最後)
            Assert.Equal({"other.poi", "spots.poi"}, Directory.GetFiles(output).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray())
            Dim poi = 読む(Path.Combine(output, "spots.poi"))
            Assert.StartsWith("<?xml version=""1.0"" encoding=""Shift_JIS""?>", poi)
            ' Splitting on the tag gives two pieces, so the opening tag occurs exactly once.
            Assert.Equal(2, poi.Split({"<poix_ex>"}, StringSplitOptions.None).Length)
            ' The longitude 139度46分13.17 is written with its degree and minute marks replaced by
            ' commas.
            Assert.Contains("<lon>139,46,13.17</lon>", poi)
            ' The memo 03-1111-2222@@丸の内==千代田区 is cut at @@ and ==. The part before @@ becomes the
            ' phone number, the part after == the address, and the middle the comment.
            Assert.Contains("<contact href=""tel:"">tel:03-1111-2222</contact>", poi)
            Assert.Contains("<note attr=""address"">千代田区</note>", poi)
            Assert.Contains("<note attr=""comment"">丸の内</note>", poi)
            Assert.Contains("<category>spots</category>", poi)
            ' The road name already holds (下り), so the name is the road followed by the place,
            ' with no second bracket. The direction in the comment comes from that bracket, not
            ' from the 上り column.
            Assert.Contains("<nb>国道1号(下り)品川</nb>", poi)
            Assert.Contains("<note attr=""comment"">方向：下り 種別：Hシステム 道路：有料道路</note>", poi)
            ' The sixth csv field, 113, goes into the orvis-dir note.
            Assert.Contains("<note attr=""orvis-dir"">113</note>", poi)
            Assert.Contains("<category>駅</category>", poi)
            ' The input folder field is cleared after output.
            Assert.Equal("", w.Form.入力フォルダ.Text)
            Assert.Equal("出力済み", sd_out)
            ' These presses after output carry no assertion, so they only have to run without
            ' throwing.
            w.押す(w.Form.すべてチェックする)
            w.押す(w.Form.すべてチェックを外す)
        End Using
    End Sub

    <Fact>
    Public Sub 名前やメモの記号もXMLとして読める()
        Using w As New 画面(2)
            w.書く("in/spots.csv", "A&B<駅>", "0,東京&駅,03@@<丸の内>==千代田区&,35度40分40.67,139度46分13.17",
                   "1,国道1号,上り,品川&大井,H&Lシステム,113,有料道路,35度37分,139度44分")
            Dim output = 選ぶ(w)
            w.押す(w.Form.SDメモリカード出力)
            Dim poi As New Xml.XmlDocument()
            ' Load throws on an unescaped & or <. A successful load, together with the exact texts
            ' below, shows that every symbol was escaped and comes back unchanged.
            poi.Load(Path.Combine(output, "spots.poi"))
            Dim texts = Function(xpath As String) poi.SelectNodes(xpath).Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).ToArray()
            Assert.Equal({"東京&駅", "国道1号(上り)品川&大井"}, texts("//point//nb"))
            ' For a camera point the address note holds the place name, 品川&大井.
            Assert.Equal({"千代田区&", "品川&大井"}, texts("//note[@attr='address']"))
            Assert.Equal("<丸の内>", texts("//note[@attr='comment']")(0))
            Assert.Equal({"H&Lシステム"}, texts("//note[@attr='orvis-sys']"))
            ' The heading line A&B<駅> comes before both points, so both carry it as their
            ' category.
            Assert.Equal({"A&B<駅>", "A&B<駅>"}, texts("//category"))
        End Using
    End Sub

    <Theory>
    <InlineData("03@@丸の内", "03", "", "丸の内")>
    <InlineData("丸の内==千代田区", "", "千代田区", "丸の内")>
    <InlineData("03@@丸の内@@北口==千代田区==一丁目", "03", "千代田区==一丁目", "丸の内" & vbCrLf & "北口")>
    <InlineData("０３＠＠丸の内", "03", "", "丸の内")>
    Public Sub メモ欄をtelと住所とコメントに分ける(memo As String, telNo As String, address As String, comment As String)
        Using w As New 画面(2)
            ' The cases pin the split rules. Only the first @@ ends the phone part, and later @@
            ' become line breaks in the comment. Only the first == starts the address, and later
            ' == stay in it. Full-width ０３＠＠ is read as 03@@.
            w.書く("in/spots.csv", "0,東京駅," & memo & ",35度40分40.67,139度46分13.17")
            Dim output = 選ぶ(w)
            w.押す(w.Form.SDメモリカード出力)
            Dim poi = 読む(Path.Combine(output, "spots.poi"))
            Assert.Contains("<contact href=""tel:"">tel:" & telNo & "</contact>", poi)
            Assert.Contains("<note attr=""address"">" & address & "</note>", poi)
            Assert.Contains("<note attr=""comment"">" & comment & "</note>", poi)
        End Using
    End Sub

    <Fact>
    Public Sub 道路名に方向がなければcsvの方向を括弧で入れる()
        Using w As New 画面(2)
            w.書く("in/orbis.csv", "1,国道 1号,上り,品川,Hシステム,113,有料道路,35度37分,139度44分")
            Dim output = 選ぶ(w)
            w.押す(w.Form.SDメモリカード出力)
            Dim poi = 読む(Path.Combine(output, "orbis.poi"))
            ' The space in 国道 1号 is dropped and (上り) from the direction column is added. The split
            ' count minus one shows that the resulting name appears exactly twice.
            Assert.Equal(2, poi.Split({"<nb>国道1号(上り)品川</nb>"}, StringSplitOptions.None).Length - 1)
        End Using
    End Sub

    <Fact>
    Public Sub フォルダかチェックが欠ければ書かない()
        Using w As New 画面(2)
            w.書く("in/spots.csv", 東京駅)
            ' The checks come in order: input folder, then output folder, then at least one
            ' checked file. Each missing item stops output with its own message.
            w.押す(w.Form.SDメモリカード出力)
            Assert.Contains("入力フォルダを指定して下さい。", w.最後)
            w.押す(w.Form.入力フォルダを選択, Path.Combine(w.作業, "in"))
            w.押す(w.Form.SDメモリカード出力)
            Assert.Contains("出力先フォルダを指定して下さい。", w.最後)
            Dim output = 選ぶ(w)
            w.押す(w.Form.すべてチェックを外す)
            w.押す(w.Form.SDメモリカード出力)
            Assert.Contains("変換するファイルを指定して下さい。", w.最後)
            ' After all three refusals the output folder is still empty.
            Assert.Empty(Directory.GetFiles(output))
        End Using
    End Sub

End Class
