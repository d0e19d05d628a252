<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm部分係数他外力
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm部分係数他外力))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Radio他外力10 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力9 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力8 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力7 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力6 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力5 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力4 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力3 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力2 = New System.Windows.Forms.RadioButton()
        Me.Radio他外力1 = New System.Windows.Forms.RadioButton()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.LblJyo2 = New System.Windows.Forms.Label()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.LblJyo1 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.LblJyo0 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel151 = New System.Windows.Forms.Panel()
        Me.Label291 = New System.Windows.Forms.Label()
        Me.Panel152 = New System.Windows.Forms.Panel()
        Me.Label292 = New System.Windows.Forms.Label()
        Me.Panel153 = New System.Windows.Forms.Panel()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.Panel154 = New System.Windows.Forms.Panel()
        Me.Label294 = New System.Windows.Forms.Label()
        Me.Panel155 = New System.Windows.Forms.Panel()
        Me.Label295 = New System.Windows.Forms.Label()
        Me.Panel156 = New System.Windows.Forms.Panel()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.Panel157 = New System.Windows.Forms.Panel()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.Panel158 = New System.Windows.Forms.Panel()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.Panel159 = New System.Windows.Forms.Panel()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.Panel160 = New System.Windows.Forms.Panel()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Panel127 = New System.Windows.Forms.Panel()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Panel128 = New System.Windows.Forms.Panel()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.Panel129 = New System.Windows.Forms.Panel()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Panel130 = New System.Windows.Forms.Panel()
        Me.LblKntName = New System.Windows.Forms.Label()
        Me.Panel161 = New System.Windows.Forms.Panel()
        Me.LblWJyo = New System.Windows.Forms.Label()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.Panel123 = New System.Windows.Forms.Panel()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Panel124 = New System.Windows.Forms.Panel()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Panel118 = New System.Windows.Forms.Panel()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.Panel122 = New System.Windows.Forms.Panel()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.AeC_GRID4 = New AEC_GRID()
        Me.AeC_部分係数他外力 = New AEC_GRID()
        Me.Panel33.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel151.SuspendLayout()
        Me.Panel152.SuspendLayout()
        Me.Panel153.SuspendLayout()
        Me.Panel154.SuspendLayout()
        Me.Panel155.SuspendLayout()
        Me.Panel156.SuspendLayout()
        Me.Panel157.SuspendLayout()
        Me.Panel158.SuspendLayout()
        Me.Panel159.SuspendLayout()
        Me.Panel160.SuspendLayout()
        Me.Panel127.SuspendLayout()
        Me.Panel128.SuspendLayout()
        Me.Panel129.SuspendLayout()
        Me.Panel130.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel122.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel29.SuspendLayout()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_部分係数他外力, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Radio他外力10
        '
        Me.Radio他外力10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力10.Location = New System.Drawing.Point(218, 249)
        Me.Radio他外力10.Name = "Radio他外力10"
        Me.Radio他外力10.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力10.TabIndex = 498
        Me.Radio他外力10.Tag = "9"
        Me.Radio他外力10.Text = "→"
        Me.Radio他外力10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力10, "検討No10の他外力編集")
        Me.Radio他外力10.UseVisualStyleBackColor = True
        '
        'Radio他外力9
        '
        Me.Radio他外力9.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力9.Location = New System.Drawing.Point(218, 231)
        Me.Radio他外力9.Name = "Radio他外力9"
        Me.Radio他外力9.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力9.TabIndex = 497
        Me.Radio他外力9.Tag = "8"
        Me.Radio他外力9.Text = "→"
        Me.Radio他外力9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力9, "検討No9の他外力編集")
        Me.Radio他外力9.UseVisualStyleBackColor = True
        '
        'Radio他外力8
        '
        Me.Radio他外力8.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力8.Location = New System.Drawing.Point(218, 212)
        Me.Radio他外力8.Name = "Radio他外力8"
        Me.Radio他外力8.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力8.TabIndex = 496
        Me.Radio他外力8.Tag = "7"
        Me.Radio他外力8.Text = "→"
        Me.Radio他外力8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力8, "検討No8の他外力編集")
        Me.Radio他外力8.UseVisualStyleBackColor = True
        '
        'Radio他外力7
        '
        Me.Radio他外力7.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力7.Location = New System.Drawing.Point(218, 193)
        Me.Radio他外力7.Name = "Radio他外力7"
        Me.Radio他外力7.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力7.TabIndex = 495
        Me.Radio他外力7.Tag = "6"
        Me.Radio他外力7.Text = "→"
        Me.Radio他外力7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力7, "検討No7の他外力編集")
        Me.Radio他外力7.UseVisualStyleBackColor = True
        '
        'Radio他外力6
        '
        Me.Radio他外力6.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力6.Location = New System.Drawing.Point(218, 173)
        Me.Radio他外力6.Name = "Radio他外力6"
        Me.Radio他外力6.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力6.TabIndex = 494
        Me.Radio他外力6.Tag = "5"
        Me.Radio他外力6.Text = "→"
        Me.Radio他外力6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力6, "検討No6の他外力編集")
        Me.Radio他外力6.UseVisualStyleBackColor = True
        '
        'Radio他外力5
        '
        Me.Radio他外力5.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力5.Location = New System.Drawing.Point(218, 154)
        Me.Radio他外力5.Name = "Radio他外力5"
        Me.Radio他外力5.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力5.TabIndex = 493
        Me.Radio他外力5.Tag = "4"
        Me.Radio他外力5.Text = "→"
        Me.Radio他外力5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力5, "検討No5の他外力編集")
        Me.Radio他外力5.UseVisualStyleBackColor = True
        '
        'Radio他外力4
        '
        Me.Radio他外力4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力4.Location = New System.Drawing.Point(218, 135)
        Me.Radio他外力4.Name = "Radio他外力4"
        Me.Radio他外力4.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力4.TabIndex = 492
        Me.Radio他外力4.Tag = "3"
        Me.Radio他外力4.Text = "→"
        Me.Radio他外力4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力4, "検討No4の他外力編集")
        Me.Radio他外力4.UseVisualStyleBackColor = True
        '
        'Radio他外力3
        '
        Me.Radio他外力3.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力3.Location = New System.Drawing.Point(218, 116)
        Me.Radio他外力3.Name = "Radio他外力3"
        Me.Radio他外力3.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力3.TabIndex = 491
        Me.Radio他外力3.Tag = "2"
        Me.Radio他外力3.Text = "→"
        Me.Radio他外力3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力3, "検討No3の他外力編集")
        Me.Radio他外力3.UseVisualStyleBackColor = True
        '
        'Radio他外力2
        '
        Me.Radio他外力2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力2.Location = New System.Drawing.Point(218, 97)
        Me.Radio他外力2.Name = "Radio他外力2"
        Me.Radio他外力2.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力2.TabIndex = 490
        Me.Radio他外力2.Tag = "1"
        Me.Radio他外力2.Text = "→"
        Me.Radio他外力2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力2, "検討No2の他外力編集")
        Me.Radio他外力2.UseVisualStyleBackColor = True
        '
        'Radio他外力1
        '
        Me.Radio他外力1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力1.Checked = True
        Me.Radio他外力1.Location = New System.Drawing.Point(218, 78)
        Me.Radio他外力1.Name = "Radio他外力1"
        Me.Radio他外力1.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力1.TabIndex = 489
        Me.Radio他外力1.TabStop = True
        Me.Radio他外力1.Tag = "0"
        Me.Radio他外力1.Text = "→"
        Me.Radio他外力1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Radio他外力1, "検討No1の他外力編集")
        Me.Radio他外力1.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel33.Controls.Add(Me.Label52)
        Me.Panel33.Location = New System.Drawing.Point(839, 31)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(36, 47)
        Me.Panel33.TabIndex = 476
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(8, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(17, 38)
        Me.Label52.TabIndex = 182
        Me.Label52.Text = "支持力"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.LblJyo2)
        Me.Panel51.Location = New System.Drawing.Point(730, 12)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(145, 20)
        Me.Panel51.TabIndex = 474
        '
        'LblJyo2
        '
        Me.LblJyo2.AutoSize = True
        Me.LblJyo2.Location = New System.Drawing.Point(42, 3)
        Me.LblJyo2.Name = "LblJyo2"
        Me.LblJyo2.Size = New System.Drawing.Size(53, 12)
        Me.LblJyo2.TabIndex = 12
        Me.LblJyo2.Text = "異常状態"
        '
        'Panel52
        '
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel52.Controls.Add(Me.Label56)
        Me.Panel52.Location = New System.Drawing.Point(764, 31)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(35, 47)
        Me.Panel52.TabIndex = 475
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(8, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(17, 38)
        Me.Label56.TabIndex = 182
        Me.Label56.Text = "転倒"
        '
        'Panel53
        '
        Me.Panel53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel53.Controls.Add(Me.Label57)
        Me.Panel53.Location = New System.Drawing.Point(730, 31)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(35, 47)
        Me.Panel53.TabIndex = 472
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(9, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(18, 38)
        Me.Label57.TabIndex = 13
        Me.Label57.Text = "滑動"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Location = New System.Drawing.Point(696, 31)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(35, 47)
        Me.Panel5.TabIndex = 471
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(17, 38)
        Me.Label10.TabIndex = 182
        Me.Label10.Text = "支持力"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.LblJyo1)
        Me.Panel11.Location = New System.Drawing.Point(587, 12)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(144, 20)
        Me.Panel11.TabIndex = 469
        '
        'LblJyo1
        '
        Me.LblJyo1.AutoSize = True
        Me.LblJyo1.Location = New System.Drawing.Point(24, 3)
        Me.LblJyo1.Name = "LblJyo1"
        Me.LblJyo1.Size = New System.Drawing.Size(97, 12)
        Me.LblJyo1.TabIndex = 12
        Me.LblJyo1.Text = "変動状態(地震時)"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label33)
        Me.Panel16.Location = New System.Drawing.Point(621, 31)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(35, 47)
        Me.Panel16.TabIndex = 470
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(7, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(17, 38)
        Me.Label33.TabIndex = 182
        Me.Label33.Text = "転倒"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label51)
        Me.Panel17.Location = New System.Drawing.Point(587, 31)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(35, 47)
        Me.Panel17.TabIndex = 467
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(7, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(18, 38)
        Me.Label51.TabIndex = 13
        Me.Label51.Text = "滑動"
        '
        'Panel50
        '
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel50.Controls.Add(Me.Label50)
        Me.Panel50.Location = New System.Drawing.Point(553, 31)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(35, 47)
        Me.Panel50.TabIndex = 466
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(9, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(17, 38)
        Me.Label50.TabIndex = 182
        Me.Label50.Text = "支持力"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label2)
        Me.Panel18.Controls.Add(Me.Label49)
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Location = New System.Drawing.Point(512, 31)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(42, 47)
        Me.Panel18.TabIndex = 437
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 19)
        Me.Label2.TabIndex = 416
        Me.Label2.Text = "り"
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(3, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(17, 26)
        Me.Label49.TabIndex = 406
        Me.Label49.Text = "の偏"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(20, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 38)
        Me.Label17.TabIndex = 405
        Me.Label17.Text = "平均値"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.LblJyo0)
        Me.Panel19.Location = New System.Drawing.Point(444, 12)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(144, 20)
        Me.Panel19.TabIndex = 438
        '
        'LblJyo0
        '
        Me.LblJyo0.AutoSize = True
        Me.LblJyo0.Location = New System.Drawing.Point(41, 3)
        Me.LblJyo0.Name = "LblJyo0"
        Me.LblJyo0.Size = New System.Drawing.Size(53, 12)
        Me.LblJyo0.TabIndex = 12
        Me.LblJyo0.Text = "永続状態"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label19)
        Me.Panel20.Location = New System.Drawing.Point(478, 31)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(35, 47)
        Me.Panel20.TabIndex = 439
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 38)
        Me.Label19.TabIndex = 182
        Me.Label19.Text = "転倒"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label20)
        Me.Panel21.Location = New System.Drawing.Point(444, 31)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(35, 47)
        Me.Panel21.TabIndex = 436
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(8, 3)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(18, 38)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "滑動"
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.Location = New System.Drawing.Point(804, 335)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 24)
        Me.Button4.TabIndex = 434
        Me.Button4.Text = "キャンセル"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Location = New System.Drawing.Point(725, 335)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 24)
        Me.Button3.TabIndex = 433
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(16, 330)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(228, 34)
        Me.Button2.TabIndex = 432
        Me.Button2.Text = "現在の部分係数を他の検討ケースに適用"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Label291)
        Me.Panel151.Location = New System.Drawing.Point(5, 134)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(20, 20)
        Me.Panel151.TabIndex = 508
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.Location = New System.Drawing.Point(8, 3)
        Me.Label291.Name = "Label291"
        Me.Label291.Size = New System.Drawing.Size(11, 12)
        Me.Label291.TabIndex = 23
        Me.Label291.Text = "4"
        '
        'Panel152
        '
        Me.Panel152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel152.Controls.Add(Me.Label292)
        Me.Panel152.Location = New System.Drawing.Point(5, 77)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(20, 20)
        Me.Panel152.TabIndex = 504
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.Location = New System.Drawing.Point(8, 4)
        Me.Label292.Name = "Label292"
        Me.Label292.Size = New System.Drawing.Size(11, 12)
        Me.Label292.TabIndex = 20
        Me.Label292.Text = "1"
        '
        'Panel153
        '
        Me.Panel153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel153.Controls.Add(Me.Label293)
        Me.Panel153.Location = New System.Drawing.Point(5, 248)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(20, 20)
        Me.Panel153.TabIndex = 513
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(2, 3)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(17, 12)
        Me.Label293.TabIndex = 26
        Me.Label293.Text = "10"
        '
        'Panel154
        '
        Me.Panel154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel154.Controls.Add(Me.Label294)
        Me.Panel154.Location = New System.Drawing.Point(5, 96)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(20, 20)
        Me.Panel154.TabIndex = 506
        '
        'Label294
        '
        Me.Label294.AutoSize = True
        Me.Label294.Location = New System.Drawing.Point(8, 3)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(11, 12)
        Me.Label294.TabIndex = 21
        Me.Label294.Text = "2"
        '
        'Panel155
        '
        Me.Panel155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel155.Controls.Add(Me.Label295)
        Me.Panel155.Location = New System.Drawing.Point(5, 153)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(20, 20)
        Me.Panel155.TabIndex = 509
        '
        'Label295
        '
        Me.Label295.AutoSize = True
        Me.Label295.Location = New System.Drawing.Point(8, 3)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(11, 12)
        Me.Label295.TabIndex = 24
        Me.Label295.Text = "5"
        '
        'Panel156
        '
        Me.Panel156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel156.Controls.Add(Me.Label296)
        Me.Panel156.Location = New System.Drawing.Point(5, 210)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(20, 20)
        Me.Panel156.TabIndex = 512
        '
        'Label296
        '
        Me.Label296.AutoSize = True
        Me.Label296.Location = New System.Drawing.Point(8, 3)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(11, 12)
        Me.Label296.TabIndex = 24
        Me.Label296.Text = "8"
        '
        'Panel157
        '
        Me.Panel157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel157.Controls.Add(Me.Label297)
        Me.Panel157.Location = New System.Drawing.Point(5, 172)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(20, 20)
        Me.Panel157.TabIndex = 505
        '
        'Label297
        '
        Me.Label297.AutoSize = True
        Me.Label297.Location = New System.Drawing.Point(8, 3)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(11, 12)
        Me.Label297.TabIndex = 25
        Me.Label297.Text = "6"
        '
        'Panel158
        '
        Me.Panel158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel158.Controls.Add(Me.Label298)
        Me.Panel158.Location = New System.Drawing.Point(5, 191)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(20, 20)
        Me.Panel158.TabIndex = 510
        '
        'Label298
        '
        Me.Label298.AutoSize = True
        Me.Label298.Location = New System.Drawing.Point(8, 3)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(11, 12)
        Me.Label298.TabIndex = 26
        Me.Label298.Text = "7"
        '
        'Panel159
        '
        Me.Panel159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel159.Controls.Add(Me.Label299)
        Me.Panel159.Location = New System.Drawing.Point(5, 115)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(20, 20)
        Me.Panel159.TabIndex = 507
        '
        'Label299
        '
        Me.Label299.AutoSize = True
        Me.Label299.Location = New System.Drawing.Point(8, 3)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(11, 12)
        Me.Label299.TabIndex = 22
        Me.Label299.Text = "3"
        '
        'Panel160
        '
        Me.Panel160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel160.Controls.Add(Me.Label300)
        Me.Panel160.Location = New System.Drawing.Point(5, 229)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(20, 20)
        Me.Panel160.TabIndex = 511
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.Location = New System.Drawing.Point(8, 4)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(11, 12)
        Me.Label300.TabIndex = 25
        Me.Label300.Text = "9"
        '
        'Panel127
        '
        Me.Panel127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel127.Controls.Add(Me.Label267)
        Me.Panel127.Location = New System.Drawing.Point(24, 39)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(26, 39)
        Me.Panel127.TabIndex = 500
        '
        'Label267
        '
        Me.Label267.Location = New System.Drawing.Point(3, 6)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(20, 28)
        Me.Label267.TabIndex = 3
        Me.Label267.Text = "検討"
        '
        'Panel128
        '
        Me.Panel128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel128.Controls.Add(Me.Label268)
        Me.Panel128.Location = New System.Drawing.Point(5, 39)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(20, 39)
        Me.Panel128.TabIndex = 503
        '
        'Label268
        '
        Me.Label268.AutoSize = True
        Me.Label268.Location = New System.Drawing.Point(0, 11)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(19, 12)
        Me.Label268.TabIndex = 3
        Me.Label268.Text = "No"
        '
        'Panel129
        '
        Me.Panel129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel129.Controls.Add(Me.Label269)
        Me.Panel129.Location = New System.Drawing.Point(181, 39)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(35, 39)
        Me.Panel129.TabIndex = 501
        '
        'Label269
        '
        Me.Label269.Location = New System.Drawing.Point(3, 6)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(36, 30)
        Me.Label269.TabIndex = 8
        Me.Label269.Text = "検討方向"
        '
        'Panel130
        '
        Me.Panel130.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel130.Controls.Add(Me.LblKntName)
        Me.Panel130.Location = New System.Drawing.Point(49, 39)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(133, 39)
        Me.Panel130.TabIndex = 502
        '
        'LblKntName
        '
        Me.LblKntName.AutoSize = True
        Me.LblKntName.Location = New System.Drawing.Point(48, 13)
        Me.LblKntName.Name = "LblKntName"
        Me.LblKntName.Size = New System.Drawing.Size(29, 12)
        Me.LblKntName.TabIndex = 3
        Me.LblKntName.Text = "名称"
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.LblWJyo)
        Me.Panel161.Controls.Add(Me.Label301)
        Me.Panel161.Location = New System.Drawing.Point(260, 12)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(70, 66)
        Me.Panel161.TabIndex = 550
        '
        'LblWJyo
        '
        Me.LblWJyo.AutoSize = True
        Me.LblWJyo.Location = New System.Drawing.Point(5, 36)
        Me.LblWJyo.Name = "LblWJyo"
        Me.LblWJyo.Size = New System.Drawing.Size(29, 12)
        Me.LblWJyo.TabIndex = 4
        Me.LblWJyo.Text = "検討"
        '
        'Label301
        '
        Me.Label301.AutoSize = True
        Me.Label301.Location = New System.Drawing.Point(5, 15)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(29, 12)
        Me.Label301.TabIndex = 3
        Me.Label301.Text = "検討"
        '
        'Panel123
        '
        Me.Panel123.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel123.Controls.Add(Me.Label263)
        Me.Panel123.Location = New System.Drawing.Point(298, 95)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(32, 19)
        Me.Panel123.TabIndex = 522
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.Location = New System.Drawing.Point(2, 4)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(13, 12)
        Me.Label263.TabIndex = 3
        Me.Label263.Text = "H"
        '
        'Panel124
        '
        Me.Panel124.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel124.Controls.Add(Me.Label265)
        Me.Panel124.Location = New System.Drawing.Point(298, 77)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(32, 19)
        Me.Panel124.TabIndex = 523
        '
        'Label265
        '
        Me.Label265.AutoSize = True
        Me.Label265.Location = New System.Drawing.Point(2, 3)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(13, 12)
        Me.Label265.TabIndex = 20
        Me.Label265.Text = "V"
        '
        'Panel118
        '
        Me.Panel118.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel118.Controls.Add(Me.Label257)
        Me.Panel118.Location = New System.Drawing.Point(279, 77)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(20, 37)
        Me.Panel118.TabIndex = 520
        '
        'Label257
        '
        Me.Label257.AutoSize = True
        Me.Label257.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label257.Location = New System.Drawing.Point(0, 11)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(20, 13)
        Me.Label257.TabIndex = 3
        Me.Label257.Text = "①"
        '
        'Panel122
        '
        Me.Panel122.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel122.Controls.Add(Me.Label262)
        Me.Panel122.Location = New System.Drawing.Point(329, 12)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(116, 66)
        Me.Panel122.TabIndex = 515
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(24, 26)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(65, 12)
        Me.Label262.TabIndex = 3
        Me.Label262.Text = "他外力名称"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(798, 31)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(42, 47)
        Me.Panel1.TabIndex = 556
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(6, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 19)
        Me.Label3.TabIndex = 416
        Me.Label3.Text = "り"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 26)
        Me.Label4.TabIndex = 406
        Me.Label4.Text = "の偏"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(20, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 38)
        Me.Label5.TabIndex = 405
        Me.Label5.Text = "平均値"
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel26.Controls.Add(Me.Label29)
        Me.Panel26.Controls.Add(Me.Label30)
        Me.Panel26.Controls.Add(Me.Label31)
        Me.Panel26.Location = New System.Drawing.Point(655, 31)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(42, 47)
        Me.Panel26.TabIndex = 578
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(6, 27)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(16, 19)
        Me.Label29.TabIndex = 416
        Me.Label29.Text = "り"
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(3, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(17, 26)
        Me.Label30.TabIndex = 406
        Me.Label30.Text = "の偏"
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(20, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(17, 38)
        Me.Label31.TabIndex = 405
        Me.Label31.Text = "平均値"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(258, 330)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 12)
        Me.Label1.TabIndex = 579
        Me.Label1.Text = "【V】：鉛直力"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(258, 351)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 12)
        Me.Label6.TabIndex = 580
        Me.Label6.Text = "【H】：水平力"
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label32)
        Me.Panel28.Location = New System.Drawing.Point(260, 77)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(20, 181)
        Me.Panel28.TabIndex = 598
        '
        'Label32
        '
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(0, 77)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 34)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "集中"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label37)
        Me.Panel32.Location = New System.Drawing.Point(260, 257)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(20, 56)
        Me.Panel32.TabIndex = 599
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.Location = New System.Drawing.Point(0, 13)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(19, 32)
        Me.Label37.TabIndex = 3
        Me.Label37.Text = "分布"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(298, 131)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(32, 19)
        Me.Panel2.TabIndex = 601
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(2, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(13, 12)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "H"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Location = New System.Drawing.Point(298, 113)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(32, 19)
        Me.Panel3.TabIndex = 602
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 12)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "V"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Location = New System.Drawing.Point(279, 113)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 37)
        Me.Panel4.TabIndex = 600
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "②"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Location = New System.Drawing.Point(298, 167)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(32, 19)
        Me.Panel6.TabIndex = 604
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(2, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 12)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "H"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label12)
        Me.Panel7.Location = New System.Drawing.Point(298, 149)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(32, 19)
        Me.Panel7.TabIndex = 605
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 3)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 12)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "V"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label13)
        Me.Panel8.Location = New System.Drawing.Point(279, 149)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(20, 37)
        Me.Panel8.TabIndex = 603
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(0, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(20, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "③"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Location = New System.Drawing.Point(298, 239)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(32, 19)
        Me.Panel9.TabIndex = 610
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(2, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 12)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "H"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label15)
        Me.Panel10.Location = New System.Drawing.Point(298, 221)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(32, 19)
        Me.Panel10.TabIndex = 611
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(2, 3)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 12)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "V"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label18)
        Me.Panel12.Location = New System.Drawing.Point(279, 221)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(20, 37)
        Me.Panel12.TabIndex = 609
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label18.Location = New System.Drawing.Point(0, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 3
        Me.Label18.Text = "⑤"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label21)
        Me.Panel13.Location = New System.Drawing.Point(298, 203)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(32, 19)
        Me.Panel13.TabIndex = 607
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(2, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(13, 12)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "H"
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label22)
        Me.Panel14.Location = New System.Drawing.Point(298, 185)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(32, 19)
        Me.Panel14.TabIndex = 608
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(2, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(13, 12)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "V"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label23)
        Me.Panel15.Location = New System.Drawing.Point(279, 185)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(20, 37)
        Me.Panel15.TabIndex = 606
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(0, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "④"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label24)
        Me.Panel22.Location = New System.Drawing.Point(298, 257)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(32, 19)
        Me.Panel22.TabIndex = 613
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(3, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(13, 12)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "H"
        '
        'Panel23
        '
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel23.Controls.Add(Me.Label25)
        Me.Panel23.Location = New System.Drawing.Point(279, 257)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(20, 19)
        Me.Panel23.TabIndex = 612
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label25.Location = New System.Drawing.Point(-1, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(20, 13)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "①"
        '
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label16)
        Me.Panel24.Location = New System.Drawing.Point(298, 275)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(32, 19)
        Me.Panel24.TabIndex = 615
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(3, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 12)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "H"
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel25.Controls.Add(Me.Label26)
        Me.Panel25.Location = New System.Drawing.Point(279, 275)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(20, 19)
        Me.Panel25.TabIndex = 614
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label26.Location = New System.Drawing.Point(-1, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(20, 13)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "②"
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Location = New System.Drawing.Point(298, 293)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(32, 20)
        Me.Panel27.TabIndex = 617
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(3, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(13, 12)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "H"
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel29.Controls.Add(Me.Label28)
        Me.Panel29.Location = New System.Drawing.Point(279, 293)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(20, 20)
        Me.Panel29.TabIndex = 616
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(-1, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(20, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "③"
        '
        'AeC_GRID4
        '
        Me.AeC_GRID4.AEC_Cell_EditFlg = True
        Me.AeC_GRID4.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_GRID4.AEC_Cell_MIN_Value = 0R
        Me.AeC_GRID4.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID4.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID4.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID4.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID4.AEC_EnterFlg = False
        Me.AeC_GRID4.AEC_GridName = ""
        Me.AeC_GRID4.AEC_Gyo_CFlg = False
        Me.AeC_GRID4.AEC_Gyo_Nmax = 0
        Me.AeC_GRID4.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID4.AEC_HelpMsgFlag = False
        Me.AeC_GRID4.AEC_Img_Enb_Change = 0
        Me.AeC_GRID4.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID4.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID4.AEC_LineMenuFlag = False
        Me.AeC_GRID4.AEC_LineNoFlag = False
        Me.AeC_GRID4.AEC_ReadOnly_Flg = False
        Me.AeC_GRID4.AEC_RowCount = 0
        Me.AeC_GRID4.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID4.AllowUserToAddRows = False
        Me.AeC_GRID4.AllowUserToDeleteRows = False
        Me.AeC_GRID4.AllowUserToResizeColumns = False
        Me.AeC_GRID4.AllowUserToResizeRows = False
        Me.AeC_GRID4.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID4.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID4.Enabled = False
        Me.AeC_GRID4.Location = New System.Drawing.Point(23, 76)
        Me.AeC_GRID4.Name = "AeC_GRID4"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID4.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID4.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID4.RowTemplate.Height = 18
        Me.AeC_GRID4.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_GRID4.ShowCellToolTips = False
        Me.AeC_GRID4.Size = New System.Drawing.Size(96, 91)
        Me.AeC_GRID4.TabIndex = 499
        '
        'AeC_部分係数他外力
        '
        Me.AeC_部分係数他外力.AEC_Cell_EditFlg = True
        Me.AeC_部分係数他外力.AEC_Cell_MAX_Value = 0.0R
        Me.AeC_部分係数他外力.AEC_Cell_MIN_Value = 0R
        Me.AeC_部分係数他外力.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_部分係数他外力.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_部分係数他外力.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_部分係数他外力.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_部分係数他外力.AEC_EnterFlg = False
        Me.AeC_部分係数他外力.AEC_GridName = ""
        Me.AeC_部分係数他外力.AEC_Gyo_CFlg = False
        Me.AeC_部分係数他外力.AEC_Gyo_Nmax = 0
        Me.AeC_部分係数他外力.AEC_HelpMsgCtl = Nothing
        Me.AeC_部分係数他外力.AEC_HelpMsgFlag = False
        Me.AeC_部分係数他外力.AEC_Img_Enb_Change = 0
        Me.AeC_部分係数他外力.AEC_KeyCmdDelFlg = False
        Me.AeC_部分係数他外力.AEC_LeaveEv_Flg = 0
        Me.AeC_部分係数他外力.AEC_LineMenuFlag = False
        Me.AeC_部分係数他外力.AEC_LineNoFlag = False
        Me.AeC_部分係数他外力.AEC_ReadOnly_Flg = False
        Me.AeC_部分係数他外力.AEC_RowCount = 0
        Me.AeC_部分係数他外力.AEC_SelectCellColor_Flg = False
        Me.AeC_部分係数他外力.AllowUserToAddRows = False
        Me.AeC_部分係数他外力.AllowUserToDeleteRows = False
        Me.AeC_部分係数他外力.AllowUserToResizeColumns = False
        Me.AeC_部分係数他外力.AllowUserToResizeRows = False
        Me.AeC_部分係数他外力.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_部分係数他外力.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_部分係数他外力.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_部分係数他外力.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_部分係数他外力.Location = New System.Drawing.Point(328, 76)
        Me.AeC_部分係数他外力.Name = "AeC_部分係数他外力"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_部分係数他外力.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_部分係数他外力.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_部分係数他外力.RowTemplate.Height = 18
        Me.AeC_部分係数他外力.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.AeC_部分係数他外力.ShowCellToolTips = False
        Me.AeC_部分係数他外力.Size = New System.Drawing.Size(96, 91)
        Me.AeC_部分係数他外力.TabIndex = 514
        '
        'frm部分係数他外力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(881, 375)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.Panel29)
        Me.Controls.Add(Me.Panel24)
        Me.Controls.Add(Me.Panel25)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel23)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel26)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel161)
        Me.Controls.Add(Me.Panel123)
        Me.Controls.Add(Me.Panel124)
        Me.Controls.Add(Me.Panel118)
        Me.Controls.Add(Me.Panel122)
        Me.Controls.Add(Me.Radio他外力10)
        Me.Controls.Add(Me.Radio他外力9)
        Me.Controls.Add(Me.Radio他外力8)
        Me.Controls.Add(Me.Radio他外力7)
        Me.Controls.Add(Me.Radio他外力6)
        Me.Controls.Add(Me.Radio他外力5)
        Me.Controls.Add(Me.Radio他外力4)
        Me.Controls.Add(Me.Radio他外力3)
        Me.Controls.Add(Me.Radio他外力2)
        Me.Controls.Add(Me.Radio他外力1)
        Me.Controls.Add(Me.Panel151)
        Me.Controls.Add(Me.Panel152)
        Me.Controls.Add(Me.Panel153)
        Me.Controls.Add(Me.Panel154)
        Me.Controls.Add(Me.Panel155)
        Me.Controls.Add(Me.Panel156)
        Me.Controls.Add(Me.Panel157)
        Me.Controls.Add(Me.Panel158)
        Me.Controls.Add(Me.Panel159)
        Me.Controls.Add(Me.Panel160)
        Me.Controls.Add(Me.Panel127)
        Me.Controls.Add(Me.Panel128)
        Me.Controls.Add(Me.Panel129)
        Me.Controls.Add(Me.Panel130)
        Me.Controls.Add(Me.AeC_GRID4)
        Me.Controls.Add(Me.Panel33)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Panel52)
        Me.Controls.Add(Me.Panel53)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel50)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.AeC_部分係数他外力)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm部分係数他外力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "部分係数詳細－他外力"
        Me.Panel33.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel52.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel151.ResumeLayout(False)
        Me.Panel151.PerformLayout()
        Me.Panel152.ResumeLayout(False)
        Me.Panel152.PerformLayout()
        Me.Panel153.ResumeLayout(False)
        Me.Panel153.PerformLayout()
        Me.Panel154.ResumeLayout(False)
        Me.Panel154.PerformLayout()
        Me.Panel155.ResumeLayout(False)
        Me.Panel155.PerformLayout()
        Me.Panel156.ResumeLayout(False)
        Me.Panel156.PerformLayout()
        Me.Panel157.ResumeLayout(False)
        Me.Panel157.PerformLayout()
        Me.Panel158.ResumeLayout(False)
        Me.Panel158.PerformLayout()
        Me.Panel159.ResumeLayout(False)
        Me.Panel159.PerformLayout()
        Me.Panel160.ResumeLayout(False)
        Me.Panel160.PerformLayout()
        Me.Panel127.ResumeLayout(False)
        Me.Panel128.ResumeLayout(False)
        Me.Panel128.PerformLayout()
        Me.Panel129.ResumeLayout(False)
        Me.Panel130.ResumeLayout(False)
        Me.Panel130.PerformLayout()
        Me.Panel161.ResumeLayout(False)
        Me.Panel161.PerformLayout()
        Me.Panel123.ResumeLayout(False)
        Me.Panel123.PerformLayout()
        Me.Panel124.ResumeLayout(False)
        Me.Panel124.PerformLayout()
        Me.Panel118.ResumeLayout(False)
        Me.Panel118.PerformLayout()
        Me.Panel122.ResumeLayout(False)
        Me.Panel122.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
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
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_部分係数他外力, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents LblJyo2 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents LblJyo1 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents LblJyo0 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Radio他外力10 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力9 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力8 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力7 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力6 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力5 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力4 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力3 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力2 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio他外力1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel151 As System.Windows.Forms.Panel
    Friend WithEvents Label291 As System.Windows.Forms.Label
    Friend WithEvents Panel152 As System.Windows.Forms.Panel
    Friend WithEvents Label292 As System.Windows.Forms.Label
    Friend WithEvents Panel153 As System.Windows.Forms.Panel
    Friend WithEvents Label293 As System.Windows.Forms.Label
    Friend WithEvents Panel154 As System.Windows.Forms.Panel
    Friend WithEvents Label294 As System.Windows.Forms.Label
    Friend WithEvents Panel155 As System.Windows.Forms.Panel
    Friend WithEvents Label295 As System.Windows.Forms.Label
    Friend WithEvents Panel156 As System.Windows.Forms.Panel
    Friend WithEvents Label296 As System.Windows.Forms.Label
    Friend WithEvents Panel157 As System.Windows.Forms.Panel
    Friend WithEvents Label297 As System.Windows.Forms.Label
    Friend WithEvents Panel158 As System.Windows.Forms.Panel
    Friend WithEvents Label298 As System.Windows.Forms.Label
    Friend WithEvents Panel159 As System.Windows.Forms.Panel
    Friend WithEvents Label299 As System.Windows.Forms.Label
    Friend WithEvents Panel160 As System.Windows.Forms.Panel
    Friend WithEvents Label300 As System.Windows.Forms.Label
    Friend WithEvents Panel127 As System.Windows.Forms.Panel
    Friend WithEvents Label267 As System.Windows.Forms.Label
    Friend WithEvents Panel128 As System.Windows.Forms.Panel
    Friend WithEvents Label268 As System.Windows.Forms.Label
    Friend WithEvents Panel129 As System.Windows.Forms.Panel
    Friend WithEvents Label269 As System.Windows.Forms.Label
    Friend WithEvents Panel130 As System.Windows.Forms.Panel
    Friend WithEvents LblKntName As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID4 As AEC_GRID
    Friend WithEvents Panel161 As System.Windows.Forms.Panel
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Panel123 As System.Windows.Forms.Panel
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Panel124 As System.Windows.Forms.Panel
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Panel118 As System.Windows.Forms.Panel
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Panel122 As System.Windows.Forms.Panel
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents AeC_部分係数他外力 As AEC_GRID
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LblWJyo As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
End Class
