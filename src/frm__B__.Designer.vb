<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm方法B詳細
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm方法B詳細))
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Label469 = New System.Windows.Forms.Label
        Me.Label468 = New System.Windows.Forms.Label
        Me.Label467 = New System.Windows.Forms.Label
        Me.LblKtGT2 = New System.Windows.Forms.Label
        Me.LblKtGT1 = New System.Windows.Forms.Label
        Me.Label461 = New System.Windows.Forms.Label
        Me.Txtc1 = New System.Windows.Forms.TextBox
        Me.Cmb鉄筋径1 = New System.Windows.Forms.ComboBox
        Me.Txt本数1 = New System.Windows.Forms.TextBox
        Me.Txt本数2 = New System.Windows.Forms.TextBox
        Me.Cmb鉄筋径2 = New System.Windows.Forms.ComboBox
        Me.Txtc2 = New System.Windows.Forms.TextBox
        Me.Txt本数3 = New System.Windows.Forms.TextBox
        Me.Cmb鉄筋径3 = New System.Windows.Forms.ComboBox
        Me.Txtc3 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Lbl鉄筋量1 = New System.Windows.Forms.Label
        Me.Lbl鉄筋量2 = New System.Windows.Forms.Label
        Me.Lbl鉄筋量3 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Lblc = New System.Windows.Forms.Label
        Me.Lbls = New System.Windows.Forms.Label
        Me.LblZc = New System.Windows.Forms.Label
        Me.LblZs = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Lblα = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.LblX = New System.Windows.Forms.Label
        Me.Label459 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Pic基礎形状 = New System.Windows.Forms.PictureBox
        Me.Gpb_gm0603 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label334 = New System.Windows.Forms.Label
        Me.Label335 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LblD1 = New System.Windows.Forms.Label
        Me.LblD2 = New System.Windows.Forms.Label
        Me.LblD3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Lblr1 = New System.Windows.Forms.Label
        Me.Lblr2 = New System.Windows.Forms.Label
        Me.Lblr3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.Pic基礎形状, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Gpb_gm0603.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(666, 276)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(66, 24)
        Me.Button4.TabIndex = 10
        Me.Button4.Text = "キャンセル"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(587, 276)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(66, 24)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "OK"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label469
        '
        Me.Label469.AutoSize = True
        Me.Label469.Location = New System.Drawing.Point(618, 9)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(35, 12)
        Me.Label469.TabIndex = 8
        Me.Label469.Text = "2列目"
        '
        'Label468
        '
        Me.Label468.AutoSize = True
        Me.Label468.Location = New System.Drawing.Point(679, 9)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(35, 12)
        Me.Label468.TabIndex = 8
        Me.Label468.Text = "3列目"
        '
        'Label467
        '
        Me.Label467.AutoSize = True
        Me.Label467.Location = New System.Drawing.Point(557, 9)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(35, 12)
        Me.Label467.TabIndex = 8
        Me.Label467.Text = "1列目"
        '
        'LblKtGT2
        '
        Me.LblKtGT2.AutoSize = True
        Me.LblKtGT2.Location = New System.Drawing.Point(343, 139)
        Me.LblKtGT2.Name = "LblKtGT2"
        Me.LblKtGT2.Size = New System.Drawing.Size(29, 12)
        Me.LblKtGT2.TabIndex = 8
        Me.LblKtGT2.Text = "本数"
        '
        'LblKtGT1
        '
        Me.LblKtGT1.AutoSize = True
        Me.LblKtGT1.Location = New System.Drawing.Point(343, 109)
        Me.LblKtGT1.Name = "LblKtGT1"
        Me.LblKtGT1.Size = New System.Drawing.Size(41, 12)
        Me.LblKtGT1.TabIndex = 8
        Me.LblKtGT1.Text = "鉄筋径"
        '
        'Label461
        '
        Me.Label461.AutoSize = True
        Me.Label461.Location = New System.Drawing.Point(343, 84)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(57, 12)
        Me.Label461.TabIndex = 8
        Me.Label461.Text = "有効かぶり"
        '
        'Txtc1
        '
        Me.Txtc1.Location = New System.Drawing.Point(554, 81)
        Me.Txtc1.Name = "Txtc1"
        Me.Txtc1.Size = New System.Drawing.Size(55, 19)
        Me.Txtc1.TabIndex = 0
        Me.Txtc1.Text = "99999.9"
        '
        'Cmb鉄筋径1
        '
        Me.Cmb鉄筋径1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb鉄筋径1.FormattingEnabled = True
        Me.Cmb鉄筋径1.Items.AddRange(New Object() {"SKK400", "SKK490", "なし"})
        Me.Cmb鉄筋径1.Location = New System.Drawing.Point(554, 106)
        Me.Cmb鉄筋径1.Name = "Cmb鉄筋径1"
        Me.Cmb鉄筋径1.Size = New System.Drawing.Size(55, 20)
        Me.Cmb鉄筋径1.TabIndex = 1
        Me.Cmb鉄筋径1.Tag = "0"
        '
        'Txt本数1
        '
        Me.Txt本数1.Location = New System.Drawing.Point(554, 136)
        Me.Txt本数1.Name = "Txt本数1"
        Me.Txt本数1.Size = New System.Drawing.Size(55, 19)
        Me.Txt本数1.TabIndex = 2
        '
        'Txt本数2
        '
        Me.Txt本数2.Location = New System.Drawing.Point(615, 136)
        Me.Txt本数2.Name = "Txt本数2"
        Me.Txt本数2.Size = New System.Drawing.Size(55, 19)
        Me.Txt本数2.TabIndex = 5
        '
        'Cmb鉄筋径2
        '
        Me.Cmb鉄筋径2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb鉄筋径2.FormattingEnabled = True
        Me.Cmb鉄筋径2.Items.AddRange(New Object() {"SKK400", "SKK490", "なし"})
        Me.Cmb鉄筋径2.Location = New System.Drawing.Point(615, 106)
        Me.Cmb鉄筋径2.Name = "Cmb鉄筋径2"
        Me.Cmb鉄筋径2.Size = New System.Drawing.Size(55, 20)
        Me.Cmb鉄筋径2.TabIndex = 4
        Me.Cmb鉄筋径2.Tag = "0"
        '
        'Txtc2
        '
        Me.Txtc2.Location = New System.Drawing.Point(615, 81)
        Me.Txtc2.Name = "Txtc2"
        Me.Txtc2.Size = New System.Drawing.Size(55, 19)
        Me.Txtc2.TabIndex = 3
        '
        'Txt本数3
        '
        Me.Txt本数3.Location = New System.Drawing.Point(676, 136)
        Me.Txt本数3.Name = "Txt本数3"
        Me.Txt本数3.Size = New System.Drawing.Size(55, 19)
        Me.Txt本数3.TabIndex = 8
        '
        'Cmb鉄筋径3
        '
        Me.Cmb鉄筋径3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Cmb鉄筋径3.FormattingEnabled = True
        Me.Cmb鉄筋径3.Items.AddRange(New Object() {"SKK400", "SKK490", "なし"})
        Me.Cmb鉄筋径3.Location = New System.Drawing.Point(676, 106)
        Me.Cmb鉄筋径3.Name = "Cmb鉄筋径3"
        Me.Cmb鉄筋径3.Size = New System.Drawing.Size(55, 20)
        Me.Cmb鉄筋径3.TabIndex = 7
        Me.Cmb鉄筋径3.Tag = "0"
        '
        'Txtc3
        '
        Me.Txtc3.Location = New System.Drawing.Point(676, 81)
        Me.Txtc3.Name = "Txtc3"
        Me.Txtc3.Size = New System.Drawing.Size(55, 19)
        Me.Txtc3.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(343, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 12)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "鉄筋量(mm2)"
        '
        'Lbl鉄筋量1
        '
        Me.Lbl鉄筋量1.AutoSize = True
        Me.Lbl鉄筋量1.Location = New System.Drawing.Point(557, 165)
        Me.Lbl鉄筋量1.Name = "Lbl鉄筋量1"
        Me.Lbl鉄筋量1.Size = New System.Drawing.Size(23, 12)
        Me.Lbl鉄筋量1.TabIndex = 13
        Me.Lbl鉄筋量1.Text = "---"
        '
        'Lbl鉄筋量2
        '
        Me.Lbl鉄筋量2.AutoSize = True
        Me.Lbl鉄筋量2.Location = New System.Drawing.Point(618, 165)
        Me.Lbl鉄筋量2.Name = "Lbl鉄筋量2"
        Me.Lbl鉄筋量2.Size = New System.Drawing.Size(23, 12)
        Me.Lbl鉄筋量2.TabIndex = 14
        Me.Lbl鉄筋量2.Text = "---"
        '
        'Lbl鉄筋量3
        '
        Me.Lbl鉄筋量3.AutoSize = True
        Me.Lbl鉄筋量3.Location = New System.Drawing.Point(679, 165)
        Me.Lbl鉄筋量3.Name = "Lbl鉄筋量3"
        Me.Lbl鉄筋量3.Size = New System.Drawing.Size(23, 12)
        Me.Lbl鉄筋量3.TabIndex = 15
        Me.Lbl鉄筋量3.Text = "---"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(436, 159)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 24)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "鉄筋量計算→"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(139, 121)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 32)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "計算"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "σc"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "σs"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 12)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "C"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 12)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "S"
        '
        'Lblc
        '
        Me.Lblc.AutoSize = True
        Me.Lblc.Location = New System.Drawing.Point(71, 51)
        Me.Lblc.Name = "Lblc"
        Me.Lblc.Size = New System.Drawing.Size(13, 12)
        Me.Lblc.TabIndex = 25
        Me.Lblc.Text = "C"
        '
        'Lbls
        '
        Me.Lbls.AutoSize = True
        Me.Lbls.Location = New System.Drawing.Point(71, 73)
        Me.Lbls.Name = "Lbls"
        Me.Lbls.Size = New System.Drawing.Size(13, 12)
        Me.Lbls.TabIndex = 26
        Me.Lbls.Text = "C"
        '
        'LblZc
        '
        Me.LblZc.AutoSize = True
        Me.LblZc.Location = New System.Drawing.Point(71, 96)
        Me.LblZc.Name = "LblZc"
        Me.LblZc.Size = New System.Drawing.Size(13, 12)
        Me.LblZc.TabIndex = 27
        Me.LblZc.Text = "C"
        '
        'LblZs
        '
        Me.LblZs.AutoSize = True
        Me.LblZs.Location = New System.Drawing.Point(71, 121)
        Me.LblZs.Name = "LblZs"
        Me.LblZs.Size = New System.Drawing.Size(13, 12)
        Me.LblZs.TabIndex = 28
        Me.LblZs.Text = "C"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "α"
        '
        'Lblα
        '
        Me.Lblα.AutoSize = True
        Me.Lblα.Location = New System.Drawing.Point(71, 26)
        Me.Lblα.Name = "Lblα"
        Me.Lblα.Size = New System.Drawing.Size(13, 12)
        Me.Lblα.TabIndex = 30
        Me.Lblα.Text = "C"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(20, 141)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(12, 12)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "X"
        '
        'LblX
        '
        Me.LblX.AutoSize = True
        Me.LblX.Location = New System.Drawing.Point(71, 141)
        Me.LblX.Name = "LblX"
        Me.LblX.Size = New System.Drawing.Size(13, 12)
        Me.LblX.TabIndex = 32
        Me.LblX.Text = "C"
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.ForeColor = System.Drawing.Color.Blue
        Me.Label459.Location = New System.Drawing.Point(360, 291)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(150, 12)
        Me.Label459.TabIndex = 443
        Me.Label459.Text = "※下にチェック用計算ボタンあり"
        Me.Label459.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LblX)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Lblα)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Lblc)
        Me.GroupBox1.Controls.Add(Me.LblZs)
        Me.GroupBox1.Controls.Add(Me.Lbls)
        Me.GroupBox1.Controls.Add(Me.LblZc)
        Me.GroupBox1.Location = New System.Drawing.Point(362, 306)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 164)
        Me.GroupBox1.TabIndex = 444
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "計算チェック用"
        Me.GroupBox1.Visible = False
        '
        'Pic基礎形状
        '
        Me.Pic基礎形状.BackColor = System.Drawing.Color.Black
        Me.Pic基礎形状.Image = CType(resources.GetObject("Pic基礎形状.Image"), System.Drawing.Image)
        Me.Pic基礎形状.InitialImage = Nothing
        Me.Pic基礎形状.Location = New System.Drawing.Point(4, 9)
        Me.Pic基礎形状.Name = "Pic基礎形状"
        Me.Pic基礎形状.Size = New System.Drawing.Size(329, 294)
        Me.Pic基礎形状.TabIndex = 445
        Me.Pic基礎形状.TabStop = False
        '
        'Gpb_gm0603
        '
        Me.Gpb_gm0603.Controls.Add(Me.Label8)
        Me.Gpb_gm0603.Controls.Add(Me.Label334)
        Me.Gpb_gm0603.Controls.Add(Me.Label335)
        Me.Gpb_gm0603.ForeColor = System.Drawing.Color.Blue
        Me.Gpb_gm0603.Location = New System.Drawing.Point(348, 198)
        Me.Gpb_gm0603.Name = "Gpb_gm0603"
        Me.Gpb_gm0603.Size = New System.Drawing.Size(180, 84)
        Me.Gpb_gm0603.TabIndex = 446
        Me.Gpb_gm0603.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(166, 12)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "rs：中心から鉄筋までの距離(mm)"
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Location = New System.Drawing.Point(12, 55)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(53, 12)
        Me.Label334.TabIndex = 1
        Me.Label334.Text = "rs = r - c"
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.ForeColor = System.Drawing.Color.Blue
        Me.Label335.Location = New System.Drawing.Point(12, 17)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(81, 12)
        Me.Label335.TabIndex = 0
        Me.Label335.Text = "r =D/2+100mm"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(343, 38)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 447
        Me.Label9.Text = "鋼管杭外径"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(343, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(151, 12)
        Me.Label10.TabIndex = 448
        Me.Label10.Text = "仮想鉄筋コンクリート断面半径"
        '
        'LblD1
        '
        Me.LblD1.AutoSize = True
        Me.LblD1.Location = New System.Drawing.Point(557, 38)
        Me.LblD1.Name = "LblD1"
        Me.LblD1.Size = New System.Drawing.Size(23, 12)
        Me.LblD1.TabIndex = 449
        Me.LblD1.Text = "---"
        '
        'LblD2
        '
        Me.LblD2.AutoSize = True
        Me.LblD2.Location = New System.Drawing.Point(618, 38)
        Me.LblD2.Name = "LblD2"
        Me.LblD2.Size = New System.Drawing.Size(23, 12)
        Me.LblD2.TabIndex = 450
        Me.LblD2.Text = "---"
        '
        'LblD3
        '
        Me.LblD3.AutoSize = True
        Me.LblD3.Location = New System.Drawing.Point(679, 38)
        Me.LblD3.Name = "LblD3"
        Me.LblD3.Size = New System.Drawing.Size(23, 12)
        Me.LblD3.TabIndex = 451
        Me.LblD3.Text = "---"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(501, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(39, 12)
        Me.Label11.TabIndex = 452
        Me.Label11.Text = "D(mm)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(501, 59)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 453
        Me.Label12.Text = "r(mm)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(501, 84)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(37, 12)
        Me.Label13.TabIndex = 454
        Me.Label13.Text = "c(mm)"
        '
        'Lblr1
        '
        Me.Lblr1.AutoSize = True
        Me.Lblr1.Location = New System.Drawing.Point(557, 59)
        Me.Lblr1.Name = "Lblr1"
        Me.Lblr1.Size = New System.Drawing.Size(23, 12)
        Me.Lblr1.TabIndex = 455
        Me.Lblr1.Text = "---"
        '
        'Lblr2
        '
        Me.Lblr2.AutoSize = True
        Me.Lblr2.Location = New System.Drawing.Point(618, 59)
        Me.Lblr2.Name = "Lblr2"
        Me.Lblr2.Size = New System.Drawing.Size(23, 12)
        Me.Lblr2.TabIndex = 456
        Me.Lblr2.Text = "---"
        '
        'Lblr3
        '
        Me.Lblr3.AutoSize = True
        Me.Lblr3.Location = New System.Drawing.Point(679, 59)
        Me.Lblr3.Name = "Lblr3"
        Me.Lblr3.Size = New System.Drawing.Size(23, 12)
        Me.Lblr3.TabIndex = 457
        Me.Lblr3.Text = "---"
        '
        'frm方法B詳細
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 311)
        Me.Controls.Add(Me.Lblr3)
        Me.Controls.Add(Me.Lblr2)
        Me.Controls.Add(Me.Lblr1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.LblD3)
        Me.Controls.Add(Me.LblD2)
        Me.Controls.Add(Me.LblD1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Gpb_gm0603)
        Me.Controls.Add(Me.Pic基礎形状)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label459)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Lbl鉄筋量3)
        Me.Controls.Add(Me.Lbl鉄筋量2)
        Me.Controls.Add(Me.Lbl鉄筋量1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt本数3)
        Me.Controls.Add(Me.Cmb鉄筋径3)
        Me.Controls.Add(Me.Txtc3)
        Me.Controls.Add(Me.Txt本数2)
        Me.Controls.Add(Me.Cmb鉄筋径2)
        Me.Controls.Add(Me.Txtc2)
        Me.Controls.Add(Me.Txt本数1)
        Me.Controls.Add(Me.Cmb鉄筋径1)
        Me.Controls.Add(Me.Label468)
        Me.Controls.Add(Me.Label469)
        Me.Controls.Add(Me.Label467)
        Me.Controls.Add(Me.LblKtGT2)
        Me.Controls.Add(Me.LblKtGT1)
        Me.Controls.Add(Me.Label461)
        Me.Controls.Add(Me.Txtc1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm方法B詳細"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "方法B詳細"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Pic基礎形状, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Gpb_gm0603.ResumeLayout(False)
        Me.Gpb_gm0603.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label469 As System.Windows.Forms.Label
    Friend WithEvents Label468 As System.Windows.Forms.Label
    Friend WithEvents Label467 As System.Windows.Forms.Label
    Friend WithEvents LblKtGT2 As System.Windows.Forms.Label
    Friend WithEvents LblKtGT1 As System.Windows.Forms.Label
    Friend WithEvents Label461 As System.Windows.Forms.Label
    Friend WithEvents Txtc1 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb鉄筋径1 As System.Windows.Forms.ComboBox
    Friend WithEvents Txt本数1 As System.Windows.Forms.TextBox
    Friend WithEvents Txt本数2 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb鉄筋径2 As System.Windows.Forms.ComboBox
    Friend WithEvents Txtc2 As System.Windows.Forms.TextBox
    Friend WithEvents Txt本数3 As System.Windows.Forms.TextBox
    Friend WithEvents Cmb鉄筋径3 As System.Windows.Forms.ComboBox
    Friend WithEvents Txtc3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Lbl鉄筋量1 As System.Windows.Forms.Label
    Friend WithEvents Lbl鉄筋量2 As System.Windows.Forms.Label
    Friend WithEvents Lbl鉄筋量3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Lblc As System.Windows.Forms.Label
    Friend WithEvents Lbls As System.Windows.Forms.Label
    Friend WithEvents LblZc As System.Windows.Forms.Label
    Friend WithEvents LblZs As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Lblα As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LblX As System.Windows.Forms.Label
    Friend WithEvents Label459 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Pic基礎形状 As System.Windows.Forms.PictureBox
    Friend WithEvents Gpb_gm0603 As System.Windows.Forms.GroupBox
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LblD1 As System.Windows.Forms.Label
    Friend WithEvents LblD2 As System.Windows.Forms.Label
    Friend WithEvents LblD3 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Lblr1 As System.Windows.Forms.Label
    Friend WithEvents Lblr2 As System.Windows.Forms.Label
    Friend WithEvents Lblr3 As System.Windows.Forms.Label
End Class
