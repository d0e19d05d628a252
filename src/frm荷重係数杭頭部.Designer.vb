<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm荷重係数杭頭部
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm荷重係数杭頭部))
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Label43 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.Label55 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Label18 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.BtnCancel = New System.Windows.Forms.Button
        Me.BtnOK = New System.Windows.Forms.Button
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.AeC_GRID荷重係数杭頭部 = New WindowsApplication1.AEC_GRID
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label22 = New System.Windows.Forms.Label
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Label47 = New System.Windows.Forms.Label
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel27.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.AeC_GRID荷重係数杭頭部, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel14.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Location = New System.Drawing.Point(12, 54)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(96, 22)
        Me.Panel27.TabIndex = 383
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(2, 4)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 12)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "自重W"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(12, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(96, 22)
        Me.Panel1.TabIndex = 384
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "浮力W'"
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel36.Controls.Add(Me.Label35)
        Me.Panel36.Location = New System.Drawing.Point(62, 180)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(46, 22)
        Me.Panel36.TabIndex = 408
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(2, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 12)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "PpV"
        '
        'Panel46
        '
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel46.Controls.Add(Me.Label45)
        Me.Panel46.Location = New System.Drawing.Point(62, 159)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(46, 22)
        Me.Panel46.TabIndex = 407
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(2, 4)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(26, 12)
        Me.Label45.TabIndex = 8
        Me.Label45.Text = "PpH"
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel45.Controls.Add(Me.Label44)
        Me.Panel45.Location = New System.Drawing.Point(37, 159)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(26, 43)
        Me.Panel45.TabIndex = 406
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(3, 8)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(18, 27)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "受働"
        '
        'Panel44
        '
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel44.Controls.Add(Me.Label43)
        Me.Panel44.Location = New System.Drawing.Point(37, 117)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(26, 43)
        Me.Panel44.TabIndex = 405
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(3, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(18, 27)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "主働"
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Location = New System.Drawing.Point(62, 138)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(46, 22)
        Me.Panel31.TabIndex = 404
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(2, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 12)
        Me.Label31.TabIndex = 8
        Me.Label31.Text = "PaV"
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label32)
        Me.Panel32.Location = New System.Drawing.Point(62, 117)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(46, 22)
        Me.Panel32.TabIndex = 403
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(2, 4)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(26, 12)
        Me.Label32.TabIndex = 8
        Me.Label32.Text = "PaH"
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.Label34)
        Me.Panel34.Location = New System.Drawing.Point(12, 117)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(26, 85)
        Me.Panel34.TabIndex = 402
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(3, 29)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(18, 27)
        Me.Label34.TabIndex = 7
        Me.Label34.Text = "土圧"
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Location = New System.Drawing.Point(12, 222)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(96, 22)
        Me.Panel9.TabIndex = 437
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(54, 12)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "揚圧力Pu"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Location = New System.Drawing.Point(12, 201)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(96, 22)
        Me.Panel7.TabIndex = 433
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "波力H"
        '
        'Panel47
        '
        Me.Panel47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel47.Controls.Add(Me.Label46)
        Me.Panel47.Location = New System.Drawing.Point(12, 264)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(96, 23)
        Me.Panel47.TabIndex = 430
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(2, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 12)
        Me.Label46.TabIndex = 8
        Me.Label46.Text = "動水圧Pdw"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Location = New System.Drawing.Point(12, 243)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(96, 22)
        Me.Panel3.TabIndex = 438
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "静水圧Pw"
        '
        'Panel51
        '
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel51.Controls.Add(Me.Label55)
        Me.Panel51.Location = New System.Drawing.Point(303, 12)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(100, 22)
        Me.Panel51.TabIndex = 448
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(23, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(53, 12)
        Me.Label55.TabIndex = 12
        Me.Label55.Text = "異常状態"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label16)
        Me.Panel11.Location = New System.Drawing.Point(205, 12)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(99, 22)
        Me.Panel11.TabIndex = 445
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(2, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 12)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "変動状態(地震時)"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label18)
        Me.Panel19.Location = New System.Drawing.Point(107, 12)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(99, 22)
        Me.Panel19.TabIndex = 441
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(25, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(53, 12)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "永続状態"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(12, 96)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(96, 22)
        Me.Panel2.TabIndex = 449
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "慣性力Hk"
        '
        'BtnCancel
        '
        Me.BtnCancel.Location = New System.Drawing.Point(558, 296)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(66, 24)
        Me.BtnCancel.TabIndex = 452
        Me.BtnCancel.Text = "キャンセル"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Location = New System.Drawing.Point(487, 296)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(66, 24)
        Me.BtnOK.TabIndex = 451
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Location = New System.Drawing.Point(107, 33)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(50, 22)
        Me.Panel4.TabIndex = 453
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "同方向"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Location = New System.Drawing.Point(156, 33)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(50, 22)
        Me.Panel5.TabIndex = 454
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(4, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "逆方向"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label6)
        Me.Panel6.Location = New System.Drawing.Point(254, 33)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(50, 22)
        Me.Panel6.TabIndex = 456
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 12)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "逆方向"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label8)
        Me.Panel8.Location = New System.Drawing.Point(205, 33)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(50, 22)
        Me.Panel8.TabIndex = 455
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "同方向"
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.Label10)
        Me.Panel10.Location = New System.Drawing.Point(352, 33)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(51, 22)
        Me.Panel10.TabIndex = 458
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "逆方向"
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Controls.Add(Me.Label11)
        Me.Panel12.Location = New System.Drawing.Point(303, 33)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(50, 22)
        Me.Panel12.TabIndex = 457
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(3, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "同方向"
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Location = New System.Drawing.Point(12, 12)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(96, 43)
        Me.Panel13.TabIndex = 459
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(2, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "荷重係数γf"
        '
        'AeC_GRID荷重係数杭頭部
        '
        Me.AeC_GRID荷重係数杭頭部.AEC_Cell_EditFlg = True
        Me.AeC_GRID荷重係数杭頭部.AEC_Cell_MAX_Value = 0
        Me.AeC_GRID荷重係数杭頭部.AEC_Cell_MIN_Value = 0
        Me.AeC_GRID荷重係数杭頭部.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID荷重係数杭頭部.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID荷重係数杭頭部.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID荷重係数杭頭部.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID荷重係数杭頭部.AEC_EnterFlg = False
        Me.AeC_GRID荷重係数杭頭部.AEC_GridName = ""
        Me.AeC_GRID荷重係数杭頭部.AEC_Gyo_CFlg = False
        Me.AeC_GRID荷重係数杭頭部.AEC_Gyo_Nmax = 0
        Me.AeC_GRID荷重係数杭頭部.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID荷重係数杭頭部.AEC_HelpMsgFlag = False
        Me.AeC_GRID荷重係数杭頭部.AEC_Img_Enb_Change = 0
        Me.AeC_GRID荷重係数杭頭部.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID荷重係数杭頭部.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID荷重係数杭頭部.AEC_LineMenuFlag = False
        Me.AeC_GRID荷重係数杭頭部.AEC_LineNoFlag = False
        Me.AeC_GRID荷重係数杭頭部.AEC_ReadOnly_Flg = False
        Me.AeC_GRID荷重係数杭頭部.AEC_RowCount = 0
        Me.AeC_GRID荷重係数杭頭部.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID荷重係数杭頭部.AllowUserToAddRows = False
        Me.AeC_GRID荷重係数杭頭部.AllowUserToDeleteRows = False
        Me.AeC_GRID荷重係数杭頭部.AllowUserToResizeColumns = False
        Me.AeC_GRID荷重係数杭頭部.AllowUserToResizeRows = False
        Me.AeC_GRID荷重係数杭頭部.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID荷重係数杭頭部.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.AeC_GRID荷重係数杭頭部.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID荷重係数杭頭部.DefaultCellStyle = DataGridViewCellStyle2
        Me.AeC_GRID荷重係数杭頭部.Location = New System.Drawing.Point(106, 53)
        Me.AeC_GRID荷重係数杭頭部.Name = "AeC_GRID荷重係数杭頭部"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID荷重係数杭頭部.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.AeC_GRID荷重係数杭頭部.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID荷重係数杭頭部.RowTemplate.Height = 18
        Me.AeC_GRID荷重係数杭頭部.ShowCellToolTips = False
        Me.AeC_GRID荷重係数杭頭部.Size = New System.Drawing.Size(166, 107)
        Me.AeC_GRID荷重係数杭頭部.TabIndex = 450
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.Label13)
        Me.Panel14.Location = New System.Drawing.Point(420, 12)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(96, 43)
        Me.Panel14.TabIndex = 484
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(2, 15)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 12)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "荷重係数γf"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label19)
        Me.Panel18.Location = New System.Drawing.Point(569, 12)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(55, 43)
        Me.Panel18.TabIndex = 479
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "逆方向"
        '
        'Panel21
        '
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.Controls.Add(Me.Label21)
        Me.Panel21.Location = New System.Drawing.Point(515, 12)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(55, 43)
        Me.Panel21.TabIndex = 478
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(6, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "同方向"
        '
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label22)
        Me.Panel22.Location = New System.Drawing.Point(420, 96)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(96, 22)
        Me.Panel22.TabIndex = 476
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(2, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 12)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "偶発荷重"
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel42.Controls.Add(Me.Label42)
        Me.Panel42.Location = New System.Drawing.Point(420, 75)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(96, 22)
        Me.Panel42.TabIndex = 461
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(2, 4)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 12)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "変動荷重"
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel43.Controls.Add(Me.Label47)
        Me.Panel43.Location = New System.Drawing.Point(420, 54)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(96, 22)
        Me.Panel43.TabIndex = 460
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(2, 4)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 12)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "永続作用"
        '
        'Panel48
        '
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel48.Controls.Add(Me.Label48)
        Me.Panel48.Location = New System.Drawing.Point(515, 54)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(55, 22)
        Me.Panel48.TabIndex = 485
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(3, 4)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(45, 12)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "1.0～1.1"
        '
        'Panel49
        '
        Me.Panel49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel49.Controls.Add(Me.Label49)
        Me.Panel49.Location = New System.Drawing.Point(569, 54)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(55, 22)
        Me.Panel49.TabIndex = 486
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(3, 4)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(45, 12)
        Me.Label49.TabIndex = 8
        Me.Label49.Text = "0.9～1.0"
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.Controls.Add(Me.Label14)
        Me.Panel15.Location = New System.Drawing.Point(515, 75)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(55, 22)
        Me.Panel15.TabIndex = 487
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(3, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 12)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "1.0～1.2"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label15)
        Me.Panel16.Location = New System.Drawing.Point(569, 75)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(55, 22)
        Me.Panel16.TabIndex = 488
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 12)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "0.8～1.0"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label17)
        Me.Panel17.Location = New System.Drawing.Point(569, 96)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(55, 22)
        Me.Panel17.TabIndex = 490
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(3, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(19, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "1.0"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.Label20)
        Me.Panel20.Location = New System.Drawing.Point(515, 96)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(55, 22)
        Me.Panel20.TabIndex = 489
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(3, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(19, 12)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "1.0"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(423, 127)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(196, 12)
        Me.Label23.TabIndex = 491
        Me.Label23.Text = "※港湾の施設の技術上の基準･同解説"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(437, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 12)
        Me.Label24.TabIndex = 492
        Me.Label24.Text = "P.490 表-1.1.3参照"
        '
        'frm荷重係数杭頭部
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 329)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel49)
        Me.Controls.Add(Me.Panel48)
        Me.Controls.Add(Me.Panel14)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.Panel22)
        Me.Controls.Add(Me.Panel42)
        Me.Controls.Add(Me.Panel43)
        Me.Controls.Add(Me.Panel13)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel47)
        Me.Controls.Add(Me.Panel36)
        Me.Controls.Add(Me.Panel46)
        Me.Controls.Add(Me.Panel45)
        Me.Controls.Add(Me.Panel44)
        Me.Controls.Add(Me.Panel31)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel34)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel27)
        Me.Controls.Add(Me.AeC_GRID荷重係数杭頭部)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm荷重係数杭頭部"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "荷重係数杭頭部詳細"
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.AeC_GRID荷重係数杭頭部, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID荷重係数杭頭部 As WindowsApplication1.AEC_GRID
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
End Class
