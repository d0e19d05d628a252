Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Dim DataGridViewCellStyle364 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle365 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle366 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle367 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle368 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle369 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'AeC_GRID断面力算出位置3
        '
        AeC_GRID断面力算出位置3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID断面力算出位置3.RowTemplate.Height = 18
        AeC_GRID断面力算出位置3.ShowCellToolTips = False
        AeC_GRID断面力算出位置3.Size = New System.Drawing.Size(56, 140)
        AeC_GRID断面力算出位置3.TabIndex = 0
        '
        'Panel30
        '
        Panel30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel30.Controls.Add(Me.Label395)
        Panel30.Controls.Add(Me.Label396)
        Panel30.Location = New System.Drawing.Point(44, 22)
        Panel30.Name = "Panel30"
        Panel30.Size = New System.Drawing.Size(54, 42)
        Panel30.TabIndex = 446
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(14, 22)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(22, 12)
        Me.Label395.TabIndex = 13
        Me.Label395.Text = "(m)"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(4, 3)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(44, 12)
        Me.Label396.TabIndex = 12
        Me.Label396.Text = "Y(標高)"
        '
        'Panel32
        '
        Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel32.Controls.Add(Me.Label397)
        Panel32.Location = New System.Drawing.Point(3, 22)
        Panel32.Name = "Panel32"
        Panel32.Size = New System.Drawing.Size(42, 42)
        Panel32.TabIndex = 445
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(2, 3)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(19, 12)
        Me.Label397.TabIndex = 12
        Me.Label397.Text = "No"
        '
        'Pnl断面力算出位置2
        '
        Pnl断面力算出位置2.Controls.Add(Panel24)
        Pnl断面力算出位置2.Controls.Add(Me.AeC_GRID断面力算出位置2)
        Pnl断面力算出位置2.Controls.Add(Panel25)
        Pnl断面力算出位置2.Controls.Add(Panel26)
        Pnl断面力算出位置2.Location = New System.Drawing.Point(107, 18)
        Pnl断面力算出位置2.Name = "Pnl断面力算出位置2"
        Pnl断面力算出位置2.Size = New System.Drawing.Size(100, 252)
        Pnl断面力算出位置2.TabIndex = 450
        '
        'Panel24
        '
        Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel24.Controls.Add(Me.Label386)
        Panel24.Location = New System.Drawing.Point(3, 3)
        Panel24.Name = "Panel24"
        Panel24.Size = New System.Drawing.Size(95, 20)
        Panel24.TabIndex = 448
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(28, 2)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(35, 12)
        Me.Label386.TabIndex = 12
        Me.Label386.Text = "2列目"
        '
        'AeC_GRID断面力算出位置2
        '
        Me.AeC_GRID断面力算出位置2.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置2.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置2.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID断面力算出位置2.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID断面力算出位置2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置2.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置2.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置2.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置2.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置2.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置2.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置2.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置2.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置2.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置2.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置2.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle364.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle364.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle364.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle364.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle364.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle364.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle364.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle364
        Me.AeC_GRID断面力算出位置2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle365.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle365.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle365.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle365.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle365.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle365.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle365.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置2.DefaultCellStyle = DataGridViewCellStyle365
        Me.AeC_GRID断面力算出位置2.Location = New System.Drawing.Point(3, 63)
        Me.AeC_GRID断面力算出位置2.Name = "AeC_GRID断面力算出位置2"
        DataGridViewCellStyle366.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle366.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle366.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle366.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle366.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle366.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle366.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置2.RowHeadersDefaultCellStyle = DataGridViewCellStyle366
        Me.AeC_GRID断面力算出位置2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置2.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置2.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置2.Size = New System.Drawing.Size(56, 140)
        Me.AeC_GRID断面力算出位置2.TabIndex = 0
        '
        'Panel25
        '
        Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel25.Controls.Add(Me.Label391)
        Panel25.Controls.Add(Me.Label392)
        Panel25.Location = New System.Drawing.Point(44, 22)
        Panel25.Name = "Panel25"
        Panel25.Size = New System.Drawing.Size(54, 42)
        Panel25.TabIndex = 446
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(14, 22)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(22, 12)
        Me.Label391.TabIndex = 13
        Me.Label391.Text = "(m)"
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(4, 3)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(44, 12)
        Me.Label392.TabIndex = 12
        Me.Label392.Text = "Y(標高)"
        '
        'Panel26
        '
        Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel26.Controls.Add(Me.Label393)
        Panel26.Location = New System.Drawing.Point(3, 22)
        Panel26.Name = "Panel26"
        Panel26.Size = New System.Drawing.Size(42, 42)
        Panel26.TabIndex = 445
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(2, 3)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(19, 12)
        Me.Label393.TabIndex = 12
        Me.Label393.Text = "No"
        '
        'Pnl断面力算出位置1
        '
        Pnl断面力算出位置1.Controls.Add(Panel20)
        Pnl断面力算出位置1.Controls.Add(Me.AeC_GRID断面力算出位置1)
        Pnl断面力算出位置1.Controls.Add(Panel19)
        Pnl断面力算出位置1.Controls.Add(Panel18)
        Pnl断面力算出位置1.Location = New System.Drawing.Point(6, 18)
        Pnl断面力算出位置1.Name = "Pnl断面力算出位置1"
        Pnl断面力算出位置1.Size = New System.Drawing.Size(100, 252)
        Pnl断面力算出位置1.TabIndex = 449
        '
        'Panel20
        '
        Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel20.Controls.Add(Me.Label390)
        Panel20.Location = New System.Drawing.Point(3, 3)
        Panel20.Name = "Panel20"
        Panel20.Size = New System.Drawing.Size(95, 20)
        Panel20.TabIndex = 448
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(28, 2)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(35, 12)
        Me.Label390.TabIndex = 12
        Me.Label390.Text = "1列目"
        '
        'AeC_GRID断面力算出位置1
        '
        Me.AeC_GRID断面力算出位置1.AEC_Cell_Col_Flg = True
        Me.AeC_GRID断面力算出位置1.AEC_Cell_EditFlg = True
        Me.AeC_GRID断面力算出位置1.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID断面力算出位置1.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID断面力算出位置1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID断面力算出位置1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID断面力算出位置1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID断面力算出位置1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_EnterFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_GridName = ""
        Me.AeC_GRID断面力算出位置1.AEC_Gyo_CFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID断面力算出位置1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID断面力算出位置1.AEC_HelpMsgFlag = False
        Me.AeC_GRID断面力算出位置1.Aec_Img_Click_Flg = True
        Me.AeC_GRID断面力算出位置1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID断面力算出位置1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID断面力算出位置1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID断面力算出位置1.AEC_LineMenuFlag = False
        Me.AeC_GRID断面力算出位置1.AEC_LineNoFlag = False
        Me.AeC_GRID断面力算出位置1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID断面力算出位置1.AEC_RowCount = 0
        Me.AeC_GRID断面力算出位置1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID断面力算出位置1.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID断面力算出位置1.AllowUserToAddRows = False
        Me.AeC_GRID断面力算出位置1.AllowUserToDeleteRows = False
        Me.AeC_GRID断面力算出位置1.AllowUserToResizeColumns = False
        Me.AeC_GRID断面力算出位置1.AllowUserToResizeRows = False
        Me.AeC_GRID断面力算出位置1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle367.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle367.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle367.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle367.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle367.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle367.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle367.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle367
        Me.AeC_GRID断面力算出位置1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle368.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle368.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle368.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle368.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle368.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle368.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle368.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID断面力算出位置1.DefaultCellStyle = DataGridViewCellStyle368
        Me.AeC_GRID断面力算出位置1.Location = New System.Drawing.Point(3, 63)
        Me.AeC_GRID断面力算出位置1.Name = "AeC_GRID断面力算出位置1"
        DataGridViewCellStyle369.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle369.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle369.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle369.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle369.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle369.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle369.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID断面力算出位置1.RowHeadersDefaultCellStyle = DataGridViewCellStyle369
        Me.AeC_GRID断面力算出位置1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID断面力算出位置1.RowTemplate.Height = 18
        Me.AeC_GRID断面力算出位置1.ShowCellToolTips = False
        Me.AeC_GRID断面力算出位置1.Size = New System.Drawing.Size(56, 140)
        Me.AeC_GRID断面力算出位置1.TabIndex = 0
        '
        'Panel19
        '
        Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel19.Controls.Add(Me.Label388)
        Panel19.Controls.Add(Me.Label389)
        Panel19.Location = New System.Drawing.Point(44, 22)
        Panel19.Name = "Panel19"
        Panel19.Size = New System.Drawing.Size(54, 42)
        Panel19.TabIndex = 446
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(14, 22)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(22, 12)
        Me.Label388.TabIndex = 13
        Me.Label388.Text = "(m)"
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(4, 3)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(44, 12)
        Me.Label389.TabIndex = 12
        Me.Label389.Text = "Y(標高)"
        '
        'Panel18
        '
        Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel18.Controls.Add(Me.Label387)
        Panel18.Location = New System.Drawing.Point(3, 22)
        Panel18.Name = "Panel18"
        Panel18.Size = New System.Drawing.Size(42, 42)
        Panel18.TabIndex = 445
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(2, 3)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(19, 12)
        Me.Label387.TabIndex = 12
        Me.Label387.Text = "No"
        '
        'GroupBox67
        '
        GroupBox67.Controls.Add(Me.Label23)
        GroupBox67.Controls.Add(Me.RadioNeirePtn1)
        GroupBox67.Controls.Add(Me.RadioNeirePtn0)
        GroupBox67.Location = New System.Drawing.Point(10, 318)
        GroupBox67.Name = "GroupBox67"
        GroupBox67.Size = New System.Drawing.Size(211, 93)
        GroupBox67.TabIndex = 3
        GroupBox67.TabStop = False
        GroupBox67.Text = "根入れ長の算定式"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(8, 70)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(141, 12)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "※変位、フレーム、チャンのみ"
        '
        'RadioNeirePtn1
        '
        Me.RadioNeirePtn1.AutoSize = True
        Me.RadioNeirePtn1.Location = New System.Drawing.Point(10, 47)
        Me.RadioNeirePtn1.Name = "RadioNeirePtn1"
        Me.RadioNeirePtn1.Size = New System.Drawing.Size(78, 16)
        Me.RadioNeirePtn1.TabIndex = 1
        Me.RadioNeirePtn1.TabStop = True
        Me.RadioNeirePtn1.Text = "L ≧ X/β "
        Me.RadioNeirePtn1.UseVisualStyleBackColor = True
        '
        'RadioNeirePtn0
        '
        Me.RadioNeirePtn0.AutoSize = True
        Me.RadioNeirePtn0.Location = New System.Drawing.Point(10, 24)
        Me.RadioNeirePtn0.Name = "RadioNeirePtn0"
        Me.RadioNeirePtn0.Size = New System.Drawing.Size(91, 16)
        Me.RadioNeirePtn0.TabIndex = 0
        Me.RadioNeirePtn0.TabStop = True
        Me.RadioNeirePtn0.Text = "ΣβiTi ≧ X "
        Me.RadioNeirePtn0.UseVisualStyleBackColor = True
        '
        'GroupBox66
        '
        GroupBox66.Controls.Add(Me.RadioOuryokuPtn1)
        GroupBox66.Controls.Add(Me.RadioOuryokuPtn0)
        GroupBox66.Location = New System.Drawing.Point(10, 237)
        GroupBox66.Name = "GroupBox66"
        GroupBox66.Size = New System.Drawing.Size(211, 70)
        GroupBox66.TabIndex = 2
        GroupBox66.TabStop = False
        GroupBox66.Text = "杭の応力照査"
        '
        'RadioOuryokuPtn1
        '
        Me.RadioOuryokuPtn1.AutoSize = True
        Me.RadioOuryokuPtn1.Location = New System.Drawing.Point(10, 46)
        Me.RadioOuryokuPtn1.Name = "RadioOuryokuPtn1"
        Me.RadioOuryokuPtn1.Size = New System.Drawing.Size(83, 16)
        Me.RadioOuryokuPtn1.TabIndex = 1
        Me.RadioOuryokuPtn1.TabStop = True
        Me.RadioOuryokuPtn1.Text = "各断面諸元"
        Me.RadioOuryokuPtn1.UseVisualStyleBackColor = True
        '
        'RadioOuryokuPtn0
        '
        Me.RadioOuryokuPtn0.AutoSize = True
        Me.RadioOuryokuPtn0.Location = New System.Drawing.Point(10, 24)
        Me.RadioOuryokuPtn0.Name = "RadioOuryokuPtn0"
        Me.RadioOuryokuPtn0.Size = New System.Drawing.Size(91, 16)
        Me.RadioOuryokuPtn0.TabIndex = 0
        Me.RadioOuryokuPtn0.TabStop = True
        Me.RadioOuryokuPtn0.Text = "最大モーメント"
        Me.RadioOuryokuPtn0.UseVisualStyleBackColor = True
        '
        'GroupBox64
        '
        GroupBox64.Controls.Add(Me.RadioZakutuPtn1)
        GroupBox64.Controls.Add(Me.RadioZakutuPtn0)
        GroupBox64.Location = New System.Drawing.Point(10, 154)
        GroupBox64.Name = "GroupBox64"
        GroupBox64.Size = New System.Drawing.Size(211, 72)
        GroupBox64.TabIndex = 1
        GroupBox64.TabStop = False
        GroupBox64.Text = "座屈長計算方法"
        '
        'RadioZakutuPtn1
        '
        Me.RadioZakutuPtn1.AutoSize = True
        Me.RadioZakutuPtn1.Location = New System.Drawing.Point(10, 47)
        Me.RadioZakutuPtn1.Name = "RadioZakutuPtn1"
        Me.RadioZakutuPtn1.Size = New System.Drawing.Size(89, 16)
        Me.RadioZakutuPtn1.TabIndex = 1
        Me.RadioZakutuPtn1.TabStop = True
        Me.RadioZakutuPtn1.Text = "突出長+1/β"
        Me.RadioZakutuPtn1.UseVisualStyleBackColor = True
        '
        'RadioZakutuPtn0
        '
        Me.RadioZakutuPtn0.AutoSize = True
        Me.RadioZakutuPtn0.Location = New System.Drawing.Point(10, 24)
        Me.RadioZakutuPtn0.Name = "RadioZakutuPtn0"
        Me.RadioZakutuPtn0.Size = New System.Drawing.Size(80, 16)
        Me.RadioZakutuPtn0.TabIndex = 0
        Me.RadioZakutuPtn0.TabStop = True
        Me.RadioZakutuPtn0.Text = "突出長のみ"
        Me.RadioZakutuPtn0.UseVisualStyleBackColor = True
        '
        'GroupBox56
        '
        GroupBox56.Controls.Add(Me.Label183)
        GroupBox56.Controls.Add(Me.RadioAType1)
        GroupBox56.Controls.Add(Me.RadioAType0)
        GroupBox56.Location = New System.Drawing.Point(232, 164)
        GroupBox56.Name = "GroupBox56"
        GroupBox56.Size = New System.Drawing.Size(204, 94)
        GroupBox56.TabIndex = 5
        GroupBox56.TabStop = False
        GroupBox56.Text = "杭の軸方向バネ定数Kvの係数a"
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.ForeColor = System.Drawing.Color.Blue
        Me.Label183.Location = New System.Drawing.Point(19, 68)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(107, 12)
        Me.Label183.TabIndex = 3
        Me.Label183.Text = "※変位、フレームのみ"
        '
        'RadioAType1
        '
        Me.RadioAType1.AutoSize = True
        Me.RadioAType1.Location = New System.Drawing.Point(21, 46)
        Me.RadioAType1.Name = "RadioAType1"
        Me.RadioAType1.Size = New System.Drawing.Size(143, 16)
        Me.RadioAType1.TabIndex = 1
        Me.RadioAType1.TabStop = True
        Me.RadioAType1.Text = "平成24年道路橋示方書"
        Me.RadioAType1.UseVisualStyleBackColor = True
        '
        'RadioAType0
        '
        Me.RadioAType0.AutoSize = True
        Me.RadioAType0.Location = New System.Drawing.Point(21, 24)
        Me.RadioAType0.Name = "RadioAType0"
        Me.RadioAType0.Size = New System.Drawing.Size(49, 16)
        Me.RadioAType0.TabIndex = 0
        Me.RadioAType0.TabStop = True
        Me.RadioAType0.Text = "a=1.0"
        Me.RadioAType0.UseVisualStyleBackColor = True
        '
        'TabPage杭頭部
        '
        TabPage杭頭部.BackColor = System.Drawing.SystemColors.Control
        TabPage杭頭部.Controls.Add(Me.GroupBox杭頭部検討内容安全)
        TabPage杭頭部.Controls.Add(Panel74)
        TabPage杭頭部.Controls.Add(Me.Lbl杭頭部安全注)
        TabPage杭頭部.Controls.Add(Me.GroupBox杭頭部検討内容部分)
        TabPage杭頭部.Controls.Add(Panel68)
        TabPage杭頭部.Controls.Add(Panel67)
        TabPage杭頭部.Controls.Add(Panel66)
        TabPage杭頭部.Controls.Add(Panel65)
        TabPage杭頭部.Controls.Add(Panel55)
        TabPage杭頭部.Controls.Add(Panel48)
        TabPage杭頭部.Controls.Add(Panel63)
        TabPage杭頭部.Controls.Add(Panel49)
        TabPage杭頭部.Controls.Add(Panel64)
        TabPage杭頭部.Controls.Add(Panel52)
        TabPage杭頭部.Controls.Add(Panel53)
        TabPage杭頭部.Controls.Add(Panel56)
        TabPage杭頭部.Controls.Add(Panel42)
        TabPage杭頭部.Controls.Add(Panel41)
        TabPage杭頭部.Controls.Add(Panel34)
        TabPage杭頭部.Controls.Add(Panel39)
        TabPage杭頭部.Controls.Add(Panel58)
        TabPage杭頭部.Controls.Add(Panel59)
        TabPage杭頭部.Controls.Add(Panel60)
        TabPage杭頭部.Controls.Add(Panel62)
        TabPage杭頭部.Controls.Add(Me.Pic杭頭部)
        TabPage杭頭部.Controls.Add(Me.AeC_GRID杭頭部)
        TabPage杭頭部.Location = New System.Drawing.Point(4, 22)
        TabPage杭頭部.Name = "TabPage杭頭部"
        TabPage杭頭部.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        TabPage杭頭部.Size = New System.Drawing.Size(163, 35)
        TabPage杭頭部.TabIndex = 4
        TabPage杭頭部.Text = "杭頭部"
        '
        'GroupBox杭頭部検討内容安全
        '
        GroupBox杭頭部検討内容安全.Controls.Add(GroupBox方法AB)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Label459)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Label471)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Label470)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全1)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全2)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全3)
        GroupBox杭頭部検討内容安全.Controls.Add(Me.Chk杭頭部検討内容安全0)
        GroupBox杭頭部検討内容安全.Location = New System.Drawing.Point(11, 8)
        GroupBox杭頭部検討内容安全.Name = "GroupBox杭頭部検討内容安全"
        GroupBox杭頭部検討内容安全.Size = New System.Drawing.Size(497, 120)
        GroupBox杭頭部検討内容安全.TabIndex = 2
        GroupBox杭頭部検討内容安全.TabStop = False
        GroupBox杭頭部検討内容安全.Text = "検討内容(安全率法)"
        '
        'GroupBox方法AB
        '
        GroupBox方法AB.Controls.Add(Me.Button8)
        GroupBox方法AB.Controls.Add(Me.Radio杭頭部方法B)
        GroupBox方法AB.Controls.Add(Me.Radio杭頭部方法A)
        GroupBox方法AB.Location = New System.Drawing.Point(344, 18)
        GroupBox方法AB.Name = "GroupBox方法AB"
        GroupBox方法AB.Size = New System.Drawing.Size(147, 93)
        GroupBox方法AB.TabIndex = 443
        GroupBox方法AB.TabStop = False
        GroupBox方法AB.Text = "杭基礎設計便覧の方法"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(11, 61)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(93, 19)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "方法B詳細"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Radio杭頭部方法B
        '
        Me.Radio杭頭部方法B.AutoSize = True
        Me.Radio杭頭部方法B.Location = New System.Drawing.Point(6, 39)
        Me.Radio杭頭部方法B.Name = "Radio杭頭部方法B"
        Me.Radio杭頭部方法B.Size = New System.Drawing.Size(55, 16)
        Me.Radio杭頭部方法B.TabIndex = 1
        Me.Radio杭頭部方法B.TabStop = True
        Me.Radio杭頭部方法B.Text = "方法B"
        Me.Radio杭頭部方法B.UseVisualStyleBackColor = True
        '
        'Radio杭頭部方法A
        '
        Me.Radio杭頭部方法A.AutoSize = True
        Me.Radio杭頭部方法A.Location = New System.Drawing.Point(6, 19)
        Me.Radio杭頭部方法A.Name = "Radio杭頭部方法A"
        Me.Radio杭頭部方法A.Size = New System.Drawing.Size(55, 16)
        Me.Radio杭頭部方法A.TabIndex = 0
        Me.Radio杭頭部方法A.TabStop = True
        Me.Radio杭頭部方法A.Text = "方法A"
        Me.Radio杭頭部方法A.UseVisualStyleBackColor = True
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.ForeColor = System.Drawing.Color.Blue
        Me.Label459.Location = New System.Drawing.Point(205, 33)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(74, 12)
        Me.Label459.TabIndex = 442
        Me.Label459.Text = "※鋼管杭のみ"
        '
        'Label471
        '
        Me.Label471.AutoSize = True
        Me.Label471.ForeColor = System.Drawing.Color.Blue
        Me.Label471.Location = New System.Drawing.Point(205, 76)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(107, 12)
        Me.Label471.TabIndex = 441
        Me.Label471.Text = "※変位、フレームのみ"
        '
        'Label470
        '
        Me.Label470.AutoSize = True
        Me.Label470.ForeColor = System.Drawing.Color.Red
        Me.Label470.Location = New System.Drawing.Point(20, 15)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(116, 12)
        Me.Label470.TabIndex = 440
        Me.Label470.Text = "※裏に部分係数法あり"
        Me.Label470.Visible = False
        '
        'Chk杭頭部検討内容安全1
        '
        Me.Chk杭頭部検討内容安全1.AutoSize = True
        Me.Chk杭頭部検討内容安全1.Location = New System.Drawing.Point(22, 54)
        Me.Chk杭頭部検討内容安全1.Name = "Chk杭頭部検討内容安全1"
        Me.Chk杭頭部検討内容安全1.Size = New System.Drawing.Size(148, 16)
        Me.Chk杭頭部検討内容安全1.TabIndex = 4
        Me.Chk杭頭部検討内容安全1.Tag = "1"
        Me.Chk杭頭部検討内容安全1.Text = "②軸方向力に対する検討"
        Me.Chk杭頭部検討内容安全1.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容安全2
        '
        Me.Chk杭頭部検討内容安全2.AutoSize = True
        Me.Chk杭頭部検討内容安全2.Location = New System.Drawing.Point(22, 76)
        Me.Chk杭頭部検討内容安全2.Name = "Chk杭頭部検討内容安全2"
        Me.Chk杭頭部検討内容安全2.Size = New System.Drawing.Size(168, 16)
        Me.Chk杭頭部検討内容安全2.TabIndex = 3
        Me.Chk杭頭部検討内容安全2.Tag = "2"
        Me.Chk杭頭部検討内容安全2.Text = "③杭頭モーメントに対する検討"
        Me.Chk杭頭部検討内容安全2.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容安全3
        '
        Me.Chk杭頭部検討内容安全3.AutoSize = True
        Me.Chk杭頭部検討内容安全3.Location = New System.Drawing.Point(22, 98)
        Me.Chk杭頭部検討内容安全3.Name = "Chk杭頭部検討内容安全3"
        Me.Chk杭頭部検討内容安全3.Size = New System.Drawing.Size(184, 16)
        Me.Chk杭頭部検討内容安全3.TabIndex = 2
        Me.Chk杭頭部検討内容安全3.Tag = "3"
        Me.Chk杭頭部検討内容安全3.Text = "④水平方向の押抜せん断の検討"
        Me.Chk杭頭部検討内容安全3.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容安全0
        '
        Me.Chk杭頭部検討内容安全0.AutoSize = True
        Me.Chk杭頭部検討内容安全0.Location = New System.Drawing.Point(22, 32)
        Me.Chk杭頭部検討内容安全0.Name = "Chk杭頭部検討内容安全0"
        Me.Chk杭頭部検討内容安全0.Size = New System.Drawing.Size(162, 16)
        Me.Chk杭頭部検討内容安全0.TabIndex = 0
        Me.Chk杭頭部検討内容安全0.Tag = "0"
        Me.Chk杭頭部検討内容安全0.Text = "①押抜／引抜せん断の検討"
        Me.Chk杭頭部検討内容安全0.UseVisualStyleBackColor = True
        '
        'Panel74
        '
        Panel74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel74.Controls.Add(Me.Label472)
        Panel74.Location = New System.Drawing.Point(316, 248)
        Panel74.Name = "Panel74"
        Panel74.Size = New System.Drawing.Size(21, 77)
        Panel74.TabIndex = 444
        '
        'Label472
        '
        Me.Label472.Location = New System.Drawing.Point(2, 26)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(18, 35)
        Me.Label472.TabIndex = 7
        Me.Label472.Text = "鉄筋"
        '
        'Lbl杭頭部安全注
        '
        Me.Lbl杭頭部安全注.AutoSize = True
        Me.Lbl杭頭部安全注.ForeColor = System.Drawing.Color.Blue
        Me.Lbl杭頭部安全注.Location = New System.Drawing.Point(319, 408)
        Me.Lbl杭頭部安全注.Name = "Lbl杭頭部安全注"
        Me.Lbl杭頭部安全注.Size = New System.Drawing.Size(288, 12)
        Me.Lbl杭頭部安全注.TabIndex = 443
        Me.Lbl杭頭部安全注.Text = "※h,gが0の列は水平方向の押抜せん断の検討を省略します"
        '
        'GroupBox杭頭部検討内容部分
        '
        GroupBox杭頭部検討内容部分.Controls.Add(GroupBox61)
        GroupBox杭頭部検討内容部分.Controls.Add(GroupBox57)
        GroupBox杭頭部検討内容部分.Controls.Add(GroupBox24)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Label473)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Label20)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分1)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数3)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分2)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数1)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数2)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分3)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Chk杭頭部検討内容部分0)
        GroupBox杭頭部検討内容部分.Controls.Add(Me.Txt杭頭部部材係数0)
        GroupBox杭頭部検討内容部分.Location = New System.Drawing.Point(355, 8)
        GroupBox杭頭部検討内容部分.Name = "GroupBox杭頭部検討内容部分"
        GroupBox杭頭部検討内容部分.Size = New System.Drawing.Size(594, 120)
        GroupBox杭頭部検討内容部分.TabIndex = 5
        GroupBox杭頭部検討内容部分.TabStop = False
        GroupBox杭頭部検討内容部分.Text = "検討内容(部分係数法)"
        '
        'GroupBox61
        '
        GroupBox61.Controls.Add(Me.Txt杭頭部構造物係数2)
        GroupBox61.Controls.Add(Me.Txt杭頭部構造物係数1)
        GroupBox61.Controls.Add(Me.Label478)
        GroupBox61.Controls.Add(Me.Label477)
        GroupBox61.Controls.Add(Me.Label476)
        GroupBox61.Controls.Add(Me.Txt杭頭部構造物係数0)
        GroupBox61.Location = New System.Drawing.Point(461, 13)
        GroupBox61.Name = "GroupBox61"
        GroupBox61.Size = New System.Drawing.Size(118, 56)
        GroupBox61.TabIndex = 446
        GroupBox61.TabStop = False
        GroupBox61.Text = "構造物係数γi"
        '
        'Txt杭頭部構造物係数2
        '
        Me.Txt杭頭部構造物係数2.Location = New System.Drawing.Point(80, 30)
        Me.Txt杭頭部構造物係数2.Name = "Txt杭頭部構造物係数2"
        Me.Txt杭頭部構造物係数2.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部構造物係数2.TabIndex = 15
        Me.Txt杭頭部構造物係数2.Text = "1.0"
        '
        'Txt杭頭部構造物係数1
        '
        Me.Txt杭頭部構造物係数1.Location = New System.Drawing.Point(44, 30)
        Me.Txt杭頭部構造物係数1.Name = "Txt杭頭部構造物係数1"
        Me.Txt杭頭部構造物係数1.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部構造物係数1.TabIndex = 14
        Me.Txt杭頭部構造物係数1.Text = "1.0"
        '
        'Label478
        '
        Me.Label478.AutoSize = True
        Me.Label478.Location = New System.Drawing.Point(83, 15)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(29, 12)
        Me.Label478.TabIndex = 13
        Me.Label478.Text = "異常"
        '
        'Label477
        '
        Me.Label477.AutoSize = True
        Me.Label477.Location = New System.Drawing.Point(45, 15)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(29, 12)
        Me.Label477.TabIndex = 12
        Me.Label477.Text = "地震"
        '
        'Label476
        '
        Me.Label476.AutoSize = True
        Me.Label476.Location = New System.Drawing.Point(6, 15)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(29, 12)
        Me.Label476.TabIndex = 11
        Me.Label476.Text = "永続"
        '
        'Txt杭頭部構造物係数0
        '
        Me.Txt杭頭部構造物係数0.Location = New System.Drawing.Point(8, 30)
        Me.Txt杭頭部構造物係数0.Name = "Txt杭頭部構造物係数0"
        Me.Txt杭頭部構造物係数0.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部構造物係数0.TabIndex = 10
        Me.Txt杭頭部構造物係数0.Text = "1.10"
        '
        'GroupBox57
        '
        GroupBox57.Controls.Add(Me.Txt杭頭部材料系数コンクリート)
        GroupBox57.Controls.Add(Me.Label475)
        GroupBox57.Location = New System.Drawing.Point(461, 75)
        GroupBox57.Name = "GroupBox57"
        GroupBox57.Size = New System.Drawing.Size(118, 36)
        GroupBox57.TabIndex = 445
        GroupBox57.TabStop = False
        GroupBox57.Text = "材料係数γm"
        '
        'Txt杭頭部材料系数コンクリート
        '
        Me.Txt杭頭部材料系数コンクリート.Location = New System.Drawing.Point(80, 12)
        Me.Txt杭頭部材料系数コンクリート.Name = "Txt杭頭部材料系数コンクリート"
        Me.Txt杭頭部材料系数コンクリート.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部材料系数コンクリート.TabIndex = 10
        Me.Txt杭頭部材料系数コンクリート.Text = "1.30"
        '
        'Label475
        '
        Me.Label475.AutoSize = True
        Me.Label475.Location = New System.Drawing.Point(6, 15)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(73, 12)
        Me.Label475.TabIndex = 9
        Me.Label475.Text = "コンクリートγc"
        '
        'GroupBox24
        '
        GroupBox24.Controls.Add(Me.Btn荷重係数杭頭部他外力)
        GroupBox24.Controls.Add(Me.Btn荷重係数杭頭部メイン)
        GroupBox24.Location = New System.Drawing.Point(365, 13)
        GroupBox24.Name = "GroupBox24"
        GroupBox24.Size = New System.Drawing.Size(86, 98)
        GroupBox24.TabIndex = 444
        GroupBox24.TabStop = False
        GroupBox24.Text = "荷重係数γf"
        '
        'Btn荷重係数杭頭部他外力
        '
        Me.Btn荷重係数杭頭部他外力.Location = New System.Drawing.Point(6, 61)
        Me.Btn荷重係数杭頭部他外力.Name = "Btn荷重係数杭頭部他外力"
        Me.Btn荷重係数杭頭部他外力.Size = New System.Drawing.Size(76, 24)
        Me.Btn荷重係数杭頭部他外力.TabIndex = 1
        Me.Btn荷重係数杭頭部他外力.Text = "他外力詳細"
        Me.Btn荷重係数杭頭部他外力.UseVisualStyleBackColor = True
        '
        'Btn荷重係数杭頭部メイン
        '
        Me.Btn荷重係数杭頭部メイン.Location = New System.Drawing.Point(6, 27)
        Me.Btn荷重係数杭頭部メイン.Name = "Btn荷重係数杭頭部メイン"
        Me.Btn荷重係数杭頭部メイン.Size = New System.Drawing.Size(76, 24)
        Me.Btn荷重係数杭頭部メイン.TabIndex = 0
        Me.Btn荷重係数杭頭部メイン.Text = "詳細"
        Me.Btn荷重係数杭頭部メイン.UseVisualStyleBackColor = True
        '
        'Label473
        '
        Me.Label473.AutoSize = True
        Me.Label473.ForeColor = System.Drawing.Color.Blue
        Me.Label473.Location = New System.Drawing.Point(203, 77)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(107, 12)
        Me.Label473.TabIndex = 442
        Me.Label473.Text = "※変位、フレームのみ"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(288, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(71, 12)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "部材係数γb"
        '
        'Chk杭頭部検討内容部分1
        '
        Me.Chk杭頭部検討内容部分1.AutoSize = True
        Me.Chk杭頭部検討内容部分1.Location = New System.Drawing.Point(20, 54)
        Me.Chk杭頭部検討内容部分1.Name = "Chk杭頭部検討内容部分1"
        Me.Chk杭頭部検討内容部分1.Size = New System.Drawing.Size(148, 16)
        Me.Chk杭頭部検討内容部分1.TabIndex = 4
        Me.Chk杭頭部検討内容部分1.Tag = "11"
        Me.Chk杭頭部検討内容部分1.Text = "②軸方向力に対する検討"
        Me.Chk杭頭部検討内容部分1.UseVisualStyleBackColor = True
        '
        'Txt杭頭部部材係数3
        '
        Me.Txt杭頭部部材係数3.Location = New System.Drawing.Point(316, 96)
        Me.Txt杭頭部部材係数3.Name = "Txt杭頭部部材係数3"
        Me.Txt杭頭部部材係数3.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部部材係数3.TabIndex = 2
        '
        'Chk杭頭部検討内容部分2
        '
        Me.Chk杭頭部検討内容部分2.AutoSize = True
        Me.Chk杭頭部検討内容部分2.Location = New System.Drawing.Point(20, 76)
        Me.Chk杭頭部検討内容部分2.Name = "Chk杭頭部検討内容部分2"
        Me.Chk杭頭部検討内容部分2.Size = New System.Drawing.Size(168, 16)
        Me.Chk杭頭部検討内容部分2.TabIndex = 3
        Me.Chk杭頭部検討内容部分2.Tag = "12"
        Me.Chk杭頭部検討内容部分2.Text = "③杭頭モーメントに対する検討"
        Me.Chk杭頭部検討内容部分2.UseVisualStyleBackColor = True
        '
        'Txt杭頭部部材係数1
        '
        Me.Txt杭頭部部材係数1.Location = New System.Drawing.Point(316, 52)
        Me.Txt杭頭部部材係数1.Name = "Txt杭頭部部材係数1"
        Me.Txt杭頭部部材係数1.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部部材係数1.TabIndex = 3
        '
        'Txt杭頭部部材係数2
        '
        Me.Txt杭頭部部材係数2.Location = New System.Drawing.Point(316, 74)
        Me.Txt杭頭部部材係数2.Name = "Txt杭頭部部材係数2"
        Me.Txt杭頭部部材係数2.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部部材係数2.TabIndex = 1
        '
        'Chk杭頭部検討内容部分3
        '
        Me.Chk杭頭部検討内容部分3.AutoSize = True
        Me.Chk杭頭部検討内容部分3.Location = New System.Drawing.Point(20, 98)
        Me.Chk杭頭部検討内容部分3.Name = "Chk杭頭部検討内容部分3"
        Me.Chk杭頭部検討内容部分3.Size = New System.Drawing.Size(184, 16)
        Me.Chk杭頭部検討内容部分3.TabIndex = 2
        Me.Chk杭頭部検討内容部分3.Tag = "13"
        Me.Chk杭頭部検討内容部分3.Text = "④水平方向の押抜せん断の検討"
        Me.Chk杭頭部検討内容部分3.UseVisualStyleBackColor = True
        '
        'Chk杭頭部検討内容部分0
        '
        Me.Chk杭頭部検討内容部分0.AutoSize = True
        Me.Chk杭頭部検討内容部分0.Location = New System.Drawing.Point(20, 32)
        Me.Chk杭頭部検討内容部分0.Name = "Chk杭頭部検討内容部分0"
        Me.Chk杭頭部検討内容部分0.Size = New System.Drawing.Size(162, 16)
        Me.Chk杭頭部検討内容部分0.TabIndex = 0
        Me.Chk杭頭部検討内容部分0.Tag = "10"
        Me.Chk杭頭部検討内容部分0.Text = "①押抜／引抜せん断の検討"
        Me.Chk杭頭部検討内容部分0.UseVisualStyleBackColor = True
        '
        'Txt杭頭部部材係数0
        '
        Me.Txt杭頭部部材係数0.Location = New System.Drawing.Point(316, 30)
        Me.Txt杭頭部部材係数0.Name = "Txt杭頭部部材係数0"
        Me.Txt杭頭部部材係数0.Size = New System.Drawing.Size(30, 19)
        Me.Txt杭頭部部材係数0.TabIndex = 0
        Me.Txt杭頭部部材係数0.Text = "1.00"
        '
        'Panel68
        '
        Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel68.Controls.Add(Me.Label469)
        Panel68.Location = New System.Drawing.Point(583, 134)
        Panel68.Name = "Panel68"
        Panel68.Size = New System.Drawing.Size(70, 20)
        Panel68.TabIndex = 439
        '
        'Label469
        '
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(18, 3)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(35, 12)
        Me.Label469.TabIndex = 8
        Me.Label469.Text = "2列目"
        '
        'Panel67
        '
        Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel67.Controls.Add(Me.Label468)
        Panel67.Location = New System.Drawing.Point(652, 134)
        Panel67.Name = "Panel67"
        Panel67.Size = New System.Drawing.Size(71, 20)
        Panel67.TabIndex = 439
        '
        'Label468
        '
        Me.Label468.AutoSize = True
        Me.Label468.Location = New System.Drawing.Point(18, 3)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(35, 12)
        Me.Label468.TabIndex = 8
        Me.Label468.Text = "3列目"
        '
        'Panel66
        '
        Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel66.Controls.Add(Me.Label467)
        Panel66.Location = New System.Drawing.Point(514, 134)
        Panel66.Name = "Panel66"
        Panel66.Size = New System.Drawing.Size(70, 20)
        Panel66.TabIndex = 438
        '
        'Label467
        '
        Me.Label467.AutoSize = True
        Me.Label467.Location = New System.Drawing.Point(18, 3)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(35, 12)
        Me.Label467.TabIndex = 8
        Me.Label467.Text = "1列目"
        '
        'Panel65
        '
        Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel65.Controls.Add(Me.Label466)
        Panel65.Location = New System.Drawing.Point(278, 134)
        Panel65.Name = "Panel65"
        Panel65.Size = New System.Drawing.Size(237, 20)
        Panel65.TabIndex = 437
        '
        'Label466
        '
        Me.Label466.AutoSize = True
        Me.Label466.Location = New System.Drawing.Point(11, 3)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(149, 12)
        Me.Label466.TabIndex = 8
        Me.Label466.Text = "杭頭部諸元－法線直角方向"
        '
        'Panel55
        '
        Panel55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel55.Controls.Add(Me.Label457)
        Panel55.Location = New System.Drawing.Point(316, 381)
        Panel55.Name = "Panel55"
        Panel55.Size = New System.Drawing.Size(199, 21)
        Panel55.TabIndex = 436
        '
        'Label457
        '
        Me.Label457.AutoSize = True
        Me.Label457.Location = New System.Drawing.Point(2, 4)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(79, 12)
        Me.Label457.TabIndex = 8
        Me.Label457.Text = "プレート幅(mm)"
        '
        'Panel48
        '
        Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel48.Controls.Add(Me.Label454)
        Panel48.Location = New System.Drawing.Point(316, 324)
        Panel48.Name = "Panel48"
        Panel48.Size = New System.Drawing.Size(199, 20)
        Panel48.TabIndex = 433
        '
        'Label454
        '
        Me.Label454.AutoSize = True
        Me.Label454.Location = New System.Drawing.Point(2, 4)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(108, 12)
        Me.Label454.TabIndex = 8
        Me.Label454.Text = "せん断抵抗面積(m2)"
        '
        'Panel63
        '
        Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel63.Controls.Add(Me.Label464)
        Panel63.Location = New System.Drawing.Point(316, 362)
        Panel63.Name = "Panel63"
        Panel63.Size = New System.Drawing.Size(199, 20)
        Panel63.TabIndex = 435
        '
        'Label464
        '
        Me.Label464.AutoSize = True
        Me.Label464.Location = New System.Drawing.Point(2, 4)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(79, 12)
        Me.Label464.TabIndex = 8
        Me.Label464.Text = "プレート長(mm)"
        '
        'Panel49
        '
        Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel49.Controls.Add(Me.Label455)
        Panel49.Location = New System.Drawing.Point(336, 305)
        Panel49.Name = "Panel49"
        Panel49.Size = New System.Drawing.Size(179, 20)
        Panel49.TabIndex = 432
        '
        'Label455
        '
        Me.Label455.AutoSize = True
        Me.Label455.Location = New System.Drawing.Point(2, 4)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(169, 12)
        Me.Label455.TabIndex = 8
        Me.Label455.Text = "水平押抜用の平均有効高さ(mm)"
        '
        'Panel64
        '
        Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel64.Controls.Add(Me.Label465)
        Panel64.Location = New System.Drawing.Point(316, 343)
        Panel64.Name = "Panel64"
        Panel64.Size = New System.Drawing.Size(199, 20)
        Panel64.TabIndex = 434
        '
        'Label465
        '
        Me.Label465.AutoSize = True
        Me.Label465.Location = New System.Drawing.Point(2, 4)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(65, 12)
        Me.Label465.TabIndex = 8
        Me.Label465.Text = "リブ枚数(枚)"
        '
        'Panel52
        '
        Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel52.Controls.Add(Me.Label456)
        Panel52.Location = New System.Drawing.Point(336, 286)
        Panel52.Name = "Panel52"
        Panel52.Size = New System.Drawing.Size(179, 20)
        Panel52.TabIndex = 431
        '
        'Label456
        '
        Me.Label456.AutoSize = True
        Me.Label456.Location = New System.Drawing.Point(2, 4)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(135, 12)
        Me.Label456.TabIndex = 8
        Me.Label456.Text = "水平押抜用の平均鉄筋比"
        '
        'Panel53
        '
        Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel53.Controls.Add(Me.Label458)
        Panel53.Location = New System.Drawing.Point(336, 267)
        Panel53.Name = "Panel53"
        Panel53.Size = New System.Drawing.Size(179, 20)
        Panel53.TabIndex = 430
        '
        'Panel56
        '
        Panel56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel56.Controls.Add(Me.Label463)
        Panel56.Location = New System.Drawing.Point(336, 248)
        Panel56.Name = "Panel56"
        Panel56.Size = New System.Drawing.Size(179, 20)
        Panel56.TabIndex = 429
    End Sub

End Class
