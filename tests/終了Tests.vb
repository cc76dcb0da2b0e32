''' <summary>
''' Checks the main window's close buttons and tab switches through 画面. While work is pending (a
''' registered row not yet written, or sd_out not set to "出力済み"), a close button shows a
''' confirmation: "No" keeps the window, and "Yes" disposes it. With nothing pending, the window
''' closes without any message. タブTests checks what leaving a tab resets and the colour of each tab
''' header.
''' </summary>
Public Class 終了Tests

    <Fact>
    Public Sub 書き出していない行があれば尋ねていいえなら残る()
        Using w As New 画面(0)
            w.Form.google緯度経度.Text = "35.6812, 139.7671"
            w.Form.地点名.Text = "東京駅"
            w.押す(w.Form.登録)
            ' The "No" answer goes to the confirmation box, so the form must still be alive after
            ' this press.
            w.押す(w.Form.終了, "No")
            Assert.Contains("作成せずに終了しますか？", w.最後)
            Assert.False(w.Form.IsDisposed)
            w.押す(w.Form.終了, "Yes")
            Assert.True(w.Form.IsDisposed)
        End Using
    End Sub

    <Theory>
    <InlineData(2)>
    <InlineData(3)>
    Public Sub 出力していなければ尋ねていいえなら残る(tab As Integer)
        Using w As New 画面(tab)
            Dim button = If(tab = 2, w.Form.終了2, w.Form.ルート登録終了)
            w.押す(button, "No")
            Assert.Contains("出力せずに終了しても良いですか？", w.最後)
            Assert.False(w.Form.IsDisposed)
            ' Marking sd_out as output makes the next press close the window with no message box,
            ' as the empty 表示 confirms.
            sd_out = "出力済み"
            w.押す(button)
            Assert.Empty(w.表示)
            Assert.True(w.Form.IsDisposed)
        End Using
    End Sub

    <Theory>
    <InlineData(0)>
    <InlineData(1)>
    Public Sub 書き出すものがなければ尋ねずに閉じる(tab As Integer)
        Using w As New 画面(tab)
            If tab = 1 Then
                オービスTests.入力(w)
                w.押す(w.Form.オービス登録)
            End If
            ' Even after an entry is registered on tab 1, its close button shows no message.
            w.押す(If(tab = 0, w.Form.終了, w.Form.オービス終了))
            Assert.Empty(w.表示)
            Assert.True(w.Form.IsDisposed)
        End Using
    End Sub

End Class

Public Class タブTests

    <Fact>
    Public Sub タブを替えると入力と件数と出力済みが戻る()
        Using w As New 画面(1)
            オービスTests.入力(w)
            w.押す(w.Form.オービス登録)
            オービスTests.入力(w)
            ' Set before the switch, so the switch can be seen resetting sd_out to "".
            sd_out = "出力済み"
            w.Form.Tab.SelectedIndex = 2
            Assert.Equal({"", "", "", ""}, {w.Form.オービス道路名.Text, w.Form.オービス地点名.Text, w.Form.ob_google緯度経度.Text, w.Form.進入角.Text})
            Assert.Equal(0, i_max)
            Assert.Equal("", sd_out)
            w.Form.入力フォルダ.Text = "in"
            w.Form.出力先フォルダ.Text = "out"
            sd_out = "出力済み"
            画面.起こす(w.Form.Gorilla用SDカードへ変換, "OnClick", EventArgs.Empty)
            Assert.Equal({"", "", ""}, {w.Form.入力フォルダ.Text, w.Form.出力先フォルダ.Text, sd_out})
            Assert.False(w.Form.ProgressBar1.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub 選んでいないタブはそれぞれの色で描かれる()
        Using w As New 画面(0)
            Dim tabs = w.Form.Tab
            Using bmp As New Bitmap(tabs.Width, tabs.Height)
                tabs.DrawToBitmap(bmp, New Rectangle(Point.Empty, tabs.Size))
                ' Samples the pixel 4 px in from each tab header's top-left corner.
                Dim colours = Enumerable.Range(0, 4).Select(Function(i) bmp.GetPixel(tabs.GetTabRect(i).Left + 4, tabs.GetTabRect(i).Top + 4).ToArgb()).ToArray()
                Assert.Equal({Color.White.ToArgb(), Color.MistyRose.ToArgb(), Color.Honeydew.ToArgb(), Color.PaleTurquoise.ToArgb()}, colours)
            End Using
        End Using
    End Sub

End Class
