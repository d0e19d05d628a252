<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm荷重係数杭頭部他外力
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm荷重係数杭頭部他外力))
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Label25 = New System.Windows.Forms.Label()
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
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.AeC_GRID4 = New AEC_GRID()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.AeC_GRID荷重係数杭頭部他外力 = New AEC_GRID()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.LblJyo0 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.LblJyo1 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.LblJyo2 = New System.Windows.Forms.Label()
        Me.Panel27.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel161.SuspendLayout()
        Me.Panel123.SuspendLayout()
        Me.Panel124.SuspendLayout()
        Me.Panel118.SuspendLayout()
        Me.Panel122.SuspendLayout()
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
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AeC_GRID荷重係数杭頭部他外力, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel34.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel27.Controls.Add(Me.Label27)
        Me.Panel27.Location = New System.Drawing.Point(305, 294)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(32, 20)
        Me.Panel27.TabIndex = 688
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
        Me.Panel29.Location = New System.Drawing.Point(286, 294)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(20, 20)
        Me.Panel29.TabIndex = 687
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
        'Panel24
        '
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel24.Controls.Add(Me.Label16)
        Me.Panel24.Location = New System.Drawing.Point(305, 276)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(32, 19)
        Me.Panel24.TabIndex = 686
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
        Me.Panel25.Location = New System.Drawing.Point(286, 276)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(20, 19)
        Me.Panel25.TabIndex = 685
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
        'Panel22
        '
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel22.Controls.Add(Me.Label24)
        Me.Panel22.Location = New System.Drawing.Point(305, 258)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(32, 19)
        Me.Panel22.TabIndex = 684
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
        Me.Panel23.Location = New System.Drawing.Point(286, 258)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(20, 19)
        Me.Panel23.TabIndex = 683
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
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.Label14)
        Me.Panel9.Location = New System.Drawing.Point(305, 240)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(32, 19)
        Me.Panel9.TabIndex = 681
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
        Me.Panel10.Location = New System.Drawing.Point(305, 222)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(32, 19)
        Me.Panel10.TabIndex = 682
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
        Me.Panel12.Location = New System.Drawing.Point(286, 222)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(20, 37)
        Me.Panel12.TabIndex = 680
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
        Me.Panel13.Location = New System.Drawing.Point(305, 204)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(32, 19)
        Me.Panel13.TabIndex = 678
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
        Me.Panel14.Location = New System.Drawing.Point(305, 186)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(32, 19)
        Me.Panel14.TabIndex = 679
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
        Me.Panel15.Location = New System.Drawing.Point(286, 186)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(20, 37)
        Me.Panel15.TabIndex = 677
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
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.Location = New System.Drawing.Point(305, 168)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(32, 19)
        Me.Panel6.TabIndex = 675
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
        Me.Panel7.Location = New System.Drawing.Point(305, 150)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(32, 19)
        Me.Panel7.TabIndex = 676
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
        Me.Panel8.Location = New System.Drawing.Point(286, 150)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(20, 37)
        Me.Panel8.TabIndex = 674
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
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Location = New System.Drawing.Point(305, 132)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(32, 19)
        Me.Panel2.TabIndex = 672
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
        Me.Panel3.Location = New System.Drawing.Point(305, 114)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(32, 19)
        Me.Panel3.TabIndex = 673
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
        Me.Panel4.Location = New System.Drawing.Point(286, 114)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(20, 37)
        Me.Panel4.TabIndex = 671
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
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.Location = New System.Drawing.Point(681, 346)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(66, 24)
        Me.BtnCancel.TabIndex = 620
        Me.BtnCancel.Text = "キャンセル"
        Me.BtnCancel.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(602, 346)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(66, 24)
        Me.BtnOK.TabIndex = 619
        Me.BtnOK.Text = "OK"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel32.Controls.Add(Me.Label37)
        Me.Panel32.Location = New System.Drawing.Point(267, 258)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(20, 56)
        Me.Panel32.TabIndex = 670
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
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel28.Controls.Add(Me.Label32)
        Me.Panel28.Location = New System.Drawing.Point(267, 78)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(20, 181)
        Me.Panel28.TabIndex = 669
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
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(265, 352)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 12)
        Me.Label6.TabIndex = 668
        Me.Label6.Text = "【H】：水平力"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(265, 331)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 12)
        Me.Label1.TabIndex = 667
        Me.Label1.Text = "【V】：鉛直力"
        '
        'Panel161
        '
        Me.Panel161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel161.Controls.Add(Me.LblWJyo)
        Me.Panel161.Controls.Add(Me.Label301)
        Me.Panel161.Location = New System.Drawing.Point(267, 13)
        Me.Panel161.Name = "Panel161"
        Me.Panel161.Size = New System.Drawing.Size(70, 66)
        Me.Panel161.TabIndex = 664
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
        Me.Panel123.Location = New System.Drawing.Point(305, 96)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(32, 19)
        Me.Panel123.TabIndex = 662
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
        Me.Panel124.Location = New System.Drawing.Point(305, 78)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(32, 19)
        Me.Panel124.TabIndex = 663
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
        Me.Panel118.Location = New System.Drawing.Point(286, 78)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(20, 37)
        Me.Panel118.TabIndex = 661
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
        Me.Panel122.Location = New System.Drawing.Point(336, 13)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(116, 66)
        Me.Panel122.TabIndex = 660
        '
        'Label262
        '
        Me.Label262.AutoSize = True
        Me.Label262.Location = New System.Drawing.Point(23, 28)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(65, 12)
        Me.Label262.TabIndex = 3
        Me.Label262.Text = "他外力名称"
        '
        'Radio他外力10
        '
        Me.Radio他外力10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力10.Location = New System.Drawing.Point(225, 250)
        Me.Radio他外力10.Name = "Radio他外力10"
        Me.Radio他外力10.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力10.TabIndex = 643
        Me.Radio他外力10.Tag = "9"
        Me.Radio他外力10.Text = "→"
        Me.Radio他外力10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力10.UseVisualStyleBackColor = True
        '
        'Radio他外力9
        '
        Me.Radio他外力9.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力9.Location = New System.Drawing.Point(225, 232)
        Me.Radio他外力9.Name = "Radio他外力9"
        Me.Radio他外力9.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力9.TabIndex = 642
        Me.Radio他外力9.Tag = "8"
        Me.Radio他外力9.Text = "→"
        Me.Radio他外力9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力9.UseVisualStyleBackColor = True
        '
        'Radio他外力8
        '
        Me.Radio他外力8.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力8.Location = New System.Drawing.Point(225, 213)
        Me.Radio他外力8.Name = "Radio他外力8"
        Me.Radio他外力8.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力8.TabIndex = 641
        Me.Radio他外力8.Tag = "7"
        Me.Radio他外力8.Text = "→"
        Me.Radio他外力8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力8.UseVisualStyleBackColor = True
        '
        'Radio他外力7
        '
        Me.Radio他外力7.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力7.Location = New System.Drawing.Point(225, 194)
        Me.Radio他外力7.Name = "Radio他外力7"
        Me.Radio他外力7.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力7.TabIndex = 640
        Me.Radio他外力7.Tag = "6"
        Me.Radio他外力7.Text = "→"
        Me.Radio他外力7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力7.UseVisualStyleBackColor = True
        '
        'Radio他外力6
        '
        Me.Radio他外力6.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力6.Location = New System.Drawing.Point(225, 174)
        Me.Radio他外力6.Name = "Radio他外力6"
        Me.Radio他外力6.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力6.TabIndex = 639
        Me.Radio他外力6.Tag = "5"
        Me.Radio他外力6.Text = "→"
        Me.Radio他外力6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力6.UseVisualStyleBackColor = True
        '
        'Radio他外力5
        '
        Me.Radio他外力5.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力5.Location = New System.Drawing.Point(225, 155)
        Me.Radio他外力5.Name = "Radio他外力5"
        Me.Radio他外力5.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力5.TabIndex = 638
        Me.Radio他外力5.Tag = "4"
        Me.Radio他外力5.Text = "→"
        Me.Radio他外力5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力5.UseVisualStyleBackColor = True
        '
        'Radio他外力4
        '
        Me.Radio他外力4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力4.Location = New System.Drawing.Point(225, 136)
        Me.Radio他外力4.Name = "Radio他外力4"
        Me.Radio他外力4.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力4.TabIndex = 637
        Me.Radio他外力4.Tag = "3"
        Me.Radio他外力4.Text = "→"
        Me.Radio他外力4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力4.UseVisualStyleBackColor = True
        '
        'Radio他外力3
        '
        Me.Radio他外力3.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力3.Location = New System.Drawing.Point(225, 117)
        Me.Radio他外力3.Name = "Radio他外力3"
        Me.Radio他外力3.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力3.TabIndex = 636
        Me.Radio他外力3.Tag = "2"
        Me.Radio他外力3.Text = "→"
        Me.Radio他外力3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力3.UseVisualStyleBackColor = True
        '
        'Radio他外力2
        '
        Me.Radio他外力2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力2.Location = New System.Drawing.Point(225, 98)
        Me.Radio他外力2.Name = "Radio他外力2"
        Me.Radio他外力2.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力2.TabIndex = 635
        Me.Radio他外力2.Tag = "1"
        Me.Radio他外力2.Text = "→"
        Me.Radio他外力2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力2.UseVisualStyleBackColor = True
        '
        'Radio他外力1
        '
        Me.Radio他外力1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Radio他外力1.Checked = True
        Me.Radio他外力1.Location = New System.Drawing.Point(225, 79)
        Me.Radio他外力1.Name = "Radio他外力1"
        Me.Radio他外力1.Size = New System.Drawing.Size(34, 19)
        Me.Radio他外力1.TabIndex = 634
        Me.Radio他外力1.TabStop = True
        Me.Radio他外力1.Tag = "0"
        Me.Radio他外力1.Text = "→"
        Me.Radio他外力1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Radio他外力1.UseVisualStyleBackColor = True
        '
        'Panel151
        '
        Me.Panel151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel151.Controls.Add(Me.Label291)
        Me.Panel151.Location = New System.Drawing.Point(12, 135)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(20, 20)
        Me.Panel151.TabIndex = 653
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
        Me.Panel152.Location = New System.Drawing.Point(12, 78)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(20, 20)
        Me.Panel152.TabIndex = 649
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
        Me.Panel153.Location = New System.Drawing.Point(12, 249)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(20, 20)
        Me.Panel153.TabIndex = 658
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
        Me.Panel154.Location = New System.Drawing.Point(12, 97)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(20, 20)
        Me.Panel154.TabIndex = 651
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
        Me.Panel155.Location = New System.Drawing.Point(12, 154)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(20, 20)
        Me.Panel155.TabIndex = 654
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
        Me.Panel156.Location = New System.Drawing.Point(12, 211)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(20, 20)
        Me.Panel156.TabIndex = 657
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
        Me.Panel157.Location = New System.Drawing.Point(12, 173)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(20, 20)
        Me.Panel157.TabIndex = 650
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
        Me.Panel158.Location = New System.Drawing.Point(12, 192)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(20, 20)
        Me.Panel158.TabIndex = 655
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
        Me.Panel159.Location = New System.Drawing.Point(12, 116)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(20, 20)
        Me.Panel159.TabIndex = 652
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
        Me.Panel160.Location = New System.Drawing.Point(12, 230)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(20, 20)
        Me.Panel160.TabIndex = 656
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
        Me.Panel127.Location = New System.Drawing.Point(31, 40)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(26, 39)
        Me.Panel127.TabIndex = 645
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
        Me.Panel128.Location = New System.Drawing.Point(12, 40)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(20, 39)
        Me.Panel128.TabIndex = 648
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
        Me.Panel129.Location = New System.Drawing.Point(188, 40)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(35, 39)
        Me.Panel129.TabIndex = 646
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
        Me.Panel130.Location = New System.Drawing.Point(56, 40)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(133, 39)
        Me.Panel130.TabIndex = 647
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
        'AeC_GRID4
        '
        Me.AeC_GRID4.AEC_Cell_EditFlg = True
        Me.AeC_GRID4.AEC_Cell_MAX_Value = 0R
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
        Me.AeC_GRID4.Location = New System.Drawing.Point(30, 77)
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
        Me.AeC_GRID4.TabIndex = 644
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(23, 331)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(228, 34)
        Me.Button2.TabIndex = 618
        Me.Button2.Text = "現在の荷重係数を他の検討ケースに適用"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'AeC_GRID荷重係数杭頭部他外力
        '
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_Cell_EditFlg = True
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_Cell_MAX_Value = 0R
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_Cell_MIN_Value = 0R
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_CellBackColorNotEdit = System.Drawing.Color.LightGray
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_CellColorCheckOn = System.Drawing.Color.LightGreen
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_CellForeColorNotEdit = System.Drawing.Color.Black
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_CellPst_ReadOnlyFlg = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_EnterFlg = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_GridName = ""
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_Gyo_CFlg = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_Gyo_Nmax = 0
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_HelpMsgCtl = Nothing
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_HelpMsgFlag = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_Img_Enb_Change = 0
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_KeyCmdDelFlg = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_LeaveEv_Flg = 0
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_LineMenuFlag = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_LineNoFlag = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_ReadOnly_Flg = False
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_RowCount = 0
        Me.AeC_GRID荷重係数杭頭部他外力.AEC_SelectCellColor_Flg = False
        Me.AeC_GRID荷重係数杭頭部他外力.AllowUserToAddRows = False
        Me.AeC_GRID荷重係数杭頭部他外力.AllowUserToDeleteRows = False
        Me.AeC_GRID荷重係数杭頭部他外力.AllowUserToResizeColumns = False
        Me.AeC_GRID荷重係数杭頭部他外力.AllowUserToResizeRows = False
        Me.AeC_GRID荷重係数杭頭部他外力.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableWithoutHeaderText
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID荷重係数杭頭部他外力.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.AeC_GRID荷重係数杭頭部他外力.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.Navy
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AeC_GRID荷重係数杭頭部他外力.DefaultCellStyle = DataGridViewCellStyle5
        Me.AeC_GRID荷重係数杭頭部他外力.Location = New System.Drawing.Point(335, 77)
        Me.AeC_GRID荷重係数杭頭部他外力.Name = "AeC_GRID荷重係数杭頭部他外力"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AeC_GRID荷重係数杭頭部他外力.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.AeC_GRID荷重係数杭頭部他外力.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.AeC_GRID荷重係数杭頭部他外力.RowTemplate.Height = 18
        Me.AeC_GRID荷重係数杭頭部他外力.ShowCellToolTips = False
        Me.AeC_GRID荷重係数杭頭部他外力.Size = New System.Drawing.Size(166, 107)
        Me.AeC_GRID荷重係数杭頭部他外力.TabIndex = 692
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel34.Controls.Add(Me.LblJyo0)
        Me.Panel34.Location = New System.Drawing.Point(451, 13)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(99, 48)
        Me.Panel34.TabIndex = 689
        '
        'LblJyo0
        '
        Me.LblJyo0.AutoSize = True
        Me.LblJyo0.Location = New System.Drawing.Point(22, 19)
        Me.LblJyo0.Name = "LblJyo0"
        Me.LblJyo0.Size = New System.Drawing.Size(53, 12)
        Me.LblJyo0.TabIndex = 12
        Me.LblJyo0.Text = "永続状態"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Location = New System.Drawing.Point(500, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(50, 19)
        Me.Panel1.TabIndex = 694
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(4, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(41, 12)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "逆方向"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(451, 60)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(50, 19)
        Me.Panel5.TabIndex = 693
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "同方向"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Controls.Add(Me.Label3)
        Me.Panel11.Location = New System.Drawing.Point(598, 60)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(50, 19)
        Me.Panel11.TabIndex = 697
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(4, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "逆方向"
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel16.Controls.Add(Me.Label4)
        Me.Panel16.Location = New System.Drawing.Point(549, 60)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(50, 19)
        Me.Panel16.TabIndex = 696
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "同方向"
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.Controls.Add(Me.Label29)
        Me.Panel17.Controls.Add(Me.LblJyo1)
        Me.Panel17.Location = New System.Drawing.Point(549, 13)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(99, 48)
        Me.Panel17.TabIndex = 695
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(23, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(49, 12)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "(地震時)"
        '
        'LblJyo1
        '
        Me.LblJyo1.AutoSize = True
        Me.LblJyo1.Location = New System.Drawing.Point(21, 8)
        Me.LblJyo1.Name = "LblJyo1"
        Me.LblJyo1.Size = New System.Drawing.Size(53, 12)
        Me.LblJyo1.TabIndex = 12
        Me.LblJyo1.Text = "変動状態"
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.Controls.Add(Me.Label17)
        Me.Panel18.Location = New System.Drawing.Point(696, 60)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(51, 19)
        Me.Panel18.TabIndex = 700
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(4, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "逆方向"
        '
        'Panel19
        '
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel19.Controls.Add(Me.Label19)
        Me.Panel19.Location = New System.Drawing.Point(647, 60)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(50, 19)
        Me.Panel19.TabIndex = 699
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(3, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 12)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "同方向"
        '
        'Panel20
        '
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel20.Controls.Add(Me.LblJyo2)
        Me.Panel20.Location = New System.Drawing.Point(647, 13)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(100, 48)
        Me.Panel20.TabIndex = 698
        '
        'LblJyo2
        '
        Me.LblJyo2.AutoSize = True
        Me.LblJyo2.Location = New System.Drawing.Point(22, 19)
        Me.LblJyo2.Name = "LblJyo2"
        Me.LblJyo2.Size = New System.Drawing.Size(53, 12)
        Me.LblJyo2.TabIndex = 12
        Me.LblJyo2.Text = "異常状態"
        '
        'frm荷重係数杭頭部他外力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 382)
        Me.Controls.Add(Me.Panel122)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel19)
        Me.Controls.Add(Me.Panel20)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel34)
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
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Panel32)
        Me.Controls.Add(Me.Panel28)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel161)
        Me.Controls.Add(Me.Panel123)
        Me.Controls.Add(Me.Panel124)
        Me.Controls.Add(Me.Panel118)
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
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.AeC_GRID荷重係数杭頭部他外力)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm荷重係数杭頭部他外力"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "荷重係数杭頭部他外力"
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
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
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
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
        CType(Me.AeC_GRID4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AeC_GRID荷重係数杭頭部他外力, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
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
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel161 As System.Windows.Forms.Panel
    Friend WithEvents LblWJyo As System.Windows.Forms.Label
    Friend WithEvents Label301 As System.Windows.Forms.Label
    Friend WithEvents Panel123 As System.Windows.Forms.Panel
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents Panel124 As System.Windows.Forms.Panel
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents Panel118 As System.Windows.Forms.Panel
    Friend WithEvents Label257 As System.Windows.Forms.Label
    Friend WithEvents Panel122 As System.Windows.Forms.Panel
    Friend WithEvents Label262 As System.Windows.Forms.Label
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
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents AeC_GRID荷重係数杭頭部他外力 As AEC_GRID
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents LblJyo0 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents LblJyo1 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents LblJyo2 As System.Windows.Forms.Label
End Class
