Imports System.IO
Imports System.Text

Public Class ルートTests

    Private Shared Function 地点(n As Integer) As String
        ' The seconds are set to n, so 地点(2) gives 35度40分2 and 139度46分2, and each point can be
        ' told apart in the output.
        Return "0,経由" & n & ",メモ,35度40分" & n & ",139度46分" & n
    End Function

    Private Shared Function 選ぶ(w As 画面) As String
        ' If out already exists, CreateDirectory returns it as is, so old files written there
        ' beforehand remain for the deletion check.
        Dim output = Directory.CreateDirectory(Path.Combine(w.作業, "out")).FullName
        w.押す(w.Form.ルートのフォルダを選択, Path.Combine(w.作業, "in"))
        w.押す(w.Form.ルート出力フォルダを選択, output)
        Return output
    End Function

    Private Shared Function 数える(text As String, part As String) As Integer
        ' Occurrences are counted by splitting: a text holding the part twice splits into three
        ' pieces, giving 2.
        Return text.Split({part}, StringSplitOptions.None).Length - 1
    End Function

    <Fact>
    Public Sub フォルダのtxtが全部チェックされて並び一つずつ切り替わる()
        Using w As New 画面(3)
            w.書く("in/a.txt", 地点(1))
            w.書く("in/b.txt", 地点(2))
            w.書く("in/c.csv", 地点(3))
            Dim output = 選ぶ(w)
            Dim grid = w.Form.ルートファイル選択リスト
            ' Only .txt files are listed, so c.csv is left out.
            Assert.Equal({"a.txt", "b.txt"}, grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) Path.GetFileName(r.Cells(1).Value)).OrderBy(Function(n) n).ToArray())
            Assert.Equal({True, True}, 画面.チェック(grid))
            Assert.Equal(output, w.Form.ルート出力先フォルダ.Text)
            w.押す(w.Form.ルートすべてチェックを外す)
            Assert.Equal({False, False}, 画面.チェック(grid))
            w.押す(w.Form.ルートすべてチェックする)
            Assert.Equal({True, True}, 画面.チェック(grid))
            画面.チェックを押す(grid, 0)
            ' Toggling row 0 unchecks the first row only.
            Assert.Equal({False, True}, 画面.チェック(grid))
        End Using
    End Sub

    <Fact>
    Public Sub 古いxmlを消してファイルごとにルートを書く()
        Using w As New 画面(3)
            ' The first line 東京巡り is a route name, not a point. short.txt has no such line, so its
            ' route is named short after the file.
            w.書く("in/tokyo.txt", "東京巡り", 地点(1), 地点(2), 地点(3))
            w.書く("in/short.txt", 地点(4), 地点(5))
            w.書く("out/old.xml", "old")
            w.書く("out/sub/old.xml", "old")
            Dim output = 選ぶ(w)
            w.押す(w.Form.ルートSDメモリカード出力)
            Assert.Contains("ルートファイル（xml）を出力しました。", w.最後)
            ' Listing every subdirectory shows that both old.xml files, including the one in sub,
            ' were deleted, leaving only the two new routes.
            Assert.Equal({"short.xml", "tokyo.xml"}, Directory.GetFiles(output, "*", SearchOption.AllDirectories).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(n) n).ToArray())
            Dim xml = System.IO.File.ReadAllText(Path.Combine(output, "tokyo.xml"), Encoding.GetEncoding(932))
            Assert.StartsWith("<?xml version=""1.0"" encoding=""Shift_JIS""?>", xml)
            Assert.Equal(1, 数える(xml, "<?xml"))
            Assert.Contains("<nb>東京巡り</nb>", xml)
            ' There is one pos at this indentation per point, so three points give three.
            Assert.Equal(3, 数える(xml, "            <pos>"))
            ' 地点(2) gives longitude 139度46分2, which is written as 139,46,2.
            Assert.Contains("<lon>139,46,2</lon>", xml)
            Assert.Contains("<nb>経由3</nb>", xml)
            Dim other = System.IO.File.ReadAllText(Path.Combine(output, "short.xml"), Encoding.GetEncoding(932))
            Assert.Contains("<nb>short</nb>", other)
            ' Both folder fields are cleared after output, so an immediate second output stops
            ' with the input-folder message.
            Assert.Equal("", w.Form.ルート入力フォルダ.Text)
            Assert.Equal("", w.Form.ルート出力先フォルダ.Text)
            w.押す(w.Form.ルートすべてチェックする)
            w.押す(w.Form.ルートすべてチェックを外す)
            w.押す(w.Form.ルートSDメモリカード出力)
            Assert.Contains("入力フォルダを指定して下さい。", w.最後)
        End Using
    End Sub

    <Fact>
    Public Sub 名前の記号もXMLとして読める()
        Using w As New 画面(3)
            w.書く("in/r.txt", "東京<巡り>&", "0,A&B,メモ,35度40分1,139度46分1")
            Dim output = 選ぶ(w)
            w.押す(w.Form.ルートSDメモリカード出力)
            Dim xml As New Xml.XmlDocument()
            xml.Load(Path.Combine(output, "r.xml"))
            ' The expected names are the route name, an empty name, then the point name. A
            ' successful Load with these texts shows the symbols were escaped.
            Assert.Equal({"東京<巡り>&", "", "A&B"}, xml.SelectNodes("//nb").Cast(Of Xml.XmlNode)().Select(Function(n) n.InnerText).ToArray())
        End Using
    End Sub

    <Theory>
    <InlineData(7, False)>
    <InlineData(8, True)>
    Public Sub 経由地が七つを超えると警告する(points As Integer, warned As Boolean)
        Using w As New 画面(3)
            w.書く("in/long.txt", Enumerable.Range(1, points).Select(AddressOf 地点).ToArray())
            選ぶ(w)
            w.押す(w.Form.ルートSDメモリカード出力)
            ' The warning is matched by its opening text and by the file name in 「」. Seven points
            ' produce no warning and eight produce one.
            Assert.Equal(warned, w.表示.Any(Function(m) m.StartsWith("経由地の数が５を超えています。") AndAlso m.Contains("「long.txt」")))
        End Using
    End Sub

    <Fact>
    Public Sub フォルダかチェックが欠ければ書かない()
        Using w As New 画面(3)
            w.書く("in/a.txt", 地点(1))
            w.書く("out/old.xml", "old")
            w.押す(w.Form.ルートSDメモリカード出力)
            Assert.Contains("入力フォルダを指定して下さい。", w.最後)
            w.押す(w.Form.ルートのフォルダを選択, Path.Combine(w.作業, "in"))
            w.押す(w.Form.ルートSDメモリカード出力)
            Assert.Contains("出力先フォルダを指定して下さい。", w.最後)
            選ぶ(w)
            w.押す(w.Form.ルートすべてチェックを外す)
            w.押す(w.Form.ルートSDメモリカード出力)
            Assert.Contains("変換するファイルを指定して下さい。", w.最後)
            ' A refused output leaves old.xml in place, so old files are deleted only when output
            ' goes ahead.
            Assert.True(System.IO.File.Exists(Path.Combine(w.作業, "out", "old.xml")))
        End Using
    End Sub

End Class
