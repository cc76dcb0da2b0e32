' Prepares a tabbed form on load by storing today's year, month, day and combined date in shared
' w_ variables and writing the date in 年月日 form to four labels. It also clears the waypoint and
' destination strings and several text boxes, then fills the オービスタイプ list with six fixed entries.
' Load switches the tab headers to fixed-size and owner-drawn, which is what makes
' TabControl1_DrawItem paint each header.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class メニュー
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub メニュー_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The formats zero-pad month and day to two digits, so month 3 becomes "03" and w_yyyymmdd
        ' has eight digits for a four-digit year.
        w_yyyy = Date.Now.ToString("yyyy")
        w_mm = Date.Now.ToString("MM")
        w_dd = Date.Now.ToString("dd")
        w_yyyymmdd = Date.Now.ToString("yyyyMMdd")
        日付.Text = Date.Now.ToString("yyyy年MM月dd日")
        日付2.Text = Date.Now.ToString("yyyy年MM月dd日")
        オービス日付.Text = Date.Now.ToString("yyyy年MM月dd日")
        日付3.Text = Date.Now.ToString("yyyy年MM月dd日")
        'テキストボックスクリア
        変数クリア()

        i_max = 0

        ctrl = "off"

        オービスタイプ.Items.Clear()
        オービスタイプ.Items.Add("Liシステム")
        オービスタイプ.Items.Add("SSシステム")
        オービスタイプ.Items.Add("LHシステム")
        オービスタイプ.Items.Add("Hシステム")
        オービスタイプ.Items.Add("Lシステム")
        オービスタイプ.Items.Add("Rシステム")

        'サイズ変更
        Tab.SizeMode = TabSizeMode.Fixed
        ' The ItemSize width only takes effect because SizeMode is Fixed, so every tab is 200 by
        ' 25 pixels.
        Tab.ItemSize = New Size(200, 25)

        ' TabControlプロパティの描画をOwnerDrawFixedに変更
        Tab.DrawMode = TabDrawMode.OwnerDrawFixed

    End Sub

    ' TabControlの各ページの見出しを描画するイベントハンドラ
    Private Sub TabControl1_DrawItem(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.DrawItemEventArgs) _
        Handles Tab.DrawItem
        ' タブコントロールを取得
        Dim tabctrl As TabControl = DirectCast(sender, TabControl)

        ' タブページの見出しの文字列を取得
        Dim txt As String = tabctrl.TabPages(e.Index).Text

        ' 文字列を描画する色を決定する
        Dim fore As Brush = Nothing
        Dim back As Brush = Nothing

        ' State is a set of flags, so the Selected bit is masked out instead of comparing the
        ' whole value.
        If (e.State And DrawItemState.Selected) = _
            DrawItemState.Selected Then
            '選択されているタブの場合
            fore = Brushes.Black
            back = Brushes.White
        Else
            '選択されていないタブの場合
            If e.Index = 0 Then
                fore = Brushes.Gray
                back = Brushes.LemonChiffon
            ElseIf e.Index = 1 Then
                fore = Brushes.Gray
                back = Brushes.MistyRose
            ElseIf e.Index = 2 Then
                fore = Brushes.Gray
                back = Brushes.Honeydew
            Else
                fore = Brushes.Gray
                back = Brushes.PaleTurquoise
            End If

        End If

        ' 背景の描画
        Dim rect As Rectangle = e.Bounds
        ' The background is filled first so that the centered text drawn after it sits on top.
        e.Graphics.FillRectangle(back, rect)

        ' 文字列を描画
        ' 文字列描画のフォーマットを指定（フォーマットには"中央に表示"を指定）
        Dim sf As New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center

        ' 文字列を描画
        e.Graphics.DrawString(txt, e.Font, fore, rect, sf)
    End Sub
    ''' <summary>
    ''' Sets the five waypoints and the destination, each with its 緯度 and 経度, plus sd_out, to empty
    ''' strings, then empties eight input controls.
    ''' </summary>
    Private Sub 変数クリア()

        w_経由地1 = ""
        w_経由地1緯度 = ""
        w_経由地1経度 = ""
        w_経由地2 = ""
        w_経由地2緯度 = ""
        w_経由地2経度 = ""
        w_経由地3 = ""
        w_経由地3緯度 = ""
        w_経由地3経度 = ""
        w_経由地4 = ""
        w_経由地4緯度 = ""
        w_経由地4経度 = ""
        w_経由地5 = ""
        w_経由地5緯度 = ""
        w_経由地5経度 = ""

        w_目的地 = ""
        w_目的地緯度 = ""
        w_目的地経度 = ""

        sd_out = ""

        google緯度経度.Text = ""
        mapfan緯度経度.Text = ""
        地点名.Text = ""
        メモ.Text = ""
        tel.Text = ""
        住所.Text = ""
        オービスタイプ.Text = ""
        進入角.Text = ""

    End Sub

End Class
