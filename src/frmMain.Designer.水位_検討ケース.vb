Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。  
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart11()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.Panel27.Size = New System.Drawing.Size(115, 20)
		Me.Panel27.TabIndex = 283
		Me.Label446.AutoSize = True
		Me.Label446.Location = New System.Drawing.Point(25, 3)
		Me.Label446.Name = "Label446"
		Me.Label446.Size = New System.Drawing.Size(66, 12)
		Me.Label446.TabIndex = 232
		Me.Label446.Text = "水位パターン"
		Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel23.Controls.Add(Me.Label445)
		Me.Panel23.Location = New System.Drawing.Point(607, 91)
		Me.Panel23.Name = "Panel23"
		Me.Panel23.Size = New System.Drawing.Size(159, 20)
		Me.Panel23.TabIndex = 282
		Me.Label445.AutoSize = True
		Me.Label445.Location = New System.Drawing.Point(29, 3)
		Me.Label445.Name = "Label445"
		Me.Label445.Size = New System.Drawing.Size(99, 12)
		Me.Label445.TabIndex = 12
		Me.Label445.Text = "動水圧水位（海側)"
		Me.BtnH4.Image = CType(resources.GetObject("BtnH4.Image"),System.Drawing.Image)
		Me.BtnH4.Location = New System.Drawing.Point(725, 1)
		Me.BtnH4.Name = "BtnH4"
		Me.BtnH4.Size = New System.Drawing.Size(24, 24)
		Me.BtnH4.TabIndex = 281
		Me.BtnH4.TabStop = false
		Me.BtnH4.Tag = "27"
		Me.BtnH4.UseVisualStyleBackColor = true
		Me.Label152.AutoSize = True
		Me.Label152.ForeColor = System.Drawing.Color.Blue
		Me.Label152.Location = New System.Drawing.Point(135, 341)
		Me.Label152.Name = "Label152"
		Me.Label152.Size = New System.Drawing.Size(379, 12)
		Me.Label152.TabIndex = 280
		Me.Label152.Text = "※水位は静水圧、土圧の計算に、浮力水位は自重、浮力の計算に使用します"
		Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel43.Controls.Add(Me.Label53)
		Me.Panel43.Location = New System.Drawing.Point(16, 91)
		Me.Panel43.Name = "Panel43"
		Me.Panel43.Size = New System.Drawing.Size(20, 39)
		Me.Panel43.TabIndex = 278
		Me.Label53.AutoSize = True
		Me.Label53.Location = New System.Drawing.Point(0, 13)
		Me.Label53.Name = "Label53"
		Me.Label53.Size = New System.Drawing.Size(19, 12)
		Me.Label53.TabIndex = 3
		Me.Label53.Text = "No"
		Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel44.Controls.Add(Me.Label54)
		Me.Panel44.Location = New System.Drawing.Point(16, 148)
		Me.Panel44.Name = "Panel44"
		Me.Panel44.Size = New System.Drawing.Size(20, 20)
		Me.Panel44.TabIndex = 265
		Me.Label54.AutoSize = True
		Me.Label54.Location = New System.Drawing.Point(7, 3)
		Me.Label54.Name = "Label54"
		Me.Label54.Size = New System.Drawing.Size(11, 12)
		Me.Label54.TabIndex = 21
		Me.Label54.Text = "2"
		Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel47.Controls.Add(Me.Label58)
		Me.Panel47.Location = New System.Drawing.Point(167, 91)
		Me.Panel47.Name = "Panel47"
		Me.Panel47.Size = New System.Drawing.Size(45, 39)
		Me.Panel47.TabIndex = 277
		Me.Label58.Location = New System.Drawing.Point(4, 6)
		Me.Label58.Name = "Label58"
		Me.Label58.Size = New System.Drawing.Size(29, 26)
		Me.Label58.TabIndex = 8
		Me.Label58.Text = "検討方向"
		Me.Panel54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel54.Controls.Add(Me.Label60)
		Me.Panel54.Location = New System.Drawing.Point(16, 167)
		Me.Panel54.Name = "Panel54"
		Me.Panel54.Size = New System.Drawing.Size(20, 20)
		Me.Panel54.TabIndex = 266
		Me.Label60.AutoSize = True
		Me.Label60.Location = New System.Drawing.Point(7, 3)
		Me.Label60.Name = "Label60"
		Me.Label60.Size = New System.Drawing.Size(11, 12)
		Me.Label60.TabIndex = 22
		Me.Label60.Text = "3"
		Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel57.Controls.Add(Me.Label62)
		Me.Panel57.Location = New System.Drawing.Point(35, 91)
		Me.Panel57.Name = "Panel57"
		Me.Panel57.Size = New System.Drawing.Size(133, 39)
		Me.Panel57.TabIndex = 276
		Me.Label62.AutoSize = True
		Me.Label62.Location = New System.Drawing.Point(50, 13)
		Me.Label62.Name = "Label62"
		Me.Label62.Size = New System.Drawing.Size(29, 12)
		Me.Label62.TabIndex = 3
		Me.Label62.Text = "名称"
		Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel61.Controls.Add(Me.Label64)
		Me.Panel61.Location = New System.Drawing.Point(211, 110)
		Me.Panel61.Name = "Panel61"
		Me.Panel61.Size = New System.Drawing.Size(45, 20)
		Me.Panel61.TabIndex = 258
		Me.Label64.AutoSize = True
		Me.Label64.Location = New System.Drawing.Point(7, 3)
		Me.Label64.Name = "Label64"
		Me.Label64.Size = New System.Drawing.Size(29, 12)
		Me.Label64.TabIndex = 13
		Me.Label64.Text = "海側"
		Me.Panel69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel69.Controls.Add(Me.Label69)
		Me.Panel69.Location = New System.Drawing.Point(211, 91)
		Me.Panel69.Name = "Panel69"
		Me.Panel69.Size = New System.Drawing.Size(89, 20)
		Me.Panel69.TabIndex = 262
		Me.Label69.AutoSize = True
		Me.Label69.Location = New System.Drawing.Point(31, 3)
		Me.Label69.Name = "Label69"
		Me.Label69.Size = New System.Drawing.Size(29, 12)
		Me.Label69.TabIndex = 12
		Me.Label69.Text = "水位"
		Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel70.Controls.Add(Me.Label70)
		Me.Panel70.Location = New System.Drawing.Point(16, 300)
		Me.Panel70.Name = "Panel70"
		Me.Panel70.Size = New System.Drawing.Size(20, 20)
		Me.Panel70.TabIndex = 272
		Me.Label70.AutoSize = True
		Me.Label70.Location = New System.Drawing.Point(2, 3)
		Me.Label70.Name = "Label70"
		Me.Label70.Size = New System.Drawing.Size(17, 12)
		Me.Label70.TabIndex = 26
		Me.Label70.Text = "10"
		Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel71.Controls.Add(Me.Label71)
		Me.Panel71.Location = New System.Drawing.Point(299, 91)
		Me.Panel71.Name = "Panel71"
		Me.Panel71.Size = New System.Drawing.Size(309, 20)
		Me.Panel71.TabIndex = 261
		Me.Label71.AutoSize = True
		Me.Label71.Location = New System.Drawing.Point(75, 3)
		Me.Label71.Name = "Label71"
		Me.Label71.Size = New System.Drawing.Size(147, 12)
		Me.Label71.TabIndex = 12
		Me.Label71.Text = "浮力水位（設置高～天端高)"
		Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel72.Controls.Add(Me.Label72)
		Me.Panel72.Location = New System.Drawing.Point(16, 129)
		Me.Panel72.Name = "Panel72"
		Me.Panel72.Size = New System.Drawing.Size(20, 20)
		Me.Panel72.TabIndex = 263
		Me.Label72.AutoSize = True
		Me.Label72.Location = New System.Drawing.Point(7, 3)
		Me.Label72.Name = "Label72"
		Me.Label72.Size = New System.Drawing.Size(11, 12)
		Me.Label72.TabIndex = 20
		Me.Label72.Text = "1"
		Me.Panel73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel73.Controls.Add(Me.Label77)
		Me.Panel73.Location = New System.Drawing.Point(16, 243)
		Me.Panel73.Name = "Panel73"
		Me.Panel73.Size = New System.Drawing.Size(20, 20)
		Me.Panel73.TabIndex = 269
		Me.Label77.AutoSize = True
		Me.Label77.Location = New System.Drawing.Point(7, 3)
		Me.Label77.Name = "Label77"
		Me.Label77.Size = New System.Drawing.Size(11, 12)
		Me.Label77.TabIndex = 26
		Me.Label77.Text = "7"
		Me.Panel76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel76.Controls.Add(Me.Label78)
		Me.Panel76.Location = New System.Drawing.Point(16, 224)
		Me.Panel76.Name = "Panel76"
		Me.Panel76.Size = New System.Drawing.Size(20, 20)
		Me.Panel76.TabIndex = 264
		Me.Label78.AutoSize = True
		Me.Label78.Location = New System.Drawing.Point(7, 3)
		Me.Label78.Name = "Label78"
		Me.Label78.Size = New System.Drawing.Size(11, 12)
		Me.Label78.TabIndex = 25
		Me.Label78.Text = "6"
		Me.Panel77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel77.Controls.Add(Me.Label79)
		Me.Panel77.Location = New System.Drawing.Point(563, 110)
		Me.Panel77.Name = "Panel77"
		Me.Panel77.Size = New System.Drawing.Size(45, 20)
		Me.Panel77.TabIndex = 259
		Me.Label79.AutoSize = True
		Me.Label79.Location = New System.Drawing.Point(3, 3)
		Me.Label79.Name = "Label79"
		Me.Label79.Size = New System.Drawing.Size(35, 12)
		Me.Label79.TabIndex = 14
		Me.Label79.Text = "*陸側"
		Me.Panel78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel78.Controls.Add(Me.Label86)
		Me.Panel78.Location = New System.Drawing.Point(299, 110)
		Me.Panel78.Name = "Panel78"
		Me.Panel78.Size = New System.Drawing.Size(115, 20)
		Me.Panel78.TabIndex = 274
		Me.Label86.AutoSize = True
		Me.Label86.Location = New System.Drawing.Point(25, 3)
		Me.Label86.Name = "Label86"
		Me.Label86.Size = New System.Drawing.Size(66, 12)
		Me.Label86.TabIndex = 232
		Me.Label86.Text = "水位パターン"
		Me.Panel79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel79.Controls.Add(Me.Label87)
		Me.Panel79.Location = New System.Drawing.Point(16, 205)
		Me.Panel79.Name = "Panel79"
		Me.Panel79.Size = New System.Drawing.Size(20, 20)
		Me.Panel79.TabIndex = 268
		Me.Label87.AutoSize = True
		Me.Label87.Location = New System.Drawing.Point(7, 3)
		Me.Label87.Name = "Label87"
		Me.Label87.Size = New System.Drawing.Size(11, 12)
		Me.Label87.TabIndex = 24
		Me.Label87.Text = "5"
		Me.Panel80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel80.Controls.Add(Me.Label88)
		Me.Panel80.Location = New System.Drawing.Point(16, 262)
		Me.Panel80.Name = "Panel80"
		Me.Panel80.Size = New System.Drawing.Size(20, 20)
		Me.Panel80.TabIndex = 271
		Me.Label88.AutoSize = True
		Me.Label88.Location = New System.Drawing.Point(7, 2)
		Me.Label88.Name = "Label88"
		Me.Label88.Size = New System.Drawing.Size(11, 12)
		Me.Label88.TabIndex = 24
		Me.Label88.Text = "8"
		Me.Panel81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel81.Controls.Add(Me.Label94)
		Me.Panel81.Location = New System.Drawing.Point(413, 110)
		Me.Panel81.Name = "Panel81"
		Me.Panel81.Size = New System.Drawing.Size(45, 20)
		Me.Panel81.TabIndex = 257
		Me.Label94.AutoSize = True
		Me.Label94.Location = New System.Drawing.Point(3, 3)
		Me.Label94.Name = "Label94"
		Me.Label94.Size = New System.Drawing.Size(35, 12)
		Me.Label94.TabIndex = 13
		Me.Label94.Text = "*海側"
		Me.Panel82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel82.Controls.Add(Me.Label95)
		Me.Panel82.Location = New System.Drawing.Point(255, 110)
		Me.Panel82.Name = "Panel82"
		Me.Panel82.Size = New System.Drawing.Size(45, 20)
		Me.Panel82.TabIndex = 260
		Me.Label95.AutoSize = True
		Me.Label95.Location = New System.Drawing.Point(10, 3)
		Me.Label95.Name = "Label95"
		Me.Label95.Size = New System.Drawing.Size(29, 12)
		Me.Label95.TabIndex = 14
		Me.Label95.Text = "陸側"
		Me.Panel83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel83.Controls.Add(Me.Label96)
		Me.Panel83.Location = New System.Drawing.Point(16, 281)
		Me.Panel83.Name = "Panel83"
		Me.Panel83.Size = New System.Drawing.Size(20, 20)
		Me.Panel83.TabIndex = 270
		Me.Label96.AutoSize = True
		Me.Label96.Location = New System.Drawing.Point(7, 3)
		Me.Label96.Name = "Label96"
		Me.Label96.Size = New System.Drawing.Size(11, 12)
		Me.Label96.TabIndex = 25
		Me.Label96.Text = "9"
		Me.Panel84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel84.Controls.Add(Me.Label97)
		Me.Panel84.Location = New System.Drawing.Point(16, 186)
		Me.Panel84.Name = "Panel84"
		Me.Panel84.Size = New System.Drawing.Size(20, 20)
		Me.Panel84.TabIndex = 267
		Me.Label97.AutoSize = True
		Me.Label97.Location = New System.Drawing.Point(7, 3)
		Me.Label97.Name = "Label97"
		Me.Label97.Size = New System.Drawing.Size(11, 12)
		Me.Label97.TabIndex = 23
		Me.Label97.Text = "4"
		Me.Panel85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel85.Controls.Add(Me.Label101)
		Me.Panel85.Location = New System.Drawing.Point(457, 110)
		Me.Panel85.Name = "Panel85"
		Me.Panel85.Size = New System.Drawing.Size(107, 20)
		Me.Panel85.TabIndex = 275
		Me.Label101.AutoSize = True
		Me.Label101.Location = New System.Drawing.Point(9, 3)
		Me.Label101.Name = "Label101"
		Me.Label101.Size = New System.Drawing.Size(66, 12)
		Me.Label101.TabIndex = 234
		Me.Label101.Text = "水位パターン"
		Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel31.Controls.Add(Me.Label102)
		Me.Panel31.Controls.Add(Me.Label103)
		Me.Panel31.Controls.Add(Me.Label49)
		Me.Panel31.Controls.Add(Me.Label46)
		Me.Panel31.Controls.Add(Me.Label43)
		Me.Panel31.Controls.Add(Me.Label44)
		Me.Panel31.Controls.Add(Me.Label39)
		Me.Panel31.Controls.Add(Me.Label40)
		Me.Panel31.Location = New System.Drawing.Point(16, 21)
		Me.Panel31.Name = "Panel31"
		Me.Panel31.Size = New System.Drawing.Size(284, 45)
		Me.Panel31.TabIndex = 243
		Me.Label102.AutoSize = True
		Me.Label102.Location = New System.Drawing.Point(195, 26)
		Me.Label102.Name = "Label102"
		Me.Label102.Size = New System.Drawing.Size(50, 12)
		Me.Label102.TabIndex = 248
		Me.Label102.Text = "Label102"
		Me.Label103.AutoSize = True
		Me.Label103.Location = New System.Drawing.Point(143, 26)
		Me.Label103.Name = "Label103"
		Me.Label103.Size = New System.Drawing.Size(31, 12)
		Me.Label103.TabIndex = 247
		Me.Label103.Text = "1/2H"
		Me.Label49.AutoSize = True
		Me.Label49.Location = New System.Drawing.Point(195, 7)
		Me.Label49.Name = "Label49"
		Me.Label49.Size = New System.Drawing.Size(44, 12)
		Me.Label49.TabIndex = 246
		Me.Label49.Text = "Label49"
		Me.Label46.AutoSize = True
		Me.Label46.Location = New System.Drawing.Point(143, 7)
		Me.Label46.Name = "Label46"
		Me.Label46.Size = New System.Drawing.Size(37, 12)
		Me.Label46.TabIndex = 245
		Me.Label46.Text = "波高H"
		Me.Label43.AutoSize = True
		Me.Label43.Location = New System.Drawing.Point(12, 26)
		Me.Label43.Name = "Label43"
		Me.Label43.Size = New System.Drawing.Size(41, 12)
		Me.Label43.TabIndex = 243
		Me.Label43.Text = "設置高"
		Me.Label44.AutoSize = True
		Me.Label44.Location = New System.Drawing.Point(72, 26)
		Me.Label44.Name = "Label44"
		Me.Label44.Size = New System.Drawing.Size(44, 12)
		Me.Label44.TabIndex = 244
		Me.Label44.Text = "Label44"
		Me.Label39.AutoSize = True
		Me.Label39.Location = New System.Drawing.Point(12, 6)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(41, 12)
		Me.Label39.TabIndex = 241
		Me.Label39.Text = "天端高"
		Me.Label40.AutoSize = True
		Me.Label40.Location = New System.Drawing.Point(72, 6)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(44, 12)
		Me.Label40.TabIndex = 242
		Me.Label40.Text = "Label40"
		Me.AeC_GRID水位.AEC_Cell_Col_Flg = true
		Me.AeC_GRID水位.AEC_Cell_EditFlg = true
		Me.AeC_GRID水位.AEC_Cell_MAX_Value = 0
		Me.AeC_GRID水位.AEC_Cell_MIN_Value = 0
		Me.AeC_GRID水位.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
		Me.AeC_GRID水位.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
		Me.AeC_GRID水位.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
		Me.AeC_GRID水位.AEC_CellPst_ReadOnlyFlg = false
		Me.AeC_GRID水位.AEC_EnterFlg = false
		Me.AeC_GRID水位.AEC_GridName = ""
		Me.AeC_GRID水位.AEC_Gyo_CFlg = false
		Me.AeC_GRID水位.AEC_Gyo_Nmax = 0
		Me.AeC_GRID水位.AEC_HelpMsgCtl = Nothing
		Me.AeC_GRID水位.AEC_HelpMsgFlag = false
		Me.AeC_GRID水位.Aec_Img_Click_Flg = true
		Me.AeC_GRID水位.AEC_Img_Enb_Change = 0
		Me.AeC_GRID水位.AEC_KeyCmdDelFlg = false
		Me.AeC_GRID水位.AEC_LeaveEv_Flg = 0
		Me.AeC_GRID水位.AEC_LineMenuFlag = false
		Me.AeC_GRID水位.AEC_LineNoFlag = false
		Me.AeC_GRID水位.AEC_ReadOnly_Flg = false
		Me.AeC_GRID水位.AEC_RowCount = 0
		Me.AeC_GRID水位.AEC_SelectCellColor_Flg = false
		Me.AeC_GRID水位.AEC_Txt_Enb_Change = 0
		Me.AeC_GRID水位.AllowUserToAddRows = false
		Me.AeC_GRID水位.AllowUserToDeleteRows = false
		Me.AeC_GRID水位.AllowUserToResizeColumns = false
		Me.AeC_GRID水位.AllowUserToResizeRows = false
		Me.AeC_GRID水位.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(128,Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.AeC_GRID水位.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
		Me.AeC_GRID水位.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(128,Byte))
		DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
		DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.Navy
		DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
		DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.AeC_GRID水位.DefaultCellStyle = DataGridViewCellStyle6
		Me.AeC_GRID水位.Location = New System.Drawing.Point(35, 129)
		Me.AeC_GRID水位.Name = "AeC_GRID水位"
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(128,Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.AeC_GRID水位.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.AeC_GRID水位.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.AeC_GRID水位.RowTemplate.Height = 18
		Me.AeC_GRID水位.ShowCellToolTips = false
		Me.AeC_GRID水位.Size = New System.Drawing.Size(731, 191)
		Me.AeC_GRID水位.TabIndex = 273
		Me.TabControl検討ケース.Controls.Add(Me.TabPage検討ケース)
		Me.TabControl検討ケース.Location = New System.Drawing.Point(1053, 671)
		Me.TabControl検討ケース.Name = "TabControl検討ケース"
		Me.TabControl検討ケース.SelectedIndex = 0
		Me.TabControl検討ケース.Size = New System.Drawing.Size(220, 50)
		Me.TabControl検討ケース.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.TabControl検討ケース.TabIndex = 257
		Me.TabPage検討ケース.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage検討ケース.Controls.Add(Me.Label301)
		Me.TabPage検討ケース.Controls.Add(Me.Label318)
		Me.TabPage検討ケース.Controls.Add(Me.Label319)
		Me.TabPage検討ケース.Controls.Add(Me.Label320)
		Me.TabPage検討ケース.Controls.Add(Me.Label321)
		Me.TabPage検討ケース.Controls.Add(Me.Label322)
		Me.TabPage検討ケース.Controls.Add(Me.Panel50)
		Me.TabPage検討ケース.Controls.Add(Me.Panel46)
		Me.TabPage検討ケース.Controls.Add(Me.Panel15)
		Me.TabPage検討ケース.Controls.Add(Me.Panel38)
		Me.TabPage検討ケース.Controls.Add(Me.Panel45)
		Me.TabPage検討ケース.Controls.Add(Me.Panel37)
		Me.TabPage検討ケース.Controls.Add(Me.Panel36)
		Me.TabPage検討ケース.Controls.Add(Me.Panel6)
		Me.TabPage検討ケース.Controls.Add(Me.Panel116)
		Me.TabPage検討ケース.Controls.Add(Me.Panel115)
		Me.TabPage検討ケース.Controls.Add(Me.Label226)
		Me.TabPage検討ケース.Controls.Add(Me.Label213)
		Me.TabPage検討ケース.Controls.Add(Me.Label225)
		Me.TabPage検討ケース.Controls.Add(Me.Panel90)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_DmyL0803)
		Me.TabPage検討ケース.Controls.Add(Me.Button22)
		Me.TabPage検討ケース.Controls.Add(Me.PnlNo1)
		Me.TabPage検討ケース.Controls.Add(Me.Panel75)
		Me.TabPage検討ケース.Controls.Add(Me.Panel5)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0806)
		Me.TabPage検討ケース.Controls.Add(Me.Button23)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0813)
		Me.TabPage検討ケース.Controls.Add(Me.Button24)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0812)
		Me.TabPage検討ケース.Controls.Add(Me.Panel1)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_DmyL0801)
		Me.TabPage検討ケース.Controls.Add(Me.Panel88)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_DmyL0804)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0800)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0810)
		Me.TabPage検討ケース.Controls.Add(Me.Panel87)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0809)
		Me.TabPage検討ケース.Controls.Add(Me.Panel40)
		Me.TabPage検討ケース.Controls.Add(Me.Panel2)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_DmyL0805)
		Me.TabPage検討ケース.Controls.Add(Me.Panel35)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_DmyL0806)
		Me.TabPage検討ケース.Controls.Add(Me.Panel11)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl検討方向)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0805)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl常時)
		Me.TabPage検討ケース.Controls.Add(Me.Panel4)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl名称)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_Dmy0811)
		Me.TabPage検討ケース.Controls.Add(Me.Pnl_DmyL0802)
		Me.TabPage検討ケース.Controls.Add(Me.Panel3)
		Me.TabPage検討ケース.Controls.Add(Me.AeC_GRD検討ケース組合せ)
		Me.TabPage検討ケース.Location = New System.Drawing.Point(4, 22)
		Me.TabPage検討ケース.Name = "TabPage検討ケース"
		Me.TabPage検討ケース.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
		Me.TabPage検討ケース.Size = New System.Drawing.Size(212, 24)
		Me.TabPage検討ケース.TabIndex = 0
		Me.TabPage検討ケース.Text = "検討ケース"
		Me.Label301.AutoSize = True
		Me.Label301.ForeColor = System.Drawing.Color.Chocolate
		Me.Label301.Location = New System.Drawing.Point(36, 383)
		Me.Label301.Name = "Label301"
		Me.Label301.Size = New System.Drawing.Size(29, 12)
		Me.Label301.TabIndex = 375
		Me.Label301.Text = "←陸"
		Me.Label318.AutoSize = True
		Me.Label318.Location = New System.Drawing.Point(64, 383)
		Me.Label318.Name = "Label318"
		Me.Label318.Size = New System.Drawing.Size(85, 12)
		Me.Label318.TabIndex = 374
		Me.Label318.Text = "]：陸側が主働側"
		Me.Label319.AutoSize = True
		Me.Label319.Location = New System.Drawing.Point(28, 383)
		Me.Label319.Name = "Label319"
		Me.Label319.Size = New System.Drawing.Size(9, 12)
		Me.Label319.TabIndex = 373
		Me.Label319.Text = "["
		Me.Label320.AutoSize = True
		Me.Label320.Location = New System.Drawing.Point(28, 364)
		Me.Label320.Name = "Label320"
		Me.Label320.Size = New System.Drawing.Size(9, 12)
		Me.Label320.TabIndex = 372
		Me.Label320.Text = "["
		Me.Label321.AutoSize = True
		Me.Label321.ForeColor = System.Drawing.Color.Blue
		Me.Label321.Location = New System.Drawing.Point(36, 364)
		Me.Label321.Name = "Label321"
		Me.Label321.Size = New System.Drawing.Size(29, 12)
		Me.Label321.TabIndex = 371
		Me.Label321.Text = "海→"
		Me.Label322.AutoSize = True
		Me.Label322.Location = New System.Drawing.Point(64, 364)
		Me.Label322.Name = "Label322"
		Me.Label322.Size = New System.Drawing.Size(85, 12)
		Me.Label322.TabIndex = 370
		Me.Label322.Text = "]：海側が主働側"
		Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel50.Controls.Add(Me.Label311)
		Me.Panel50.Location = New System.Drawing.Point(690, 62)
		Me.Panel50.Name = "Panel50"
		Me.Panel50.Size = New System.Drawing.Size(77, 20)
		Me.Panel50.TabIndex = 273
		Me.Label311.AutoSize = True
		Me.Label311.Location = New System.Drawing.Point(12, 3)
		Me.Label311.Name = "Label311"
		Me.Label311.Size = New System.Drawing.Size(53, 12)
		Me.Label311.TabIndex = 12
		Me.Label311.Text = "分布荷重"
		Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel46.Controls.Add(Me.Label310)
		Me.Panel46.Location = New System.Drawing.Point(565, 62)
		Me.Panel46.Name = "Panel46"
		Me.Panel46.Size = New System.Drawing.Size(126, 20)
		Me.Panel46.TabIndex = 272
		Me.Label310.AutoSize = True
		Me.Label310.Location = New System.Drawing.Point(37, 3)
		Me.Label310.Name = "Label310"
		Me.Label310.Size = New System.Drawing.Size(53, 12)
		Me.Label310.TabIndex = 12
		Me.Label310.Text = "集中荷重"
		Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel15.Controls.Add(Me.Label306)
		Me.Panel15.Location = New System.Drawing.Point(740, 80)
		Me.Panel15.Name = "Panel15"
		Me.Panel15.Size = New System.Drawing.Size(27, 25)
		Me.Panel15.TabIndex = 271
		Me.Label306.Location = New System.Drawing.Point(5, 5)
		Me.Label306.Name = "Label306"
		Me.Label306.Size = New System.Drawing.Size(20, 53)
		Me.Label306.TabIndex = 11
		Me.Label306.Text = "③"
		Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel38.Controls.Add(Me.Label308)
		Me.Panel38.Location = New System.Drawing.Point(715, 80)
		Me.Panel38.Name = "Panel38"
		Me.Panel38.Size = New System.Drawing.Size(26, 25)
		Me.Panel38.TabIndex = 270
		Me.Label308.Location = New System.Drawing.Point(4, 5)
		Me.Label308.Name = "Label308"
		Me.Label308.Size = New System.Drawing.Size(20, 53)
		Me.Label308.TabIndex = 11
		Me.Label308.Text = "②"
		Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel45.Controls.Add(Me.Label309)
		Me.Panel45.Location = New System.Drawing.Point(690, 80)
		Me.Panel45.Name = "Panel45"
		Me.Panel45.Size = New System.Drawing.Size(26, 25)
		Me.Panel45.TabIndex = 269
		Me.Label309.Location = New System.Drawing.Point(3, 5)
		Me.Label309.Name = "Label309"
		Me.Label309.Size = New System.Drawing.Size(20, 54)
		Me.Label309.TabIndex = 11
		Me.Label309.Text = "①"
		Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel37.Controls.Add(Me.Label307)
		Me.Panel37.Location = New System.Drawing.Point(565, 43)
		Me.Panel37.Name = "Panel37"
		Me.Panel37.Size = New System.Drawing.Size(202, 20)
		Me.Panel37.TabIndex = 268
		Me.Label307.AutoSize = True
		Me.Label307.Location = New System.Drawing.Point(80, 3)
		Me.Label307.Name = "Label307"
		Me.Label307.Size = New System.Drawing.Size(41, 12)
		Me.Label307.TabIndex = 12
		Me.Label307.Text = "他外力"
		Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel36.Controls.Add(Me.Label52)
		Me.Panel36.Controls.Add(Me.Label80)
		Me.Panel36.Location = New System.Drawing.Point(490, 43)
		Me.Panel36.Name = "Panel36"
		Me.Panel36.Size = New System.Drawing.Size(26, 62)
		Me.Panel36.TabIndex = 266
		Me.Label52.AutoSize = True
		Me.Label52.Location = New System.Drawing.Point(3, 46)
		Me.Label52.Name = "Label52"
		Me.Label52.Size = New System.Drawing.Size(18, 12)
		Me.Label52.TabIndex = 183
		Me.Label52.Text = "Pu"
		Me.Label80.Location = New System.Drawing.Point(3, 4)
		Me.Label80.Name = "Label80"
		Me.Label80.Size = New System.Drawing.Size(17, 39)
		Me.Label80.TabIndex = 11
		Me.Label80.Text = "揚圧力"
		Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel6.Controls.Add(Me.Label67)
		Me.Panel6.Location = New System.Drawing.Point(665, 80)
		Me.Panel6.Name = "Panel6"
		Me.Panel6.Size = New System.Drawing.Size(26, 25)
		Me.Panel6.TabIndex = 265
		Me.Label67.Location = New System.Drawing.Point(5, 5)
		Me.Label67.Name = "Label67"
		Me.Label67.Size = New System.Drawing.Size(20, 53)
		Me.Label67.TabIndex = 11
		Me.Label67.Text = "⑤"
		Me.Panel116.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel116.Controls.Add(Me.Label224)
		Me.Panel116.Location = New System.Drawing.Point(640, 80)
		Me.Panel116.Name = "Panel116"
		Me.Panel116.Size = New System.Drawing.Size(26, 25)
		Me.Panel116.TabIndex = 264
		Me.Label224.Location = New System.Drawing.Point(4, 5)
		Me.Label224.Name = "Label224"
		Me.Label224.Size = New System.Drawing.Size(20, 53)
		Me.Label224.TabIndex = 11
		Me.Label224.Text = "④"
		Me.Panel115.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Panel115.Controls.Add(Me.Label218)
		Me.Panel115.Location = New System.Drawing.Point(440, 62)
		Me.Panel115.Name = "Panel115"
		Me.Panel115.Size = New System.Drawing.Size(26, 43)
		Me.Panel115.TabIndex = 263
		Me.AeC_GRD検討ケース組合せ.AEC_Cell_Col_Flg = true
		Me.AeC_GRD検討ケース組合せ.AEC_Cell_EditFlg = true
		Me.AeC_GRD検討ケース組合せ.AEC_Cell_MAX_Value = 0
		Me.AeC_GRD検討ケース組合せ.AEC_Cell_MIN_Value = 0
		Me.AeC_GRD検討ケース組合せ.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
		Me.AeC_GRD検討ケース組合せ.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
		Me.AeC_GRD検討ケース組合せ.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
		Me.AeC_GRD検討ケース組合せ.AEC_CellPst_ReadOnlyFlg = false
		Me.AeC_GRD検討ケース組合せ.AEC_EnterFlg = false
		Me.AeC_GRD検討ケース組合せ.AEC_GridName = ""
		Me.AeC_GRD検討ケース組合せ.AEC_Gyo_CFlg = false
		Me.AeC_GRD検討ケース組合せ.AEC_Gyo_Nmax = 0
		Me.AeC_GRD検討ケース組合せ.AEC_HelpMsgCtl = Nothing
		Me.AeC_GRD検討ケース組合せ.AEC_HelpMsgFlag = false
		Me.AeC_GRD検討ケース組合せ.Aec_Img_Click_Flg = true
		Me.AeC_GRD検討ケース組合せ.AEC_Img_Enb_Change = 0
		Me.AeC_GRD検討ケース組合せ.AEC_KeyCmdDelFlg = false
		Me.AeC_GRD検討ケース組合せ.AEC_LeaveEv_Flg = 0
		Me.AeC_GRD検討ケース組合せ.AEC_LineMenuFlag = false
		Me.AeC_GRD検討ケース組合せ.AEC_LineNoFlag = false
		Me.AeC_GRD検討ケース組合せ.AEC_ReadOnly_Flg = false
		Me.AeC_GRD検討ケース組合せ.AEC_RowCount = 0
		Me.AeC_GRD検討ケース組合せ.AEC_SelectCellColor_Flg = false
		Me.AeC_GRD検討ケース組合せ.AEC_Txt_Enb_Change = 0
		Me.AeC_GRD検討ケース組合せ.AllowUserToAddRows = false
		Me.AeC_GRD検討ケース組合せ.AllowUserToDeleteRows = false
		Me.AeC_GRD検討ケース組合せ.AllowUserToResizeColumns = false
		Me.AeC_GRD検討ケース組合せ.AllowUserToResizeRows = false
		Me.AeC_GRD検討ケース組合せ.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
		DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(128,Byte))
		DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.AeC_GRD検討ケース組合せ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
		Me.AeC_GRD検討ケース組合せ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
		DataGridViewCellStyle15.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(128,Byte))
		DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
		DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.Navy
		DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.White
		DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.AeC_GRD検討ケース組合せ.DefaultCellStyle = DataGridViewCellStyle15
		Me.AeC_GRD検討ケース組合せ.Location = New System.Drawing.Point(23, 103)
		Me.AeC_GRD検討ケース組合せ.Name = "AeC_GRD検討ケース組合せ"
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point,CType(128,Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.AeC_GRD検討ケース組合せ.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.AeC_GRD検討ケース組合せ.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		Me.AeC_GRD検討ケース組合せ.RowTemplate.Height = 18
		Me.AeC_GRD検討ケース組合せ.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.AeC_GRD検討ケース組合せ.ShowCellToolTips = false
		Me.AeC_GRD検討ケース組合せ.Size = New System.Drawing.Size(242, 103)
		Me.AeC_GRD検討ケース組合せ.TabIndex = 0
		Me.TextBox2.Location = New System.Drawing.Point(101, 39)
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.Size = New System.Drawing.Size(61, 19)
		Me.TextBox2.TabIndex = 1
		Me.TabControl杭条件.Controls.Add(Me.TabPage杭寸法)
		Me.TabControl杭条件.Controls.Add(Me.TabPage腐食)
		Me.TabControl杭条件.Controls.Add(Me.TabPage土質条件)
		Me.TabControl杭条件.Controls.Add(Me.TabPage計算条件)
		Me.TabControl杭条件.Controls.Add(Me.TabPage杭頭部)
		Me.TabControl杭条件.Location = New System.Drawing.Point(1268, 262)
		Me.TabControl杭条件.Name = "TabControl杭条件"
		Me.TabControl杭条件.SelectedIndex = 0
		Me.TabControl杭条件.Size = New System.Drawing.Size(171, 61)
		Me.TabControl杭条件.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
		Me.TabControl杭条件.TabIndex = 258
		Me.TabPage杭寸法.BackColor = System.Drawing.SystemColors.Control
		Me.TabPage杭寸法.Controls.Add(Me.GroupBox25)
		Me.TabPage杭寸法.Controls.Add(Me.Gpb_gm0400)
		Me.TabPage杭寸法.Controls.Add(Me.Pic杭寸法)
		Me.TabPage杭寸法.Location = New System.Drawing.Point(4, 22)
		Me.TabPage杭寸法.Name = "TabPage杭寸法"
		Me.TabPage杭寸法.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
		Me.TabPage杭寸法.Size = New System.Drawing.Size(163, 35)
		Me.TabPage杭寸法.TabIndex = 0
		Me.TabPage杭寸法.Text = "杭寸法"
		Me.GroupBox25.Controls.Add(Me.Group杭縦断方向における杭本数)
		Me.GroupBox25.Controls.Add(Me.Label382)
		Me.GroupBox25.Controls.Add(Me.TxtJyudanKankaku)
		Me.GroupBox25.Location = New System.Drawing.Point(15, 290)
		Me.GroupBox25.Name = "GroupBox25"
		Me.GroupBox25.Size = New System.Drawing.Size(245, 129)
		Me.GroupBox25.TabIndex = 0
		Me.GroupBox25.TabStop = false
		Me.GroupBox25.Text = "杭縦断方向"
		Me.Group杭縦断方向における杭本数.Controls.Add(Me.Label179)
		Me.Group杭縦断方向における杭本数.Controls.Add(Me.Label42)
		Me.Group杭縦断方向における杭本数.Controls.Add(Me.LblJyudanKuiHon3)
		Me.Group杭縦断方向における杭本数.Controls.Add(Me.TxtJyudanKuiHon3)
		Me.Group杭縦断方向における杭本数.Controls.Add(Me.LblJyudanKuiHon2)
		Me.Group杭縦断方向における杭本数.Controls.Add(Me.TxtJyudanKuiHon2)
		Me.Group杭縦断方向における杭本数.Location = New System.Drawing.Point(17, 49)
		Me.Group杭縦断方向における杭本数.Name = "Group杭縦断方向における杭本数"
		Me.Group杭縦断方向における杭本数.Size = New System.Drawing.Size(211, 71)
		Me.Group杭縦断方向における杭本数.TabIndex = 6
		Me.Group杭縦断方向における杭本数.TabStop = false
		Me.Group杭縦断方向における杭本数.Text = "縦断方向間隔における杭本数"
		Me.Label179.AutoSize = True
		Me.Label179.Location = New System.Drawing.Point(67, 45)
		Me.Label179.Name = "Label179"
		Me.Label179.Size = New System.Drawing.Size(25, 12)
		Me.Label179.TabIndex = 15
		Me.Label179.Text = "(本)"
		Me.Label42.AutoSize = True
		Me.Label42.Location = New System.Drawing.Point(67, 23)
		Me.Label42.Name = "Label42"
		Me.Label42.Size = New System.Drawing.Size(25, 12)
		Me.Label42.TabIndex = 14
		Me.Label42.Text = "(本)"
		Me.LblJyudanKuiHon3.AutoSize = True
		Me.LblJyudanKuiHon3.Location = New System.Drawing.Point(18, 45)
		Me.LblJyudanKuiHon3.Name = "LblJyudanKuiHon3"
		Me.LblJyudanKuiHon3.Size = New System.Drawing.Size(35, 12)
		Me.LblJyudanKuiHon3.TabIndex = 11
		Me.LblJyudanKuiHon3.Text = "3列目"
		Me.TxtJyudanKuiHon3.Location = New System.Drawing.Point(98, 42)
		Me.TxtJyudanKuiHon3.Name = "TxtJyudanKuiHon3"
		Me.TxtJyudanKuiHon3.Size = New System.Drawing.Size(79, 19)
		Me.TxtJyudanKuiHon3.TabIndex = 10
		Me.LblJyudanKuiHon2.AutoSize = True
		Me.LblJyudanKuiHon2.Location = New System.Drawing.Point(18, 23)
		Me.LblJyudanKuiHon2.Name = "LblJyudanKuiHon2"
		Me.LblJyudanKuiHon2.Size = New System.Drawing.Size(35, 12)
		Me.LblJyudanKuiHon2.TabIndex = 9
		Me.LblJyudanKuiHon2.Text = "2列目"
		Me.TxtJyudanKuiHon2.Location = New System.Drawing.Point(98, 20)
		Me.TxtJyudanKuiHon2.Name = "TxtJyudanKuiHon2"
		Me.TxtJyudanKuiHon2.Size = New System.Drawing.Size(79, 19)
		Me.TxtJyudanKuiHon2.TabIndex = 0
		Me.Label382.AutoSize = True
		Me.Label382.Location = New System.Drawing.Point(15, 23)
		Me.Label382.Name = "Label382"
		Me.Label382.Size = New System.Drawing.Size(94, 12)
		Me.Label382.TabIndex = 8
		Me.Label382.Text = "縦断方向間隔(m)"
		Me.TxtJyudanKankaku.Location = New System.Drawing.Point(115, 18)
		Me.TxtJyudanKankaku.Name = "TxtJyudanKankaku"
		Me.TxtJyudanKankaku.Size = New System.Drawing.Size(79, 19)
		Me.TxtJyudanKankaku.TabIndex = 0
		Me.Gpb_gm0400.Controls.Add(Me.Pnl杭寸法1)
		Me.Gpb_gm0400.Controls.Add(Me.Pnl杭寸法3)
		Me.Gpb_gm0400.Controls.Add(Me.Pnl杭寸法2)
		Me.Gpb_gm0400.Controls.Add(Me.Lblカタログ値)
		Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0400)
		Me.Gpb_gm0400.Controls.Add(Me.Pnl_gm0403)
		Me.Gpb_gm0400.Controls.Add(Me.Pnl鋼管杭寸法T)
		Me.Gpb_gm0400.Controls.Add(Me.PnlH鋼寸法T)
		Me.Gpb_gm0400.Location = New System.Drawing.Point(293, 3)
		Me.Gpb_gm0400.Name = "Gpb_gm0400"
		Me.Gpb_gm0400.Size = New System.Drawing.Size(768, 416)
		Me.Gpb_gm0400.TabIndex = 1
		Me.Gpb_gm0400.TabStop = false
		Me.Gpb_gm0400.Text = "形状寸法"
		Me.Pnl杭寸法1.Controls.Add(Me.Pnl継手A1)
		Me.Pnl杭寸法1.Controls.Add(Me.PnlカタログH鋼1)
		Me.Pnl杭寸法1.Controls.Add(Me.Pnl継手B1)
		Me.Pnl杭寸法1.Controls.Add(Me.Pnl杭共通1)
		Me.Pnl杭寸法1.Controls.Add(Me.Pnlカタログ鋼管1)
		Me.Pnl杭寸法1.Controls.Add(Me.PnlH鋼1)
		Me.Pnl杭寸法1.Controls.Add(Me.Pnl鋼管1)
		Me.Pnl杭寸法1.Location = New System.Drawing.Point(177, 17)
		Me.Pnl杭寸法1.Name = "Pnl杭寸法1"
		Me.Pnl杭寸法1.Size = New System.Drawing.Size(187, 383)
		Me.Pnl杭寸法1.TabIndex = 0
		Me.Pnl継手A1.Controls.Add(Me.Txt杭厚直接継1)
		Me.Pnl継手A1.Controls.Add(Me.Cmb杭厚継1)
		Me.Pnl継手A1.Location = New System.Drawing.Point(4, 299)
		Me.Pnl継手A1.Name = "Pnl継手A1"
		Me.Pnl継手A1.Size = New System.Drawing.Size(82, 24)
		Me.Pnl継手A1.TabIndex = 5
		Me.Txt杭厚直接継1.Location = New System.Drawing.Point(2, 1)
		Me.Txt杭厚直接継1.Name = "Txt杭厚直接継1"
		Me.Txt杭厚直接継1.Size = New System.Drawing.Size(77, 19)
		Me.Txt杭厚直接継1.TabIndex = 14
		Me.Cmb杭厚継1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.Cmb杭厚継1.FormattingEnabled = true
	End Sub

End Class
