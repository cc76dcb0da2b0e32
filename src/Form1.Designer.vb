Partial Class メニュー
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents 道路種別 As System.Windows.Forms.GroupBox
    Friend WithEvents 一般道路 As System.Windows.Forms.RadioButton
    Friend WithEvents 上り下り As System.Windows.Forms.GroupBox
    Friend WithEvents 下り As System.Windows.Forms.RadioButton
    Friend WithEvents 上り As System.Windows.Forms.RadioButton
    Friend WithEvents オービスタイプ As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents オービス道路名 As System.Windows.Forms.TextBox
    Friend WithEvents 有料道路 As System.Windows.Forms.RadioButton
    Friend WithEvents ルート登録 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents 日付3 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents ルートのフォルダを選択 As System.Windows.Forms.Button
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents ルート入力フォルダ As System.Windows.Forms.TextBox
    Friend WithEvents ルート出力フォルダを選択 As System.Windows.Forms.Button
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents ルート出力先フォルダ As System.Windows.Forms.TextBox
    Friend WithEvents ルート登録終了 As System.Windows.Forms.Button
    Friend WithEvents ルートSDメモリカード出力 As System.Windows.Forms.Button
    Friend WithEvents ルートすべてチェックを外す As System.Windows.Forms.Button
    Friend WithEvents ルートすべてチェックする As System.Windows.Forms.Button
    Friend WithEvents ルートファイル選択リスト As System.Windows.Forms.DataGridView
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents 住所 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents mapfan緯度経度 As System.Windows.Forms.TextBox
End Class
