Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeDgv3AndLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DataGridViewTextBoxColumn106
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle41.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.Color.Black
        DataGridViewTextBoxColumn106.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn106.HeaderText = "No"
        DataGridViewTextBoxColumn106.MinimumWidth = 50
        DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        DataGridViewTextBoxColumn106.ReadOnly = True
        DataGridViewTextBoxColumn106.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn106.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn106.ToolTipText = "【 No 】 マス入力で自動表示。左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn107
        '
        DataGridViewTextBoxColumn107.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.Color.Blue
        DataGridViewTextBoxColumn107.DefaultCellStyle = DataGridViewCellStyle42
        DataGridViewTextBoxColumn107.FillWeight = 250.0!
        DataGridViewTextBoxColumn107.HeaderText = "マ ス"
        DataGridViewTextBoxColumn107.MinimumWidth = 170
        DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        DataGridViewTextBoxColumn107.ReadOnly = True
        DataGridViewTextBoxColumn107.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn107.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn107.ToolTipText = "【 マス 】 左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn108
        '
        DataGridViewTextBoxColumn108.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle43.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle43.Format = "N1"
        DataGridViewCellStyle43.NullValue = Nothing
        DataGridViewTextBoxColumn108.DefaultCellStyle = DataGridViewCellStyle43
        DataGridViewTextBoxColumn108.HeaderText = "段差"
        DataGridViewTextBoxColumn108.MinimumWidth = 40
        DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        DataGridViewTextBoxColumn108.ReadOnly = True
        DataGridViewTextBoxColumn108.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn108.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn108.ToolTipText = "【 マス 段 差 値 ㎝ 】 マス入力で自動表示（優先）。左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn109
        '
        DataGridViewTextBoxColumn109.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle44.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle44.Format = "N1"
        DataGridViewCellStyle44.NullValue = Nothing
        DataGridViewTextBoxColumn109.DefaultCellStyle = DataGridViewCellStyle44
        DataGridViewTextBoxColumn109.HeaderText = "角度"
        DataGridViewTextBoxColumn109.MinimumWidth = 40
        DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        DataGridViewTextBoxColumn109.ReadOnly = True
        DataGridViewTextBoxColumn109.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn109.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn109.ToolTipText = "【 マス 曲がり 角 度 値 °】 マス入力で自動表示（優先）。左クリック後、リスト選択可。" &
    "（下流管からみて曲がり角度）"
        '
        'DataGridViewTextBoxColumn110
        '
        DataGridViewTextBoxColumn110.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.Color.Black
        DataGridViewTextBoxColumn110.DefaultCellStyle = DataGridViewCellStyle45
        DataGridViewTextBoxColumn110.HeaderText = "左右"
        DataGridViewTextBoxColumn110.MinimumWidth = 35
        DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        DataGridViewTextBoxColumn110.ReadOnly = True
        DataGridViewTextBoxColumn110.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn110.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn110.ToolTipText = "【 マス 左 右 】 マスと同時入力で自動表示（優先）。左クリック後、リスト選択可。（下流管からみ" &
    "て曲がり方向）"
        '
        'DataGridViewTextBoxColumn111
        '
        DataGridViewTextBoxColumn111.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle46.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle46.Format = "N1"
        DataGridViewCellStyle46.NullValue = Nothing
        DataGridViewTextBoxColumn111.DefaultCellStyle = DataGridViewCellStyle46
        DataGridViewTextBoxColumn111.HeaderText = "管底"
        DataGridViewTextBoxColumn111.MinimumWidth = 35
        DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        DataGridViewTextBoxColumn111.ReadOnly = True
        DataGridViewTextBoxColumn111.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn111.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn111.ToolTipText = "【 マス 管 底 ㎝ 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn112
        '
        DataGridViewTextBoxColumn112.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle47.Format = "N1"
        DataGridViewCellStyle47.NullValue = Nothing
        DataGridViewTextBoxColumn112.DefaultCellStyle = DataGridViewCellStyle47
        DataGridViewTextBoxColumn112.HeaderText = "S底"
        DataGridViewTextBoxColumn112.MinimumWidth = 35
        DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        DataGridViewTextBoxColumn112.ReadOnly = True
        DataGridViewTextBoxColumn112.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn112.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn112.ToolTipText = "【 マス S 管 底 ㎝ 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn113
        '
        DataGridViewTextBoxColumn113.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle48.Format = "N3"
        DataGridViewCellStyle48.NullValue = Nothing
        DataGridViewTextBoxColumn113.DefaultCellStyle = DataGridViewCellStyle48
        DataGridViewTextBoxColumn113.HeaderText = "管底高"
        DataGridViewTextBoxColumn113.MinimumWidth = 60
        DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        DataGridViewTextBoxColumn113.ReadOnly = True
        DataGridViewTextBoxColumn113.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn113.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn113.ToolTipText = "【 管 底 高 m 】 初期値自動表示。左クリック後、リスト選択可。最上段以外 区間距離入力で自動表" &
    "示。標高表示・その他の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn114
        '
        DataGridViewTextBoxColumn114.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle49.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle49.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle49.Format = "N3"
        DataGridViewCellStyle49.NullValue = Nothing
        DataGridViewTextBoxColumn114.DefaultCellStyle = DataGridViewCellStyle49
        DataGridViewTextBoxColumn114.HeaderText = "S高"
        DataGridViewTextBoxColumn114.MinimumWidth = 40
        DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        DataGridViewTextBoxColumn114.ReadOnly = True
        DataGridViewTextBoxColumn114.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn114.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn114.ToolTipText = "【 S 管 底 高 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn115
        '
        DataGridViewTextBoxColumn115.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle50.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle50.Format = "N3"
        DataGridViewCellStyle50.NullValue = Nothing
        DataGridViewTextBoxColumn115.DefaultCellStyle = DataGridViewCellStyle50
        DataGridViewTextBoxColumn115.HeaderText = "土被"
        DataGridViewTextBoxColumn115.MinimumWidth = 40
        DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        DataGridViewTextBoxColumn115.ReadOnly = True
        DataGridViewTextBoxColumn115.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn115.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn115.ToolTipText = "【 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn116
        '
        DataGridViewTextBoxColumn116.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle51.Format = "N3"
        DataGridViewCellStyle51.NullValue = Nothing
        DataGridViewTextBoxColumn116.DefaultCellStyle = DataGridViewCellStyle51
        DataGridViewTextBoxColumn116.HeaderText = "S土"
        DataGridViewTextBoxColumn116.MinimumWidth = 40
        DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        DataGridViewTextBoxColumn116.ReadOnly = True
        DataGridViewTextBoxColumn116.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn116.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn116.ToolTipText = "【 S 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn117
        '
        DataGridViewTextBoxColumn117.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle52.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle52.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle52.Format = "N2"
        DataGridViewCellStyle52.NullValue = Nothing
        DataGridViewTextBoxColumn117.DefaultCellStyle = DataGridViewCellStyle52
        DataGridViewTextBoxColumn117.HeaderText = "地盤高"
        DataGridViewTextBoxColumn117.MinimumWidth = 55
        DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        DataGridViewTextBoxColumn117.ReadOnly = True
        DataGridViewTextBoxColumn117.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn117.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn117.ToolTipText = "【 地 盤 高 m 】 マス入力で自動表示。左クリック後、リスト選択可（優先）。標高表示・その他の" &
    "場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn118
        '
        DataGridViewTextBoxColumn118.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle53.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle53.Format = "N2"
        DataGridViewCellStyle53.NullValue = Nothing
        DataGridViewTextBoxColumn118.DefaultCellStyle = DataGridViewCellStyle53
        DataGridViewTextBoxColumn118.HeaderText = "距離"
        DataGridViewTextBoxColumn118.MinimumWidth = 55
        DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        DataGridViewTextBoxColumn118.ReadOnly = True
        DataGridViewTextBoxColumn118.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn118.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn118.ToolTipText = "【 区 間 距 離 m 】 （単距離、延長等）左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn119
        '
        DataGridViewTextBoxColumn119.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle54.Format = "N2"
        DataGridViewCellStyle54.NullValue = Nothing
        DataGridViewTextBoxColumn119.DefaultCellStyle = DataGridViewCellStyle54
        DataGridViewTextBoxColumn119.HeaderText = "追加"
        DataGridViewTextBoxColumn119.MinimumWidth = 40
        DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        DataGridViewTextBoxColumn119.ReadOnly = True
        DataGridViewTextBoxColumn119.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn119.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn119.ToolTipText = "【 追 加 距 離 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn120
        '
        DataGridViewTextBoxColumn120.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle55.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle55.Format = "N1"
        DataGridViewCellStyle55.NullValue = Nothing
        DataGridViewTextBoxColumn120.DefaultCellStyle = DataGridViewCellStyle55
        DataGridViewTextBoxColumn120.HeaderText = "勾配"
        DataGridViewTextBoxColumn120.MinimumWidth = 35
        DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        DataGridViewTextBoxColumn120.ReadOnly = True
        DataGridViewTextBoxColumn120.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn120.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn120.ToolTipText = "【 勾 配 % 】 区間距離入力で自動表示。左クリック後、リスト選択可（優先）。‰の場合は、「縦" &
    "断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn121
        '
        DataGridViewTextBoxColumn121.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle56.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle56.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle56.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle56.NullValue = Nothing
        DataGridViewTextBoxColumn121.DefaultCellStyle = DataGridViewCellStyle56
        DataGridViewTextBoxColumn121.HeaderText = "管種"
        DataGridViewTextBoxColumn121.MinimumWidth = 35
        DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        DataGridViewTextBoxColumn121.ReadOnly = True
        DataGridViewTextBoxColumn121.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn121.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn121.ToolTipText = "【 管 種 】 区間距離入力で自動表示。左クリック後、リスト選択可（優先）。"
        '
        'DataGridViewTextBoxColumn122
        '
        DataGridViewTextBoxColumn122.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle57.NullValue = Nothing
        DataGridViewTextBoxColumn122.DefaultCellStyle = DataGridViewCellStyle57
        DataGridViewTextBoxColumn122.HeaderText = "呼径"
        DataGridViewTextBoxColumn122.MinimumWidth = 30
        DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        DataGridViewTextBoxColumn122.ReadOnly = True
        DataGridViewTextBoxColumn122.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn122.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn122.ToolTipText = "【 呼び 径 φ 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn123
        '
        DataGridViewTextBoxColumn123.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle58.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle58.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle58.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle58.NullValue = Nothing
        DataGridViewTextBoxColumn123.DefaultCellStyle = DataGridViewCellStyle58
        DataGridViewTextBoxColumn123.HeaderText = "管径"
        DataGridViewTextBoxColumn123.MinimumWidth = 30
        DataGridViewTextBoxColumn123.Name = "DataGridViewTextBoxColumn123"
        DataGridViewTextBoxColumn123.ReadOnly = True
        DataGridViewTextBoxColumn123.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn123.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn123.ToolTipText = "【 管 径 数 値 mm 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn124
        '
        DataGridViewTextBoxColumn124.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle59.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Gray
        DataGridViewTextBoxColumn124.DefaultCellStyle = DataGridViewCellStyle59
        DataGridViewTextBoxColumn124.HeaderText = "線色"
        DataGridViewTextBoxColumn124.MinimumWidth = 20
        DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        DataGridViewTextBoxColumn124.ReadOnly = True
        DataGridViewTextBoxColumn124.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn124.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn124.ToolTipText = "【 線 色 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn125
        '
        DataGridViewTextBoxColumn125.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle60.ForeColor = System.Drawing.Color.Gray
        DataGridViewTextBoxColumn125.DefaultCellStyle = DataGridViewCellStyle60
        DataGridViewTextBoxColumn125.HeaderText = "線種"
        DataGridViewTextBoxColumn125.MinimumWidth = 20
        DataGridViewTextBoxColumn125.Name = "DataGridViewTextBoxColumn125"
        DataGridViewTextBoxColumn125.ReadOnly = True
        DataGridViewTextBoxColumn125.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn125.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn125.ToolTipText = "【 線 種 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn126
        '
        DataGridViewTextBoxColumn126.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle61.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle61.NullValue = Nothing
        DataGridViewTextBoxColumn126.DefaultCellStyle = DataGridViewCellStyle61
        DataGridViewTextBoxColumn126.FillWeight = 300.0!
        DataGridViewTextBoxColumn126.HeaderText = "枝線"
        DataGridViewTextBoxColumn126.MinimumWidth = 60
        DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        DataGridViewTextBoxColumn126.ReadOnly = True
        DataGridViewTextBoxColumn126.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn126.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn126.ToolTipText = "【 枝 線 】 枝線を合流させるマスを指定します。"
        '
        'Dgv3
        '
        Me.Dgv3.AllowUserToAddRows = False
        Me.Dgv3.AllowUserToDeleteRows = False
        Me.Dgv3.AllowUserToResizeColumns = False
        Me.Dgv3.AllowUserToResizeRows = False
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.Dgv3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Column40, Column41, Column42, Column43, Column44, Column45, Column46, Column47, Column48, Column49, Column50, Column51, Column52, Column53, Column54, Column55, Column56, Column57, Column58, Column59, Column60, Column61, Column62, Column63, Column64, Column65, Column66, Column67, Column68, Column69, Column70, Column71, Column72, Column73, Column74, Column75, Column76, Column77, Column78, Column79, Column80, Column81, Column82, Column83, Column84, Column85, Column86, Column87, Column88, Column89, Column90, Column91, Column92, Column93, Column94, Column95, Column96, Column97, Column98, Column99, Column100, Column101, Column102, Column103, Column104, Column105, Column106, Column107, Column108, Column109, Column110, Column111, Column112, Column113, Column114, Column115})
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv3.DefaultCellStyle = DataGridViewCellStyle63
        Me.Dgv3.Location = New System.Drawing.Point(3, 3)
        Me.Dgv3.MultiSelect = False
        Me.Dgv3.Name = "Dgv3"
        Me.Dgv3.RowHeadersVisible = False
        Me.Dgv3.RowTemplate.Height = 21
        Me.Dgv3.Size = New System.Drawing.Size(70, 10)
        Me.Dgv3.TabIndex = 1
        Me.Dgv3.Visible = False
        '
        'Column40
        '
        Column40.HeaderText = "sen0"
        Column40.Name = "Column40"
        Column40.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column40.Width = 40
        '
        'Column41
        '
        Column41.HeaderText = "sen1"
        Column41.Name = "Column41"
        Column41.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column41.Width = 40
        '
        'Column42
        '
        Column42.HeaderText = "sen2"
        Column42.Name = "Column42"
        Column42.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column42.Width = 40
        '
        'Column43
        '
        Column43.HeaderText = "sen3"
        Column43.Name = "Column43"
        Column43.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column43.Width = 40
        '
        'Column44
        '
        Column44.HeaderText = "sen4"
        Column44.Name = "Column44"
        Column44.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column44.Width = 40
        '
        'Column45
        '
        Column45.HeaderText = "sen5"
        Column45.Name = "Column45"
        Column45.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column45.Width = 40
        '
        'Column46
        '
        Column46.HeaderText = "sen6"
        Column46.Name = "Column46"
        Column46.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column46.Width = 40
        '
        'Column47
        '
        Column47.HeaderText = "ymj7"
        Column47.Name = "Column47"
        Column47.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column47.Width = 40
        '
        'Column48
        '
        Column48.HeaderText = "ymj8"
        Column48.Name = "Column48"
        Column48.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column48.Width = 40
        '
        'Column49
        '
        Column49.HeaderText = "ymj9"
        Column49.Name = "Column49"
        Column49.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column49.Width = 40
        '
        'Column50
        '
        Column50.HeaderText = "ymj10"
        Column50.Name = "Column50"
        Column50.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column50.Width = 40
        '
        'Column51
        '
        Column51.HeaderText = "ymj11"
        Column51.Name = "Column51"
        Column51.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column51.Width = 40
        '
        'Column52
        '
        Column52.HeaderText = "ymj12"
        Column52.Name = "Column52"
        Column52.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column52.Width = 40
        '
        'Column53
        '
        Column53.HeaderText = "imj13"
        Column53.Name = "Column53"
        Column53.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column53.Width = 40
        '
        'Column54
        '
        Column54.HeaderText = "imj14"
        Column54.Name = "Column54"
        Column54.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column54.Width = 40
        '
        'Column55
        '
        Column55.HeaderText = "imj15"
        Column55.Name = "Column55"
        Column55.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column55.Width = 40
        '
        'Column56
        '
        Column56.HeaderText = "imj16"
        Column56.Name = "Column56"
        Column56.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column56.Width = 40
        '
        'Column57
        '
        Column57.HeaderText = "imj17"
        Column57.Name = "Column57"
        Column57.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column57.Width = 40
        '
        'Column58
        '
        Column58.HeaderText = "imj18"
        Column58.Name = "Column58"
        Column58.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column58.Width = 40
        '
        'Column59
        '
        Column59.HeaderText = "y1s19"
        Column59.Name = "Column59"
        Column59.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column59.Width = 40
        '
        'Column60
        '
        Column60.HeaderText = "y1s20"
        Column60.Name = "Column60"
        Column60.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column60.Width = 40
        '
        'Column61
        '
        Column61.HeaderText = "y1s21"
        Column61.Name = "Column61"
        Column61.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column61.Width = 40
        '
        'Column62
        '
        Column62.HeaderText = "y1s22"
        Column62.Name = "Column62"
        Column62.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column62.Width = 40
        '
        'Column63
        '
        Column63.HeaderText = "y1s23"
        Column63.Name = "Column63"
        Column63.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column63.Width = 40
        '
        'Column64
        '
        Column64.HeaderText = "y1s24"
        Column64.Name = "Column64"
        Column64.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column64.Width = 40
        '
        'Column65
        '
        Column65.HeaderText = "y1s25"
        Column65.Name = "Column65"
        Column65.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column65.Width = 40
        '
        'Column66
        '
        Column66.HeaderText = "y1s26"
        Column66.Name = "Column66"
        Column66.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column66.Width = 40
        '
        'Column67
        '
        Column67.HeaderText = "rmj27"
        Column67.Name = "Column67"
        Column67.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column67.Width = 40
        '
        'Column68
        '
        Column68.HeaderText = "rmj28"
        Column68.Name = "Column68"
        Column68.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column68.Width = 40
        '
        'Column69
        '
        Column69.HeaderText = "rmj29"
        Column69.Name = "Column69"
        Column69.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column69.Width = 40
        '
        'Column70
        '
        Column70.HeaderText = "rmj30"
        Column70.Name = "Column70"
        Column70.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column70.Width = 40
        '
        'Column71
        '
        Column71.HeaderText = "rmj31"
        Column71.Name = "Column71"
        Column71.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column71.Width = 40
        '
        'Column72
        '
        Column72.HeaderText = "rmj32"
        Column72.Name = "Column72"
        Column72.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column72.Width = 40
        '
        'Column73
        '
        Column73.HeaderText = "r1s33"
        Column73.Name = "Column73"
        Column73.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column73.Width = 40
        '
        'Column74
        '
        Column74.HeaderText = "r1s34"
        Column74.Name = "Column74"
        Column74.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column74.Width = 40
        '
        'Column75
        '
        Column75.HeaderText = "ris35"
        Column75.Name = "Column75"
        Column75.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column75.Width = 40
        '
        'Column76
        '
        Column76.HeaderText = "r1s36"
        Column76.Name = "Column76"
        Column76.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column76.Width = 40
        '
        'Column77
        '
        Column77.HeaderText = "r1s37"
        Column77.Name = "Column77"
        Column77.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column77.Width = 40
        '
        'Column78
        '
        Column78.HeaderText = "r1s38"
        Column78.Name = "Column78"
        Column78.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column78.Width = 40
        '
        'Column79
        '
        Column79.HeaderText = "r2s39"
        Column79.Name = "Column79"
        Column79.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column79.Width = 40
        '
        'Column80
        '
        Column80.HeaderText = "r2s40"
        Column80.Name = "Column80"
        Column80.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column80.Width = 40
        '
        'Column81
        '
        Column81.HeaderText = "r2s41"
        Column81.Name = "Column81"
        Column81.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column81.Width = 40
        '
        'Column82
        '
        Column82.HeaderText = "r2s42"
        Column82.Name = "Column82"
        Column82.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column82.Width = 40
        '
        'Column83
        '
        Column83.HeaderText = "r2s43"
        Column83.Name = "Column83"
        Column83.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column83.Width = 40
        '
        'Column84
        '
        Column84.HeaderText = "r2s44"
        Column84.Name = "Column84"
        Column84.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column84.Width = 40
        '
        'Column85
        '
        Column85.HeaderText = "r3s45"
        Column85.Name = "Column85"
        Column85.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column85.Width = 40
        '
        'Column86
        '
        Column86.HeaderText = "r3s46"
        Column86.Name = "Column86"
        Column86.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column86.Width = 40
        '
        'Column87
        '
        Column87.HeaderText = "r3s47"
        Column87.Name = "Column87"
        Column87.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column87.Width = 40
        '
        'Column88
        '
        Column88.HeaderText = "r3s48"
        Column88.Name = "Column88"
        Column88.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column88.Width = 40
        '
        'Column89
        '
        Column89.HeaderText = "r3s49"
        Column89.Name = "Column89"
        Column89.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column89.Width = 40
        '
        'Column90
        '
        Column90.HeaderText = "r3s50"
        Column90.Name = "Column90"
        Column90.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column90.Width = 40
        '
        'Column91
        '
        Column91.HeaderText = "r3s51"
        Column91.Name = "Column91"
        Column91.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column91.Width = 40
        '
        'Column92
        '
        Column92.HeaderText = "r3s52"
        Column92.Name = "Column92"
        Column92.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column92.Width = 40
        '
        'Column93
        '
        Column93.HeaderText = "r3s53"
        Column93.Name = "Column93"
        Column93.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column93.Width = 40
        '
        'Column94
        '
        Column94.HeaderText = "kob54"
        Column94.Name = "Column94"
        Column94.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column94.Width = 40
        '
        'Column95
        '
        Column95.HeaderText = "kob55"
        Column95.Name = "Column95"
        Column95.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column95.Width = 40
        '
        'Column96
        '
        Column96.HeaderText = "kob56"
        Column96.Name = "Column96"
        Column96.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column96.Width = 40
        '
        'Column97
        '
        Column97.HeaderText = "kob57"
        Column97.Name = "Column97"
        Column97.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column97.Width = 40
        '
        'Column98
        '
        Column98.HeaderText = "kob58"
        Column98.Name = "Column98"
        Column98.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column98.Width = 40
        '
        'Column99
        '
        Column99.HeaderText = "jib59"
        Column99.Name = "Column99"
        Column99.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column99.Width = 40
        '
        'Column100
        '
        Column100.HeaderText = "jib60"
        Column100.Name = "Column100"
        Column100.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column100.Width = 40
        '
        'Column101
        '
        Column101.HeaderText = "jib61"
        Column101.Name = "Column101"
        Column101.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column101.Width = 40
        '
        'Column102
        '
        Column102.HeaderText = "jib62"
        Column102.Name = "Column102"
        Column102.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column102.Width = 40
        '
        'Column103
        '
        Column103.HeaderText = "jib63"
        Column103.Name = "Column103"
        Column103.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column103.Width = 40
        '
        'Column104
        '
        Column104.HeaderText = "aik64"
        Column104.Name = "Column104"
        Column104.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column104.Width = 40
        '
        'Column105
        '
        Column105.HeaderText = "aik65"
        Column105.Name = "Column105"
        Column105.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column105.Width = 40
        '
        'Column106
        '
        Column106.HeaderText = "aik66"
        Column106.Name = "Column106"
        Column106.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column106.Width = 40
        '
        'Column107
        '
        Column107.HeaderText = "aik67"
        Column107.Name = "Column107"
        Column107.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column107.Width = 40
        '
        'Column108
        '
        Column108.HeaderText = "aik68"
        Column108.Name = "Column108"
        Column108.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column108.Width = 40
        '
        'Column109
        '
        Column109.HeaderText = "kum69"
        Column109.Name = "Column109"
        Column109.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column109.Width = 40
        '
        'Column110
        '
        Column110.HeaderText = "kum70"
        Column110.Name = "Column110"
        Column110.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column110.Width = 40
        '
        'Column111
        '
        Column111.HeaderText = "kum71"
        Column111.Name = "Column111"
        Column111.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column111.Width = 40
        '
        'Column112
        '
        Column112.HeaderText = "kum72"
        Column112.Name = "Column112"
        Column112.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column112.Width = 40
        '
        'Column113
        '
        Column113.HeaderText = "kum73"
        Column113.Name = "Column113"
        Column113.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column113.Width = 40
        '
        'Column114
        '
        Column114.HeaderText = "kum74"
        Column114.Name = "Column114"
        Column114.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column114.Width = 40
        '
        'Column115
        '
        Column115.HeaderText = "kum75"
        Column115.Name = "Column115"
        Column115.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Column115.Width = 40
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "tdb"
        Me.OpenFileDialog1.FileName = """"""
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "tdb"
        '
        'OpenFileDialog2
        '
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        Me.OpenFileDialog2.Title = "プロジェクトファイルを開く"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.Title = "プロジェクトファイル保存"
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.DefaultExt = "txt"
        Me.SaveFileDialog3.Filter = "テキストファイル(*.txt)|*.txt|すべてのファイル(*.*)|*.*"
        Me.SaveFileDialog3.Title = "縦断面図 Jw座標ファイルデータ 保存"
        '
        'SaveFileDialog4
        '
        Me.SaveFileDialog4.DefaultExt = "txt"
        Me.SaveFileDialog4.Filter = "テキストファイル(*.txt)|*.txt|すべてのファイル(*.*)|*.*"
        Me.SaveFileDialog4.Title = "平面図 線 Jw座標ファイルデータ 保存"
        '
        'SaveFileDialog5
        '
        Me.SaveFileDialog5.DefaultExt = "txt"
        Me.SaveFileDialog5.Filter = "テキストファイル(*.txt)|*.txt|すべてのファイル(*.*)|*.*"
        Me.SaveFileDialog5.Title = "平面図 文字 Jw座標ファイルデータ 保存　　　　　　線データ に続いて 文字データ を保存します"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(992, 566)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimumSize = New System.Drawing.Size(800, 580)
        Me.Name = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.Dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.Dgv4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        CType(Me.Dgv5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        CType(Me.Dgv6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        CType(Me.Dgv7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        CType(Me.Dgv8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.Dgv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dgv3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
