Partial Class Form1
    Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeDgv8Dgv2Dgv9()
        Dim DataGridViewCellStyle100 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle101 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle102 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle103 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle104 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle105 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle149 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle150 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle151 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle152 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle153 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle154 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle155 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle156 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle157 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle158 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle159 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle160 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle161 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle162 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle163 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle164 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle165 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle166 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle167 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle168 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle169 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle170 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle171 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle172 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle173 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle175 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle174 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle176 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle177 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle178 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridViewTextBoxColumn78.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.ReadOnly = True
        Me.DataGridViewTextBoxColumn78.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn78.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn78.ToolTipText = "【 勾 配 % 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。‰の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        Me.DataGridViewTextBoxColumn79.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle100.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle100.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle100.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle100.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle100.NullValue = Nothing
        Me.DataGridViewTextBoxColumn79.DefaultCellStyle = DataGridViewCellStyle100
        Me.DataGridViewTextBoxColumn79.HeaderText = "管種"
        Me.DataGridViewTextBoxColumn79.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.ReadOnly = True
        Me.DataGridViewTextBoxColumn79.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn79.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn79.ToolTipText = "【 管 種 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。"
        Me.DataGridViewTextBoxColumn80.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle101.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle101.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle101.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle101.NullValue = Nothing
        Me.DataGridViewTextBoxColumn80.DefaultCellStyle = DataGridViewCellStyle101
        Me.DataGridViewTextBoxColumn80.HeaderText = "呼径"
        Me.DataGridViewTextBoxColumn80.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.ReadOnly = True
        Me.DataGridViewTextBoxColumn80.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn80.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn80.ToolTipText = "【 呼び 径 φ 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        Me.DataGridViewTextBoxColumn81.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle102.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle102.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle102.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle102.NullValue = Nothing
        Me.DataGridViewTextBoxColumn81.DefaultCellStyle = DataGridViewCellStyle102
        Me.DataGridViewTextBoxColumn81.HeaderText = "管径"
        Me.DataGridViewTextBoxColumn81.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.ReadOnly = True
        Me.DataGridViewTextBoxColumn81.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn81.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn81.ToolTipText = "【 管 径 数 値 mm 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        Me.DataGridViewTextBoxColumn82.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle103.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle103.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle103.ForeColor = System.Drawing.Color.Gray
        Me.DataGridViewTextBoxColumn82.DefaultCellStyle = DataGridViewCellStyle103
        Me.DataGridViewTextBoxColumn82.HeaderText = "線色"
        Me.DataGridViewTextBoxColumn82.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        Me.DataGridViewTextBoxColumn82.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn82.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn82.ToolTipText = "【 線 色 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        Me.DataGridViewTextBoxColumn83.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle104.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle104.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle104.ForeColor = System.Drawing.Color.Gray
        Me.DataGridViewTextBoxColumn83.DefaultCellStyle = DataGridViewCellStyle104
        Me.DataGridViewTextBoxColumn83.HeaderText = "線種"
        Me.DataGridViewTextBoxColumn83.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.ReadOnly = True
        Me.DataGridViewTextBoxColumn83.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn83.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn83.ToolTipText = "【 線 種 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        Me.DataGridViewTextBoxColumn84.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle105.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle105.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle105.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle105.NullValue = Nothing
        Me.DataGridViewTextBoxColumn84.DefaultCellStyle = DataGridViewCellStyle105
        Me.DataGridViewTextBoxColumn84.FillWeight = 400.0!
        Me.DataGridViewTextBoxColumn84.HeaderText = "枝線"
        Me.DataGridViewTextBoxColumn84.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.ReadOnly = True
        Me.DataGridViewTextBoxColumn84.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn84.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn84.ToolTipText = "【 枝 線 】 枝線を合流させるマスを指定します。"
        Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage7.Controls.Add(Me.Dgv8)
        Me.TabPage7.Location = New System.Drawing.Point(4, 29)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(984, 447)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "   枝 線 5   "
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Dgv8
        '
        Me.Dgv8.AllowUserToAddRows = False
        Me.Dgv8.AllowUserToDeleteRows = False
        Me.Dgv8.AllowUserToResizeColumns = False
        Me.Dgv8.AllowUserToResizeRows = False
        Me.Dgv8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle107.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle107.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle107.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle107.Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
        DataGridViewCellStyle107.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle107.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle107.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv8.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle107
        Me.Dgv8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn85, Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90, Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95, Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100, Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105})
        Me.Dgv8.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle108.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle108.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle108.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle108.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle108.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle108.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle108.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv8.DefaultCellStyle = DataGridViewCellStyle108
        Me.Dgv8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dgv8.Location = New System.Drawing.Point(3, 3)
        Me.Dgv8.MultiSelect = False
        Me.Dgv8.Name = "Dgv8"
        Me.Dgv8.RowHeadersVisible = False
        Me.Dgv8.RowTemplate.Height = 37
        Me.Dgv8.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv8.Size = New System.Drawing.Size(974, 437)
        Me.Dgv8.TabIndex = 1
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle118.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle118.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle118.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn85.DefaultCellStyle = DataGridViewCellStyle118
        Me.DataGridViewTextBoxColumn85.HeaderText = "No"
        Me.DataGridViewTextBoxColumn85.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.ReadOnly = True
        Me.DataGridViewTextBoxColumn85.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn85.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn85.ToolTipText = "【 No 】 マス入力で自動表示。2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn86
        '
        Me.DataGridViewTextBoxColumn86.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle109.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomLeft
        DataGridViewCellStyle109.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle109.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle109.ForeColor = System.Drawing.Color.Blue
        Me.DataGridViewTextBoxColumn86.DefaultCellStyle = DataGridViewCellStyle109
        Me.DataGridViewTextBoxColumn86.FillWeight = 250.0!
        Me.DataGridViewTextBoxColumn86.HeaderText = "マ ス"
        Me.DataGridViewTextBoxColumn86.MinimumWidth = 180
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.ReadOnly = True
        Me.DataGridViewTextBoxColumn86.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn86.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn86.ToolTipText = "【 マス 】 2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle110.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle110.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle110.Format = "N1"
        DataGridViewCellStyle110.NullValue = Nothing
        Me.DataGridViewTextBoxColumn87.DefaultCellStyle = DataGridViewCellStyle110
        Me.DataGridViewTextBoxColumn87.HeaderText = "段差"
        Me.DataGridViewTextBoxColumn87.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        Me.DataGridViewTextBoxColumn87.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn87.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn87.ToolTipText = "【 マス 段 差 値 ㎝ 】 マス入力で自動表示（優先）。2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn88
        '
        Me.DataGridViewTextBoxColumn88.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle111.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle111.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle111.Format = "N1"
        DataGridViewCellStyle111.NullValue = Nothing
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle111
        Me.DataGridViewTextBoxColumn88.HeaderText = "角度"
        Me.DataGridViewTextBoxColumn88.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.ReadOnly = True
        Me.DataGridViewTextBoxColumn88.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn88.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn88.ToolTipText = "【 マス 曲がり 角 度 値 °】 マス入力で自動表示（優先）。2段目より左クリック後、リスト選択可。（下流管からみて曲がり角度）"
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle112.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle112.ForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn89.DefaultCellStyle = DataGridViewCellStyle112
        Me.DataGridViewTextBoxColumn89.HeaderText = "左右"
        Me.DataGridViewTextBoxColumn89.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.ReadOnly = True
        Me.DataGridViewTextBoxColumn89.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn89.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn89.ToolTipText = "【 マス 左 右 】 マスと同時入力で自動表示（優先）。2段目より左クリック後、リスト選択可。（下流管からみて曲がり方向）"
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle113.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle113.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle113.Format = "N1"
        DataGridViewCellStyle113.NullValue = Nothing
        Me.DataGridViewTextBoxColumn90.DefaultCellStyle = DataGridViewCellStyle113
        Me.DataGridViewTextBoxColumn90.HeaderText = "管底"
        Me.DataGridViewTextBoxColumn90.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.ReadOnly = True
        Me.DataGridViewTextBoxColumn90.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn90.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn90.ToolTipText = "【 マス 管 底 ㎝ 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn91
        '
        Me.DataGridViewTextBoxColumn91.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle114.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle114.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle114.Format = "N1"
        DataGridViewCellStyle114.NullValue = Nothing
        Me.DataGridViewTextBoxColumn91.DefaultCellStyle = DataGridViewCellStyle114
        Me.DataGridViewTextBoxColumn91.HeaderText = "S底"
        Me.DataGridViewTextBoxColumn91.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.ReadOnly = True
        Me.DataGridViewTextBoxColumn91.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn91.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn91.ToolTipText = "【 マス S 管 底 ㎝ 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle115.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle115.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle115.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle115.Format = "N3"
        DataGridViewCellStyle115.NullValue = Nothing
        Me.DataGridViewTextBoxColumn92.DefaultCellStyle = DataGridViewCellStyle115
        Me.DataGridViewTextBoxColumn92.HeaderText = "管底高"
        Me.DataGridViewTextBoxColumn92.MinimumWidth = 60
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        Me.DataGridViewTextBoxColumn92.ReadOnly = True
        Me.DataGridViewTextBoxColumn92.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn92.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn92.ToolTipText = "【 管 底 高 m 】 自動表示。"
        '
        'DataGridViewTextBoxColumn93
        '
        Me.DataGridViewTextBoxColumn93.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle116.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle116.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle116.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle116.Format = "N3"
        DataGridViewCellStyle116.NullValue = Nothing
        Me.DataGridViewTextBoxColumn93.DefaultCellStyle = DataGridViewCellStyle116
        Me.DataGridViewTextBoxColumn93.HeaderText = "S高"
        Me.DataGridViewTextBoxColumn93.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.ReadOnly = True
        Me.DataGridViewTextBoxColumn93.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn93.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn93.ToolTipText = "【 S 管 底 高 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle117.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle117.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle117.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle117.Format = "N3"
        DataGridViewCellStyle117.NullValue = Nothing
        Me.DataGridViewTextBoxColumn94.DefaultCellStyle = DataGridViewCellStyle117
        Me.DataGridViewTextBoxColumn94.HeaderText = "土被"
        Me.DataGridViewTextBoxColumn94.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.ReadOnly = True
        Me.DataGridViewTextBoxColumn94.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn94.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn94.ToolTipText = "【 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle119.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle119.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle119.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle119.Format = "N3"
        DataGridViewCellStyle119.NullValue = Nothing
        Me.DataGridViewTextBoxColumn95.DefaultCellStyle = DataGridViewCellStyle119
        Me.DataGridViewTextBoxColumn95.HeaderText = "S土"
        Me.DataGridViewTextBoxColumn95.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.ReadOnly = True
        Me.DataGridViewTextBoxColumn95.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn95.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn95.ToolTipText = "【 S 土 被 り m 】  区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn96
        '
        Me.DataGridViewTextBoxColumn96.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle120.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomRight
        DataGridViewCellStyle120.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle120.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle120.Format = "N2"
        DataGridViewCellStyle120.NullValue = Nothing
        Me.DataGridViewTextBoxColumn96.DefaultCellStyle = DataGridViewCellStyle120
        Me.DataGridViewTextBoxColumn96.HeaderText = "地盤高"
        Me.DataGridViewTextBoxColumn96.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.ReadOnly = True
        Me.DataGridViewTextBoxColumn96.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn96.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn96.ToolTipText = "【 地 盤 高 m 】 マス入力で自動表示。2段目より左クリック後、リスト選択可（優先）。標高表示・その他の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle148.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle148.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle148.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle148.Format = "N2"
        DataGridViewCellStyle148.NullValue = Nothing
        Me.DataGridViewTextBoxColumn97.DefaultCellStyle = DataGridViewCellStyle148
        Me.DataGridViewTextBoxColumn97.HeaderText = "距離"
        Me.DataGridViewTextBoxColumn97.MinimumWidth = 55
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.ReadOnly = True
        Me.DataGridViewTextBoxColumn97.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn97.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn97.ToolTipText = "【 区 間 距 離 m 】 （単距離、延長等）2段目より左クリック後、リスト選択可。"
        '
        'DataGridViewTextBoxColumn98
        '
        Me.DataGridViewTextBoxColumn98.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle149.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle149.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle149.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle149.Format = "N2"
        DataGridViewCellStyle149.NullValue = Nothing
        Me.DataGridViewTextBoxColumn98.DefaultCellStyle = DataGridViewCellStyle149
        Me.DataGridViewTextBoxColumn98.HeaderText = "追加"
        Me.DataGridViewTextBoxColumn98.MinimumWidth = 40
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.ReadOnly = True
        Me.DataGridViewTextBoxColumn98.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn98.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn98.ToolTipText = "【 追 加 距 離 m 】 区間距離入力で自動表示。"
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle150.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        DataGridViewCellStyle150.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle150.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle150.Format = "N1"
        DataGridViewCellStyle150.NullValue = Nothing
        Me.DataGridViewTextBoxColumn99.DefaultCellStyle = DataGridViewCellStyle150
        Me.DataGridViewTextBoxColumn99.HeaderText = "勾配"
        Me.DataGridViewTextBoxColumn99.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.ReadOnly = True
        Me.DataGridViewTextBoxColumn99.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn99.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn99.ToolTipText = "【 勾 配 % 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。‰の場合は、「縦断面図をJwに描く設定」で図面上の変換をします"
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle151.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle151.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle151.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle151.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle151.NullValue = Nothing
        Me.DataGridViewTextBoxColumn100.DefaultCellStyle = DataGridViewCellStyle151
        Me.DataGridViewTextBoxColumn100.HeaderText = "管種"
        Me.DataGridViewTextBoxColumn100.MinimumWidth = 35
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.ReadOnly = True
        Me.DataGridViewTextBoxColumn100.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn100.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn100.ToolTipText = "【 管 種 】 区間距離入力で自動表示。2段目より左クリック後、リスト選択可（優先）。"
        '
        'DataGridViewTextBoxColumn101
        '
        Me.DataGridViewTextBoxColumn101.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle152.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle152.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle152.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle152.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle152.NullValue = Nothing
        Me.DataGridViewTextBoxColumn101.DefaultCellStyle = DataGridViewCellStyle152
        Me.DataGridViewTextBoxColumn101.HeaderText = "呼径"
        Me.DataGridViewTextBoxColumn101.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.ReadOnly = True
        Me.DataGridViewTextBoxColumn101.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn101.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn101.ToolTipText = "【 呼び 径 φ 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle153.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle153.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle153.ForeColor = System.Drawing.Color.Gray
        DataGridViewCellStyle153.NullValue = Nothing
        Me.DataGridViewTextBoxColumn102.DefaultCellStyle = DataGridViewCellStyle153
        Me.DataGridViewTextBoxColumn102.HeaderText = "管径"
        Me.DataGridViewTextBoxColumn102.MinimumWidth = 30
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        Me.DataGridViewTextBoxColumn102.ReadOnly = True
        Me.DataGridViewTextBoxColumn102.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn102.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn102.ToolTipText = "【 管 径 数 値 mm 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn103
        '
        Me.DataGridViewTextBoxColumn103.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle154.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle154.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle154.ForeColor = System.Drawing.Color.Gray
        Me.DataGridViewTextBoxColumn103.DefaultCellStyle = DataGridViewCellStyle154
        Me.DataGridViewTextBoxColumn103.HeaderText = "線色"
        Me.DataGridViewTextBoxColumn103.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.ReadOnly = True
        Me.DataGridViewTextBoxColumn103.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn103.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn103.ToolTipText = "【 線 色 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle155.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle155.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle155.ForeColor = System.Drawing.Color.Gray
        Me.DataGridViewTextBoxColumn104.DefaultCellStyle = DataGridViewCellStyle155
        Me.DataGridViewTextBoxColumn104.HeaderText = "線種"
        Me.DataGridViewTextBoxColumn104.MinimumWidth = 20
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.ReadOnly = True
        Me.DataGridViewTextBoxColumn104.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn104.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn104.ToolTipText = "【 線 種 1～8 】 区間距離入力で自動表示。管種列で5項目一括設定。"
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle156.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle156.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle156.ForeColor = System.Drawing.Color.Brown
        DataGridViewCellStyle156.NullValue = Nothing
        Me.DataGridViewTextBoxColumn105.DefaultCellStyle = DataGridViewCellStyle156
        Me.DataGridViewTextBoxColumn105.FillWeight = 400.0!
        Me.DataGridViewTextBoxColumn105.HeaderText = "枝線"
        Me.DataGridViewTextBoxColumn105.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.ReadOnly = True
        Me.DataGridViewTextBoxColumn105.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewTextBoxColumn105.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn105.ToolTipText = "【 枝 線 】 枝線を合流させるマスを指定します。"
        '
        'TabPage2
        '
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.SplitContainer1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(984, 447)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = " リ ス ト 欄 "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Dgv2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Dgv9)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Dgv3)
        Me.SplitContainer1.Size = New System.Drawing.Size(974, 437)
        Me.SplitContainer1.SplitterDistance = 398
        Me.SplitContainer1.TabIndex = 1
        '
        'Dgv2
        '
        Me.Dgv2.AllowUserToAddRows = False
        Me.Dgv2.AllowUserToDeleteRows = False
        Me.Dgv2.AllowUserToResizeColumns = False
        Me.Dgv2.AllowUserToResizeRows = False
        Me.Dgv2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle157.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle157.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle157.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle157.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle157.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle157.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle157.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle157
        Me.Dgv2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column16, Me.Column17, Me.Column19, Me.Column20, Me.Column18, Me.Column21, Me.Column22, Me.Column23, Me.Column24, Me.Column25, Me.Column26, Me.Column27, Me.Column37, Me.Column38, Me.Column39, Me.Column32, Me.Column28, Me.Column33})
        DataGridViewCellStyle121.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle121.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle121.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle121.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle121.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle121.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle121.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv2.DefaultCellStyle = DataGridViewCellStyle121
        Me.Dgv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dgv2.Location = New System.Drawing.Point(0, 0)
        Me.Dgv2.MultiSelect = False
        Me.Dgv2.Name = "Dgv2"
        Me.Dgv2.RowHeadersVisible = False
        Me.Dgv2.RowTemplate.Height = 21
        Me.Dgv2.Size = New System.Drawing.Size(974, 398)
        Me.Dgv2.TabIndex = 0
        '
        'Column16
        '
        DataGridViewCellStyle158.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle158.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle158.ForeColor = System.Drawing.Color.Red
        DataGridViewCellStyle158.NullValue = Nothing
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle158
        Me.Column16.HeaderText = "No"
        Me.Column16.MinimumWidth = 45
        Me.Column16.Name = "Column16"
        Me.Column16.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column16.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column16.ToolTipText = "【 No 】 列の上段から入力欄でマスと同時入力します"
        Me.Column16.Width = 45
        '
        'Column17
        '
        DataGridViewCellStyle159.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle159.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle159.ForeColor = System.Drawing.Color.Blue
        Me.Column17.DefaultCellStyle = DataGridViewCellStyle159
        Me.Column17.FillWeight = 180.0!
        Me.Column17.HeaderText = "マス"
        Me.Column17.MinimumWidth = 130
        Me.Column17.Name = "Column17"
        Me.Column17.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column17.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column17.ToolTipText = "【 マス 】入力欄のマス列をクリック時、表示するリスト項目"
        Me.Column17.Width = 130
        '
        'Column19
        '
        DataGridViewCellStyle160.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle160.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle160.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle160.Format = "N1"
        DataGridViewCellStyle160.NullValue = Nothing
        Me.Column19.DefaultCellStyle = DataGridViewCellStyle160
        Me.Column19.FillWeight = 60.0!
        Me.Column19.HeaderText = "マス段差"
        Me.Column19.MinimumWidth = 40
        Me.Column19.Name = "Column19"
        Me.Column19.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column19.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column19.ToolTipText = "【 マス 段差 】入力欄のマス列をクリック時、左横のマスと同じ行が、同時入力するリスト項目。リスト設定範囲 0.1～200.0(㎝)"
        Me.Column19.Width = 40
        '
        'Column20
        '
        DataGridViewCellStyle161.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle161.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle161.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle161.Format = "N1"
        DataGridViewCellStyle161.NullValue = Nothing
        Me.Column20.DefaultCellStyle = DataGridViewCellStyle161
        Me.Column20.FillWeight = 60.0!
        Me.Column20.HeaderText = "マス角度"
        Me.Column20.MinimumWidth = 40
        Me.Column20.Name = "Column20"
        Me.Column20.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column20.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column20.ToolTipText = "【 マス 角度 】入力欄のマス列をクリック時、左2ツ横のマスと同じ行が、同時入力するリスト項目。リスト設定範囲 0.1～180(度)"
        Me.Column20.Width = 40
        '
        'Column18
        '
        DataGridViewCellStyle162.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle162.BackColor = System.Drawing.Color.Ivory
        Me.Column18.DefaultCellStyle = DataGridViewCellStyle162
        Me.Column18.FillWeight = 60.0!
        Me.Column18.HeaderText = "マス左右"
        Me.Column18.MinimumWidth = 40
        Me.Column18.Name = "Column18"
        Me.Column18.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column18.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column18.ToolTipText = "【 マス 左右 】このままで使用します。平面図は左右の文字で方向確定。"
        Me.Column18.Visible = False
        Me.Column18.Width = 40
        '
        'Column21
        '
        DataGridViewCellStyle163.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle163.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle163.Format = "N1"
        DataGridViewCellStyle163.NullValue = Nothing
        Me.Column21.DefaultCellStyle = DataGridViewCellStyle163
        Me.Column21.FillWeight = 60.0!
        Me.Column21.HeaderText = "段差"
        Me.Column21.MinimumWidth = 40
        Me.Column21.Name = "Column21"
        Me.Column21.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column21.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column21.ToolTipText = "【 段差 】入力欄の段差列をクリック時、表示するリスト。リスト設定範囲 0.1～200.0(㎝)"
        Me.Column21.Width = 40
        '
        'Column22
        '
        DataGridViewCellStyle164.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle164.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle164.Format = "N3"
        DataGridViewCellStyle164.NullValue = Nothing
        Me.Column22.DefaultCellStyle = DataGridViewCellStyle164
        Me.Column22.FillWeight = 60.0!
        Me.Column22.HeaderText = "管底高"
        Me.Column22.MinimumWidth = 50
        Me.Column22.Name = "Column22"
        Me.Column22.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column22.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column22.ToolTipText = "【 管底高 】入力欄の管底高最上段をクリック時、表示するリスト。リスト設定範囲 8" &
    ".000～12.000(m)"
        Me.Column22.Width = 50
        '
        'Column23
        '
        DataGridViewCellStyle165.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle165.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle165.Format = "N2"
        DataGridViewCellStyle165.NullValue = Nothing
        Me.Column23.DefaultCellStyle = DataGridViewCellStyle165
        Me.Column23.FillWeight = 60.0!
        Me.Column23.HeaderText = "地盤高"
        Me.Column23.MinimumWidth = 50
        Me.Column23.Name = "Column23"
        Me.Column23.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column23.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column23.ToolTipText = "【 地盤高 】入力欄の地盤高列をクリック時、表示するリスト。リスト設定範囲 8.00～1" &
    "2.00(m)"
        Me.Column23.Width = 50
        '
        'Column24
        '
        DataGridViewCellStyle166.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle166.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle166.Format = "N2"
        DataGridViewCellStyle166.NullValue = Nothing
        Me.Column24.DefaultCellStyle = DataGridViewCellStyle166
        Me.Column24.FillWeight = 60.0!
        Me.Column24.HeaderText = "距離"
        Me.Column24.MinimumWidth = 40
        Me.Column24.Name = "Column24"
        Me.Column24.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column24.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column24.ToolTipText = "【 距離 】入力欄の距離列をクリック時、表示するリストリスト設定範囲 0.1～99.00(" &
    "m)。"
        Me.Column24.Width = 40
        '
        'Column25
        '
        DataGridViewCellStyle167.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle167.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle167.Format = "N1"
        DataGridViewCellStyle167.NullValue = Nothing
        Me.Column25.DefaultCellStyle = DataGridViewCellStyle167
        Me.Column25.FillWeight = 60.0!
        Me.Column25.HeaderText = "勾配"
        Me.Column25.MinimumWidth = 40
        Me.Column25.Name = "Column25"
        Me.Column25.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column25.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column25.ToolTipText = "【 勾配 】入力欄の勾配列をクリック時、表示するリスト。リスト設定範囲 0.1～99.0(" &
    "%)"
        Me.Column25.Width = 40
        '
        'Column26
        '
        DataGridViewCellStyle168.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle168.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle168.ForeColor = System.Drawing.Color.Silver
        Me.Column26.DefaultCellStyle = DataGridViewCellStyle168
        Me.Column26.FillWeight = 60.0!
        Me.Column26.HeaderText = "管種"
        Me.Column26.MinimumWidth = 35
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.Column26.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column26.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column26.ToolTipText = "【 管種 】画面左上メニューの 設定 ⇒ 管種設定　から管種・呼径・管径数値・線色・線種の赤文字５項目を一括変更。"
        Me.Column26.Width = 35
        '
        'Column27
        '
        DataGridViewCellStyle169.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle169.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle169.ForeColor = System.Drawing.Color.Silver
        DataGridViewCellStyle169.NullValue = Nothing
        Me.Column27.DefaultCellStyle = DataGridViewCellStyle169
        Me.Column27.FillWeight = 60.0!
        Me.Column27.HeaderText = "呼径"
        Me.Column27.MinimumWidth = 35
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        Me.Column27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column27.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column27.ToolTipText = "【 呼径 】画面左上メニューの 設定 ⇒ 管種設定　から管種・呼径・管径数値・線色・線種の赤文字" &
    "５項目を一括変更。"
        Me.Column27.Width = 35
        '
        'Column37
        '
        DataGridViewCellStyle170.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle170.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle170.ForeColor = System.Drawing.Color.Silver
        Me.Column37.DefaultCellStyle = DataGridViewCellStyle170
        Me.Column37.FillWeight = 60.0!
        Me.Column37.HeaderText = "管径数値"
        Me.Column37.MinimumWidth = 35
        Me.Column37.Name = "Column37"
        Me.Column37.ReadOnly = True
        Me.Column37.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column37.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column37.ToolTipText = "【 管径数値 】画面左上メニューの 設定 ⇒ 管種設定　から管種・呼径・管径数値・線色・" &
    "線種の赤文字５項目を一括変更。"
        Me.Column37.Width = 35
        '
        'Column38
        '
        DataGridViewCellStyle171.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle171.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle171.ForeColor = System.Drawing.Color.Silver
        Me.Column38.DefaultCellStyle = DataGridViewCellStyle171
        Me.Column38.FillWeight = 60.0!
        Me.Column38.HeaderText = "線色"
        Me.Column38.MinimumWidth = 20
        Me.Column38.Name = "Column38"
        Me.Column38.ReadOnly = True
        Me.Column38.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column38.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column38.ToolTipText = "【 線色 】画面左上メニューの 設定 ⇒ 管種設定　から管種・呼径・管径数値・線色・線種の赤文字" &
    "５項目を一括変更。"
        Me.Column38.Width = 20
        '
        'Column39
        '
        DataGridViewCellStyle172.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle172.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle172.ForeColor = System.Drawing.Color.Silver
        Me.Column39.DefaultCellStyle = DataGridViewCellStyle172
        Me.Column39.FillWeight = 60.0!
        Me.Column39.HeaderText = "線種"
        Me.Column39.MinimumWidth = 20
        Me.Column39.Name = "Column39"
        Me.Column39.ReadOnly = True
        Me.Column39.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column39.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column39.ToolTipText = "【 線種 】画面左上メニューの 設定 ⇒ 管種設定　から管種・呼径・管径数値・線色・線種の赤文字" &
    "５項目を一括変更。"
        Me.Column39.Width = 20
        '
        'Column32
        '
        DataGridViewCellStyle173.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle173.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle173.ForeColor = System.Drawing.Color.Silver
        DataGridViewCellStyle173.NullValue = Nothing
        Me.Column32.DefaultCellStyle = DataGridViewCellStyle173
        Me.Column32.HeaderText = "縮尺（横）（縦）(平)"
        Me.Column32.MinimumWidth = 35
        Me.Column32.Name = "Column32"
        Me.Column32.ReadOnly = True
        Me.Column32.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column32.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column32.ToolTipText = "【 縮尺 】縦断面図の横縮尺(設定範囲 50～1000)、縦縮尺(設定範囲 10～140)。平面図(設定範囲 " &
    "20～1000)の縮尺。起動時に各数値を初期自動入力"
        Me.Column32.Width = 35
        '
        'Column28
        '
        Me.Column28.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle175.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle175.BackColor = System.Drawing.Color.Ivory
        DataGridViewCellStyle175.ForeColor = System.Drawing.Color.Silver
        DataGridViewCellStyle175.NullValue = Nothing
        Me.Column28.DefaultCellStyle = DataGridViewCellStyle175
        Me.Column28.FillWeight = 300.0!
        Me.Column28.HeaderText = "備考"
        Me.Column28.MinimumWidth = 60
        Me.Column28.Name = "Column28"
        Me.Column28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column28.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column28.ToolTipText = "【 備考 】列は図面に影響しません。下記の説明文を消して自由に使用できます。"
        '
        'Column33
        '
        DataGridViewCellStyle174.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column33.DefaultCellStyle = DataGridViewCellStyle174
        Me.Column33.HeaderText = "JW"
        Me.Column33.Name = "Column33"
        Me.Column33.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Column33.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column33.Visible = False
        Me.Column33.Width = 40
        '
        'Dgv9
        '
        Me.Dgv9.AllowUserToAddRows = False
        Me.Dgv9.AllowUserToDeleteRows = False
        Me.Dgv9.AllowUserToResizeColumns = False
        Me.Dgv9.AllowUserToResizeRows = False
        Me.Dgv9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle176.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle176.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle176.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle176.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle176.Padding = New System.Windows.Forms.Padding(0, 10, 0, 10)
        DataGridViewCellStyle176.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle176.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle176.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv9.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle176
        Me.Dgv9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Dgv9.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110, Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn113, Me.DataGridViewTextBoxColumn114, Me.DataGridViewTextBoxColumn115, Me.DataGridViewTextBoxColumn116, Me.DataGridViewTextBoxColumn117, Me.DataGridViewTextBoxColumn118, Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120, Me.DataGridViewTextBoxColumn121, Me.DataGridViewTextBoxColumn122, Me.DataGridViewTextBoxColumn123, Me.DataGridViewTextBoxColumn124, Me.DataGridViewTextBoxColumn125, Me.DataGridViewTextBoxColumn126})
        Me.Dgv9.Cursor = System.Windows.Forms.Cursors.Default
        DataGridViewCellStyle177.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle177.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle177.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle177.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle177.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle177.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle177.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv9.DefaultCellStyle = DataGridViewCellStyle177
        Me.Dgv9.Location = New System.Drawing.Point(704, 3)
        Me.Dgv9.MultiSelect = False
        Me.Dgv9.Name = "Dgv9"
        DataGridViewCellStyle178.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle178.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle178.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle178.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle178.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle178.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle178.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Dgv9.RowHeadersDefaultCellStyle = DataGridViewCellStyle178
        Me.Dgv9.RowHeadersVisible = False
        Me.Dgv9.RowTemplate.Height = 37
        Me.Dgv9.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Dgv9.Size = New System.Drawing.Size(257, 10)
        Me.Dgv9.TabIndex = 2
        Me.Dgv9.Visible = False
        '
        'DataGridViewTextBoxColumn106
        '
        Me.DataGridViewTextBoxColumn106.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    End Sub

End Class
