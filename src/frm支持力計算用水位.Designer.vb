<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm支持力計算用水位
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm支持力計算用水位))
        Me.Panel71 = New System.Windows.Forms.Panel
        Me.Label120 = New System.Windows.Forms.Label
        Me.Panel72 = New System.Windows.Forms.Panel
        Me.Label125 = New System.Windows.Forms.Label
        Me.Panel70 = New System.Windows.Forms.Panel
        Me.Label112 = New System.Windows.Forms.Label
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Label106 = New System.Windows.Forms.Label
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.Label109 = New System.Windows.Forms.Label
        Me.Panel61 = New System.Windows.Forms.Panel
        Me.Label110 = New System.Windows.Forms.Label
        Me.Pnl_Dmy0801 = New System.Windows.Forms.Panel
        Me.Label59 = New System.Windows.Forms.Label
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.Label183 = New System.Windows.Forms.Label
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.Label184 = New System.Windows.Forms.Label
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.Label180 = New System.Windows.Forms.Label
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.Label185 = New System.Windows.Forms.Label
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.Label179 = New System.Windows.Forms.Label
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.Label186 = New System.Windows.Forms.Label
        Me.Panel68 = New System.Windows.Forms.Panel
        Me.Label189 = New System.Windows.Forms.Label
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.Label178 = New System.Windows.Forms.Label
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.Label187 = New System.Windows.Forms.Label
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.Label188 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.AeC_GRID1 = New WindowsApplication1.AEC_GRID
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.AeC_GRID2 = New WindowsApplication1.AEC_GRID
        Me.Panel71.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Pnl_Dmy0801.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        CType(Me.AeC_GRID2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel71
        '
        Me.Panel71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel71.Controls.Add(Me.Label120)
        Me.Panel71.Location = New System.Drawing.Point(326, 36)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(140, 20)
        Me.Panel71.TabIndex = 284
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(6, 3)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(66, 12)
        Me.Label120.TabIndex = 234
        Me.Label120.Text = "水位パターン"
        '
        'Panel72
        '
        Me.Panel72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel72.Controls.Add(Me.Label125)
        Me.Panel72.Location = New System.Drawing.Point(465, 36)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(45, 20)
        Me.Panel72.TabIndex = 280
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(7, 3)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(29, 12)
        Me.Label125.TabIndex = 15
        Me.Label125.Text = "水位"
        '
        'Panel70
        '
        Me.Panel70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel70.Controls.Add(Me.Label112)
        Me.Panel70.Location = New System.Drawing.Point(326, 17)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(184, 20)
        Me.Panel70.TabIndex = 279
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Location = New System.Drawing.Point(53, 3)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(77, 12)
        Me.Label112.TabIndex = 12
        Me.Label112.Text = "支持力計算用"
        '
        'Panel41
        '
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel41.Controls.Add(Me.Label28)
        Me.Panel41.Location = New System.Drawing.Point(62, 17)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(133, 39)
        Me.Panel41.TabIndex = 278
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(50, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "名称"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label106)
        Me.Panel44.Location = New System.Drawing.Point(238, 17)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(89, 20)
        Me.Panel44.TabIndex = 267
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(31, 3)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(29, 12)
        Me.Label106.TabIndex = 12
        Me.Label106.Text = "水位"
        '
        'Panel57
        '
        Me.Panel57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel57.Controls.Add(Me.Label109)
        Me.Panel57.Location = New System.Drawing.Point(282, 36)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(45, 20)
        Me.Panel57.TabIndex = 265
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Location = New System.Drawing.Point(10, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(29, 12)
        Me.Label109.TabIndex = 14
        Me.Label109.Text = "陸側"
        '
        'Panel61
        '
        Me.Panel61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel61.Controls.Add(Me.Label110)
        Me.Panel61.Location = New System.Drawing.Point(238, 36)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(45, 20)
        Me.Panel61.TabIndex = 263
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Location = New System.Drawing.Point(7, 3)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(29, 12)
        Me.Label110.TabIndex = 13
        Me.Label110.Text = "海側"
        '
        'Pnl_Dmy0801
        '
        Me.Pnl_Dmy0801.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pnl_Dmy0801.Controls.Add(Me.Label59)
        Me.Pnl_Dmy0801.Location = New System.Drawing.Point(194, 17)
        Me.Pnl_Dmy0801.Name = "Pnl_Dmy0801"
        Me.Pnl_Dmy0801.Size = New System.Drawing.Size(45, 39)
        Me.Pnl_Dmy0801.TabIndex = 295
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(4, 6)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(29, 26)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "検討方向"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(429, 262)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(78, 24)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(345, 262)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(78, 24)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'Panel42
        '
        Me.Panel42.Location = New System.Drawing.Point(7, 55)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(36, 191)
        Me.Panel42.TabIndex = 312
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Location = New System.Drawing.Point(43, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 39)
        Me.Panel1.TabIndex = 311
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(0, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 12)
        Me.Label30.TabIndex = 3
        Me.Label30.Text = "No"
        '
        'Panel62
        '
        Me.Panel62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel62.Controls.Add(Me.Label183)
        Me.Panel62.Location = New System.Drawing.Point(43, 169)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(20, 20)
        Me.Panel62.TabIndex = 307
        '
        'Label183
        '
        Me.Label183.AutoSize = True
        Me.Label183.Location = New System.Drawing.Point(8, 3)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(11, 12)
        Me.Label183.TabIndex = 26
        Me.Label183.Text = "7"
        '
        'Panel63
        '
        Me.Panel63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel63.Controls.Add(Me.Label184)
        Me.Panel63.Location = New System.Drawing.Point(43, 131)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(20, 20)
        Me.Panel63.TabIndex = 306
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Location = New System.Drawing.Point(8, 3)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(11, 12)
        Me.Label184.TabIndex = 24
        Me.Label184.Text = "5"
        '
        'Panel60
        '
        Me.Panel60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel60.Controls.Add(Me.Label180)
        Me.Panel60.Location = New System.Drawing.Point(43, 207)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(20, 20)
        Me.Panel60.TabIndex = 308
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Location = New System.Drawing.Point(8, 3)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(11, 12)
        Me.Label180.TabIndex = 25
        Me.Label180.Text = "9"
        '
        'Panel64
        '
        Me.Panel64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel64.Controls.Add(Me.Label185)
        Me.Panel64.Location = New System.Drawing.Point(43, 112)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(20, 20)
        Me.Panel64.TabIndex = 305
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Location = New System.Drawing.Point(8, 3)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(11, 12)
        Me.Label185.TabIndex = 23
        Me.Label185.Text = "4"
        '
        'Panel59
        '
        Me.Panel59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel59.Controls.Add(Me.Label179)
        Me.Panel59.Location = New System.Drawing.Point(43, 188)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(20, 20)
        Me.Panel59.TabIndex = 309
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Location = New System.Drawing.Point(8, 3)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(11, 12)
        Me.Label179.TabIndex = 24
        Me.Label179.Text = "8"
        '
        'Panel65
        '
        Me.Panel65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel65.Controls.Add(Me.Label186)
        Me.Panel65.Location = New System.Drawing.Point(43, 150)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(20, 20)
        Me.Panel65.TabIndex = 302
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Location = New System.Drawing.Point(8, 3)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(11, 12)
        Me.Label186.TabIndex = 25
        Me.Label186.Text = "6"
        '
        'Panel68
        '
        Me.Panel68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel68.Controls.Add(Me.Label189)
        Me.Panel68.Location = New System.Drawing.Point(43, 55)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(20, 20)
        Me.Panel68.TabIndex = 301
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Location = New System.Drawing.Point(8, 3)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(11, 12)
        Me.Label189.TabIndex = 20
        Me.Label189.Text = "1"
        '
        'Panel58
        '
        Me.Panel58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel58.Controls.Add(Me.Label178)
        Me.Panel58.Location = New System.Drawing.Point(43, 226)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(20, 20)
        Me.Panel58.TabIndex = 310
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Location = New System.Drawing.Point(2, 3)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(17, 12)
        Me.Label178.TabIndex = 26
        Me.Label178.Text = "10"
        '
        'Panel66
        '
        Me.Panel66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel66.Controls.Add(Me.Label187)
        Me.Panel66.Location = New System.Drawing.Point(43, 93)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(20, 20)
        Me.Panel66.TabIndex = 304
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Location = New System.Drawing.Point(8, 3)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(11, 12)
        Me.Label187.TabIndex = 22
        Me.Label187.Text = "3"
        '
        'Panel67
        '
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel67.Controls.Add(Me.Label188)
        Me.Panel67.Location = New System.Drawing.Point(43, 74)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(20, 20)
        Me.Panel67.TabIndex = 303
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Location = New System.Drawing.Point(8, 3)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(11, 12)
        Me.Label188.TabIndex = 21
        Me.Label188.Text = "2"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel42)
        Me.GroupBox1.Controls.Add(Me.Panel71)
        Me.GroupBox1.Controls.Add(Me.AeC_GRID1)
        Me.GroupBox1.Controls.Add(Me.Panel62)
        Me.GroupBox1.Controls.Add(Me.Panel61)
        Me.GroupBox1.Controls.Add(Me.Panel63)
        Me.GroupBox1.Controls.Add(Me.Panel57)
        Me.GroupBox1.Controls.Add(Me.Panel60)
        Me.GroupBox1.Controls.Add(Me.Panel44)
        Me.GroupBox1.Controls.Add(Me.Panel64)
        Me.GroupBox1.Controls.Add(Me.Panel41)
        Me.GroupBox1.Controls.Add(Me.Panel59)
        Me.GroupBox1.Controls.Add(Me.Panel70)
        Me.GroupBox1.Controls.Add(Me.Panel65)
        Me.GroupBox1.Controls.Add(Me.Panel72)
        Me.GroupBox1.Controls.Add(Me.Panel68)
        Me.GroupBox1.Controls.Add(Me.Pnl_Dmy0801)
        Me.GroupBox1.Controls.Add(Me.Panel58)
        Me.GroupBox1.Controls.Add(Me.Panel67)
        Me.GroupBox1.Controls.Add(Me.Panel66)
        Me.GroupBox1.Location = New System.Drawing.Point(245, 262)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(84, 24)
        Me.GroupBox1.TabIndex = 313
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ボツ案"
        Me.GroupBox1.Visible = False
        '
        'AeC_GRID1
        '
        Me.AeC_GRID1.AEC_Cell_EditFlg = True
        Me.AeC_GRID1.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID1.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID1.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID1.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID1.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID1.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID1.AEC_EnterFlg = False
        Me.AeC_GRID1.AEC_GridName = ""
        Me.AeC_GRID1.AEC_Gyo_CFlg = False
        Me.AeC_GRID1.AEC_Gyo_Nmax = 0
        Me.AeC_GRID1.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID1.AEC_HelpMsgFlag = False
        Me.AeC_GRID1.AEC_Img_Enb_Change = 0
        Me.AeC_GRID1.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID1.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID1.AEC_LineMenuFlag = False
        Me.AeC_GRID1.AEC_LineNoFlag = False
        Me.AeC_GRID1.AEC_ReadOnly_Flg = False
        Me.AeC_GRID1.AEC_RowCount = 0
        Me.AeC_GRID1.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID1.AllowUserToAddRows = False
        Me.AeC_GRID1.AllowUserToDeleteRows = False
        Me.AeC_GRID1.AllowUserToResizeColumns = False
        Me.AeC_GRID1.AllowUserToResizeRows = False
        Me.AeC_GRID1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID1.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID1.Location = New System.Drawing.Point(62, 55)
        Me.AeC_GRID1.Name = "AeC_GRID1"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID1.RowTemplate.Height = 18
        Me.AeC_GRID1.ShowCellToolTips = False
        Me.AeC_GRID1.Size = New System.Drawing.Size(448, 191)
        Me.AeC_GRID1.TabIndex = 300
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(39, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 39)
        Me.Panel2.TabIndex = 333
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(0, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(19, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "No"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(3, 55)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(36, 191)
        Me.Panel3.TabIndex = 334
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(322, 36)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(140, 20)
        Me.Panel4.TabIndex = 320
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 12)
        Me.Label2.TabIndex = 234
        Me.Label2.Text = "水位パターン"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Location = New System.Drawing.Point(39, 169)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(20, 20)
        Me.Panel5.TabIndex = 329
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "7"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Location = New System.Drawing.Point(234, 36)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(45, 20)
        Me.Panel6.TabIndex = 314
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 12)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "海側"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Location = New System.Drawing.Point(39, 131)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(20, 20)
        Me.Panel7.TabIndex = 328
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "5"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label6)
        Me.Panel8.Location = New System.Drawing.Point(278, 36)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(45, 20)
        Me.Panel8.TabIndex = 315
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(10, 3)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "陸側"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Location = New System.Drawing.Point(39, 207)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(20, 20)
        Me.Panel9.TabIndex = 330
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 12)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "9"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label8)
        Me.Panel10.Location = New System.Drawing.Point(234, 17)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(89, 20)
        Me.Panel10.TabIndex = 316
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(31, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "水位"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label9)
        Me.Panel11.Location = New System.Drawing.Point(39, 112)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(20, 20)
        Me.Panel11.TabIndex = 327
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(11, 12)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "4"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label10)
        Me.Panel12.Location = New System.Drawing.Point(58, 17)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(133, 39)
        Me.Panel12.TabIndex = 317
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(50, 13)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "名称"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label11)
        Me.Panel13.Location = New System.Drawing.Point(39, 188)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(20, 20)
        Me.Panel13.TabIndex = 331
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "8"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label12)
        Me.Panel14.Location = New System.Drawing.Point(322, 17)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(184, 20)
        Me.Panel14.TabIndex = 318
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(53, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 12)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "支持力計算用"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label13)
        Me.Panel15.Location = New System.Drawing.Point(39, 150)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(20, 20)
        Me.Panel15.TabIndex = 324
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(11, 12)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "6"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label14)
        Me.Panel16.Location = New System.Drawing.Point(461, 36)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(45, 20)
        Me.Panel16.TabIndex = 319
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 3)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "水位"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label15)
        Me.Panel17.Location = New System.Drawing.Point(39, 55)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(20, 20)
        Me.Panel17.TabIndex = 323
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(11, 12)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "1"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label16)
        Me.Panel18.Location = New System.Drawing.Point(190, 17)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(45, 39)
        Me.Panel18.TabIndex = 321
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(4, 6)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(29, 26)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "検討方向"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label17)
        Me.Panel19.Location = New System.Drawing.Point(39, 226)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(20, 20)
        Me.Panel19.TabIndex = 332
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(2, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "10"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label18)
        Me.Panel20.Location = New System.Drawing.Point(39, 74)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(20, 20)
        Me.Panel20.TabIndex = 325
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(11, 12)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "2"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label19)
        Me.Panel21.Location = New System.Drawing.Point(39, 93)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(20, 20)
        Me.Panel21.TabIndex = 326
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(8, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 22
        Me.Label19.Text = "3"
        '
        'AeC_GRID2
        '
        Me.AeC_GRID2.AEC_Cell_EditFlg = True
        Me.AeC_GRID2.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID2.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID2.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID2.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID2.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID2.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID2.AEC_EnterFlg = False
        Me.AeC_GRID2.AEC_GridName = ""
        Me.AeC_GRID2.AEC_Gyo_CFlg = False
        Me.AeC_GRID2.AEC_Gyo_Nmax = 0
        Me.AeC_GRID2.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID2.AEC_HelpMsgFlag = False
        Me.AeC_GRID2.AEC_Img_Enb_Change = 0
        Me.AeC_GRID2.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID2.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID2.AEC_LineMenuFlag = False
        Me.AeC_GRID2.AEC_LineNoFlag = False
        Me.AeC_GRID2.AEC_ReadOnly_Flg = False
        Me.AeC_GRID2.AEC_RowCount = 0
        Me.AeC_GRID2.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID2.AllowUserToAddRows = False
        Me.AeC_GRID2.AllowUserToDeleteRows = False
        Me.AeC_GRID2.AllowUserToResizeColumns = False
        Me.AeC_GRID2.AllowUserToResizeRows = False
        Me.AeC_GRID2.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID2.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID2.Location = New System.Drawing.Point(58, 55)
        Me.AeC_GRID2.Name = "AeC_GRID2"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID2.RowTemplate.Height = 18
        Me.AeC_GRID2.ShowCellToolTips = False
        Me.AeC_GRID2.Size = New System.Drawing.Size(448, 191)
        Me.AeC_GRID2.TabIndex = 322
        '
        'frm支持力計算用水位
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 300)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.AeC_GRID2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm支持力計算用水位"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "支持力計算用水位"
        Me.Panel71.ResumeLayout(False)
        Me.Panel71.PerformLayout()
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel61.PerformLayout()
        Me.Pnl_Dmy0801.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel63.PerformLayout()
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel59.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel65.PerformLayout()
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.AeC_GRID1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        CType(Me.AeC_GRID2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0801 As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents AeC_GRID1 As WindowsApplication1.AEC_GRID
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Label183 As System.Windows.Forms.Label
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Label184 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Label185 As System.Windows.Forms.Label
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label186 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Label178 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Label187 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID2 As WindowsApplication1.AEC_GRID
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
End Class
