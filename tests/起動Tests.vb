''' <summary>
''' Opens the main window and checks its starting state: four tabs, owner-drawn headers, today's
''' date and the orbis types.
''' </summary>
Public Class 起動Tests

    <Fact>
    Public Sub 起動するとタブ四つと今日の日付とオービスタイプが揃う()
        ' Uses メニュー directly, without 画面, so no timer answers dialogs.
        Using f As New メニュー()
            f.Show()
            Application.DoEvents()
            ' Formatted like the date boxes, for example 2024年03月05日.
            Dim today = Date.Now.ToString("yyyy年MM月dd日")
            Assert.Equal({"地点登録", "オービス地点登録", "Gorilla用SDカードへ変換", "ルート登録"},
                         f.Tab.TabPages.Cast(Of TabPage).Select(Function(p) p.Name).ToArray())
            Assert.Equal(TabDrawMode.OwnerDrawFixed, f.Tab.DrawMode)
            Assert.Equal({today, today, today, today}, {f.日付.Text, f.日付2.Text, f.オービス日付.Text, f.日付3.Text})
            Assert.Equal({"Liシステム", "SSシステム", "LHシステム", "Hシステム", "Lシステム", "Rシステム"},
                         f.オービスタイプ.Items.Cast(Of String).ToArray())
        End Using
    End Sub

End Class
