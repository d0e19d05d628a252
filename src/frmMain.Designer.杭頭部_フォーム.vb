Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して修正できます。  
    'コード エディターを使って修正しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle221 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle222 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle223 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label453)
        Me.Panel42.Location = New System.Drawing.Point(278, 248)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(39, 154)
        Me.Panel42.TabIndex = 428
        '
        'Label453
        '
        Me.Label453.Location = New System.Drawing.Point(10, 53)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(18, 80)
        Me.Label453.TabIndex = 7
        Me.Label453.Text = "部分係数法"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label452)
        Me.Panel41.Controls.Add(Me.Label451)
        Me.Panel41.Location = New System.Drawing.Point(278, 210)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(39, 39)
        Me.Panel41.TabIndex = 427
        '
        'Label452
        '
        Me.Label452.AutoSize = True
        Me.Label452.Location = New System.Drawing.Point(5, 21)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(29, 12)
        Me.Label452.TabIndex = 428
        Me.Label452.Text = "率法"
        '
        'Label451
        '
        Me.Label451.AutoSize = True
        Me.Label451.Location = New System.Drawing.Point(5, 5)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(29, 12)
        Me.Label451.TabIndex = 9
        Me.Label451.Text = "安全"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label437)
        Me.Panel34.Location = New System.Drawing.Point(316, 229)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(199, 20)
        Me.Panel34.TabIndex = 426
        '
        'Label437
        '
        Me.Label437.AutoSize = True
        Me.Label437.Location = New System.Drawing.Point(2, 4)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(151, 12)
        Me.Label437.TabIndex = 8
        Me.Label437.Text = "g:水平方向有効厚 陸側(mm)"
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel39.Controls.Add(Me.Label450)
        Me.Panel39.Location = New System.Drawing.Point(316, 210)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(199, 20)
        Me.Panel39.TabIndex = 425
        '
        'Label450
        '
        Me.Label450.AutoSize = True
        Me.Label450.Location = New System.Drawing.Point(2, 4)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(151, 12)
        Me.Label450.TabIndex = 8
        Me.Label450.Text = "h:水平方向有効厚 海側(mm)"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.LblKtGT2)
        Me.Panel58.Location = New System.Drawing.Point(316, 191)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(199, 20)
        Me.Panel58.TabIndex = 422
        '
        'LblKtGT2
        '
        Me.LblKtGT2.AutoSize = True
        Me.LblKtGT2.Location = New System.Drawing.Point(2, 4)
        Me.LblKtGT2.Name = "LblKtGT2"
        Me.LblKtGT2.Size = New System.Drawing.Size(91, 12)
        Me.LblKtGT2.TabIndex = 8
        Me.LblKtGT2.Text = "引抜有効厚(mm)"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.LblKtGT1)
        Me.Panel59.Location = New System.Drawing.Point(316, 172)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(199, 20)
        Me.Panel59.TabIndex = 421
        '
        'LblKtGT1
        '
        Me.LblKtGT1.AutoSize = True
        Me.LblKtGT1.Location = New System.Drawing.Point(2, 4)
        Me.LblKtGT1.Name = "LblKtGT1"
        Me.LblKtGT1.Size = New System.Drawing.Size(91, 12)
        Me.LblKtGT1.TabIndex = 8
        Me.LblKtGT1.Text = "押込有効厚(mm)"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label461)
        Me.Panel60.Location = New System.Drawing.Point(316, 153)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(199, 20)
        Me.Panel60.TabIndex = 420
        '
        'Label461
        '
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(2, 4)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(67, 12)
        Me.Label461.TabIndex = 8
        Me.Label461.Text = "埋込長(mm)"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label462)
        Me.Panel62.Location = New System.Drawing.Point(278, 153)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(39, 58)
        Me.Panel62.TabIndex = 419
        '
        'Label462
        '
        Me.Label462.Location = New System.Drawing.Point(10, 16)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(18, 27)
        Me.Label462.TabIndex = 7
        Me.Label462.Text = "共通"
        '
        'Pic杭頭部
        '
        Me.Pic杭頭部.BackColor = System.Drawing.Color.Black
        Me.Pic杭頭部.Location = New System.Drawing.Point(11, 134)
        Me.Pic杭頭部.Name = "Pic杭頭部"
        Me.Pic杭頭部.Size = New System.Drawing.Size(245, 270)
        Me.Pic杭頭部.TabIndex = 1
        Me.Pic杭頭部.TabStop = False
        '
        'AeC_GRID杭頭部
        '
        Me.AeC_GRID杭頭部.AEC_Cell_Col_Flg = True
        Me.AeC_GRID杭頭部.AEC_Cell_EditFlg = True
        Me.AeC_GRID杭頭部.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID杭頭部.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID杭頭部.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID杭頭部.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID杭頭部.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID杭頭部.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID杭頭部.AEC_EnterFlg = False
        Me.AeC_GRID杭頭部.AEC_GridName = ""
        Me.AeC_GRID杭頭部.AEC_Gyo_CFlg = False
        Me.AeC_GRID杭頭部.AEC_Gyo_Nmax = CType(0, Short)
        Me.AeC_GRID杭頭部.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID杭頭部.AEC_HelpMsgFlag = False
        Me.AeC_GRID杭頭部.Aec_Img_Click_Flg = True
        Me.AeC_GRID杭頭部.AEC_Img_Enb_Change = 0
        Me.AeC_GRID杭頭部.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID杭頭部.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID杭頭部.AEC_LineMenuFlag = False
        Me.AeC_GRID杭頭部.AEC_LineNoFlag = False
        Me.AeC_GRID杭頭部.AEC_ReadOnly_Flg = False
        Me.AeC_GRID杭頭部.AEC_RowCount = CType(0, Short)
        Me.AeC_GRID杭頭部.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID杭頭部.AEC_Txt_Enb_Change = 0
        Me.AeC_GRID杭頭部.AllowUserToAddRows = False
        Me.AeC_GRID杭頭部.AllowUserToDeleteRows = False
        Me.AeC_GRID杭頭部.AllowUserToResizeColumns = False
        Me.AeC_GRID杭頭部.AllowUserToResizeRows = False
        Me.AeC_GRID杭頭部.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle221.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle221.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle221.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle221.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle221.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle221.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle221.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle221
        Me.AeC_GRID杭頭部.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle222.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle222.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle222.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle222.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle222.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle222.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle222.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID杭頭部.DefaultCellStyle = DataGridViewCellStyle222
        Me.AeC_GRID杭頭部.Location = New System.Drawing.Point(513, 152)
        Me.AeC_GRID杭頭部.Name = "AeC_GRID杭頭部"
        DataGridViewCellStyle223.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle223.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle223.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle223.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle223.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle223.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle223.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID杭頭部.RowHeadersDefaultCellStyle = DataGridViewCellStyle223
        Me.AeC_GRID杭頭部.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID杭頭部.RowTemplate.Height = 18
        Me.AeC_GRID杭頭部.ShowCellToolTips = False
        Me.AeC_GRID杭頭部.Size = New System.Drawing.Size(210, 251)
        Me.AeC_GRID杭頭部.TabIndex = 12
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1573, 934)
        Me.Controls.Add(Me.TabControl杭条件)
        Me.Controls.Add(Me.TabControl外力)
        Me.Controls.Add(Me.TabControl設計)
        Me.Controls.Add(Me.TabControl検討ケース)
        Me.Controls.Add(Me.TabControl壁体)
        Me.Controls.Add(Me.TabControl支持)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.TabControl水位)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "胸壁防潮堤2007"
        Me.TabControl外力.ResumeLayout(False)
        Me.TabPage波圧.ResumeLayout(False)
        Me.Group津波式D.ResumeLayout(False)
        Me.Group津波式D.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Group津波式C.ResumeLayout(False)
        Me.Group津波式C.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Group津波式AB.ResumeLayout(False)
        Me.Group津波式AB.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Group波高.ResumeLayout(False)
        Me.Group波高.PerformLayout()
        CType(Me.Pic波圧形状, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group波圧式.ResumeLayout(False)
        Me.Group波圧式.PerformLayout()
        Me.Panel合田式.ResumeLayout(False)
        Me.Panel合田式.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.Panel波長.ResumeLayout(False)
        Me.Panel波長.PerformLayout()
        Me.Panel入射角.ResumeLayout(False)
        Me.Panel入射角.PerformLayout()
        Me.TabPage揚圧力.ResumeLayout(False)
        Me.Panel揚圧力.ResumeLayout(False)
        Me.Panel揚圧力.PerformLayout()
        Me.GroupBox44.ResumeLayout(False)
        Me.GroupBox44.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage土圧.ResumeLayout(False)
        Me.Panel土圧.ResumeLayout(False)
        Me.GroupBox37.ResumeLayout(False)
        Me.GroupBox37.PerformLayout()
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.TabPage静水圧.ResumeLayout(False)
        Me.TabPage静水圧.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        CType(Me.Pic静水圧形状1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage動水圧.ResumeLayout(False)
        Me.TabPage動水圧.PerformLayout()
        CType(Me.Pic動水圧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox49.ResumeLayout(False)
        Me.GroupBox49.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.TabPage他外力集中.ResumeLayout(False)
        Me.TabPage他外力集中.PerformLayout()
        Me.Panel132.ResumeLayout(False)
        Me.Panel132.PerformLayout()
        Me.Panel113.ResumeLayout(False)
        Me.Panel113.PerformLayout()
        Me.Panel114.ResumeLayout(False)
        Me.Panel114.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel125.ResumeLayout(False)
        Me.Panel125.PerformLayout()
        Me.Panel126.ResumeLayout(False)
        Me.Panel126.PerformLayout()
        Me.Panel131.ResumeLayout(False)
        Me.Panel131.PerformLayout()
        Me.Panel111.ResumeLayout(False)
        Me.Panel111.PerformLayout()
        Me.Panel112.ResumeLayout(False)
        Me.Panel112.PerformLayout()
        Me.Panel110.ResumeLayout(False)
        Me.Panel110.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel147.ResumeLayout(False)
        Me.Panel147.PerformLayout()
        Me.Panel150.ResumeLayout(False)
        Me.Panel150.PerformLayout()
        Me.Panel135.ResumeLayout(False)
        Me.Panel135.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel117.ResumeLayout(False)
        Me.Panel117.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel119.ResumeLayout(False)
        Me.Panel119.PerformLayout()
        Me.Panel120.ResumeLayout(False)
        Me.Panel120.PerformLayout()
        Me.Panel121.ResumeLayout(False)
        Me.Panel121.PerformLayout()
        Me.Panel122.ResumeLayout(False)
        Me.Panel122.PerformLayout()
        Me.Panel他外力集中分布共通部.ResumeLayout(False)
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Panel129.ResumeLayout(False)
        Me.Panel127.ResumeLayout(False)
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        CType(Me.AeC_GRID他外力集中分布検討ケース, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力集中, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage他外力分布.ResumeLayout(False)
        Me.TabPage他外力分布.PerformLayout()
        Me.GroupBox50.ResumeLayout(False)
        Me.GroupBox50.PerformLayout()
        Me.GroupBox51.ResumeLayout(False)
        Me.GroupBox51.PerformLayout()
        Me.Panel107.ResumeLayout(False)
        Me.Panel107.PerformLayout()
        Me.Panel108.ResumeLayout(False)
        Me.Panel108.PerformLayout()
        Me.Panel109.ResumeLayout(False)
        Me.Panel109.PerformLayout()
        Me.Panel102.ResumeLayout(False)
        Me.Panel102.PerformLayout()
        Me.Panel103.ResumeLayout(False)
        Me.Panel103.PerformLayout()
        Me.Panel104.ResumeLayout(False)
        Me.Panel104.PerformLayout()
        Me.Panel133.ResumeLayout(False)
        Me.Panel133.PerformLayout()
        Me.Panel105.ResumeLayout(False)
        Me.Panel105.PerformLayout()
        Me.Panel106.ResumeLayout(False)
        Me.Panel106.PerformLayout()
        Me.Panel100.ResumeLayout(False)
        Me.Panel100.PerformLayout()
        Me.Panel101.ResumeLayout(False)
        Me.Panel101.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel180.ResumeLayout(False)
        Me.Panel180.PerformLayout()
        Me.Panel181.ResumeLayout(False)
        Me.Panel181.PerformLayout()
        Me.Panel182.ResumeLayout(False)
        Me.Panel182.PerformLayout()
        CType(Me.AeC_GRID他外力分布3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力分布2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID他外力分布1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.Group安全率.ResumeLayout(False)
        Me.Group安全率.PerformLayout()
        Me.PanelTenCmb.ResumeLayout(False)
        Me.PanelTenTxt.ResumeLayout(False)
        Me.PanelTenTxt.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl壁体.ResumeLayout(False)
        Me.TabPage壁体形状.ResumeLayout(False)
        Me.Panel壁体形状.ResumeLayout(False)
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        CType(Me.PicMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage寸法線.ResumeLayout(False)
        Me.Panel寸法線.ResumeLayout(False)
        Me.Panel寸法線.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.TabControl設計.ResumeLayout(False)
        Me.TabPage共通.ResumeLayout(False)
        Me.TabPage共通.PerformLayout()
        CType(Me.Pic基礎形状, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox46.ResumeLayout(False)
        Me.GroupBox46.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox42.ResumeLayout(False)
        Me.GroupBox42.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.TabPage重力式.ResumeLayout(False)
        Me.Groupe0Sw.ResumeLayout(False)
        Me.Groupe0Sw.PerformLayout()
        Me.Group部分係数.ResumeLayout(False)
        Me.GroupBox45.ResumeLayout(False)
        Me.GroupBox45.PerformLayout()
        Me.Groupビショップ用出力.ResumeLayout(False)
        Me.Groupビショップ用出力.PerformLayout()
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox38.ResumeLayout(False)
        Me.GroupBox38.PerformLayout()
        Me.TabPage杭式.ResumeLayout(False)
        Me.GroupBox43.ResumeLayout(False)
        Me.GroupBox43.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBoxコンクリート.ResumeLayout(False)
        Me.GroupBoxコンクリート.PerformLayout()
        Me.GroupBox62.ResumeLayout(False)
        Me.GroupBox62.PerformLayout()
        Me.GroupBox鉄筋.ResumeLayout(False)
        Me.GroupBox鉄筋.PerformLayout()
        Me.GroupBox杭式安全率.ResumeLayout(False)
        Me.GroupBox杭式安全率.PerformLayout()
        Me.GroupBox55.ResumeLayout(False)
        Me.GroupBox55.PerformLayout()
        Me.GroupBox54.ResumeLayout(False)
        Me.GroupBox54.PerformLayout()
        Me.GroupBox53.ResumeLayout(False)
        Me.GroupBox53.PerformLayout()
        Me.GroupBox52.ResumeLayout(False)
        Me.GroupBox52.PerformLayout()
        Me.GroupBox47.ResumeLayout(False)
        Me.GroupBox47.PerformLayout()
        Me.GroupBox杭式部分係数.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel88.ResumeLayout(False)
        Me.Pnl_Dmy0800.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Pnl_Dmy0805.ResumeLayout(False)
        Me.Pnl_Dmy0805.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Pnl_Dmy0811.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Pnl_DmyL0802.ResumeLayout(False)
        Me.Pnl_DmyL0802.PerformLayout()
        Me.Pnl名称.ResumeLayout(False)
        Me.Pnl名称.PerformLayout()
        Me.Pnl常時.ResumeLayout(False)
        Me.Pnl検討方向.ResumeLayout(False)
        Me.Pnl_DmyL0806.ResumeLayout(False)
        Me.Pnl_DmyL0806.PerformLayout()
        Me.Pnl_DmyL0805.ResumeLayout(False)
        Me.Pnl_DmyL0805.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Pnl_Dmy0809.ResumeLayout(False)
        Me.Pnl_Dmy0809.PerformLayout()
        Me.Pnl_Dmy0810.ResumeLayout(False)
        Me.Pnl_Dmy0810.PerformLayout()
        Me.Pnl_DmyL0804.ResumeLayout(False)
        Me.Pnl_DmyL0804.PerformLayout()
        Me.Pnl_DmyL0801.ResumeLayout(False)
        Me.Pnl_DmyL0801.PerformLayout()
        Me.Pnl_Dmy0812.ResumeLayout(False)
        Me.Pnl_Dmy0813.ResumeLayout(False)
        Me.Pnl_Dmy0813.PerformLayout()
        Me.Pnl_Dmy0806.ResumeLayout(False)
        Me.Pnl_Dmy0806.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PnlNo1.ResumeLayout(False)
        Me.PnlNo1.PerformLayout()
        Me.Pnl_DmyL0803.ResumeLayout(False)
        Me.Pnl_DmyL0803.PerformLayout()
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox33.PerformLayout()
        Me.TabControl支持.ResumeLayout(False)
        Me.TabPage支持力重力式.ResumeLayout(False)
        Me.GroupNenseiDo.ResumeLayout(False)
        Me.GroupNenseiDo.PerformLayout()
        Me.GroupBox41.ResumeLayout(False)
        Me.GroupBox41.PerformLayout()
        Me.GroupBox39.ResumeLayout(False)
        Me.GroupBox39.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupSasituDo.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox40.ResumeLayout(False)
        Me.GroupBox40.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.Pic重力式支持力, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage支持力杭式.ResumeLayout(False)
        Me.TabPage支持力杭式.PerformLayout()
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.ResumeLayout(False)
        Me.GroupBoxｼﾞｬｲﾛﾌﾟﾚｽ工法.PerformLayout()
        Me.GroupBox打込工法.ResumeLayout(False)
        Me.Pnl打設工法N.ResumeLayout(False)
        Me.Pnl打設工法N.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.GroupBoxN1N2Ptn.ResumeLayout(False)
        Me.GroupBoxN1N2Ptn.PerformLayout()
        Me.Pnl打設工法N2.ResumeLayout(False)
        Me.Pnl打設工法N2.PerformLayout()
        Me.GroupBox60.ResumeLayout(False)
        Me.GroupBox60.PerformLayout()
        Me.Panel杭重量1.ResumeLayout(False)
        Me.Panel杭重量0.ResumeLayout(False)
        Me.Panel杭重量0.PerformLayout()
        Me.GroupBox中堀工法.ResumeLayout(False)
        Me.GroupBox中堀工法.PerformLayout()
        Me.GroupBox71.ResumeLayout(False)
        Me.GroupBox71.PerformLayout()
        Me.Pnl中堀工法qu.ResumeLayout(False)
        Me.Pnl中堀工法qu.PerformLayout()
        Me.Pnl中堀工法a.ResumeLayout(False)
        Me.Pnl中堀工法a.PerformLayout()
        Me.GroupBox59.ResumeLayout(False)
        Me.GroupBox59.PerformLayout()
        Me.TabControl水位.ResumeLayout(False)
        Me.TabPage水位.ResumeLayout(False)
        Me.TabPage水位.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel54.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel69.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel73.PerformLayout()
        Me.Panel76.ResumeLayout(False)
        Me.Panel76.PerformLayout()
        Me.Panel77.ResumeLayout(False)
        Me.Panel77.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel78.PerformLayout()
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel80.PerformLayout()
        Me.Panel81.ResumeLayout(False)
        Me.Panel81.PerformLayout()
        Me.Panel82.ResumeLayout(False)
        Me.Panel82.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel83.PerformLayout()
        Me.Panel84.ResumeLayout(False)
        Me.Panel84.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel85.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        CType(Me.AeC_GRID水位, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl検討ケース.ResumeLayout(False)
        Me.TabPage検討ケース.ResumeLayout(False)
        Me.TabPage検討ケース.PerformLayout()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel116.ResumeLayout(False)
        Me.Panel115.ResumeLayout(False)
        CType(Me.AeC_GRD検討ケース組合せ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl杭条件.ResumeLayout(False)
        Me.TabPage杭寸法.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.Group杭縦断方向における杭本数.ResumeLayout(False)
        Me.Group杭縦断方向における杭本数.PerformLayout()
        Me.Gpb_gm0400.ResumeLayout(False)
        Me.Gpb_gm0400.PerformLayout()
        Me.Pnl杭寸法1.ResumeLayout(False)
        Me.Pnl継手A1.ResumeLayout(False)
        Me.Pnl継手A1.PerformLayout()
        Me.PnlカタログH鋼1.ResumeLayout(False)
        Me.PnlカタログH鋼1.PerformLayout()
        Me.Pnl継手B1.ResumeLayout(False)
        Me.Pnl継手B1.PerformLayout()
        Me.Pnl杭共通1.ResumeLayout(False)
        Me.Pnl杭共通1.PerformLayout()
        Me.Pnlカタログ鋼管1.ResumeLayout(False)
        Me.Pnlカタログ鋼管1.PerformLayout()
        Me.PnlH鋼1.ResumeLayout(False)
        Me.PnlH鋼1.PerformLayout()
        Me.Pnl鋼管1.ResumeLayout(False)
        Me.Pnl鋼管1.PerformLayout()
        Me.Pnl杭寸法3.ResumeLayout(False)
        Me.Pnl継手A3.ResumeLayout(False)
        Me.Pnl継手A3.PerformLayout()
        Me.PnlカタログH鋼3.ResumeLayout(False)
        Me.PnlカタログH鋼3.PerformLayout()
        Me.Pnl継手B3.ResumeLayout(False)
        Me.Pnl継手B3.PerformLayout()
        Me.Pnlカタログ鋼管3.ResumeLayout(False)
        Me.Pnlカタログ鋼管3.PerformLayout()
        Me.Pnl鋼管3.ResumeLayout(False)
        Me.Pnl鋼管3.PerformLayout()
        Me.PnlH鋼3.ResumeLayout(False)
        Me.PnlH鋼3.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Pnl杭寸法2.ResumeLayout(False)
        Me.Pnl継手A2.ResumeLayout(False)
        Me.Pnl継手A2.PerformLayout()
        Me.PnlカタログH鋼2.ResumeLayout(False)
        Me.PnlカタログH鋼2.PerformLayout()
        Me.Pnl継手B2.ResumeLayout(False)
        Me.Pnl継手B2.PerformLayout()
        Me.Pnlカタログ鋼管2.ResumeLayout(False)
        Me.Pnlカタログ鋼管2.PerformLayout()
        Me.Pnl鋼管2.ResumeLayout(False)
        Me.Pnl鋼管2.PerformLayout()
        Me.PnlH鋼2.ResumeLayout(False)
        Me.PnlH鋼2.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Pnl_gm0400.ResumeLayout(False)
        Me.Pnl_gm0400.PerformLayout()
        Me.Pnl_gm0403.ResumeLayout(False)
        Me.Pnl_gm0403.PerformLayout()
        Me.Pnl鋼管杭寸法T.ResumeLayout(False)
        Me.Pnl鋼管杭寸法T.PerformLayout()
        Me.PnlH鋼寸法T.ResumeLayout(False)
        Me.PnlH鋼寸法T.PerformLayout()
        CType(Me.Pic杭寸法, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage腐食.ResumeLayout(False)
        Me.Gpb_gm0404.ResumeLayout(False)
        Me.Pnl腐食3.ResumeLayout(False)
        Me.Pnl腐食3.PerformLayout()
        CType(Me.AeC_GRID腐食3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食2.ResumeLayout(False)
        Me.Pnl腐食2.PerformLayout()
        CType(Me.AeC_GRID腐食2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl腐食1.ResumeLayout(False)
        Me.Pnl腐食1.PerformLayout()
        CType(Me.AeC_GRID腐食1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Pnl_gm0404.ResumeLayout(False)
        Me.Pnl_gm0404.PerformLayout()
        Me.TabPage土質条件.ResumeLayout(False)
        Me.GroupS型Ks.ResumeLayout(False)
        Me.GroupS型Ks.PerformLayout()
        Me.GroupBox58.ResumeLayout(False)
        Me.GroupBox58.PerformLayout()
        Me.Gpb_gm0603.ResumeLayout(False)
        Me.Gpb_gm0603.PerformLayout()
        CType(Me.AeC_GRID土層, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel22.ResumeLayout(False)
        Me.GroupC型Kc.ResumeLayout(False)
        Me.GroupC型Kc.PerformLayout()
        Me.TabPage計算条件.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox68.ResumeLayout(False)
        Me.GroupBox68.PerformLayout()
        Me.Pnl断面力算出位置3.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Pnl断面力算出位置2.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Pnl断面力算出位置1.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        CType(Me.AeC_GRID断面力算出位置1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.GroupBox67.ResumeLayout(False)
        Me.GroupBox67.PerformLayout()
        Me.GroupBox66.ResumeLayout(False)
        Me.GroupBox66.PerformLayout()
        Me.GroupBox64.ResumeLayout(False)
        Me.GroupBox64.PerformLayout()
        Me.GroupBox56.ResumeLayout(False)
        Me.GroupBox56.PerformLayout()
        Me.TabPage杭頭部.ResumeLayout(False)
        Me.TabPage杭頭部.PerformLayout()
        Me.GroupBox杭頭部検討内容安全.ResumeLayout(False)
        Me.GroupBox杭頭部検討内容安全.PerformLayout()
        Me.GroupBox方法AB.ResumeLayout(False)
        Me.GroupBox方法AB.PerformLayout()
        Me.Panel74.ResumeLayout(False)
        Me.GroupBox杭頭部検討内容部分.ResumeLayout(False)
        Me.GroupBox杭頭部検討内容部分.PerformLayout()
        Me.GroupBox61.ResumeLayout(False)
        Me.GroupBox61.PerformLayout()
        Me.GroupBox57.ResumeLayout(False)
        Me.GroupBox57.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel55.ResumeLayout(False)
        Me.Panel55.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.Panel56.ResumeLayout(False)
        Me.Panel56.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        CType(Me.Pic杭頭部, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID杭頭部, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
