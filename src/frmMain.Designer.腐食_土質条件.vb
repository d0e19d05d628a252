Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Dim DataGridViewCellStyle145 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle148 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle149 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle150 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle151 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle152 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle153 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle154 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle155 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle156 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle157 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle158 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle159 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Label339
        '
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(88, 12)
        Me.Label339.TabIndex = 16
        Me.Label339.Text = "※裏にH鋼用あり"
        Me.Label339.Visible = False
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Location = New System.Drawing.Point(122, 23)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(31, 12)
        Me.Label353.TabIndex = 15
        Me.Label353.Text = "(mm)"
        '
        'Label354
        '
        Me.Label354.AutoSize = True
        Me.Label354.Location = New System.Drawing.Point(122, 4)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(31, 12)
        Me.Label354.TabIndex = 14
        Me.Label354.Text = "(mm)"
        '
        'Label358
        '
        Me.Label358.AutoSize = True
        Me.Label358.Location = New System.Drawing.Point(4, 23)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(25, 12)
        Me.Label358.TabIndex = 5
        Me.Label358.Text = "厚さ"
        '
        'Label359
        '
        Me.Label359.AutoSize = True
        Me.Label359.Location = New System.Drawing.Point(2, 4)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(73, 12)
        Me.Label359.TabIndex = 3
        Me.Label359.Text = "外径(入力値)"
        '
        'PnlH鋼寸法T
        '
        Me.PnlH鋼寸法T.Controls.Add(Me.Label351)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label305)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label340)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label341)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label342)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label343)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label344)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label345)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label349)
        Me.PnlH鋼寸法T.Controls.Add(Me.Label350)
        Me.PnlH鋼寸法T.Location = New System.Drawing.Point(6, 209)
        Me.PnlH鋼寸法T.Name = "PnlH鋼寸法T"
        Me.PnlH鋼寸法T.Size = New System.Drawing.Size(162, 96)
        Me.PnlH鋼寸法T.TabIndex = 2
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Location = New System.Drawing.Point(61, 81)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(92, 12)
        Me.Label351.TabIndex = 28
        Me.Label351.Text = "※裏に鋼管杭あり"
        Me.Label351.Visible = False
        '
        'Label305
        '
        Me.Label305.AutoSize = True
        Me.Label305.Location = New System.Drawing.Point(6, 81)
        Me.Label305.Name = "Label305"
        Me.Label305.Size = New System.Drawing.Size(53, 12)
        Me.Label305.TabIndex = 25
        Me.Label305.Text = "設置方向"
        '
        'Label340
        '
        Me.Label340.AutoSize = True
        Me.Label340.Location = New System.Drawing.Point(122, 61)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(31, 12)
        Me.Label340.TabIndex = 23
        Me.Label340.Text = "(mm)"
        '
        'Label341
        '
        Me.Label341.AutoSize = True
        Me.Label341.Location = New System.Drawing.Point(6, 61)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(52, 12)
        Me.Label341.TabIndex = 22
        Me.Label341.Text = "フランジ幅"
        '
        'Label342
        '
        Me.Label342.AutoSize = True
        Me.Label342.Location = New System.Drawing.Point(122, 42)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(31, 12)
        Me.Label342.TabIndex = 21
        Me.Label342.Text = "(mm)"
        '
        'Label343
        '
        Me.Label343.AutoSize = True
        Me.Label343.Location = New System.Drawing.Point(6, 42)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(42, 12)
        Me.Label343.TabIndex = 20
        Me.Label343.Text = "ウェブ幅"
        '
        'Label344
        '
        Me.Label344.AutoSize = True
        Me.Label344.Location = New System.Drawing.Point(122, 23)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(31, 12)
        Me.Label344.TabIndex = 19
        Me.Label344.Text = "(mm)"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Location = New System.Drawing.Point(6, 23)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(17, 12)
        Me.Label345.TabIndex = 18
        Me.Label345.Text = "幅"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Location = New System.Drawing.Point(122, 5)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(31, 12)
        Me.Label349.TabIndex = 16
        Me.Label349.Text = "(mm)"
        '
        'Label350
        '
        Me.Label350.AutoSize = True
        Me.Label350.Location = New System.Drawing.Point(6, 5)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(25, 12)
        Me.Label350.TabIndex = 15
        Me.Label350.Text = "高さ"
        '
        'Pic杭寸法
        '
        Me.Pic杭寸法.BackColor = System.Drawing.Color.Black
        Me.Pic杭寸法.Location = New System.Drawing.Point(15, 12)
        Me.Pic杭寸法.Name = "Pic杭寸法"
        Me.Pic杭寸法.Size = New System.Drawing.Size(245, 270)
        Me.Pic杭寸法.TabIndex = 0
        Me.Pic杭寸法.TabStop = False
        '
        'TabPage腐食
        '
        Me.TabPage腐食.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage腐食.Controls.Add(Me.Gpb_gm0404)
        Me.TabPage腐食.Controls.Add(Me.Pnl_gm0404)
        Me.TabPage腐食.Location = New System.Drawing.Point(4, 22)
        Me.TabPage腐食.Name = "TabPage腐食"
        Me.TabPage腐食.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.TabPage腐食.Size = New System.Drawing.Size(163, 35)
        Me.TabPage腐食.TabIndex = 1
        Me.TabPage腐食.Text = "腐食"
        '
        'Gpb_gm0404
        '
        Me.Gpb_gm0404.Controls.Add(Me.Pnl腐食3)
        Me.Gpb_gm0404.Controls.Add(Me.Pnl腐食2)
        Me.Gpb_gm0404.Controls.Add(Me.Pnl腐食1)
        Me.Gpb_gm0404.Location = New System.Drawing.Point(22, 163)
        Me.Gpb_gm0404.Name = "Gpb_gm0404"
        Me.Gpb_gm0404.Size = New System.Drawing.Size(745, 171)
        Me.Gpb_gm0404.TabIndex = 2
        Me.Gpb_gm0404.TabStop = False
        Me.Gpb_gm0404.Text = "腐食範囲"
        '
        'Pnl腐食3
        '
        Me.Pnl腐食3.Controls.Add(Me.AeC_GRID腐食3)
        Me.Pnl腐食3.Controls.Add(Me.Label316)
        Me.Pnl腐食3.Location = New System.Drawing.Point(497, 13)
        Me.Pnl腐食3.Name = "Pnl腐食3"
        Me.Pnl腐食3.Size = New System.Drawing.Size(244, 154)
        Me.Pnl腐食3.TabIndex = 2
        '
        'AeC_GRID腐食3
        '
        Me.AeC_GRID腐食3.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食3.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食3.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食3.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食3.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食3.AEC_EnterFlg = False
        Me.AeC_GRID腐食3.AEC_GridName = ""
        Me.AeC_GRID腐食3.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食3.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食3.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食3.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食3.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食3.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食3.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食3.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食3.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食3.AEC_LineNoFlag = False
        Me.AeC_GRID腐食3.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食3.AEC_RowCount = 0
        Me.AeC_GRID腐食3.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食3.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食3.AllowUserToAddRows = False
        Me.AeC_GRID腐食3.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食3.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食3.AllowUserToResizeRows = False
        Me.AeC_GRID腐食3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle145.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle145.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle145.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle145.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle145.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle145.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle145.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle145
        Me.AeC_GRID腐食3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle146.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle146.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle146.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle146.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle146.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle146.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle146.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食3.DefaultCellStyle = DataGridViewCellStyle146
        Me.AeC_GRID腐食3.Location = New System.Drawing.Point(3, 18)
        Me.AeC_GRID腐食3.Name = "AeC_GRID腐食3"
        DataGridViewCellStyle147.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle147.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle147.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle147.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle147.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle147.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle147.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食3.RowHeadersDefaultCellStyle = DataGridViewCellStyle147
        Me.AeC_GRID腐食3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食3.RowTemplate.Height = 18
        Me.AeC_GRID腐食3.ShowCellToolTips = False
        Me.AeC_GRID腐食3.Size = New System.Drawing.Size(237, 131)
        Me.AeC_GRID腐食3.TabIndex = 11
        '
        'Label316
        '
        Me.Label316.AutoSize = True
        Me.Label316.Location = New System.Drawing.Point(4, 4)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(39, 12)
        Me.Label316.TabIndex = 10
        Me.Label316.Text = "3 列目"
        '
        'Pnl腐食2
        '
        Me.Pnl腐食2.Controls.Add(Me.AeC_GRID腐食2)
        Me.Pnl腐食2.Controls.Add(Me.Label323)
        Me.Pnl腐食2.Location = New System.Drawing.Point(251, 13)
        Me.Pnl腐食2.Name = "Pnl腐食2"
        Me.Pnl腐食2.Size = New System.Drawing.Size(244, 154)
        Me.Pnl腐食2.TabIndex = 1
        '
        'AeC_GRID腐食2
        '
        Me.AeC_GRID腐食2.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食2.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食2.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食2.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食2.AEC_EnterFlg = False
        Me.AeC_GRID腐食2.AEC_GridName = ""
        Me.AeC_GRID腐食2.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食2.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食2.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食2.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食2.AEC_LineNoFlag = False
        Me.AeC_GRID腐食2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食2.AEC_RowCount = 0
        Me.AeC_GRID腐食2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食2.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食2.AllowUserToAddRows = False
        Me.AeC_GRID腐食2.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食2.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食2.AllowUserToResizeRows = False
        Me.AeC_GRID腐食2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle148.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle148.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle148.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle148.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle148.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle148.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle148.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle148
        Me.AeC_GRID腐食2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle149.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle149.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle149.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle149.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle149.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle149.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle149.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食2.DefaultCellStyle = DataGridViewCellStyle149
        Me.AeC_GRID腐食2.Location = New System.Drawing.Point(3, 18)
        Me.AeC_GRID腐食2.Name = "AeC_GRID腐食2"
        DataGridViewCellStyle150.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle150.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle150.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle150.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle150.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle150.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle150.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食2.RowHeadersDefaultCellStyle = DataGridViewCellStyle150
        Me.AeC_GRID腐食2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食2.RowTemplate.Height = 18
        Me.AeC_GRID腐食2.ShowCellToolTips = False
        Me.AeC_GRID腐食2.Size = New System.Drawing.Size(237, 131)
        Me.AeC_GRID腐食2.TabIndex = 11
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.Location = New System.Drawing.Point(4, 4)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(39, 12)
        Me.Label323.TabIndex = 10
        Me.Label323.Text = "2 列目"
        '
        'Pnl腐食1
        '
        Me.Pnl腐食1.Controls.Add(Me.AeC_GRID腐食1)
        Me.Pnl腐食1.Controls.Add(Me.Label325)
        Me.Pnl腐食1.Location = New System.Drawing.Point(5, 13)
        Me.Pnl腐食1.Name = "Pnl腐食1"
        Me.Pnl腐食1.Size = New System.Drawing.Size(244, 154)
        Me.Pnl腐食1.TabIndex = 0
        '
        'AeC_GRID腐食1
        '
        Me.AeC_GRID腐食1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID腐食1.AEC_Cell_EditFlg = True
        Me.AeC_GRID腐食1.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID腐食1.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID腐食1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID腐食1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID腐食1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID腐食1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID腐食1.AEC_EnterFlg = False
        Me.AeC_GRID腐食1.AEC_GridName = ""
        Me.AeC_GRID腐食1.AEC_Gyo_CFlg = False
        Me.AeC_GRID腐食1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID腐食1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID腐食1.AEC_HelpMsgFlag = False
        Me.AeC_GRID腐食1.Aec_Img_Click_Flg = True
        Me.AeC_GRID腐食1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID腐食1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID腐食1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID腐食1.AEC_LineMenuFlag = False
        Me.AeC_GRID腐食1.AEC_LineNoFlag = False
        Me.AeC_GRID腐食1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID腐食1.AEC_RowCount = 0
        Me.AeC_GRID腐食1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID腐食1.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID腐食1.AllowUserToAddRows = False
        Me.AeC_GRID腐食1.AllowUserToDeleteRows = False
        Me.AeC_GRID腐食1.AllowUserToResizeColumns = False
        Me.AeC_GRID腐食1.AllowUserToResizeRows = False
        Me.AeC_GRID腐食1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle151.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle151.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle151.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle151.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle151.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle151.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle151.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle151
        Me.AeC_GRID腐食1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle152.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle152.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle152.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle152.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle152.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle152.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle152.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID腐食1.DefaultCellStyle = DataGridViewCellStyle152
        Me.AeC_GRID腐食1.Location = New System.Drawing.Point(3, 18)
        Me.AeC_GRID腐食1.Name = "AeC_GRID腐食1"
        DataGridViewCellStyle153.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle153.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle153.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle153.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle153.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle153.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle153.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID腐食1.RowHeadersDefaultCellStyle = DataGridViewCellStyle153
        Me.AeC_GRID腐食1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID腐食1.RowTemplate.Height = 18
        Me.AeC_GRID腐食1.ShowCellToolTips = False
        Me.AeC_GRID腐食1.Size = New System.Drawing.Size(237, 131)
        Me.AeC_GRID腐食1.TabIndex = 11
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.Location = New System.Drawing.Point(4, 4)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(39, 12)
        Me.Label325.TabIndex = 10
        Me.Label325.Text = "1 列目"
        '
        'Pnl_gm0404
        '
        Me.Pnl_gm0404.Controls.Add(Me.Label430)
        Me.Pnl_gm0404.Controls.Add(Me.Label607)
        Me.Pnl_gm0404.Controls.Add(Me.txtTaiyoNen)
        Me.Pnl_gm0404.Controls.Add(Me.Label609)
        Me.Pnl_gm0404.Controls.Add(Me.txtDenboRitu)
        Me.Pnl_gm0404.Controls.Add(Me.Label608)
        Me.Pnl_gm0404.Controls.Add(Me.txtDenboNen)
        Me.Pnl_gm0404.Location = New System.Drawing.Point(27, 39)
        Me.Pnl_gm0404.Name = "Pnl_gm0404"
        Me.Pnl_gm0404.Size = New System.Drawing.Size(399, 97)
        Me.Pnl_gm0404.TabIndex = 3
        '
        'Label430
        '
        Me.Label430.AutoSize = True
        Me.Label430.ForeColor = System.Drawing.Color.Blue
        Me.Label430.Location = New System.Drawing.Point(12, 69)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(361, 12)
        Me.Label430.TabIndex = 67
        Me.Label430.Text = "※電気防食しない場合は、腐食範囲グリッドの電気防食を「しない」にします"
        '
        'Label607
        '
        Me.Label607.AutoSize = True
        Me.Label607.Location = New System.Drawing.Point(12, 7)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(153, 12)
        Me.Label607.TabIndex = 66
        Me.Label607.Text = "耐用年数                   （年）"
        '
        'txtTaiyoNen
        '
        Me.txtTaiyoNen.Location = New System.Drawing.Point(171, 3)
        Me.txtTaiyoNen.Name = "txtTaiyoNen"
        Me.txtTaiyoNen.Size = New System.Drawing.Size(61, 19)
        Me.txtTaiyoNen.TabIndex = 0
        Me.txtTaiyoNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label609
        '
        Me.Label609.AutoSize = True
        Me.Label609.Location = New System.Drawing.Point(12, 48)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(65, 12)
        Me.Label609.TabIndex = 62
        Me.Label609.Text = "電気防食率"
        '
        'txtDenboRitu
        '
        Me.txtDenboRitu.Location = New System.Drawing.Point(171, 45)
        Me.txtDenboRitu.Name = "txtDenboRitu"
        Me.txtDenboRitu.Size = New System.Drawing.Size(61, 19)
        Me.txtDenboRitu.TabIndex = 2
        Me.txtDenboRitu.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label608
        '
        Me.Label608.AutoSize = True
        Me.Label608.Location = New System.Drawing.Point(12, 27)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(153, 12)
        Me.Label608.TabIndex = 64
        Me.Label608.Text = "電気防食有効年数       （年）"
        '
        'txtDenboNen
        '
        Me.txtDenboNen.Location = New System.Drawing.Point(171, 24)
        Me.txtDenboNen.Name = "txtDenboNen"
        Me.txtDenboNen.Size = New System.Drawing.Size(61, 19)
        Me.txtDenboNen.TabIndex = 1
        Me.txtDenboNen.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage土質条件
        '
        Me.TabPage土質条件.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage土質条件.Controls.Add(Me.GroupS型Ks)
        Me.TabPage土質条件.Controls.Add(Me.GroupBox58)
        Me.TabPage土質条件.Controls.Add(Me.GroupC型Kc)
        Me.TabPage土質条件.Location = New System.Drawing.Point(4, 22)
        Me.TabPage土質条件.Name = "TabPage土質条件"
        Me.TabPage土質条件.Size = New System.Drawing.Size(163, 35)
        Me.TabPage土質条件.TabIndex = 2
        Me.TabPage土質条件.Text = "土質条件"
        '
        'GroupS型Ks
        '
        Me.GroupS型Ks.Controls.Add(Me.Label332)
        Me.GroupS型Ks.Controls.Add(Me.txtKsInput1)
        Me.GroupS型Ks.Controls.Add(Me.RadioKsPtn1)
        Me.GroupS型Ks.Controls.Add(Me.txtKsInput0)
        Me.GroupS型Ks.Controls.Add(Me.RadioKsPtn0)
        Me.GroupS型Ks.Controls.Add(Me.Label338)
        Me.GroupS型Ks.Location = New System.Drawing.Point(486, 355)
        Me.GroupS型Ks.Name = "GroupS型Ks"
        Me.GroupS型Ks.Size = New System.Drawing.Size(272, 61)
        Me.GroupS型Ks.TabIndex = 259
        Me.GroupS型Ks.TabStop = False
        Me.GroupS型Ks.Text = "Ks(kN/m^3.5)※S型地盤のみ"
        '
        'Label332
        '
        Me.Label332.AutoSize = True
        Me.Label332.Location = New System.Drawing.Point(120, 38)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(71, 12)
        Me.Label332.TabIndex = 73
        Me.Label332.Text = "N値の増加率"
        '
        'txtKsInput1
        '
        Me.txtKsInput1.Location = New System.Drawing.Point(197, 36)
        Me.txtKsInput1.Name = "txtKsInput1"
        Me.txtKsInput1.Size = New System.Drawing.Size(61, 19)
        Me.txtKsInput1.TabIndex = 58
        '
        'RadioKsPtn1
        '
        Me.RadioKsPtn1.AutoSize = True
        Me.RadioKsPtn1.Location = New System.Drawing.Point(15, 37)
        Me.RadioKsPtn1.Name = "RadioKsPtn1"
        Me.RadioKsPtn1.Size = New System.Drawing.Size(99, 16)
        Me.RadioKsPtn1.TabIndex = 57
        Me.RadioKsPtn1.TabStop = True
        Me.RadioKsPtn1.Text = "Ks=592N^0.654"
        Me.RadioKsPtn1.UseVisualStyleBackColor = True
        '
        'txtKsInput0
        '
        Me.txtKsInput0.Location = New System.Drawing.Point(197, 14)
        Me.txtKsInput0.Name = "txtKsInput0"
        Me.txtKsInput0.Size = New System.Drawing.Size(61, 19)
        Me.txtKsInput0.TabIndex = 4
        '
        'RadioKsPtn0
        '
        Me.RadioKsPtn0.AutoSize = True
        Me.RadioKsPtn0.Location = New System.Drawing.Point(15, 15)
        Me.RadioKsPtn0.Name = "RadioKsPtn0"
        Me.RadioKsPtn0.Size = New System.Drawing.Size(59, 16)
        Me.RadioKsPtn0.TabIndex = 0
        Me.RadioKsPtn0.TabStop = True
        Me.RadioKsPtn0.Text = "入力値"
        Me.RadioKsPtn0.UseVisualStyleBackColor = True
        '
        'Label338
        '
        Me.Label338.AutoSize = True
        Me.Label338.Location = New System.Drawing.Point(69, 36)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(11, 12)
        Me.Label338.TabIndex = 74
        Me.Label338.Text = "-"
        '
        'GroupBox58
        '
        Me.GroupBox58.Controls.Add(Me.Lbl選択状態)
        Me.GroupBox58.Controls.Add(Me.Btn土質状態Copy)
        Me.GroupBox58.Controls.Add(Me.Gpb_gm0603)
        Me.GroupBox58.Controls.Add(Me.RadioDositu1)
        Me.GroupBox58.Controls.Add(Me.TxtCo基準高)
        Me.GroupBox58.Controls.Add(Me.Btn土質AllCopy)
        Me.GroupBox58.Controls.Add(Me.RadioDositu2)
        Me.GroupBox58.Controls.Add(Me.Label314)
        Me.GroupBox58.Controls.Add(Me.RadioDositu3)
        Me.GroupBox58.Controls.Add(Me.AeC_GRID土層)
        Me.GroupBox58.Controls.Add(Me.Panel22)
        Me.GroupBox58.Location = New System.Drawing.Point(6, 4)
        Me.GroupBox58.Name = "GroupBox58"
        Me.GroupBox58.Size = New System.Drawing.Size(768, 345)
        Me.GroupBox58.TabIndex = 259
        Me.GroupBox58.TabStop = False
        Me.GroupBox58.Text = "各列"
        '
        'Lbl選択状態
        '
        Me.Lbl選択状態.AutoSize = True
        Me.Lbl選択状態.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lbl選択状態.Location = New System.Drawing.Point(6, 20)
        Me.Lbl選択状態.Name = "Lbl選択状態"
        Me.Lbl選択状態.Size = New System.Drawing.Size(63, 13)
        Me.Lbl選択状態.TabIndex = 159
        Me.Lbl選択状態.Text = "選択状態"
        '
        'Btn土質状態Copy
        '
        Me.Btn土質状態Copy.Location = New System.Drawing.Point(108, 129)
        Me.Btn土質状態Copy.Name = "Btn土質状態Copy"
        Me.Btn土質状態Copy.Size = New System.Drawing.Size(99, 44)
        Me.Btn土質状態Copy.TabIndex = 158
        Me.Btn土質状態Copy.Text = "他の状態にコピー"
        Me.Btn土質状態Copy.UseVisualStyleBackColor = True
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Label444)
        Me.Gpb_gm0603.Controls.Add(Me.Label315)
        Me.Gpb_gm0603.Controls.Add(Me.Label324)
        Me.Gpb_gm0603.Controls.Add(Me.Label326)
        Me.Gpb_gm0603.Controls.Add(Me.Label331)
        Me.Gpb_gm0603.Controls.Add(Me.Label333)
        Me.Gpb_gm0603.Controls.Add(Me.Label334)
        Me.Gpb_gm0603.Controls.Add(Me.Label335)
        Me.Gpb_gm0603.ForeColor = System.Drawing.Color.Blue
        Me.Gpb_gm0603.Location = New System.Drawing.Point(6, 194)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Size = New System.Drawing.Size(235, 129)
        Me.Gpb_gm0603.TabIndex = 5
        Me.Gpb_gm0603.TabStop = False
        Me.Gpb_gm0603.Text = "Khの計算方法"
        '
        'Label444
        '
        Me.Label444.AutoSize = True
        Me.Label444.ForeColor = System.Drawing.Color.Blue
        Me.Label444.Location = New System.Drawing.Point(111, 98)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(118, 12)
        Me.Label444.TabIndex = 12
        Me.Label444.Text = "※N値入力なら2を使用"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(15, 35)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(49, 12)
        Me.Label334.TabIndex = 1
        Me.Label334.Text = "2：1500N"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Location = New System.Drawing.Point(15, 20)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(53, 12)
        Me.Label335.TabIndex = 0
        Me.Label335.Text = "1：入力値"
        '
        'TxtCo基準高
        '
        Me.TxtCo基準高.Location = New System.Drawing.Point(358, 319)
        Me.TxtCo基準高.Name = "TxtCo基準高"
        Me.TxtCo基準高.Size = New System.Drawing.Size(61, 19)
        Me.TxtCo基準高.TabIndex = 6
        Me.TxtCo基準高.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Btn土質AllCopy
        '
        Me.Btn土質AllCopy.Location = New System.Drawing.Point(6, 129)
        Me.Btn土質AllCopy.Name = "Btn土質AllCopy"
        Me.Btn土質AllCopy.Size = New System.Drawing.Size(93, 44)
        Me.Btn土質AllCopy.TabIndex = 154
        Me.Btn土質AllCopy.Text = "すべてコピー"
        Me.Btn土質AllCopy.UseVisualStyleBackColor = True
        '
        'Label314
        '
        Me.Label314.AutoSize = True
        Me.Label314.Location = New System.Drawing.Point(258, 322)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(94, 12)
        Me.Label314.TabIndex = 62
        Me.Label314.Text = "粘着力基準高(m)"
        '
        'AeC_GRID土層
        '
        Me.AeC_GRID土層.AEC_Cell_Col_Flg = True
        Me.AeC_GRID土層.AEC_Cell_EditFlg = True
        Me.AeC_GRID土層.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID土層.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID土層.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID土層.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID土層.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID土層.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID土層.AEC_EnterFlg = False
        Me.AeC_GRID土層.AEC_GridName = ""
        Me.AeC_GRID土層.AEC_Gyo_CFlg = False
        Me.AeC_GRID土層.AEC_Gyo_Nmax = 0
        Me.AeC_GRID土層.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID土層.AEC_HelpMsgFlag = False
        Me.AeC_GRID土層.Aec_Img_Click_Flg = True
        Me.AeC_GRID土層.AEC_Img_Enb_Change = 0
        Me.AeC_GRID土層.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID土層.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID土層.AEC_LineMenuFlag = False
        Me.AeC_GRID土層.AEC_LineNoFlag = False
        Me.AeC_GRID土層.AEC_ReadOnly_Flg = False
        Me.AeC_GRID土層.AEC_RowCount = 0
        Me.AeC_GRID土層.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID土層.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID土層.AllowUserToAddRows = False
        Me.AeC_GRID土層.AllowUserToDeleteRows = False
        Me.AeC_GRID土層.AllowUserToResizeColumns = False
        Me.AeC_GRID土層.AllowUserToResizeRows = False
        Me.AeC_GRID土層.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle154.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle154.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle154.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle154.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle154.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle154.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle154.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID土層.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle154
        Me.AeC_GRID土層.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle155.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle155.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle155.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle155.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle155.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle155.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle155.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID土層.DefaultCellStyle = DataGridViewCellStyle155
        Me.AeC_GRID土層.Location = New System.Drawing.Point(260, 10)
        Me.AeC_GRID土層.Name = "AeC_GRID土層"
        DataGridViewCellStyle156.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle156.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle156.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle156.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle156.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle156.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle156.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID土層.RowHeadersDefaultCellStyle = DataGridViewCellStyle156
        Me.AeC_GRID土層.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID土層.RowTemplate.Height = 18
        Me.AeC_GRID土層.ShowCellToolTips = False
        Me.AeC_GRID土層.Size = New System.Drawing.Size(468, 287)
        Me.AeC_GRID土層.TabIndex = 64
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.RadioDosituJo2)
        Me.Panel22.Controls.Add(Me.RadioDosituJo1)
        Me.Panel22.Controls.Add(Me.RadioDosituJo0)
        Me.Panel22.Location = New System.Drawing.Point(105, 36)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(116, 88)
        Me.Panel22.TabIndex = 157
        '
        'GroupC型Kc
        '
        Me.GroupC型Kc.Controls.Add(Me.Label327)
        Me.GroupC型Kc.Controls.Add(Me.txtKcInput1)
        Me.GroupC型Kc.Controls.Add(Me.RadioKcPtn1)
        Me.GroupC型Kc.Controls.Add(Me.txtKcInput0)
        Me.GroupC型Kc.Controls.Add(Me.RadioKcPtn0)
        Me.GroupC型Kc.Location = New System.Drawing.Point(243, 355)
        Me.GroupC型Kc.Name = "GroupC型Kc"
        Me.GroupC型Kc.Size = New System.Drawing.Size(226, 61)
        Me.GroupC型Kc.TabIndex = 6
        Me.GroupC型Kc.TabStop = False
        Me.GroupC型Kc.Text = "Kc(kN/m^2.5)※C型地盤のみ"
        '
        'Label327
        '
        Me.Label327.AutoSize = True
        Me.Label327.Location = New System.Drawing.Point(120, 39)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(25, 12)
        Me.Label327.TabIndex = 73
        Me.Label327.Text = "N値"
        '
        'txtKcInput1
        '
        Me.txtKcInput1.Location = New System.Drawing.Point(151, 36)
        Me.txtKcInput1.Name = "txtKcInput1"
        Me.txtKcInput1.Size = New System.Drawing.Size(61, 19)
        Me.txtKcInput1.TabIndex = 58
        '
        'txtKcInput0
        '
        Me.txtKcInput0.Location = New System.Drawing.Point(151, 14)
        Me.txtKcInput0.Name = "txtKcInput0"
        Me.txtKcInput0.Size = New System.Drawing.Size(61, 19)
        Me.txtKcInput0.TabIndex = 4
        '
        'RadioKcPtn0
        '
        Me.RadioKcPtn0.AutoSize = True
        Me.RadioKcPtn0.Location = New System.Drawing.Point(13, 15)
        Me.RadioKcPtn0.Name = "RadioKcPtn0"
        Me.RadioKcPtn0.Size = New System.Drawing.Size(59, 16)
        Me.RadioKcPtn0.TabIndex = 0
        Me.RadioKcPtn0.TabStop = True
        Me.RadioKcPtn0.Text = "入力値"
        Me.RadioKcPtn0.UseVisualStyleBackColor = True
        '
        'TabPage計算条件
        '
        Me.TabPage計算条件.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage計算条件.Controls.Add(Me.GroupBox8)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox5)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox68)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox67)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox59)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox66)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox64)
        Me.TabPage計算条件.Controls.Add(Me.GroupBox56)
        Me.TabPage計算条件.Location = New System.Drawing.Point(4, 22)
        Me.TabPage計算条件.Name = "TabPage計算条件"
        Me.TabPage計算条件.Size = New System.Drawing.Size(163, 35)
        Me.TabPage計算条件.TabIndex = 3
        Me.TabPage計算条件.Text = "計算条件"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label171)
        Me.GroupBox8.Controls.Add(Me.TxtNeireX_Neire)
        Me.GroupBox8.Controls.Add(Me.TxtNeireX_Tugite)
        Me.GroupBox8.Controls.Add(Me.Label384)
        Me.GroupBox8.Controls.Add(Me.Label167)
        Me.GroupBox8.Controls.Add(Me.Label170)
        Me.GroupBox8.Controls.Add(Me.Label385)
        Me.GroupBox8.Location = New System.Drawing.Point(232, 9)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(204, 142)
        Me.GroupBox8.TabIndex = 4
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "根入れ長の算定式中のX"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.ForeColor = System.Drawing.Color.Blue
        Me.Label171.Location = New System.Drawing.Point(19, 114)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(110, 12)
        Me.Label171.TabIndex = 6
        Me.Label171.Text = "※検討しない場合は0"
        '
        'TxtNeireX_Neire
        '
        Me.TxtNeireX_Neire.Location = New System.Drawing.Point(116, 25)
        Me.TxtNeireX_Neire.Name = "TxtNeireX_Neire"
        Me.TxtNeireX_Neire.Size = New System.Drawing.Size(76, 19)
        Me.TxtNeireX_Neire.TabIndex = 2
        '
        'TxtNeireX_Tugite
        '
        Me.TxtNeireX_Tugite.Location = New System.Drawing.Point(116, 72)
        Me.TxtNeireX_Tugite.Name = "TxtNeireX_Tugite"
        Me.TxtNeireX_Tugite.Size = New System.Drawing.Size(76, 19)
        Me.TxtNeireX_Tugite.TabIndex = 3
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(19, 28)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(76, 12)
        Me.Label384.TabIndex = 0
        Me.Label384.Text = "根入れ長計算"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.ForeColor = System.Drawing.Color.Blue
        Me.Label167.Location = New System.Drawing.Point(19, 97)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(107, 12)
        Me.Label167.TabIndex = 4
        Me.Label167.Text = "※変位、フレームのみ"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.ForeColor = System.Drawing.Color.Blue
        Me.Label170.Location = New System.Drawing.Point(19, 51)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(141, 12)
        Me.Label170.TabIndex = 5
        Me.Label170.Text = "※変位、フレーム、チャンのみ"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(19, 75)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(77, 12)
        Me.Label385.TabIndex = 1
        Me.Label385.Text = "継手位置計算"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label184)
        Me.GroupBox5.Controls.Add(Me.Label166)
        Me.GroupBox5.Controls.Add(Me.Label165)
        Me.GroupBox5.Controls.Add(Me.TxtQPitch)
        Me.GroupBox5.Location = New System.Drawing.Point(232, 270)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(204, 92)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "動水圧検討時のQの分割ピッチ"
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.ForeColor = System.Drawing.Color.Blue
        Me.Label184.Location = New System.Drawing.Point(17, 69)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(119, 12)
        Me.Label184.TabIndex = 5
        Me.Label184.Text = "※チャン、C型、S型のみ"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(104, 27)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(14, 12)
        Me.Label166.TabIndex = 4
        Me.Label166.Text = "m"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.ForeColor = System.Drawing.Color.Blue
        Me.Label165.Location = New System.Drawing.Point(17, 52)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(110, 12)
        Me.Label165.TabIndex = 3
        Me.Label165.Text = "※分割なしの場合は0"
        '
        'TxtQPitch
        '
        Me.TxtQPitch.Location = New System.Drawing.Point(20, 23)
        Me.TxtQPitch.Name = "TxtQPitch"
        Me.TxtQPitch.Size = New System.Drawing.Size(74, 19)
        Me.TxtQPitch.TabIndex = 0
        '
        'GroupBox68
        '
        Me.GroupBox68.Controls.Add(Me.Label36)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置3)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置2)
        Me.GroupBox68.Controls.Add(Me.Pnl断面力算出位置1)
        Me.GroupBox68.Location = New System.Drawing.Point(458, 17)
        Me.GroupBox68.Name = "GroupBox68"
        Me.GroupBox68.Size = New System.Drawing.Size(319, 304)
        Me.GroupBox68.TabIndex = 7
        Me.GroupBox68.TabStop = False
        Me.GroupBox68.Text = "断面力算出位置(m)－入力値"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.ForeColor = System.Drawing.Color.Blue
        Me.Label36.Location = New System.Drawing.Point(12, 277)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 12)
        Me.Label36.TabIndex = 451
        Me.Label36.Text = "※変位、フレームのみ"
        '
        'Pnl断面力算出位置3
        '
        Me.Pnl断面力算出位置3.Controls.Add(Me.Panel29)
        Me.Pnl断面力算出位置3.Controls.Add(Me.AeC_GRID断面力算出位置3)
        Me.Pnl断面力算出位置3.Controls.Add(Me.Panel30)
        Me.Pnl断面力算出位置3.Controls.Add(Me.Panel32)
        Me.Pnl断面力算出位置3.Location = New System.Drawing.Point(208, 18)
        Me.Pnl断面力算出位置3.Name = "Pnl断面力算出位置3"
        Me.Pnl断面力算出位置3.Size = New System.Drawing.Size(100, 252)
        Me.Pnl断面力算出位置3.TabIndex = 450
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label394)
        Me.Panel29.Location = New System.Drawing.Point(3, 3)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(95, 20)
        Me.Panel29.TabIndex = 448
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(28, 2)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(35, 12)
        Me.Label394.TabIndex = 12
        Me.Label394.Text = "3列目"
        '
        'AeC_GRID断面力算出位置3
        '
        Me.AeC_GRID断面力算出位置3.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置3.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置3.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID断面力算出位置3.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID断面力算出位置3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置3.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置3.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置3.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置3.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置3.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置3.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置3.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置3.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置3.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置3.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置3.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置3.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置3.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置3.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置3.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置3.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置3.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置3.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle157.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle157.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle157.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle157.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle157.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle157.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle157.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle157
        Me.AeC_GRID断面力算出位置3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle158.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle158.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle158.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle158.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle158.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle158.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle158.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置3.DefaultCellStyle = DataGridViewCellStyle158
        Me.AeC_GRID断面力算出位置3.Location = New System.Drawing.Point(3, 63)
        Me.AeC_GRID断面力算出位置3.Name = "AeC_GRID断面力算出位置3"
        DataGridViewCellStyle159.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle159.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle159.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle159.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle159.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle159.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle159.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置3.RowHeadersDefaultCellStyle = DataGridViewCellStyle159
    End Sub

End Class
