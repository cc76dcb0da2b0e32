Partial Class メニュー
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(メニュー))
        Me.Tab = New System.Windows.Forms.TabControl()
        Me.地点登録 = New System.Windows.Forms.TabPage()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.mapfan緯度経度 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.住所 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tel = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.メモ = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.出力ファイル名 = New System.Windows.Forms.TextBox()
        Me.日付 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.終了 = New System.Windows.Forms.Button()
        Me.csv作成 = New System.Windows.Forms.Button()
        Me.登録 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.地点名 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.google緯度経度 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.オービス地点登録 = New System.Windows.Forms.TabPage()
        Me.オービス道路名 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.オービスタイプ = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.道路種別 = New System.Windows.Forms.GroupBox()
        Me.有料道路 = New System.Windows.Forms.RadioButton()
        Me.一般道路 = New System.Windows.Forms.RadioButton()
        Me.上り下り = New System.Windows.Forms.GroupBox()
        Me.下り = New System.Windows.Forms.RadioButton()
        Me.上り = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.オービス地点名 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.進入角 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.オービス出力ファイル名 = New System.Windows.Forms.TextBox()
        Me.オービス日付 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.オービス終了 = New System.Windows.Forms.Button()
        Me.オービスcsv作成 = New System.Windows.Forms.Button()
        Me.オービス登録 = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.ob_google緯度経度 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Gorilla用SDカードへ変換 = New System.Windows.Forms.TabPage()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.入力フォルダを選択 = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.入力フォルダ = New System.Windows.Forms.TextBox()
        Me.出力フォルダを選択 = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.出力先フォルダ = New System.Windows.Forms.TextBox()
        Me.終了2 = New System.Windows.Forms.Button()
        Me.SDメモリカード出力 = New System.Windows.Forms.Button()
        Me.すべてチェックを外す = New System.Windows.Forms.Button()
        Me.すべてチェックする = New System.Windows.Forms.Button()
        Me.ファイル選択リスト = New System.Windows.Forms.DataGridView()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.日付2 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ルート登録 = New System.Windows.Forms.TabPage()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.ルートのフォルダを選択 = New System.Windows.Forms.Button()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.ルート入力フォルダ = New System.Windows.Forms.TextBox()
        Me.ルート出力フォルダを選択 = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.ルート出力先フォルダ = New System.Windows.Forms.TextBox()
        Me.ルート登録終了 = New System.Windows.Forms.Button()
        Me.ルートSDメモリカード出力 = New System.Windows.Forms.Button()
        Me.ルートすべてチェックを外す = New System.Windows.Forms.Button()
        Me.ルートすべてチェックする = New System.Windows.Forms.Button()
        Me.ルートファイル選択リスト = New System.Windows.Forms.DataGridView()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.日付3 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tab.SuspendLayout()
        Me.地点登録.SuspendLayout()
        Me.オービス地点登録.SuspendLayout()
        Me.道路種別.SuspendLayout()
        Me.上り下り.SuspendLayout()
        Me.Gorilla用SDカードへ変換.SuspendLayout()
        CType(Me.ファイル選択リスト, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ルート登録.SuspendLayout()
        CType(Me.ルートファイル選択リスト, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tab
        '
        Me.Tab.Controls.Add(Me.地点登録)
        Me.Tab.Controls.Add(Me.オービス地点登録)
        Me.Tab.Controls.Add(Me.Gorilla用SDカードへ変換)
        Me.Tab.Controls.Add(Me.ルート登録)
        Me.Tab.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tab.Location = New System.Drawing.Point(2, 4)
        Me.Tab.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Tab.Name = "Tab"
        Me.Tab.SelectedIndex = 0
        Me.Tab.Size = New System.Drawing.Size(1576, 1016)
        Me.Tab.TabIndex = 0
        '
        '地点登録
        '
        Me.地点登録.BackColor = System.Drawing.Color.LemonChiffon
        Me.地点登録.Controls.Add(Me.Label49)
        Me.地点登録.Controls.Add(Me.mapfan緯度経度)
        Me.地点登録.Controls.Add(Me.Label48)
        Me.地点登録.Controls.Add(Me.Label47)
        Me.地点登録.Controls.Add(Me.Label46)
        Me.地点登録.Controls.Add(Me.住所)
        Me.地点登録.Controls.Add(Me.Label10)
        Me.地点登録.Controls.Add(Me.Label8)
        Me.地点登録.Controls.Add(Me.tel)
        Me.地点登録.Controls.Add(Me.Label11)
        Me.地点登録.Controls.Add(Me.メモ)
        Me.地点登録.Controls.Add(Me.Label15)
        Me.地点登録.Controls.Add(Me.Label7)
        Me.地点登録.Controls.Add(Me.Label6)
        Me.地点登録.Controls.Add(Me.Label13)
        Me.地点登録.Controls.Add(Me.出力ファイル名)
        Me.地点登録.Controls.Add(Me.日付)
        Me.地点登録.Controls.Add(Me.Label12)
        Me.地点登録.Controls.Add(Me.終了)
        Me.地点登録.Controls.Add(Me.csv作成)
        Me.地点登録.Controls.Add(Me.登録)
        Me.地点登録.Controls.Add(Me.Label9)
        Me.地点登録.Controls.Add(Me.Label5)
        Me.地点登録.Controls.Add(Me.地点名)
        Me.地点登録.Controls.Add(Me.Label4)
        Me.地点登録.Controls.Add(Me.google緯度経度)
        Me.地点登録.Controls.Add(Me.Label2)
        Me.地点登録.Controls.Add(Me.Label1)
        Me.地点登録.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地点登録.Location = New System.Drawing.Point(4, 39)
        Me.地点登録.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.地点登録.Name = "地点登録"
        Me.地点登録.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.地点登録.Size = New System.Drawing.Size(1568, 973)
        Me.地点登録.TabIndex = 0
        Me.地点登録.Text = "地点登録"
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label49.Location = New System.Drawing.Point(701, 208)
        Me.Label49.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(338, 27)
        Me.Label49.TabIndex = 941
        Me.Label49.Text = "MapFanの緯度経度"
        '
        'mapfan緯度経度
        '
        Me.mapfan緯度経度.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mapfan緯度経度.Location = New System.Drawing.Point(701, 242)
        Me.mapfan緯度経度.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.mapfan緯度経度.Name = "mapfan緯度経度"
        Me.mapfan緯度経度.Size = New System.Drawing.Size(320, 31)
        Me.mapfan緯度経度.TabIndex = 940
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Red
        Me.Label48.Location = New System.Drawing.Point(868, 311)
        Me.Label48.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 24)
        Me.Label48.TabIndex = 939
        Me.Label48.Text = "必須"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Red
        Me.Label47.Location = New System.Drawing.Point(1035, 245)
        Me.Label47.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(131, 24)
        Me.Label47.TabIndex = 938
        Me.Label47.Text = "どちらか必須"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label46.Location = New System.Drawing.Point(270, 455)
        Me.Label46.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(71, 29)
        Me.Label46.TabIndex = 937
        Me.Label46.Text = "住所"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '住所
        '
        Me.住所.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.住所.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.住所.Location = New System.Drawing.Point(350, 453)
        Me.住所.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.住所.MaxLength = 200
        Me.住所.Name = "住所"
        Me.住所.Size = New System.Drawing.Size(671, 31)
        Me.住所.TabIndex = 40
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(224, 158)
        Me.Label10.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(324, 29)
        Me.Label10.TabIndex = 935
        Me.Label10.Text = "１．地点データを収集する。"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(278, 410)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(62, 29)
        Me.Label8.TabIndex = 934
        Me.Label8.Text = "TEL"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tel
        '
        Me.tel.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tel.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.tel.Location = New System.Drawing.Point(350, 405)
        Me.tel.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.tel.MaxLength = 15
        Me.tel.Name = "tel"
        Me.tel.Size = New System.Drawing.Size(253, 31)
        Me.tel.TabIndex = 30
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(284, 362)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 29)
        Me.Label11.TabIndex = 932
        Me.Label11.Text = "メモ"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'メモ
        '
        Me.メモ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.メモ.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.メモ.Location = New System.Drawing.Point(350, 357)
        Me.メモ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.メモ.MaxLength = 100
        Me.メモ.Name = "メモ"
        Me.メモ.Size = New System.Drawing.Size(590, 31)
        Me.メモ.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.Location = New System.Drawing.Point(224, 579)
        Me.Label15.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(832, 29)
        Me.Label15.TabIndex = 931
        Me.Label15.Text = "２．上で登録した地点データをPCの地点登録用csvファイルに出力する。"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 9.818182!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(300, 733)
        Me.Label7.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(481, 20)
        Me.Label7.TabIndex = 928
        Me.Label7.Text = "既存のファイル名を指定した場合、既存データに追加される。"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(1009, 376)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(432, 24)
        Me.Label6.TabIndex = 927
        Me.Label6.Text = "一度に最大1,000ヵ所、繰り返し登録できる。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(300, 637)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(454, 24)
        Me.Label13.TabIndex = 921
        Me.Label13.Text = "出力ファイル名（Gorillaで検索フォルダ名になる）"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '出力ファイル名
        '
        Me.出力ファイル名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.出力ファイル名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.出力ファイル名.Location = New System.Drawing.Point(328, 673)
        Me.出力ファイル名.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.出力ファイル名.MaxLength = 128
        Me.出力ファイル名.Name = "出力ファイル名"
        Me.出力ファイル名.Size = New System.Drawing.Size(440, 31)
        Me.出力ファイル名.TabIndex = 100
        '
        '日付
        '
        Me.日付.AutoSize = True
        Me.日付.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日付.Location = New System.Drawing.Point(1324, 12)
        Me.日付.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.日付.Name = "日付"
        Me.日付.Size = New System.Drawing.Size(56, 23)
        Me.日付.TabIndex = 920
        Me.日付.Text = "日付"
        Me.日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(1432, 918)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 24)
        Me.Label12.TabIndex = 919
        Me.Label12.Text = "by kaede"
        '
        '終了
        '
        Me.終了.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.終了.Location = New System.Drawing.Point(595, 839)
        Me.終了.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.終了.Name = "終了"
        Me.終了.Size = New System.Drawing.Size(365, 51)
        Me.終了.TabIndex = 926
        Me.終了.Text = "終　了"
        Me.終了.UseVisualStyleBackColor = True
        '
        'csv作成
        '
        Me.csv作成.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.csv作成.Location = New System.Drawing.Point(800, 669)
        Me.csv作成.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.csv作成.Name = "csv作成"
        Me.csv作成.Size = New System.Drawing.Size(140, 51)
        Me.csv作成.TabIndex = 110
        Me.csv作成.Text = "csv作成"
        Me.csv作成.UseVisualStyleBackColor = True
        '
        '登録
        '
        Me.登録.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.登録.Location = New System.Drawing.Point(1163, 421)
        Me.登録.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.登録.Name = "登録"
        Me.登録.Size = New System.Drawing.Size(140, 51)
        Me.登録.TabIndex = 90
        Me.登録.Text = "登録"
        Me.登録.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label9.Location = New System.Drawing.Point(216, 533)
        Me.Label9.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(1140, 1)
        Me.Label9.TabIndex = 918
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(236, 312)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 29)
        Me.Label5.TabIndex = 917
        Me.Label5.Text = "地点名"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '地点名
        '
        Me.地点名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.地点名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.地点名.Location = New System.Drawing.Point(350, 308)
        Me.地点名.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.地点名.MaxLength = 50
        Me.地点名.Name = "地点名"
        Me.地点名.Size = New System.Drawing.Size(506, 31)
        Me.地点名.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(350, 208)
        Me.Label4.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(338, 27)
        Me.Label4.TabIndex = 916
        Me.Label4.Text = "Google Mapの緯度経度"
        '
        'google緯度経度
        '
        Me.google緯度経度.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.google緯度経度.Location = New System.Drawing.Point(350, 242)
        Me.google緯度経度.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.google緯度経度.Name = "google緯度経度"
        Me.google緯度経度.Size = New System.Drawing.Size(320, 31)
        Me.google緯度経度.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(102, 52)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1355, 66)
        Me.Label2.TabIndex = 913
        Me.Label2.Text = "Gorilla Tool （地点登録データ管理） for Gorilla"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 12)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 23)
        Me.Label1.TabIndex = 912
        Me.Label1.Text = "Ver 22.4.18"
        '
        'オービス地点登録
        '
        Me.オービス地点登録.BackColor = System.Drawing.Color.MistyRose
        Me.オービス地点登録.Controls.Add(Me.オービス道路名)
        Me.オービス地点登録.Controls.Add(Me.Label29)
        Me.オービス地点登録.Controls.Add(Me.オービスタイプ)
        Me.オービス地点登録.Controls.Add(Me.Label39)
        Me.オービス地点登録.Controls.Add(Me.Label38)
        Me.オービス地点登録.Controls.Add(Me.道路種別)
        Me.オービス地点登録.Controls.Add(Me.上り下り)
        Me.オービス地点登録.Controls.Add(Me.Label37)
        Me.オービス地点登録.Controls.Add(Me.オービス地点名)
        Me.オービス地点登録.Controls.Add(Me.Label22)
        Me.オービス地点登録.Controls.Add(Me.Label23)
        Me.オービス地点登録.Controls.Add(Me.進入角)
        Me.オービス地点登録.Controls.Add(Me.Label24)
        Me.オービス地点登録.Controls.Add(Me.Label25)
        Me.オービス地点登録.Controls.Add(Me.Label26)
        Me.オービス地点登録.Controls.Add(Me.Label27)
        Me.オービス地点登録.Controls.Add(Me.Label28)
        Me.オービス地点登録.Controls.Add(Me.オービス出力ファイル名)
        Me.オービス地点登録.Controls.Add(Me.オービス日付)
        Me.オービス地点登録.Controls.Add(Me.Label30)
        Me.オービス地点登録.Controls.Add(Me.オービス終了)
        Me.オービス地点登録.Controls.Add(Me.オービスcsv作成)
        Me.オービス地点登録.Controls.Add(Me.オービス登録)
        Me.オービス地点登録.Controls.Add(Me.Label31)
        Me.オービス地点登録.Controls.Add(Me.Label32)
        Me.オービス地点登録.Controls.Add(Me.Label33)
        Me.オービス地点登録.Controls.Add(Me.ob_google緯度経度)
        Me.オービス地点登録.Controls.Add(Me.Label35)
        Me.オービス地点登録.Controls.Add(Me.Label36)
        Me.オービス地点登録.Location = New System.Drawing.Point(4, 39)
        Me.オービス地点登録.Margin = New System.Windows.Forms.Padding(2)
        Me.オービス地点登録.Name = "オービス地点登録"
        Me.オービス地点登録.Size = New System.Drawing.Size(1568, 973)
        Me.オービス地点登録.TabIndex = 3
        Me.オービス地点登録.Text = "オービス地点登録"
        '
        'オービス道路名
        '
        Me.オービス道路名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービス道路名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.オービス道路名.Location = New System.Drawing.Point(248, 316)
        Me.オービス道路名.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービス道路名.Name = "オービス道路名"
        Me.オービス道路名.Size = New System.Drawing.Size(398, 31)
        Me.オービス道路名.TabIndex = 969
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label29.Location = New System.Drawing.Point(716, 388)
        Me.Label29.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(667, 24)
        Me.Label29.TabIndex = 968
        Me.Label29.Text = "真北へ向かう=0、真南へ向かう=180 のように時計回りに5度単位くらい"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'オービスタイプ
        '
        Me.オービスタイプ.FormattingEnabled = True
        Me.オービスタイプ.Location = New System.Drawing.Point(248, 378)
        Me.オービスタイプ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービスタイプ.Name = "オービスタイプ"
        Me.オービスタイプ.Size = New System.Drawing.Size(234, 37)
        Me.オービスタイプ.TabIndex = 967
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label39.Location = New System.Drawing.Point(255, 495)
        Me.Label39.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(452, 24)
        Me.Label39.TabIndex = 965
        Me.Label39.Text = "有料道路=500m、一般道路=100m でアラーム"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(102, 440)
        Me.Label38.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(129, 29)
        Me.Label38.TabIndex = 964
        Me.Label38.Text = "道路種別"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '道路種別
        '
        Me.道路種別.Controls.Add(Me.有料道路)
        Me.道路種別.Controls.Add(Me.一般道路)
        Me.道路種別.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.道路種別.ForeColor = System.Drawing.Color.Black
        Me.道路種別.Location = New System.Drawing.Point(248, 417)
        Me.道路種別.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.道路種別.Name = "道路種別"
        Me.道路種別.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.道路種別.Size = New System.Drawing.Size(345, 64)
        Me.道路種別.TabIndex = 963
        Me.道路種別.TabStop = False
        '
        '有料道路
        '
        Me.有料道路.AutoSize = True
        Me.有料道路.Location = New System.Drawing.Point(20, 26)
        Me.有料道路.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.有料道路.Name = "有料道路"
        Me.有料道路.Size = New System.Drawing.Size(131, 28)
        Me.有料道路.TabIndex = 20
        Me.有料道路.TabStop = True
        Me.有料道路.Text = "有料道路"
        Me.有料道路.UseVisualStyleBackColor = True
        '
        '一般道路
        '
        Me.一般道路.AutoSize = True
        Me.一般道路.Location = New System.Drawing.Point(176, 26)
        Me.一般道路.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.一般道路.Name = "一般道路"
        Me.一般道路.Size = New System.Drawing.Size(131, 28)
        Me.一般道路.TabIndex = 19
        Me.一般道路.TabStop = True
        Me.一般道路.Text = "一般道路"
        Me.一般道路.UseVisualStyleBackColor = True
        '
        '上り下り
        '
        Me.上り下り.Controls.Add(Me.下り)
        Me.上り下り.Controls.Add(Me.上り)
        Me.上り下り.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.上り下り.ForeColor = System.Drawing.Color.Black
        Me.上り下り.Location = New System.Drawing.Point(1260, 291)
        Me.上り下り.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.上り下り.Name = "上り下り"
        Me.上り下り.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.上り下り.Size = New System.Drawing.Size(206, 70)
        Me.上り下り.TabIndex = 962
        Me.上り下り.TabStop = False
        Me.上り下り.Text = "方向"
        '
        '下り
        '
        Me.下り.AutoSize = True
        Me.下り.Location = New System.Drawing.Point(112, 33)
        Me.下り.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.下り.Name = "下り"
        Me.下り.Size = New System.Drawing.Size(74, 28)
        Me.下り.TabIndex = 19
        Me.下り.TabStop = True
        Me.下り.Text = "下り"
        Me.下り.UseVisualStyleBackColor = True
        '
        '上り
        '
        Me.上り.AutoSize = True
        Me.上り.Location = New System.Drawing.Point(18, 33)
        Me.上り.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.上り.Name = "上り"
        Me.上り.Size = New System.Drawing.Size(74, 28)
        Me.上り.TabIndex = 18
        Me.上り.TabStop = True
        Me.上り.Text = "上り"
        Me.上り.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(674, 321)
        Me.Label37.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 29)
        Me.Label37.TabIndex = 961
        Me.Label37.Text = "地点名"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'オービス地点名
        '
        Me.オービス地点名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービス地点名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.オービス地点名.Location = New System.Drawing.Point(786, 316)
        Me.オービス地点名.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービス地点名.Name = "オービス地点名"
        Me.オービス地点名.Size = New System.Drawing.Size(439, 31)
        Me.オービス地点名.TabIndex = 960
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label22.Location = New System.Drawing.Point(140, 165)
        Me.Label22.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(413, 29)
        Me.Label22.TabIndex = 959
        Me.Label22.Text = "１．オービス地点データを収集する。"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(505, 386)
        Me.Label23.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 29)
        Me.Label23.TabIndex = 958
        Me.Label23.Text = "進入角"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '進入角
        '
        Me.進入角.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.進入角.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.進入角.Location = New System.Drawing.Point(618, 381)
        Me.進入角.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.進入角.Name = "進入角"
        Me.進入角.Size = New System.Drawing.Size(86, 31)
        Me.進入角.TabIndex = 940
        Me.進入角.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(64, 382)
        Me.Label24.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(165, 29)
        Me.Label24.TabIndex = 957
        Me.Label24.Text = "オービスタイプ"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(230, 616)
        Me.Label25.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(921, 29)
        Me.Label25.TabIndex = 956
        Me.Label25.Text = "２．上で登録した地点データをPCのオービス地点登録用csvファイルに出力する。"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.818182!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label26.Location = New System.Drawing.Point(338, 783)
        Me.Label26.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(481, 20)
        Me.Label26.TabIndex = 955
        Me.Label26.Text = "既存のファイル名を指定した場合、既存データに追加される。"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label27.Location = New System.Drawing.Point(935, 458)
        Me.Label27.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(432, 24)
        Me.Label27.TabIndex = 954
        Me.Label27.Text = "一度に最大1,000ヵ所、繰り返し登録できる。"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(306, 675)
        Me.Label28.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(454, 24)
        Me.Label28.TabIndex = 952
        Me.Label28.Text = "出力ファイル名（Gorillaで検索フォルダ名になる）"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'オービス出力ファイル名
        '
        Me.オービス出力ファイル名.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービス出力ファイル名.ImeMode = System.Windows.Forms.ImeMode.Hiragana
        Me.オービス出力ファイル名.Location = New System.Drawing.Point(335, 717)
        Me.オービス出力ファイル名.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービス出力ファイル名.Name = "オービス出力ファイル名"
        Me.オービス出力ファイル名.Size = New System.Drawing.Size(440, 31)
        Me.オービス出力ファイル名.TabIndex = 942
        '
        'オービス日付
        '
        Me.オービス日付.AutoSize = True
        Me.オービス日付.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービス日付.Location = New System.Drawing.Point(1324, 12)
        Me.オービス日付.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.オービス日付.Name = "オービス日付"
        Me.オービス日付.Size = New System.Drawing.Size(85, 23)
        Me.オービス日付.TabIndex = 951
        Me.オービス日付.Text = "Label29"
        Me.オービス日付.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(1442, 926)
        Me.Label30.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(83, 24)
        Me.Label30.TabIndex = 950
        Me.Label30.Text = "by kaede"
        '
        'オービス終了
        '
        Me.オービス終了.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービス終了.Location = New System.Drawing.Point(602, 850)
        Me.オービス終了.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービス終了.Name = "オービス終了"
        Me.オービス終了.Size = New System.Drawing.Size(365, 51)
        Me.オービス終了.TabIndex = 953
        Me.オービス終了.Text = "終　了"
        Me.オービス終了.UseVisualStyleBackColor = True
        '
        'オービスcsv作成
        '
        Me.オービスcsv作成.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービスcsv作成.Location = New System.Drawing.Point(806, 712)
        Me.オービスcsv作成.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービスcsv作成.Name = "オービスcsv作成"
        Me.オービスcsv作成.Size = New System.Drawing.Size(140, 51)
        Me.オービスcsv作成.TabIndex = 943
        Me.オービスcsv作成.Text = "csv作成"
        Me.オービスcsv作成.UseVisualStyleBackColor = True
        '
        'オービス登録
        '
        Me.オービス登録.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.オービス登録.Location = New System.Drawing.Point(1095, 501)
        Me.オービス登録.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.オービス登録.Name = "オービス登録"
        Me.オービス登録.Size = New System.Drawing.Size(140, 51)
        Me.オービス登録.TabIndex = 941
        Me.オービス登録.Text = "登録"
        Me.オービス登録.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label31.Location = New System.Drawing.Point(122, 580)
        Me.Label31.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(1332, 0)
        Me.Label31.TabIndex = 949
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(135, 321)
        Me.Label32.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 29)
        Me.Label32.TabIndex = 948
        Me.Label32.Text = "道路名"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.Location = New System.Drawing.Point(252, 219)
        Me.Label33.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(338, 27)
        Me.Label33.TabIndex = 947
        Me.Label33.Text = "Google Mapの緯度経度"
        '
        'ob_google緯度経度
        '
        Me.ob_google緯度経度.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ob_google緯度経度.Location = New System.Drawing.Point(252, 250)
        Me.ob_google緯度経度.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ob_google緯度経度.Name = "ob_google緯度経度"
        Me.ob_google緯度経度.Size = New System.Drawing.Size(320, 31)
        Me.ob_google緯度経度.TabIndex = 936
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.Location = New System.Drawing.Point(102, 52)
        Me.Label35.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(1355, 66)
        Me.Label35.TabIndex = 945
        Me.Label35.Text = "Gorilla Tool （オービス地点登録データ管理） for Gorilla"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(16, 12)
        Me.Label36.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(122, 23)
        Me.Label36.TabIndex = 944
        Me.Label36.Text = "Ver 22.5.12"
        '
        'Gorilla用SDカードへ変換
        '
        Me.Gorilla用SDカードへ変換.BackColor = System.Drawing.Color.Honeydew
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label14)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.ProgressBar1)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label19)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.入力フォルダを選択)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label20)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.入力フォルダ)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.出力フォルダを選択)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label21)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.出力先フォルダ)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.終了2)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.SDメモリカード出力)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.すべてチェックを外す)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.すべてチェックする)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.ファイル選択リスト)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label16)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.日付2)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label17)
        Me.Gorilla用SDカードへ変換.Controls.Add(Me.Label18)
        Me.Gorilla用SDカードへ変換.Location = New System.Drawing.Point(4, 39)
        Me.Gorilla用SDカードへ変換.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Gorilla用SDカードへ変換.Name = "Gorilla用SDカードへ変換"
        Me.Gorilla用SDカードへ変換.Padding = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Gorilla用SDカードへ変換.Size = New System.Drawing.Size(1568, 973)
        Me.Gorilla用SDカードへ変換.TabIndex = 1
        Me.Gorilla用SDカードへ変換.Text = "Gorilla用SDカード変換"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(1100, 198)
        Me.Label14.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(210, 23)
        Me.Label14.TabIndex = 942
        Me.Label14.Text = "通常「DRIVE」フォルダ"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(1075, 490)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(362, 22)
        Me.ProgressBar1.TabIndex = 941
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(128, 249)
        Me.Label19.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(527, 23)
        Me.Label19.TabIndex = 940
        Me.Label19.Text = "SDメモリカードへ出力する地点登録ファイルにチェックする。"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '入力フォルダを選択
        '
        Me.入力フォルダを選択.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.入力フォルダを選択.Location = New System.Drawing.Point(858, 138)
        Me.入力フォルダを選択.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.入力フォルダを選択.Name = "入力フォルダを選択"
        Me.入力フォルダを選択.Size = New System.Drawing.Size(228, 44)
        Me.入力フォルダを選択.TabIndex = 939
        Me.入力フォルダを選択.Text = "PCのフォルダを選択"
        Me.入力フォルダを選択.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label20.Location = New System.Drawing.Point(152, 150)
        Me.Label20.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(127, 24)
        Me.Label20.TabIndex = 938
        Me.Label20.Text = "入力フォルダ"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '入力フォルダ
        '
        Me.入力フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.入力フォルダ.Location = New System.Drawing.Point(300, 142)
        Me.入力フォルダ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.入力フォルダ.Name = "入力フォルダ"
        Me.入力フォルダ.Size = New System.Drawing.Size(546, 31)
        Me.入力フォルダ.TabIndex = 0
        '
        '出力フォルダを選択
        '
        Me.出力フォルダを選択.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.出力フォルダを選択.Location = New System.Drawing.Point(858, 186)
        Me.出力フォルダを選択.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.出力フォルダを選択.Name = "出力フォルダを選択"
        Me.出力フォルダを選択.Size = New System.Drawing.Size(228, 44)
        Me.出力フォルダを選択.TabIndex = 936
        Me.出力フォルダを選択.Text = "SDのフォルダを選択"
        Me.出力フォルダを選択.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label21.Location = New System.Drawing.Point(125, 196)
        Me.Label21.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(151, 24)
        Me.Label21.TabIndex = 935
        Me.Label21.Text = "出力先フォルダ"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '出力先フォルダ
        '
        Me.出力先フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.出力先フォルダ.Location = New System.Drawing.Point(300, 190)
        Me.出力先フォルダ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.出力先フォルダ.Name = "出力先フォルダ"
        Me.出力先フォルダ.Size = New System.Drawing.Size(546, 31)
        Me.出力先フォルダ.TabIndex = 1
        '
        '終了2
        '
        Me.終了2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.終了2.Location = New System.Drawing.Point(1075, 642)
        Me.終了2.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.終了2.Name = "終了2"
        Me.終了2.Size = New System.Drawing.Size(300, 52)
        Me.終了2.TabIndex = 900
        Me.終了2.Text = "終了"
        Me.終了2.UseVisualStyleBackColor = True
        '
        'SDメモリカード出力
        '
        Me.SDメモリカード出力.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.SDメモリカード出力.Location = New System.Drawing.Point(1075, 420)
        Me.SDメモリカード出力.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.SDメモリカード出力.Name = "SDメモリカード出力"
        Me.SDメモリカード出力.Size = New System.Drawing.Size(300, 52)
        Me.SDメモリカード出力.TabIndex = 932
        Me.SDメモリカード出力.Text = "SDメモリカード出力"
        Me.SDメモリカード出力.UseVisualStyleBackColor = True
        '
        'すべてチェックを外す
        '
        Me.すべてチェックを外す.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.すべてチェックを外す.Location = New System.Drawing.Point(1075, 344)
        Me.すべてチェックを外す.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.すべてチェックを外す.Name = "すべてチェックを外す"
        Me.すべてチェックを外す.Size = New System.Drawing.Size(300, 52)
        Me.すべてチェックを外す.TabIndex = 931
        Me.すべてチェックを外す.Text = "すべてチェックを外す"
        Me.すべてチェックを外す.UseVisualStyleBackColor = True
        '
        'すべてチェックする
        '
        Me.すべてチェックする.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.すべてチェックする.Location = New System.Drawing.Point(1075, 285)
        Me.すべてチェックする.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.すべてチェックする.Name = "すべてチェックする"
        Me.すべてチェックする.Size = New System.Drawing.Size(300, 52)
        Me.すべてチェックする.TabIndex = 930
        Me.すべてチェックする.Text = "すべてチェックする"
        Me.すべてチェックする.UseVisualStyleBackColor = True
        '
        'ファイル選択リスト
        '
        Me.ファイル選択リスト.AllowUserToAddRows = False
        Me.ファイル選択リスト.AllowUserToDeleteRows = False
        Me.ファイル選択リスト.BackgroundColor = System.Drawing.Color.SeaShell
        Me.ファイル選択リスト.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ファイル選択リスト.Location = New System.Drawing.Point(124, 280)
        Me.ファイル選択リスト.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ファイル選択リスト.Name = "ファイル選択リスト"
        Me.ファイル選択リスト.ReadOnly = True
        Me.ファイル選択リスト.RowTemplate.Height = 21
        Me.ファイル選択リスト.Size = New System.Drawing.Size(928, 657)
        Me.ファイル選択リスト.TabIndex = 10
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.Location = New System.Drawing.Point(1428, 914)
        Me.Label16.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(83, 24)
        Me.Label16.TabIndex = 927
        Me.Label16.Text = "by kaede"
        '
        '日付2
        '
        Me.日付2.AutoSize = True
        Me.日付2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日付2.Location = New System.Drawing.Point(1318, 12)
        Me.日付2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.日付2.Name = "日付2"
        Me.日付2.Size = New System.Drawing.Size(68, 23)
        Me.日付2.TabIndex = 923
        Me.日付2.Text = "日付2"
        Me.日付2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.Location = New System.Drawing.Point(102, 52)
        Me.Label17.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(1355, 66)
        Me.Label17.TabIndex = 922
        Me.Label17.Text = "Gorilla Tool （登録地点をSDメモリカードへ出力） for Gorilla"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(16, 12)
        Me.Label18.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 23)
        Me.Label18.TabIndex = 921
        Me.Label18.Text = "Ver 9.24"
        '
        'ルート登録
        '
        Me.ルート登録.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ルート登録.Controls.Add(Me.Label45)
        Me.ルート登録.Controls.Add(Me.Label44)
        Me.ルート登録.Controls.Add(Me.Label34)
        Me.ルート登録.Controls.Add(Me.Label40)
        Me.ルート登録.Controls.Add(Me.ルートのフォルダを選択)
        Me.ルート登録.Controls.Add(Me.Label41)
        Me.ルート登録.Controls.Add(Me.ルート入力フォルダ)
        Me.ルート登録.Controls.Add(Me.ルート出力フォルダを選択)
        Me.ルート登録.Controls.Add(Me.Label42)
        Me.ルート登録.Controls.Add(Me.ルート出力先フォルダ)
        Me.ルート登録.Controls.Add(Me.ルート登録終了)
        Me.ルート登録.Controls.Add(Me.ルートSDメモリカード出力)
        Me.ルート登録.Controls.Add(Me.ルートすべてチェックを外す)
        Me.ルート登録.Controls.Add(Me.ルートすべてチェックする)
        Me.ルート登録.Controls.Add(Me.ルートファイル選択リスト)
        Me.ルート登録.Controls.Add(Me.Label43)
        Me.ルート登録.Controls.Add(Me.日付3)
        Me.ルート登録.Controls.Add(Me.Label3)
        Me.ルート登録.Location = New System.Drawing.Point(4, 39)
        Me.ルート登録.Name = "ルート登録"
        Me.ルート登録.Padding = New System.Windows.Forms.Padding(3)
        Me.ルート登録.Size = New System.Drawing.Size(1568, 973)
        Me.ルート登録.TabIndex = 4
        Me.ルート登録.Text = "ルート登録"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(1005, 257)
        Me.Label45.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(506, 23)
        Me.Label45.TabIndex = 978
        Me.Label45.Text = "チェックされていないルートはSDカードから削除されます。"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label44.Location = New System.Drawing.Point(1103, 157)
        Me.Label44.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(261, 23)
        Me.Label44.TabIndex = 977
        Me.Label44.Text = "ルート登録ファイルのフォルダ"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(1103, 206)
        Me.Label34.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(210, 23)
        Me.Label34.TabIndex = 976
        Me.Label34.Text = "通常「DRIVE」フォルダ"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(131, 257)
        Me.Label40.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(535, 23)
        Me.Label40.TabIndex = 974
        Me.Label40.Text = "SDメモリカードへ出力するルート登録ファイルにチェックする。"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ルートのフォルダを選択
        '
        Me.ルートのフォルダを選択.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルートのフォルダを選択.Location = New System.Drawing.Point(861, 146)
        Me.ルートのフォルダを選択.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルートのフォルダを選択.Name = "ルートのフォルダを選択"
        Me.ルートのフォルダを選択.Size = New System.Drawing.Size(228, 44)
        Me.ルートのフォルダを選択.TabIndex = 973
        Me.ルートのフォルダを選択.Text = "PCのフォルダを選択"
        Me.ルートのフォルダを選択.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(155, 158)
        Me.Label41.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(127, 24)
        Me.Label41.TabIndex = 972
        Me.Label41.Text = "入力フォルダ"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ルート入力フォルダ
        '
        Me.ルート入力フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルート入力フォルダ.Location = New System.Drawing.Point(303, 150)
        Me.ルート入力フォルダ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルート入力フォルダ.Name = "ルート入力フォルダ"
        Me.ルート入力フォルダ.Size = New System.Drawing.Size(546, 31)
        Me.ルート入力フォルダ.TabIndex = 962
        '
        'ルート出力フォルダを選択
        '
        Me.ルート出力フォルダを選択.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルート出力フォルダを選択.Location = New System.Drawing.Point(861, 194)
        Me.ルート出力フォルダを選択.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルート出力フォルダを選択.Name = "ルート出力フォルダを選択"
        Me.ルート出力フォルダを選択.Size = New System.Drawing.Size(228, 44)
        Me.ルート出力フォルダを選択.TabIndex = 971
        Me.ルート出力フォルダを選択.Text = "SDのフォルダを選択"
        Me.ルート出力フォルダを選択.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label42.Location = New System.Drawing.Point(128, 204)
        Me.Label42.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(151, 24)
        Me.Label42.TabIndex = 970
        Me.Label42.Text = "出力先フォルダ"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ルート出力先フォルダ
        '
        Me.ルート出力先フォルダ.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルート出力先フォルダ.Location = New System.Drawing.Point(303, 198)
        Me.ルート出力先フォルダ.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルート出力先フォルダ.Name = "ルート出力先フォルダ"
        Me.ルート出力先フォルダ.Size = New System.Drawing.Size(546, 31)
        Me.ルート出力先フォルダ.TabIndex = 963
        '
        'ルート登録終了
        '
        Me.ルート登録終了.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルート登録終了.Location = New System.Drawing.Point(1098, 650)
        Me.ルート登録終了.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルート登録終了.Name = "ルート登録終了"
        Me.ルート登録終了.Size = New System.Drawing.Size(300, 52)
        Me.ルート登録終了.TabIndex = 965
        Me.ルート登録終了.Text = "終了"
        Me.ルート登録終了.UseVisualStyleBackColor = True
        '
        'ルートSDメモリカード出力
        '
        Me.ルートSDメモリカード出力.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルートSDメモリカード出力.Location = New System.Drawing.Point(1098, 450)
        Me.ルートSDメモリカード出力.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルートSDメモリカード出力.Name = "ルートSDメモリカード出力"
        Me.ルートSDメモリカード出力.Size = New System.Drawing.Size(300, 52)
        Me.ルートSDメモリカード出力.TabIndex = 969
        Me.ルートSDメモリカード出力.Text = "SDメモリカード出力"
        Me.ルートSDメモリカード出力.UseVisualStyleBackColor = True
        '
        'ルートすべてチェックを外す
        '
        Me.ルートすべてチェックを外す.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルートすべてチェックを外す.Location = New System.Drawing.Point(1098, 366)
        Me.ルートすべてチェックを外す.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルートすべてチェックを外す.Name = "ルートすべてチェックを外す"
        Me.ルートすべてチェックを外す.Size = New System.Drawing.Size(300, 52)
        Me.ルートすべてチェックを外す.TabIndex = 968
        Me.ルートすべてチェックを外す.Text = "すべてチェックを外す"
        Me.ルートすべてチェックを外す.UseVisualStyleBackColor = True
        '
        'ルートすべてチェックする
        '
        Me.ルートすべてチェックする.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ルートすべてチェックする.Location = New System.Drawing.Point(1098, 305)
        Me.ルートすべてチェックする.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルートすべてチェックする.Name = "ルートすべてチェックする"
        Me.ルートすべてチェックする.Size = New System.Drawing.Size(300, 52)
        Me.ルートすべてチェックする.TabIndex = 967
        Me.ルートすべてチェックする.Text = "すべてチェックする"
        Me.ルートすべてチェックする.UseVisualStyleBackColor = True
        '
        'ルートファイル選択リスト
        '
        Me.ルートファイル選択リスト.AllowUserToAddRows = False
        Me.ルートファイル選択リスト.AllowUserToDeleteRows = False
        Me.ルートファイル選択リスト.BackgroundColor = System.Drawing.Color.SeaShell
        Me.ルートファイル選択リスト.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.ルートファイル選択リスト.Location = New System.Drawing.Point(132, 293)
        Me.ルートファイル選択リスト.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.ルートファイル選択リスト.Name = "ルートファイル選択リスト"
        Me.ルートファイル選択リスト.ReadOnly = True
        Me.ルートファイル選択リスト.RowTemplate.Height = 21
        Me.ルートファイル選択リスト.Size = New System.Drawing.Size(928, 657)
        Me.ルートファイル選択リスト.TabIndex = 964
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(1434, 926)
        Me.Label43.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(83, 24)
        Me.Label43.TabIndex = 966
        Me.Label43.Text = "by kaede"
        '
        '日付3
        '
        Me.日付3.AutoSize = True
        Me.日付3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.日付3.Location = New System.Drawing.Point(1324, 12)
        Me.日付3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.日付3.Name = "日付3"
        Me.日付3.Size = New System.Drawing.Size(68, 23)
        Me.日付3.TabIndex = 924
        Me.日付3.Text = "日付3"
        Me.日付3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(102, 52)
        Me.Label3.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1355, 66)
        Me.Label3.TabIndex = 923
        Me.Label3.Text = "Gorilla Tool （ルートをSDメモリカードに出力） for Gorilla"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'メニュー
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1578, 1029)
        Me.Controls.Add(Me.Tab)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.Name = "メニュー"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gorilla tool メニュー"
        Me.Tab.ResumeLayout(False)
        Me.地点登録.ResumeLayout(False)
        Me.地点登録.PerformLayout()
        Me.オービス地点登録.ResumeLayout(False)
        Me.オービス地点登録.PerformLayout()
        Me.道路種別.ResumeLayout(False)
        Me.道路種別.PerformLayout()
        Me.上り下り.ResumeLayout(False)
        Me.上り下り.PerformLayout()
        Me.Gorilla用SDカードへ変換.ResumeLayout(False)
        Me.Gorilla用SDカードへ変換.PerformLayout()
        CType(Me.ファイル選択リスト, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ルート登録.ResumeLayout(False)
        Me.ルート登録.PerformLayout()
        CType(Me.ルートファイル選択リスト, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tab As System.Windows.Forms.TabControl
    Friend WithEvents 地点登録 As System.Windows.Forms.TabPage
    Friend WithEvents Gorilla用SDカードへ変換 As System.Windows.Forms.TabPage
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents メモ As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents 出力ファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents 日付 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents 終了 As System.Windows.Forms.Button
    Friend WithEvents csv作成 As System.Windows.Forms.Button
    Friend WithEvents 登録 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 地点名 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents google緯度経度 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tel As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents 入力フォルダを選択 As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents 入力フォルダ As System.Windows.Forms.TextBox
    Friend WithEvents 出力フォルダを選択 As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents 出力先フォルダ As System.Windows.Forms.TextBox
    Friend WithEvents 終了2 As System.Windows.Forms.Button
    Friend WithEvents SDメモリカード出力 As System.Windows.Forms.Button
    Friend WithEvents すべてチェックを外す As System.Windows.Forms.Button
    Friend WithEvents すべてチェックする As System.Windows.Forms.Button
    Friend WithEvents ファイル選択リスト As System.Windows.Forms.DataGridView
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents 日付2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents オービス地点登録 As System.Windows.Forms.TabPage
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents オービス地点名 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents 進入角 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents オービス出力ファイル名 As System.Windows.Forms.TextBox
    Friend WithEvents オービス日付 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents オービス終了 As System.Windows.Forms.Button
    Friend WithEvents オービスcsv作成 As System.Windows.Forms.Button
    Friend WithEvents オービス登録 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents ob_google緯度経度 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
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
