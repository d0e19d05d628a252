Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Txt他外力分布名称3.Name = "Txt他外力分布名称3"
        Txt他外力分布名称3.Size = New System.Drawing.Size(147, 19)
        Txt他外力分布名称3.TabIndex = 7
        Txt他外力分布名称2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Txt他外力分布名称2.Location = New System.Drawing.Point(424, 94)
        Txt他外力分布名称2.Name = "Txt他外力分布名称2"
        Txt他外力分布名称2.Size = New System.Drawing.Size(147, 19)
        Txt他外力分布名称2.TabIndex = 6
        Txt他外力分布名称1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Txt他外力分布名称1.Location = New System.Drawing.Point(278, 94)
        Txt他外力分布名称1.Name = "Txt他外力分布名称1"
        Txt他外力分布名称1.Size = New System.Drawing.Size(147, 19)
        Txt他外力分布名称1.TabIndex = 5
        Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel99.Controls.Add(Label328)
        Panel99.Location = New System.Drawing.Point(278, 56)
        Panel99.Name = "Panel99"
        Panel99.Size = New System.Drawing.Size(147, 20)
        Panel99.TabIndex = 2
        Label328.AutoSize = True
        Label328.Location = New System.Drawing.Point(34, 3)
        Label328.Name = "Label328"
        Label328.Size = New System.Drawing.Size(61, 12)
        Label328.TabIndex = 12
        Label328.Text = "①水平力H"
        Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel51.Controls.Add(Label317)
        Panel51.Location = New System.Drawing.Point(278, 75)
        Panel51.Name = "Panel51"
        Panel51.Size = New System.Drawing.Size(147, 20)
        Panel51.TabIndex = 447
        Label317.AutoSize = True
        Label317.Location = New System.Drawing.Point(49, 2)
        Label317.Name = "Label317"
        Label317.Size = New System.Drawing.Size(29, 12)
        Label317.TabIndex = 12
        Label317.Text = "名称"
        Panel180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel180.Controls.Add(Label366)
        Panel180.Controls.Add(Label367)
        Panel180.Location = New System.Drawing.Point(371, 112)
        Panel180.Name = "Panel180"
        Panel180.Size = New System.Drawing.Size(54, 42)
        Panel180.TabIndex = 445
        Label366.AutoSize = True
        Label366.Location = New System.Drawing.Point(1, 22)
        Label366.Name = "Label366"
        Label366.Size = New System.Drawing.Size(48, 12)
        Label366.TabIndex = 182
        Label366.Text = "(kN/m2)"
        ToolTip1.SetToolTip(Label366, "土圧の鉛直成分を考慮")
        Label367.AutoSize = True
        Label367.Location = New System.Drawing.Point(4, 3)
        Label367.Name = "Label367"
        Label367.Size = New System.Drawing.Size(41, 12)
        Label367.TabIndex = 12
        Label367.Text = "作用力"
        Panel181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel181.Controls.Add(Label368)
        Panel181.Location = New System.Drawing.Point(278, 112)
        Panel181.Name = "Panel181"
        Panel181.Size = New System.Drawing.Size(42, 42)
        Panel181.TabIndex = 444
        Label368.AutoSize = True
        Label368.Location = New System.Drawing.Point(2, 3)
        Label368.Name = "Label368"
        Label368.Size = New System.Drawing.Size(19, 12)
        Label368.TabIndex = 12
        Label368.Text = "No"
        Panel182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Panel182.Controls.Add(Label369)
        Panel182.Controls.Add(Label370)
        Panel182.Location = New System.Drawing.Point(319, 112)
        Panel182.Name = "Panel182"
        Panel182.Size = New System.Drawing.Size(53, 42)
        Panel182.TabIndex = 443
        Label369.AutoSize = True
        Label369.Location = New System.Drawing.Point(14, 22)
        Label369.Name = "Label369"
        Label369.Size = New System.Drawing.Size(22, 12)
        Label369.TabIndex = 13
        Label369.Text = "(m)"
        Label370.AutoSize = True
        Label370.Location = New System.Drawing.Point(4, 3)
        Label370.Name = "Label370"
        Label370.Size = New System.Drawing.Size(44, 12)
        Label370.TabIndex = 12
        Label370.Text = "Y(標高)"
        Btn他外力部分係数分布.Location = New System.Drawing.Point(147, 253)
        Btn他外力部分係数分布.Name = "Btn他外力部分係数分布"
        Btn他外力部分係数分布.Size = New System.Drawing.Size(122, 29)
        Btn他外力部分係数分布.TabIndex = 1
        Btn他外力部分係数分布.Text = "他外力の部分係数"
        Btn他外力部分係数分布.UseVisualStyleBackColor = True
        Button27.Location = New System.Drawing.Point(10, 253)
        Button27.Name = "Button27"
        Button27.Size = New System.Drawing.Size(122, 29)
        Button27.TabIndex = 0
        Button27.Text = "すべてコピー"
        Button27.UseVisualStyleBackColor = True
        BtnH11.Image = CType(resources.GetObject("BtnH11.Image"), System.Drawing.Image)
        BtnH11.Location = New System.Drawing.Point(756, 5)
        BtnH11.Name = "BtnH11"
        BtnH11.Size = New System.Drawing.Size(24, 24)
        BtnH11.TabIndex = 387
        BtnH11.TabStop = False
        BtnH11.Tag = "34"
        BtnH11.UseVisualStyleBackColor = True
        Label363.AutoSize = True
        Label363.ForeColor = System.Drawing.Color.Blue
        Label363.Location = New System.Drawing.Point(281, 352)
        Label363.Name = "Label363"
        Label363.Size = New System.Drawing.Size(369, 12)
        Label363.TabIndex = 386
        Label363.Text = "※作用力の符号(水平力H)：検討方向(主働側)が＋、逆方向(受働側)が－"
        AeC_GRID他外力分布3.AEC_Cell_Col_Flg = True
        AeC_GRID他外力分布3.AEC_Cell_EditFlg = True
        AeC_GRID他外力分布3.AEC_Cell_MAX_Value = 0
        AeC_GRID他外力分布3.AEC_Cell_MIN_Value = 0
        AeC_GRID他外力分布3.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID他外力分布3.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID他外力分布3.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID他外力分布3.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID他外力分布3.AEC_EnterFlg = False
        AeC_GRID他外力分布3.AEC_GridName = ""
        AeC_GRID他外力分布3.AEC_Gyo_CFlg = False
        AeC_GRID他外力分布3.AEC_Gyo_Nmax = 0
        AeC_GRID他外力分布3.AEC_HelpMsgCtl = Nothing
        AeC_GRID他外力分布3.AEC_HelpMsgFlag = False
        AeC_GRID他外力分布3.Aec_Img_Click_Flg = True
        AeC_GRID他外力分布3.AEC_Img_Enb_Change = 0
        AeC_GRID他外力分布3.AEC_KeyCmdDelFlg = False
        AeC_GRID他外力分布3.AEC_LeaveEv_Flg = 0
        AeC_GRID他外力分布3.AEC_LineMenuFlag = False
        AeC_GRID他外力分布3.AEC_LineNoFlag = False
        AeC_GRID他外力分布3.AEC_ReadOnly_Flg = False
        AeC_GRID他外力分布3.AEC_RowCount = 0
        AeC_GRID他外力分布3.AEC_SelectCellColor_Flg = False
        AeC_GRID他外力分布3.AEC_Txt_Enb_Change = 0
        AeC_GRID他外力分布3.AllowUserToAddRows = False
        AeC_GRID他外力分布3.AllowUserToDeleteRows = False
        AeC_GRID他外力分布3.AllowUserToResizeColumns = False
        AeC_GRID他外力分布3.AllowUserToResizeRows = False
        AeC_GRID他外力分布3.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID他外力分布3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        AeC_GRID他外力分布3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID他外力分布3.DefaultCellStyle = DataGridViewCellStyle2
        AeC_GRID他外力分布3.Location = New System.Drawing.Point(570, 153)
        AeC_GRID他外力分布3.Name = "AeC_GRID他外力分布3"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID他外力分布3.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        AeC_GRID他外力分布3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID他外力分布3.RowTemplate.Height = 18
        AeC_GRID他外力分布3.ScrollBars = System.Windows.Forms.ScrollBars.None
        AeC_GRID他外力分布3.ShowCellToolTips = False
        AeC_GRID他外力分布3.Size = New System.Drawing.Size(96, 91)
        AeC_GRID他外力分布3.TabIndex = 10
        AeC_GRID他外力分布2.AEC_Cell_Col_Flg = True
        AeC_GRID他外力分布2.AEC_Cell_EditFlg = True
        AeC_GRID他外力分布2.AEC_Cell_MAX_Value = 0
        AeC_GRID他外力分布2.AEC_Cell_MIN_Value = 0
        AeC_GRID他外力分布2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID他外力分布2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID他外力分布2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID他外力分布2.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID他外力分布2.AEC_EnterFlg = False
        AeC_GRID他外力分布2.AEC_GridName = ""
        AeC_GRID他外力分布2.AEC_Gyo_CFlg = False
        AeC_GRID他外力分布2.AEC_Gyo_Nmax = 0
        AeC_GRID他外力分布2.AEC_HelpMsgCtl = Nothing
        AeC_GRID他外力分布2.AEC_HelpMsgFlag = False
        AeC_GRID他外力分布2.Aec_Img_Click_Flg = True
        AeC_GRID他外力分布2.AEC_Img_Enb_Change = 0
        AeC_GRID他外力分布2.AEC_KeyCmdDelFlg = False
        AeC_GRID他外力分布2.AEC_LeaveEv_Flg = 0
        AeC_GRID他外力分布2.AEC_LineMenuFlag = False
        AeC_GRID他外力分布2.AEC_LineNoFlag = False
        AeC_GRID他外力分布2.AEC_ReadOnly_Flg = False
        AeC_GRID他外力分布2.AEC_RowCount = 0
        AeC_GRID他外力分布2.AEC_SelectCellColor_Flg = False
        AeC_GRID他外力分布2.AEC_Txt_Enb_Change = 0
        AeC_GRID他外力分布2.AllowUserToAddRows = False
        AeC_GRID他外力分布2.AllowUserToDeleteRows = False
        AeC_GRID他外力分布2.AllowUserToResizeColumns = False
        AeC_GRID他外力分布2.AllowUserToResizeRows = False
        AeC_GRID他外力分布2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID他外力分布2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        AeC_GRID他外力分布2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID他外力分布2.DefaultCellStyle = DataGridViewCellStyle5
        AeC_GRID他外力分布2.Location = New System.Drawing.Point(424, 153)
        AeC_GRID他外力分布2.Name = "AeC_GRID他外力分布2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID他外力分布2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        AeC_GRID他外力分布2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID他外力分布2.RowTemplate.Height = 18
        AeC_GRID他外力分布2.ScrollBars = System.Windows.Forms.ScrollBars.None
        AeC_GRID他外力分布2.ShowCellToolTips = False
        AeC_GRID他外力分布2.Size = New System.Drawing.Size(96, 91)
        AeC_GRID他外力分布2.TabIndex = 9
        AeC_GRID他外力分布1.AEC_Cell_Col_Flg = True
        AeC_GRID他外力分布1.AEC_Cell_EditFlg = True
        AeC_GRID他外力分布1.AEC_Cell_MAX_Value = 0
        AeC_GRID他外力分布1.AEC_Cell_MIN_Value = 0
        AeC_GRID他外力分布1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        AeC_GRID他外力分布1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        AeC_GRID他外力分布1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        AeC_GRID他外力分布1.AEC_CellPst_ReadOnlyFlg = False
        AeC_GRID他外力分布1.AEC_EnterFlg = False
        AeC_GRID他外力分布1.AEC_GridName = ""
        AeC_GRID他外力分布1.AEC_Gyo_CFlg = False
        AeC_GRID他外力分布1.AEC_Gyo_Nmax = 0
        AeC_GRID他外力分布1.AEC_HelpMsgCtl = Nothing
        AeC_GRID他外力分布1.AEC_HelpMsgFlag = False
        AeC_GRID他外力分布1.Aec_Img_Click_Flg = True
        AeC_GRID他外力分布1.AEC_Img_Enb_Change = 0
        AeC_GRID他外力分布1.AEC_KeyCmdDelFlg = False
        AeC_GRID他外力分布1.AEC_LeaveEv_Flg = 0
        AeC_GRID他外力分布1.AEC_LineMenuFlag = False
        AeC_GRID他外力分布1.AEC_LineNoFlag = False
        AeC_GRID他外力分布1.AEC_ReadOnly_Flg = False
        AeC_GRID他外力分布1.AEC_RowCount = 0
        AeC_GRID他外力分布1.AEC_SelectCellColor_Flg = False
        AeC_GRID他外力分布1.AEC_Txt_Enb_Change = 0
        AeC_GRID他外力分布1.AllowUserToAddRows = False
        AeC_GRID他外力分布1.AllowUserToDeleteRows = False
        AeC_GRID他外力分布1.AllowUserToResizeColumns = False
        AeC_GRID他外力分布1.AllowUserToResizeRows = False
        AeC_GRID他外力分布1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID他外力分布1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        AeC_GRID他外力分布1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        AeC_GRID他外力分布1.DefaultCellStyle = DataGridViewCellStyle8
        AeC_GRID他外力分布1.Location = New System.Drawing.Point(278, 153)
        AeC_GRID他外力分布1.Name = "AeC_GRID他外力分布1"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        AeC_GRID他外力分布1.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        AeC_GRID他外力分布1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        AeC_GRID他外力分布1.RowTemplate.Height = 18
        AeC_GRID他外力分布1.ScrollBars = System.Windows.Forms.ScrollBars.None
        AeC_GRID他外力分布1.ShowCellToolTips = False
        AeC_GRID他外力分布1.Size = New System.Drawing.Size(96, 91)
        AeC_GRID他外力分布1.TabIndex = 8
        GroupBox14.Controls.Add(RadioButton18)
        GroupBox14.Controls.Add(RadioButton15)
        GroupBox14.Location = New System.Drawing.Point(490, 327)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Size = New System.Drawing.Size(201, 66)
        GroupBox14.TabIndex = 6
        GroupBox14.TabStop = False
        GroupBox14.Text = "丸めの方法"
        RadioButton18.AutoSize = True
        RadioButton18.Location = New System.Drawing.Point(9, 39)
        RadioButton18.Name = "RadioButton18"
        RadioButton18.Size = New System.Drawing.Size(160, 16)
        RadioButton18.TabIndex = 1
        RadioButton18.TabStop = True
        RadioButton18.Text = "四捨五入(JISの丸め規則B)"
        RadioButton18.UseVisualStyleBackColor = True
        RadioButton15.AutoSize = True
        RadioButton15.Location = New System.Drawing.Point(9, 17)
        RadioButton15.Name = "RadioButton15"
        RadioButton15.Size = New System.Drawing.Size(160, 16)
        RadioButton15.TabIndex = 0
        RadioButton15.TabStop = True
        RadioButton15.Text = "五捨五入(JISの丸め規則A)"
        RadioButton15.UseVisualStyleBackColor = True
        Group安全率.Controls.Add(PanelTenCmb)
        Group安全率.Controls.Add(TxtAnSN2)
        Group安全率.Controls.Add(TxtAnSN1)
        Group安全率.Controls.Add(TxtAnSN0)
        Group安全率.Controls.Add(PanelTenTxt)
        Group安全率.Controls.Add(chkTenH)
        Group安全率.Controls.Add(TxtAnSS2)
        Group安全率.Controls.Add(TxtAnK2)
        Group安全率.Controls.Add(Label198)
        Group安全率.Controls.Add(TxtAnSS1)
        Group安全率.Controls.Add(TxtAnK1)
        Group安全率.Controls.Add(Label127)
        Group安全率.Controls.Add(Label126)
        Group安全率.Controls.Add(TxtAnSS0)
        Group安全率.Controls.Add(TxtAnK0)
        Group安全率.Controls.Add(Label123)
        Group安全率.Controls.Add(Label122)
        Group安全率.Controls.Add(Label121)
        Group安全率.Controls.Add(Label229)
        Group安全率.Location = New System.Drawing.Point(6, 15)
        Group安全率.Name = "Group安全率"
        Group安全率.Size = New System.Drawing.Size(241, 143)
        Group安全率.TabIndex = 0
        Group安全率.TabStop = False
        Group安全率.Text = "安全率"
        PanelTenCmb.Controls.Add(cmbTen0)
        PanelTenCmb.Controls.Add(cmbTen2)
        PanelTenCmb.Controls.Add(cmbTen1)
        PanelTenCmb.Location = New System.Drawing.Point(85, 51)
        PanelTenCmb.Name = "PanelTenCmb"
        PanelTenCmb.Size = New System.Drawing.Size(150, 24)
        PanelTenCmb.TabIndex = 5
        cmbTen0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbTen0.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        cmbTen0.FormattingEnabled = True
        cmbTen0.Items.AddRange(New Object() {"B/6", "B/3"})
        cmbTen0.Location = New System.Drawing.Point(8, 0)
        cmbTen0.Name = "cmbTen0"
        cmbTen0.Size = New System.Drawing.Size(43, 20)
        cmbTen0.TabIndex = 0
        cmbTen2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbTen2.FormattingEnabled = True
        cmbTen2.Items.AddRange(New Object() {"B/6", "B/3"})
        cmbTen2.Location = New System.Drawing.Point(101, 0)
        cmbTen2.Name = "cmbTen2"
        cmbTen2.Size = New System.Drawing.Size(43, 20)
        cmbTen2.TabIndex = 2
        cmbTen1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbTen1.FormattingEnabled = True
        cmbTen1.Items.AddRange(New Object() {"B/6", "B/3"})
        cmbTen1.Location = New System.Drawing.Point(55, 0)
        cmbTen1.Name = "cmbTen1"
        cmbTen1.Size = New System.Drawing.Size(43, 20)
        cmbTen1.TabIndex = 1
        TxtAnSN2.Location = New System.Drawing.Point(186, 95)
        TxtAnSN2.Name = "TxtAnSN2"
        TxtAnSN2.Size = New System.Drawing.Size(43, 19)
        TxtAnSN2.TabIndex = 11
        TxtAnSN1.Location = New System.Drawing.Point(140, 95)
        TxtAnSN1.Name = "TxtAnSN1"
        TxtAnSN1.Size = New System.Drawing.Size(43, 19)
        TxtAnSN1.TabIndex = 10
        TxtAnSN0.Location = New System.Drawing.Point(93, 95)
        TxtAnSN0.Name = "TxtAnSN0"
        TxtAnSN0.Size = New System.Drawing.Size(43, 19)
        TxtAnSN0.TabIndex = 9
        PanelTenTxt.Controls.Add(TxtAnT1)
        PanelTenTxt.Controls.Add(TxtAnT0)
        PanelTenTxt.Controls.Add(TxtAnT2)
        PanelTenTxt.Location = New System.Drawing.Point(92, 47)
        PanelTenTxt.Name = "PanelTenTxt"
        PanelTenTxt.Size = New System.Drawing.Size(140, 24)
        PanelTenTxt.TabIndex = 4
        TxtAnT1.Location = New System.Drawing.Point(48, 4)
        TxtAnT1.Name = "TxtAnT1"
        TxtAnT1.Size = New System.Drawing.Size(43, 19)
        TxtAnT1.TabIndex = 1
        TxtAnT0.Location = New System.Drawing.Point(1, 4)
        TxtAnT0.Name = "TxtAnT0"
        TxtAnT0.Size = New System.Drawing.Size(43, 19)
        TxtAnT0.TabIndex = 0
        TxtAnT2.Location = New System.Drawing.Point(94, 4)
        TxtAnT2.Name = "TxtAnT2"
        TxtAnT2.Size = New System.Drawing.Size(43, 19)
        TxtAnT2.TabIndex = 2
        chkTenH.AutoSize = True
        chkTenH.Location = New System.Drawing.Point(96, 119)
        chkTenH.Name = "chkTenH"
        chkTenH.Size = New System.Drawing.Size(127, 16)
        chkTenH.TabIndex = 12
        chkTenH.Text = "転倒を偏心量で照査"
        chkTenH.UseVisualStyleBackColor = True
        TxtAnSS2.Location = New System.Drawing.Point(186, 73)
        TxtAnSS2.Name = "TxtAnSS2"
        TxtAnSS2.Size = New System.Drawing.Size(43, 19)
        TxtAnSS2.TabIndex = 8
        TxtAnK2.Location = New System.Drawing.Point(186, 28)
        TxtAnK2.Name = "TxtAnK2"
        TxtAnK2.Size = New System.Drawing.Size(43, 19)
        TxtAnK2.TabIndex = 2
        Label198.AutoSize = True
        Label198.Location = New System.Drawing.Point(188, 13)
        Label198.Name = "Label198"
        Label198.Size = New System.Drawing.Size(41, 12)
        Label198.TabIndex = 2
        Label198.Text = "異常時"
        TxtAnSS1.Location = New System.Drawing.Point(140, 73)
        TxtAnSS1.Name = "TxtAnSS1"
        TxtAnSS1.Size = New System.Drawing.Size(43, 19)
        TxtAnSS1.TabIndex = 7
        TxtAnK1.Location = New System.Drawing.Point(140, 28)
        TxtAnK1.Name = "TxtAnK1"
        TxtAnK1.Size = New System.Drawing.Size(43, 19)
        TxtAnK1.TabIndex = 1
        Label127.AutoSize = True
        Label127.Location = New System.Drawing.Point(138, 13)
        Label127.Name = "Label127"
        Label127.Size = New System.Drawing.Size(41, 12)
        Label127.TabIndex = 1
        Label127.Text = "地震時"
        Label126.AutoSize = True
        Label126.Location = New System.Drawing.Point(99, 13)
        Label126.Name = "Label126"
        Label126.Size = New System.Drawing.Size(29, 12)
        Label126.TabIndex = 0
        Label126.Text = "常時"
        TxtAnSS0.Location = New System.Drawing.Point(93, 73)
        TxtAnSS0.Name = "TxtAnSS0"
        TxtAnSS0.Size = New System.Drawing.Size(43, 19)
        TxtAnSS0.TabIndex = 6
        TxtAnK0.Location = New System.Drawing.Point(93, 28)
        TxtAnK0.Name = "TxtAnK0"
        TxtAnK0.Size = New System.Drawing.Size(43, 19)
        TxtAnK0.TabIndex = 0
        TxtAnK0.Text = "1.000"
        Label123.AutoSize = True
        Label123.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label123.Location = New System.Drawing.Point(7, 76)
        Label123.Name = "Label123"
        Label123.Size = New System.Drawing.Size(85, 12)
        Label123.TabIndex = 3
        Label123.Text = "支持力(砂質土)"
        Label122.AutoSize = True
        Label122.Location = New System.Drawing.Point(7, 53)
        Label122.Name = "Label122"
        Label122.Size = New System.Drawing.Size(29, 12)
        Label122.TabIndex = 2
        Label122.Text = "転倒"
        Label121.AutoSize = True
        Label121.Location = New System.Drawing.Point(7, 31)
        Label121.Name = "Label121"
        Label121.Size = New System.Drawing.Size(29, 12)
        Label121.TabIndex = 1
        Label121.Text = "滑動"
        Label229.AutoSize = True
        Label229.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Label229.Location = New System.Drawing.Point(7, 99)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(85, 12)
        Label229.TabIndex = 14
        Label229.Text = "支持力(粘性土)"
        Txt震度土圧.Location = New System.Drawing.Point(110, 18)
        Txt震度土圧.Name = "Txt震度土圧"
        Txt震度土圧.Size = New System.Drawing.Size(45, 19)
        Txt震度土圧.TabIndex = 0
        GroupBox17.Controls.Add(GroupBox18)
        GroupBox17.Location = New System.Drawing.Point(188, 196)
        GroupBox17.Name = "GroupBox17"
        GroupBox17.Size = New System.Drawing.Size(170, 112)
        GroupBox17.TabIndex = 3
        GroupBox17.TabStop = False
        GroupBox17.Text = "転倒"
        GroupBox18.Controls.Add(RadioButton22)
        GroupBox18.Controls.Add(RadioButton23)
        GroupBox18.Controls.Add(RadioButton24)
        GroupBox18.Location = New System.Drawing.Point(11, 18)
        GroupBox18.Name = "GroupBox18"
        GroupBox18.Size = New System.Drawing.Size(151, 85)
        GroupBox18.TabIndex = 7
        GroupBox18.TabStop = False
        GroupBox18.Text = "受働土圧(水平力)の考慮"
        RadioButton22.AutoSize = True
        RadioButton22.Location = New System.Drawing.Point(8, 61)
        RadioButton22.Name = "RadioButton22"
        RadioButton22.Size = New System.Drawing.Size(139, 16)
        RadioButton22.TabIndex = 2
        RadioButton22.TabStop = True
        RadioButton22.Text = "転倒モーメントから減じる"
        RadioButton22.UseVisualStyleBackColor = True
        RadioButton23.AutoSize = True
        RadioButton23.Location = New System.Drawing.Point(8, 39)
        RadioButton23.Name = "RadioButton23"
        RadioButton23.Size = New System.Drawing.Size(141, 16)
        RadioButton23.TabIndex = 1
        RadioButton23.TabStop = True
        RadioButton23.Text = "抵抗モーメントとして考慮"
        RadioButton23.UseVisualStyleBackColor = True
        RadioButton24.AutoSize = True
        RadioButton24.Location = New System.Drawing.Point(8, 17)
        RadioButton24.Name = "RadioButton24"
        RadioButton24.Size = New System.Drawing.Size(76, 16)
        RadioButton24.TabIndex = 0
        RadioButton24.TabStop = True
        RadioButton24.Text = "考慮しない"
        RadioButton24.UseVisualStyleBackColor = True
        GroupBox15.Controls.Add(GroupBox16)
        GroupBox15.Controls.Add(txtMyu)
        GroupBox15.Controls.Add(Label129)
        GroupBox15.Location = New System.Drawing.Point(6, 196)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Size = New System.Drawing.Size(170, 112)
        GroupBox15.TabIndex = 2
        GroupBox15.TabStop = False
        GroupBox15.Text = "滑動"
        GroupBox16.Controls.Add(RadioButton21)
        GroupBox16.Controls.Add(RadioButton19)
        GroupBox16.Location = New System.Drawing.Point(11, 44)
        GroupBox16.Name = "GroupBox16"
        GroupBox16.Size = New System.Drawing.Size(148, 62)
        GroupBox16.TabIndex = 8
        GroupBox16.TabStop = False
        GroupBox16.Text = "受働土圧(水平力)の考慮"
        RadioButton21.AutoSize = True
        RadioButton21.Location = New System.Drawing.Point(8, 39)
        RadioButton21.Name = "RadioButton21"
        RadioButton21.Size = New System.Drawing.Size(107, 16)
        RadioButton21.TabIndex = 1
        RadioButton21.TabStop = True
        RadioButton21.Text = "作用力から減じる"
        RadioButton21.UseVisualStyleBackColor = True
        RadioButton19.AutoSize = True
        RadioButton19.Location = New System.Drawing.Point(8, 17)
        RadioButton19.Name = "RadioButton19"
        RadioButton19.Size = New System.Drawing.Size(109, 16)
        RadioButton19.TabIndex = 0
        RadioButton19.TabStop = True
        RadioButton19.Text = "抵抗力として考慮"
        RadioButton19.UseVisualStyleBackColor = True
        txtMyu.Location = New System.Drawing.Point(80, 20)
        txtMyu.Name = "txtMyu"
        txtMyu.Size = New System.Drawing.Size(67, 19)
        txtMyu.TabIndex = 7
        Label129.AutoSize = True
        Label129.Location = New System.Drawing.Point(9, 23)
        Label129.Name = "Label129"
        Label129.Size = New System.Drawing.Size(65, 12)
        Label129.TabIndex = 0
        Label129.Text = "摩擦係数μ"
        MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {ファイルFToolStripMenuItem, 入力IToolStripMenuItem, 計算CToolStripMenuItem, ヘルプToolStripMenuItem})
        MenuStrip1.Location = New System.Drawing.Point(0, 0)
        MenuStrip1.Name = "MenuStrip1"
        MenuStrip1.Size = New System.Drawing.Size(1573, 26)
        MenuStrip1.TabIndex = 1
        MenuStrip1.Text = "MenuStrip1"
        ファイルFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {新規作成NToolStripMenuItem, 開くOToolStripMenuItem, 上書き保存SToolStripMenuItem, 名前を付けて保存AToolStripMenuItem, ToolStripSeparator1, 帳票印刷PToolStripMenuItem, ToolStripSeparator2, MenuItem_RecentFile01, MenuItem_RecentFile02, MenuItem_RecentFile03, MenuItem_RecentFile04, MenuItem_RecentFile05, ToolStripSeparator3, システムの終了XToolStripMenuItem})
        ファイルFToolStripMenuItem.Name = "ファイルFToolStripMenuItem"
        ファイルFToolStripMenuItem.Size = New System.Drawing.Size(85, 22)
        ファイルFToolStripMenuItem.Text = "ファイル(&F)"
        新規作成NToolStripMenuItem.Name = "新規作成NToolStripMenuItem"
        新規作成NToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        新規作成NToolStripMenuItem.Text = "新規作成(&N)"
        開くOToolStripMenuItem.Name = "開くOToolStripMenuItem"
        開くOToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        開くOToolStripMenuItem.Text = "開く(&O)"
        上書き保存SToolStripMenuItem.Name = "上書き保存SToolStripMenuItem"
        上書き保存SToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        上書き保存SToolStripMenuItem.Text = "上書き保存(&S)"
        名前を付けて保存AToolStripMenuItem.Name = "名前を付けて保存AToolStripMenuItem"
        名前を付けて保存AToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        名前を付けて保存AToolStripMenuItem.Text = "名前を付けて保存(&A)"
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New System.Drawing.Size(187, 6)
        帳票印刷PToolStripMenuItem.Name = "帳票印刷PToolStripMenuItem"
        帳票印刷PToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        帳票印刷PToolStripMenuItem.Text = "帳票印刷(&P)"
        ToolStripSeparator2.Name = "ToolStripSeparator2"
        ToolStripSeparator2.Size = New System.Drawing.Size(187, 6)
        MenuItem_RecentFile01.Name = "MenuItem_RecentFile01"
        MenuItem_RecentFile01.Size = New System.Drawing.Size(190, 22)
        MenuItem_RecentFile01.Text = "RecentFile"
        MenuItem_RecentFile02.Name = "MenuItem_RecentFile02"
        MenuItem_RecentFile02.Size = New System.Drawing.Size(190, 22)
        MenuItem_RecentFile02.Text = "RecentFile"
        MenuItem_RecentFile03.Name = "MenuItem_RecentFile03"
        MenuItem_RecentFile03.Size = New System.Drawing.Size(190, 22)
        MenuItem_RecentFile03.Text = "RecentFile"
        MenuItem_RecentFile04.Name = "MenuItem_RecentFile04"
        MenuItem_RecentFile04.Size = New System.Drawing.Size(190, 22)
        MenuItem_RecentFile04.Text = "RecentFile"
        MenuItem_RecentFile05.Name = "MenuItem_RecentFile05"
        MenuItem_RecentFile05.Size = New System.Drawing.Size(190, 22)
        MenuItem_RecentFile05.Text = "RecentFile"
        ToolStripSeparator3.Name = "ToolStripSeparator3"
        ToolStripSeparator3.Size = New System.Drawing.Size(187, 6)
        システムの終了XToolStripMenuItem.Name = "システムの終了XToolStripMenuItem"
        システムの終了XToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        システムの終了XToolStripMenuItem.Text = "システムの終了(&X)"
        入力IToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {設計条件ToolStripMenuItem, 検討ケースToolStripMenuItem, 壁体構成ToolStripMenuItem, 水位ToolStripMenuItem, 外力諸元ToolStripMenuItem, 杭条件ToolStripMenuItem, 支持層ToolStripMenuItem})
        入力IToolStripMenuItem.Name = "入力IToolStripMenuItem"
        入力IToolStripMenuItem.Size = New System.Drawing.Size(59, 22)
        入力IToolStripMenuItem.Text = "入力(&I)"
        設計条件ToolStripMenuItem.Name = "設計条件ToolStripMenuItem"
        設計条件ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        設計条件ToolStripMenuItem.Text = "設計条件(&P)"
        検討ケースToolStripMenuItem.Name = "検討ケースToolStripMenuItem"
        検討ケースToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        検討ケースToolStripMenuItem.Text = "検討ケース(&E)"
        壁体構成ToolStripMenuItem.Name = "壁体構成ToolStripMenuItem"
        壁体構成ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        壁体構成ToolStripMenuItem.Text = "壁体構成(&F)"
        水位ToolStripMenuItem.Name = "水位ToolStripMenuItem"
        水位ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        水位ToolStripMenuItem.Text = "水位(&L)"
        外力諸元ToolStripMenuItem.Name = "外力諸元ToolStripMenuItem"
        外力諸元ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        外力諸元ToolStripMenuItem.Text = "外力諸元(&G)"
        杭条件ToolStripMenuItem.Name = "杭条件ToolStripMenuItem"
        杭条件ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        杭条件ToolStripMenuItem.Text = "杭条件(&K)"
        支持層ToolStripMenuItem.Name = "支持層ToolStripMenuItem"
        支持層ToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        支持層ToolStripMenuItem.Text = "支持力(&S)"
        計算CToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {計算帳票作成ToolStripMenuItem, 結果表示ToolStripMenuItem})
        計算CToolStripMenuItem.Name = "計算CToolStripMenuItem"
        計算CToolStripMenuItem.Size = New System.Drawing.Size(62, 22)
        計算CToolStripMenuItem.Text = "計算(&C)"
        計算帳票作成ToolStripMenuItem.Name = "計算帳票作成ToolStripMenuItem"
        計算帳票作成ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        計算帳票作成ToolStripMenuItem.Text = "計算・帳票作成"
        結果表示ToolStripMenuItem.Name = "結果表示ToolStripMenuItem"
        結果表示ToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        結果表示ToolStripMenuItem.Text = "結果表示"
        ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {操作説明HToolStripMenuItem, 商品概説GToolStripMenuItem, ToolStripSeparator5, ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem, ToolStripSeparator7, 更新履歴の確認ToolStripMenuItem, 最新バージョンの確認ToolStripMenuItem, 起動時に最新バージョンをチェックToolStripMenuItem})
        ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        ヘルプToolStripMenuItem.Size = New System.Drawing.Size(75, 22)
        ヘルプToolStripMenuItem.Text = "ヘルプ(&H)"
        操作説明HToolStripMenuItem.Name = "操作説明HToolStripMenuItem"
        操作説明HToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        操作説明HToolStripMenuItem.Text = "操作説明(&H)"
        商品概説GToolStripMenuItem.Name = "商品概説GToolStripMenuItem"
        商品概説GToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        商品概説GToolStripMenuItem.Text = "商品概説(&G)"
        ToolStripSeparator5.Name = "ToolStripSeparator5"
        ToolStripSeparator5.Size = New System.Drawing.Size(265, 6)
        ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Name = "ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem"
        ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        ﾊﾞｰｼﾞｮﾝ情報AToolStripMenuItem.Text = "バージョン情報(&A)"
        ToolStripSeparator7.Name = "ToolStripSeparator7"
        ToolStripSeparator7.Size = New System.Drawing.Size(265, 6)
        更新履歴の確認ToolStripMenuItem.Name = "更新履歴の確認ToolStripMenuItem"
        更新履歴の確認ToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        更新履歴の確認ToolStripMenuItem.Text = "更新履歴の確認"
        最新バージョンの確認ToolStripMenuItem.Name = "最新バージョンの確認ToolStripMenuItem"
        最新バージョンの確認ToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        最新バージョンの確認ToolStripMenuItem.Text = "最新バージョンの確認"
        起動時に最新バージョンをチェックToolStripMenuItem.Name = "起動時に最新バージョンをチェックToolStripMenuItem"
        起動時に最新バージョンをチェックToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        起動時に最新バージョンをチェックToolStripMenuItem.Text = "起動時に最新バージョンをチェック"
        TabControl壁体.Controls.Add(TabPage壁体形状)
        TabControl壁体.Controls.Add(TabPage寸法線)
        TabControl壁体.Location = New System.Drawing.Point(1184, 418)
        TabControl壁体.Name = "TabControl壁体"
        TabControl壁体.SelectedIndex = 0
        TabControl壁体.Size = New System.Drawing.Size(200, 64)
        TabControl壁体.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        TabControl壁体.TabIndex = 1
        TabControl壁体.Tag = "1"
        TabPage壁体形状.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        TabPage壁体形状.Controls.Add(Panel壁体形状)
        TabPage壁体形状.Controls.Add(Panel10)
        TabPage壁体形状.Location = New System.Drawing.Point(4, 22)
        TabPage壁体形状.Name = "TabPage壁体形状"
        TabPage壁体形状.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        TabPage壁体形状.Size = New System.Drawing.Size(192, 38)
        TabPage壁体形状.TabIndex = 0
        TabPage壁体形状.Tag = "0"
        TabPage壁体形状.Text = "壁体形状"
        Panel壁体形状.Controls.Add(BtnH2)
        Panel壁体形状.Controls.Add(Button20)
        Panel壁体形状.Controls.Add(Button16)
        Panel壁体形状.Controls.Add(GroupBox19)
        Panel壁体形状.Controls.Add(RadioButton6)
        Panel壁体形状.Controls.Add(RadioButton1)
        Panel壁体形状.Controls.Add(RadioButton7)
        Panel壁体形状.Controls.Add(RadioButton8)
        Panel壁体形状.Location = New System.Drawing.Point(581, 0)
        Panel壁体形状.Name = "Panel壁体形状"
        Panel壁体形状.Size = New System.Drawing.Size(205, 421)
        Panel壁体形状.TabIndex = 0
        BtnH2.Image = CType(resources.GetObject("BtnH2.Image"), System.Drawing.Image)
        BtnH2.Location = New System.Drawing.Point(172, 1)
        BtnH2.Name = "BtnH2"
        BtnH2.Size = New System.Drawing.Size(24, 24)
        BtnH2.TabIndex = 256
        BtnH2.TabStop = False
        BtnH2.Tag = "23"
        BtnH2.UseVisualStyleBackColor = True
        Button20.Location = New System.Drawing.Point(15, 22)
        Button20.Name = "Button20"
        Button20.Size = New System.Drawing.Size(53, 39)
        Button20.TabIndex = 226
        Button20.Text = "登録"
        ToolTip1.SetToolTip(Button20, "壁体ブロックの登録")
        Button20.UseVisualStyleBackColor = True
        Button16.Location = New System.Drawing.Point(77, 119)
        Button16.Name = "Button16"
        Button16.Size = New System.Drawing.Size(102, 33)
        Button16.TabIndex = 225
        Button16.Text = "Debug On/Off"
        Button16.UseVisualStyleBackColor = True
        Button16.Visible = False
        GroupBox19.Controls.Add(Chk検討点手動編集)
        GroupBox19.Controls.Add(Btn検討点編集陸)
        GroupBox19.Controls.Add(Btn検討点編集海)
        GroupBox19.Controls.Add(Btn再計算)
        GroupBox19.Controls.Add(LblKentoRiku)
        GroupBox19.Controls.Add(Label11)
        GroupBox19.Controls.Add(LblKentoUmi)
        GroupBox19.Controls.Add(Label9)
        GroupBox19.Location = New System.Drawing.Point(10, 289)
        GroupBox19.Name = "GroupBox19"
        GroupBox19.Size = New System.Drawing.Size(181, 120)
        GroupBox19.TabIndex = 224
        GroupBox19.TabStop = False
        GroupBox19.Text = "検討点"
        Chk検討点手動編集.AutoSize = True
        Chk検討点手動編集.Location = New System.Drawing.Point(8, 93)
        Chk検討点手動編集.Name = "Chk検討点手動編集"
        Chk検討点手動編集.Size = New System.Drawing.Size(133, 16)
        Chk検討点手動編集.TabIndex = 232
        Chk検討点手動編集.Text = "手動編集を有効にする"
        Chk検討点手動編集.UseVisualStyleBackColor = True
    End Sub

End Class
