Partial Class Form1
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeDgv6Dgv7()
        Dim DataGridViewCellStyle273 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle274 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle275 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle276 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle277 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle278 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle279 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle280 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle281 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle282 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle283 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle284 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle285 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle286 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle287 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle288 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle289 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle290 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle291 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle292 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle293 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle294 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle295 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle296 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle297 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle298 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle299 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle300 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle301 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle302 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle303 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle304 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle305 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle306 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle307 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle308 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle309 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle310 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle311 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle312 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle313 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle314 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle315 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle316 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle317 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle318 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle319 As DataGridViewCellStyle = New DataGridViewCellStyle()
        Dim DataGridViewCellStyle320 As DataGridViewCellStyle = New DataGridViewCellStyle()
        DataGridViewCellStyle273.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle273.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle273.ForeColor = Color.Gray
        DataGridViewCellStyle273.Format = "N2"
        DataGridViewCellStyle273.NullValue = Nothing
        DataGridViewTextBoxColumn35.DefaultCellStyle = DataGridViewCellStyle273
        DataGridViewTextBoxColumn35.HeaderText = "追加"
        DataGridViewTextBoxColumn35.MinimumWidth = 40
        DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        DataGridViewTextBoxColumn35.ReadOnly = True
        DataGridViewTextBoxColumn35.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn35.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn35.ToolTipText = "【 追 加 距 離 m 】 区間距離入力で自動表示。"
        DataGridViewTextBoxColumn36.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle274.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle274.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle274.ForeColor = Color.Black
        DataGridViewCellStyle274.Format = "N1"
        DataGridViewCellStyle274.NullValue = Nothing
        DataGridViewTextBoxColumn36.DefaultCellStyle = DataGridViewCellStyle274
        DataGridViewTextBoxColumn36.HeaderText = "勾配"
        DataGridViewTextBoxColumn36.MinimumWidth = 35
        DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        DataGridViewTextBoxColumn36.ReadOnly = True
        DataGridViewTextBoxColumn36.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn36.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn36.ToolTipText = "【 勾 配 % 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。‰の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        DataGridViewTextBoxColumn37.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle275.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle275.BackColor = Color.White
        DataGridViewCellStyle275.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle275.ForeColor = Color.Black
        DataGridViewCellStyle275.NullValue = Nothing
        DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle275
        DataGridViewTextBoxColumn37.HeaderText = "管種"
        DataGridViewTextBoxColumn37.MinimumWidth = 35
        DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        DataGridViewTextBoxColumn37.ReadOnly = True
        DataGridViewTextBoxColumn37.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn37.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn37.ToolTipText = "【 管 種 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。"
        DataGridViewTextBoxColumn38.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle276.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle276.BackColor = Color.White
        DataGridViewCellStyle276.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle276.ForeColor = Color.Gray
        DataGridViewCellStyle276.NullValue = Nothing
        DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle276
        DataGridViewTextBoxColumn38.HeaderText = "呼径"
        DataGridViewTextBoxColumn38.MinimumWidth = 30
        DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        DataGridViewTextBoxColumn38.ReadOnly = True
        DataGridViewTextBoxColumn38.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn38.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn38.ToolTipText = "【 呼び 径 φ 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        DataGridViewTextBoxColumn39.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle277.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle277.BackColor = Color.White
        DataGridViewCellStyle277.ForeColor = Color.Gray
        DataGridViewCellStyle277.NullValue = Nothing
        DataGridViewTextBoxColumn39.DefaultCellStyle = DataGridViewCellStyle277
        DataGridViewTextBoxColumn39.HeaderText = "管径"
        DataGridViewTextBoxColumn39.MinimumWidth = 30
        DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        DataGridViewTextBoxColumn39.ReadOnly = True
        DataGridViewTextBoxColumn39.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn39.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn39.ToolTipText = "【 管 径 数 値 mm 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        DataGridViewTextBoxColumn40.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle278.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle278.BackColor = Color.White
        DataGridViewCellStyle278.ForeColor = Color.Gray
        DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle278
        DataGridViewTextBoxColumn40.HeaderText = "線色"
        DataGridViewTextBoxColumn40.MinimumWidth = 20
        DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        DataGridViewTextBoxColumn40.ReadOnly = True
        DataGridViewTextBoxColumn40.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn40.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn40.ToolTipText = "【 線 色 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        DataGridViewTextBoxColumn41.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle279.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle279.BackColor = Color.White
        DataGridViewCellStyle279.ForeColor = Color.Gray
        DataGridViewTextBoxColumn41.DefaultCellStyle = DataGridViewCellStyle279
        DataGridViewTextBoxColumn41.HeaderText = "線種"
        DataGridViewTextBoxColumn41.MinimumWidth = 20
        DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        DataGridViewTextBoxColumn41.ReadOnly = True
        DataGridViewTextBoxColumn41.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn41.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn41.ToolTipText = "【 線 種 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        DataGridViewTextBoxColumn42.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle280.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle280.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle280.ForeColor = Color.Brown
        DataGridViewCellStyle280.NullValue = Nothing
        DataGridViewTextBoxColumn42.DefaultCellStyle = DataGridViewCellStyle280
        DataGridViewTextBoxColumn42.FillWeight = 400.0!
        DataGridViewTextBoxColumn42.HeaderText = "枝線"
        DataGridViewTextBoxColumn42.MinimumWidth = 50
        DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        DataGridViewTextBoxColumn42.ReadOnly = True
        DataGridViewTextBoxColumn42.Resizable = DataGridViewTriState.[False]
        DataGridViewTextBoxColumn42.SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridViewTextBoxColumn42.ToolTipText = "【 枝 線 】 枝線を合流させるマスを指定します。"
        '
        'TabPage5
        '
        Me.TabPage5.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.Dgv6)
        Me.TabPage5.Location = New Point(4, 29)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New Padding(3)
        Me.TabPage5.Size = New Size(984, 447)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "   枝 線 3   "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Dgv6
        '
        Me.Dgv6.AllowUserToAddRows = False
        Me.Dgv6.AllowUserToDeleteRows = False
        Me.Dgv6.AllowUserToResizeColumns = False
        Me.Dgv6.AllowUserToResizeRows = False
        Me.Dgv6.BorderStyle = BorderStyle.Fixed3D
        DataGridViewCellStyle281.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle281.BackColor = SystemColors.Control
        DataGridViewCellStyle281.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle281.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle281.Padding = New Padding(0, 10, 0, 10)
        DataGridViewCellStyle281.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle281.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle281.WrapMode = DataGridViewTriState.[True]
        Me.Dgv6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle281
        Me.Dgv6.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv6.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47, Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52, Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57, Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62, Me.DataGridViewTextBoxColumn63})
        Me.Dgv6.Cursor = Cursors.Default
        DataGridViewCellStyle282.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle282.BackColor = SystemColors.Window
        DataGridViewCellStyle282.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle282.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle282.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle282.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle282.WrapMode = DataGridViewTriState.[False]
        Me.Dgv6.DefaultCellStyle = DataGridViewCellStyle282
        Me.Dgv6.Dock = DockStyle.Fill
        Me.Dgv6.Location = New Point(3, 3)
        Me.Dgv6.MultiSelect = False
        Me.Dgv6.Name = "Dgv6"
        Me.Dgv6.RowHeadersVisible = False
        Me.Dgv6.RowTemplate.Height = 37
        Me.Dgv6.RowTemplate.Resizable = DataGridViewTriState.[False]
        Me.Dgv6.Size = New Size(974, 437)
        Me.Dgv6.TabIndex = 1
        '
        'DataGridViewTextBoxColumn43
        '
        Me.DataGridViewTextBoxColumn43.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle283.Alignment = DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle283.Font = New Font("MS UI Gothic", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle283.ForeColor = Color.Black
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle283
        Me.DataGridViewTextBoxColumn43.HeaderText = "No"
        Me.DataGridViewTextBoxColumn43.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.ReadOnly = True
        Me.DataGridViewTextBoxColumn43.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn43.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn43.ToolTipText = "【 No 】 マス入力で自動表示。2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle284.Alignment = DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle284.BackColor = Color.White
        DataGridViewCellStyle284.Font = New Font("MS UI Gothic", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle284.ForeColor = Color.Blue
        Me.DataGridViewTextBoxColumn44.DefaultCellStyle = DataGridViewCellStyle284
        Me.DataGridViewTextBoxColumn44.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn44.HeaderText = "マ ス"
        Me.DataGridViewTextBoxColumn44.MinimumWidth = 180
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        Me.DataGridViewTextBoxColumn44.ReadOnly = True
        Me.DataGridViewTextBoxColumn44.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn44.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn44.ToolTipText = "【 マス 】 2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn45
        '
        Me.DataGridViewTextBoxColumn45.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle285.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle285.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle285.ForeColor = Color.Black
        DataGridViewCellStyle285.Format = "N1"
        DataGridViewCellStyle285.NullValue = Nothing
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle285
        Me.DataGridViewTextBoxColumn45.HeaderText = "段差"
        Me.DataGridViewTextBoxColumn45.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.ReadOnly = True
        Me.DataGridViewTextBoxColumn45.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn45.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn45.ToolTipText = "【 マス 段 差 値 ㎝ 】 マス入力で自動表示（優先）。2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle286.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle286.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle286.ForeColor = Color.Black
        DataGridViewCellStyle286.Format = "N1"
        DataGridViewCellStyle286.NullValue = Nothing
        Me.DataGridViewTextBoxColumn46.DefaultCellStyle = DataGridViewCellStyle286
        Me.DataGridViewTextBoxColumn46.HeaderText = "角度"
        Me.DataGridViewTextBoxColumn46.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.ReadOnly = True
        Me.DataGridViewTextBoxColumn46.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn46.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn46.ToolTipText = "【 マス 曲がり 角 度 値 °】 マス入力で自動表示（優先）。2段目より左クリック後、リスト選択可。（下流管からみて曲がり角度）"
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle287.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle287.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle287.ForeColor = Color.Black
        Me.DataGridViewTextBoxColumn47.DefaultCellStyle = DataGridViewCellStyle287
        Me.DataGridViewTextBoxColumn47.HeaderText = "左右"
        Me.DataGridViewTextBoxColumn47.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.ReadOnly = True
        Me.DataGridViewTextBoxColumn47.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn47.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn47.ToolTipText = "【 マス 左 右 】 マスと同時入力で自動表示（優先）。2段目より左クリック後、リスト選択可。（下流管からみて曲がり方向）"
        '
        'DataGridViewTextBoxColumn48
        '
        Me.DataGridViewTextBoxColumn48.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle288.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle288.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle288.ForeColor = Color.Gray
        DataGridViewCellStyle288.Format = "N1"
        DataGridViewCellStyle288.NullValue = Nothing
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle288
        Me.DataGridViewTextBoxColumn48.HeaderText = "管底"
        Me.DataGridViewTextBoxColumn48.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.ReadOnly = True
        Me.DataGridViewTextBoxColumn48.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn48.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn48.ToolTipText = "【 マス 管 底 ㎝ 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle289.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle289.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle289.ForeColor = Color.Gray
        DataGridViewCellStyle289.Format = "N1"
        DataGridViewCellStyle289.NullValue = Nothing
        Me.DataGridViewTextBoxColumn49.DefaultCellStyle = DataGridViewCellStyle289
        Me.DataGridViewTextBoxColumn49.HeaderText = "S底"
        Me.DataGridViewTextBoxColumn49.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        Me.DataGridViewTextBoxColumn49.ReadOnly = True
        Me.DataGridViewTextBoxColumn49.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn49.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn49.ToolTipText = "【 マス S 管 底 ㎝ 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn50
        '
        Me.DataGridViewTextBoxColumn50.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle290.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle290.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle290.ForeColor = Color.Gray
        DataGridViewCellStyle290.Format = "N3"
        DataGridViewCellStyle290.NullValue = Nothing
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle290
        Me.DataGridViewTextBoxColumn50.HeaderText = "管底高"
        Me.DataGridViewTextBoxColumn50.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.ReadOnly = True
        Me.DataGridViewTextBoxColumn50.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn50.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn50.ToolTipText = "【 管 底 高 m 】 自動表示。"
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle291.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle291.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle291.ForeColor = Color.Gray
        DataGridViewCellStyle291.Format = "N3"
        DataGridViewCellStyle291.NullValue = Nothing
        Me.DataGridViewTextBoxColumn51.DefaultCellStyle = DataGridViewCellStyle291
        Me.DataGridViewTextBoxColumn51.HeaderText = "S高"
        Me.DataGridViewTextBoxColumn51.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.ReadOnly = True
        Me.DataGridViewTextBoxColumn51.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn51.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn51.ToolTipText = "【 S 管 底 高 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle292.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle292.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle292.ForeColor = Color.Gray
        DataGridViewCellStyle292.Format = "N3"
        DataGridViewCellStyle292.NullValue = Nothing
        Me.DataGridViewTextBoxColumn52.DefaultCellStyle = DataGridViewCellStyle292
        Me.DataGridViewTextBoxColumn52.HeaderText = "土被"
        Me.DataGridViewTextBoxColumn52.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.ReadOnly = True
        Me.DataGridViewTextBoxColumn52.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn52.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn52.ToolTipText = "【 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn53
        '
        Me.DataGridViewTextBoxColumn53.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle293.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle293.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle293.ForeColor = Color.Gray
        DataGridViewCellStyle293.Format = "N3"
        DataGridViewCellStyle293.NullValue = Nothing
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle293
        Me.DataGridViewTextBoxColumn53.HeaderText = "S土"
        Me.DataGridViewTextBoxColumn53.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.ReadOnly = True
        Me.DataGridViewTextBoxColumn53.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn53.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn53.ToolTipText = "【 S 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle294.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle294.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle294.ForeColor = Color.Black
        DataGridViewCellStyle294.Format = "N2"
        DataGridViewCellStyle294.NullValue = Nothing
        Me.DataGridViewTextBoxColumn54.DefaultCellStyle = DataGridViewCellStyle294
        Me.DataGridViewTextBoxColumn54.HeaderText = "地盤高"
        Me.DataGridViewTextBoxColumn54.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        Me.DataGridViewTextBoxColumn54.ReadOnly = True
        Me.DataGridViewTextBoxColumn54.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn54.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn54.ToolTipText = "【 地 盤 高 m 】 マス入力で自動表示。2段目より左クリック後、リスト選択可（優先）。標高表示・その他の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn55
        '
        Me.DataGridViewTextBoxColumn55.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle295.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle295.Font = New Font("MS UI Gothic", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle295.ForeColor = Color.Blue
        DataGridViewCellStyle295.Format = "N2"
        DataGridViewCellStyle295.NullValue = Nothing
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle295
        Me.DataGridViewTextBoxColumn55.HeaderText = "距離"
        Me.DataGridViewTextBoxColumn55.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.ReadOnly = True
        Me.DataGridViewTextBoxColumn55.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn55.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn55.ToolTipText = "【 区 間 距 離 m 】 （単距離、延長等）2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle296.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle296.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle296.ForeColor = Color.Gray
        DataGridViewCellStyle296.Format = "N2"
        DataGridViewCellStyle296.NullValue = Nothing
        Me.DataGridViewTextBoxColumn56.DefaultCellStyle = DataGridViewCellStyle296
        Me.DataGridViewTextBoxColumn56.HeaderText = "追加"
        Me.DataGridViewTextBoxColumn56.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.ReadOnly = True
        Me.DataGridViewTextBoxColumn56.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn56.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn56.ToolTipText = "【 追 加 距 離 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle297.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle297.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle297.ForeColor = Color.Black
        DataGridViewCellStyle297.Format = "N1"
        DataGridViewCellStyle297.NullValue = Nothing
        Me.DataGridViewTextBoxColumn57.DefaultCellStyle = DataGridViewCellStyle297
        Me.DataGridViewTextBoxColumn57.HeaderText = "勾配"
        Me.DataGridViewTextBoxColumn57.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.ReadOnly = True
        Me.DataGridViewTextBoxColumn57.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn57.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn57.ToolTipText = "【 勾 配 % 】 区間距離入力で自動表示。左クリック後、リスト選択可（優先）。‰の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn58
        '
        Me.DataGridViewTextBoxColumn58.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle298.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle298.BackColor = Color.White
        DataGridViewCellStyle298.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle298.ForeColor = Color.Black
        DataGridViewCellStyle298.NullValue = Nothing
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle298
        Me.DataGridViewTextBoxColumn58.HeaderText = "管種"
        Me.DataGridViewTextBoxColumn58.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.ReadOnly = True
        Me.DataGridViewTextBoxColumn58.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn58.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn58.ToolTipText = "【 管 種 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。"
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle299.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle299.BackColor = Color.White
        DataGridViewCellStyle299.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle299.ForeColor = Color.Gray
        DataGridViewCellStyle299.NullValue = Nothing
        Me.DataGridViewTextBoxColumn59.DefaultCellStyle = DataGridViewCellStyle299
        Me.DataGridViewTextBoxColumn59.HeaderText = "呼径"
        Me.DataGridViewTextBoxColumn59.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        Me.DataGridViewTextBoxColumn59.ReadOnly = True
        Me.DataGridViewTextBoxColumn59.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn59.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn59.ToolTipText = "【 呼び 径 φ 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn60
        '
        Me.DataGridViewTextBoxColumn60.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle300.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle300.BackColor = Color.White
        DataGridViewCellStyle300.ForeColor = Color.Gray
        DataGridViewCellStyle300.NullValue = Nothing
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle300
        Me.DataGridViewTextBoxColumn60.HeaderText = "管径"
        Me.DataGridViewTextBoxColumn60.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.ReadOnly = True
        Me.DataGridViewTextBoxColumn60.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn60.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn60.ToolTipText = "【 管 径 数 値 mm 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle301.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle301.BackColor = Color.White
        DataGridViewCellStyle301.ForeColor = Color.Gray
        Me.DataGridViewTextBoxColumn61.DefaultCellStyle = DataGridViewCellStyle301
        Me.DataGridViewTextBoxColumn61.HeaderText = "線色"
        Me.DataGridViewTextBoxColumn61.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.ReadOnly = True
        Me.DataGridViewTextBoxColumn61.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn61.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn61.ToolTipText = "【 線 色 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle302.Alignment = DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle302.BackColor = Color.White
        DataGridViewCellStyle302.ForeColor = Color.Gray
        Me.DataGridViewTextBoxColumn62.DefaultCellStyle = DataGridViewCellStyle302
        Me.DataGridViewTextBoxColumn62.HeaderText = "線種"
        Me.DataGridViewTextBoxColumn62.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.ReadOnly = True
        Me.DataGridViewTextBoxColumn62.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn62.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn62.ToolTipText = "【 線 種 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn63
        '
        Me.DataGridViewTextBoxColumn63.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle303.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle303.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle303.ForeColor = Color.Brown
        DataGridViewCellStyle303.NullValue = Nothing
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle303
        Me.DataGridViewTextBoxColumn63.FillWeight = 400.0!
        Me.DataGridViewTextBoxColumn63.HeaderText = "枝線"
        Me.DataGridViewTextBoxColumn63.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.ReadOnly = True
        Me.DataGridViewTextBoxColumn63.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn63.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn63.ToolTipText = "【 枝 線 】 枝線を合流させるマスを指定します。"
        '
        'TabPage6
        '
        Me.TabPage6.BorderStyle = BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.Dgv7)
        Me.TabPage6.Location = New Point(4, 29)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New Padding(3)
        Me.TabPage6.Size = New Size(984, 447)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "   枝 線 4   "
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Dgv7
        '
        Me.Dgv7.AllowUserToAddRows = False
        Me.Dgv7.AllowUserToDeleteRows = False
        Me.Dgv7.AllowUserToResizeColumns = False
        Me.Dgv7.AllowUserToResizeRows = False
        Me.Dgv7.BorderStyle = BorderStyle.Fixed3D
        DataGridViewCellStyle304.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle304.BackColor = SystemColors.Control
        DataGridViewCellStyle304.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle304.ForeColor = SystemColors.WindowText
        DataGridViewCellStyle304.Padding = New Padding(0, 10, 0, 10)
        DataGridViewCellStyle304.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle304.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle304.WrapMode = DataGridViewTriState.[True]
        Me.Dgv7.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle304
        Me.Dgv7.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv7.Columns.AddRange(New DataGridViewColumn() {Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70, Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75, Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80, Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84})
        Me.Dgv7.Cursor = Cursors.Default
        DataGridViewCellStyle305.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle305.BackColor = SystemColors.Window
        DataGridViewCellStyle305.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle305.ForeColor = SystemColors.ControlText
        DataGridViewCellStyle305.SelectionBackColor = SystemColors.Highlight
        DataGridViewCellStyle305.SelectionForeColor = SystemColors.HighlightText
        DataGridViewCellStyle305.WrapMode = DataGridViewTriState.[False]
        Me.Dgv7.DefaultCellStyle = DataGridViewCellStyle305
        Me.Dgv7.Dock = DockStyle.Fill
        Me.Dgv7.Location = New Point(3, 3)
        Me.Dgv7.MultiSelect = False
        Me.Dgv7.Name = "Dgv7"
        Me.Dgv7.RowHeadersVisible = False
        Me.Dgv7.RowTemplate.Height = 37
        Me.Dgv7.RowTemplate.Resizable = DataGridViewTriState.[False]
        Me.Dgv7.Size = New Size(974, 437)
        Me.Dgv7.TabIndex = 1
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle306.Alignment = DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle306.Font = New Font("MS UI Gothic", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle306.ForeColor = Color.Black
        Me.DataGridViewTextBoxColumn64.DefaultCellStyle = DataGridViewCellStyle306
        Me.DataGridViewTextBoxColumn64.HeaderText = "No"
        Me.DataGridViewTextBoxColumn64.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        Me.DataGridViewTextBoxColumn64.ReadOnly = True
        Me.DataGridViewTextBoxColumn64.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn64.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn64.ToolTipText = "【 No 】 マス入力で自動表示。2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn65
        '
        Me.DataGridViewTextBoxColumn65.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle307.Alignment = DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle307.BackColor = Color.White
        DataGridViewCellStyle307.Font = New Font("MS UI Gothic", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle307.ForeColor = Color.Blue
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle307
        Me.DataGridViewTextBoxColumn65.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn65.HeaderText = "マ ス"
        Me.DataGridViewTextBoxColumn65.MinimumWidth = 180
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.ReadOnly = True
        Me.DataGridViewTextBoxColumn65.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn65.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn65.ToolTipText = "【 マス 】 2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle308.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle308.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle308.ForeColor = Color.Black
        DataGridViewCellStyle308.Format = "N1"
        DataGridViewCellStyle308.NullValue = Nothing
        Me.DataGridViewTextBoxColumn66.DefaultCellStyle = DataGridViewCellStyle308
        Me.DataGridViewTextBoxColumn66.HeaderText = "段差"
        Me.DataGridViewTextBoxColumn66.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.ReadOnly = True
        Me.DataGridViewTextBoxColumn66.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn66.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn66.ToolTipText = "【 マス 段 差 値 ㎝ 】 マス入力で自動表示（優先）。2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle309.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle309.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle309.ForeColor = Color.Black
        DataGridViewCellStyle309.Format = "N1"
        DataGridViewCellStyle309.NullValue = Nothing
        Me.DataGridViewTextBoxColumn67.DefaultCellStyle = DataGridViewCellStyle309
        Me.DataGridViewTextBoxColumn67.HeaderText = "角度"
        Me.DataGridViewTextBoxColumn67.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.ReadOnly = True
        Me.DataGridViewTextBoxColumn67.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn67.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn67.ToolTipText = "【 マス 曲がり 角 度 値 °】 マス入力で自動表示（優先）。2段目より左クリック後、リスト選択可。（下流管からみて曲がり角度）"
        '
        'DataGridViewTextBoxColumn68
        '
        Me.DataGridViewTextBoxColumn68.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle310.Alignment = DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle310.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle310.ForeColor = Color.Black
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle310
        Me.DataGridViewTextBoxColumn68.HeaderText = "左右"
        Me.DataGridViewTextBoxColumn68.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        Me.DataGridViewTextBoxColumn68.ReadOnly = True
        Me.DataGridViewTextBoxColumn68.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn68.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn68.ToolTipText = "【 マス 左 右 】 マスと同時入力で自動表示（優先）。2段目より左クリック後、リスト選択可。（下流管からみて曲がり方向）"
        '
        'DataGridViewTextBoxColumn69
        '
        Me.DataGridViewTextBoxColumn69.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle311.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle311.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle311.ForeColor = Color.Gray
        DataGridViewCellStyle311.Format = "N1"
        DataGridViewCellStyle311.NullValue = Nothing
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle311
        Me.DataGridViewTextBoxColumn69.HeaderText = "管底"
        Me.DataGridViewTextBoxColumn69.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.ReadOnly = True
        Me.DataGridViewTextBoxColumn69.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn69.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn69.ToolTipText = "【 マス 管 底 ㎝ 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn70
        '
        Me.DataGridViewTextBoxColumn70.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle312.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle312.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle312.ForeColor = Color.Gray
        DataGridViewCellStyle312.Format = "N1"
        DataGridViewCellStyle312.NullValue = Nothing
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle312
        Me.DataGridViewTextBoxColumn70.HeaderText = "S底"
        Me.DataGridViewTextBoxColumn70.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.ReadOnly = True
        Me.DataGridViewTextBoxColumn70.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn70.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn70.ToolTipText = "【 マス S 管 底 ㎝ 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn71
        '
        Me.DataGridViewTextBoxColumn71.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle313.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle313.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle313.ForeColor = Color.Gray
        DataGridViewCellStyle313.Format = "N3"
        DataGridViewCellStyle313.NullValue = Nothing
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle313
        Me.DataGridViewTextBoxColumn71.HeaderText = "管底高"
        Me.DataGridViewTextBoxColumn71.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.ReadOnly = True
        Me.DataGridViewTextBoxColumn71.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn71.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn71.ToolTipText = "【 管 底 高 m 】 自動表示。"
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle314.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle314.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle314.ForeColor = Color.Gray
        DataGridViewCellStyle314.Format = "N3"
        DataGridViewCellStyle314.NullValue = Nothing
        Me.DataGridViewTextBoxColumn72.DefaultCellStyle = DataGridViewCellStyle314
        Me.DataGridViewTextBoxColumn72.HeaderText = "S高"
        Me.DataGridViewTextBoxColumn72.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        Me.DataGridViewTextBoxColumn72.ReadOnly = True
        Me.DataGridViewTextBoxColumn72.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn72.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn72.ToolTipText = "【 S 管 底 高 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn73
        '
        Me.DataGridViewTextBoxColumn73.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle315.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle315.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle315.ForeColor = Color.Gray
        DataGridViewCellStyle315.Format = "N3"
        DataGridViewCellStyle315.NullValue = Nothing
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle315
        Me.DataGridViewTextBoxColumn73.HeaderText = "土被"
        Me.DataGridViewTextBoxColumn73.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.ReadOnly = True
        Me.DataGridViewTextBoxColumn73.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn73.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn73.ToolTipText = "【 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle316.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle316.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle316.ForeColor = Color.Gray
        DataGridViewCellStyle316.Format = "N3"
        DataGridViewCellStyle316.NullValue = Nothing
        Me.DataGridViewTextBoxColumn74.DefaultCellStyle = DataGridViewCellStyle316
        Me.DataGridViewTextBoxColumn74.HeaderText = "S土"
        Me.DataGridViewTextBoxColumn74.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.ReadOnly = True
        Me.DataGridViewTextBoxColumn74.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn74.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn74.ToolTipText = "【 S 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle317.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle317.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle317.ForeColor = Color.Black
        DataGridViewCellStyle317.Format = "N2"
        DataGridViewCellStyle317.NullValue = Nothing
        Me.DataGridViewTextBoxColumn75.DefaultCellStyle = DataGridViewCellStyle317
        Me.DataGridViewTextBoxColumn75.HeaderText = "地盤高"
        Me.DataGridViewTextBoxColumn75.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.ReadOnly = True
        Me.DataGridViewTextBoxColumn75.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn75.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn75.ToolTipText = "【 地 盤 高 m 】 マス入力で自動表示。2段目より左クリック後、リスト選択可（優先）。標高表示・その他の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn76
        '
        Me.DataGridViewTextBoxColumn76.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle318.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle318.Font = New Font("MS UI Gothic", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle318.ForeColor = Color.Blue
        DataGridViewCellStyle318.Format = "N2"
        DataGridViewCellStyle318.NullValue = Nothing
        Me.DataGridViewTextBoxColumn76.DefaultCellStyle = DataGridViewCellStyle318
        Me.DataGridViewTextBoxColumn76.HeaderText = "距離"
        Me.DataGridViewTextBoxColumn76.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.ReadOnly = True
        Me.DataGridViewTextBoxColumn76.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn76.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn76.ToolTipText = "【 区 間 距 離 m 】 （単距離、延長等）2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle319.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle319.Font = New Font("MS UI Gothic", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle319.ForeColor = Color.Gray
        DataGridViewCellStyle319.Format = "N2"
        DataGridViewCellStyle319.NullValue = Nothing
        Me.DataGridViewTextBoxColumn77.DefaultCellStyle = DataGridViewCellStyle319
        Me.DataGridViewTextBoxColumn77.HeaderText = "追加"
        Me.DataGridViewTextBoxColumn77.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        Me.DataGridViewTextBoxColumn77.ReadOnly = True
        Me.DataGridViewTextBoxColumn77.Resizable = DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn77.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn77.ToolTipText = "【 追 加 距 離 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn78
        '
        Me.DataGridViewTextBoxColumn78.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle320.Alignment = DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle320.Font = New Font("MS UI Gothic", 11.25!, FontStyle.Bold, GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle320.ForeColor = Color.Black
        DataGridViewCellStyle320.Format = "N1"
        DataGridViewCellStyle320.NullValue = Nothing
        Me.DataGridViewTextBoxColumn78.DefaultCellStyle = DataGridViewCellStyle320
        Me.DataGridViewTextBoxColumn78.HeaderText = "勾配"
    End Sub

End Class
