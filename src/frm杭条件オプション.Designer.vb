<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm杭条件オプション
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm杭条件オプション))
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.TxtX = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAlfa50 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAlfa40 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAlfa52 = New System.Windows.Forms.TextBox()
        Me.txtAlfa51 = New System.Windows.Forms.TextBox()
        Me.txtAlfa42 = New System.Windows.Forms.TextBox()
        Me.txtAlfa41 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Radio先端変位1 = New System.Windows.Forms.RadioButton()
        Me.Radio先端変位0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Radio先端変位2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Radio先端フレーム1 = New System.Windows.Forms.RadioButton()
        Me.Radio先端フレーム0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtSTD21 = New System.Windows.Forms.TextBox()
        Me.TxtSTD11 = New System.Windows.Forms.TextBox()
        Me.TxtSTD20 = New System.Windows.Forms.TextBox()
        Me.TxtSTD10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtSTD01 = New System.Windows.Forms.TextBox()
        Me.TxtSTD00 = New System.Windows.Forms.TextBox()
        Me.CheckSTD = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label473 = New System.Windows.Forms.Label()
        Me.Radio杭頭部方法B = New System.Windows.Forms.RadioButton()
        Me.Radio杭頭部方法A = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Check仮想固定点法Sw = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonCancel
        '
        Me.ButtonCancel.CausesValidation = False
        Me.ButtonCancel.Location = New System.Drawing.Point(313, 418)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(78, 24)
        Me.ButtonCancel.TabIndex = 5
        Me.ButtonCancel.Text = "キャンセル"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(229, 418)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(78, 24)
        Me.ButtonOK.TabIndex = 4
        Me.ButtonOK.Text = "OK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'TxtX
        '
        Me.TxtX.Location = New System.Drawing.Point(161, 103)
        Me.TxtX.Name = "TxtX"
        Me.TxtX.Size = New System.Drawing.Size(61, 19)
        Me.TxtX.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(138, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 12)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(138, 68)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "α"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(138, 43)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "α"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 12)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "6：粘性土qu→Kh"
        '
        'txtAlfa50
        '
        Me.txtAlfa50.Location = New System.Drawing.Point(161, 65)
        Me.txtAlfa50.Name = "txtAlfa50"
        Me.txtAlfa50.Size = New System.Drawing.Size(61, 19)
        Me.txtAlfa50.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "5：道示E0値→Kh"
        '
        'txtAlfa40
        '
        Me.txtAlfa40.Location = New System.Drawing.Point(161, 40)
        Me.txtAlfa40.Name = "txtAlfa40"
        Me.txtAlfa40.Size = New System.Drawing.Size(61, 19)
        Me.txtAlfa40.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 43)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 12)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "4：道示N値→Kh"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtAlfa52)
        Me.GroupBox1.Controls.Add(Me.txtAlfa51)
        Me.GroupBox1.Controls.Add(Me.txtAlfa42)
        Me.GroupBox1.Controls.Add(Me.txtAlfa41)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TxtX)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtAlfa50)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtAlfa40)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(379, 132)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "土質条件タブ－Kh計算方法個別の値"
        '
        'txtAlfa52
        '
        Me.txtAlfa52.Location = New System.Drawing.Point(295, 65)
        Me.txtAlfa52.Name = "txtAlfa52"
        Me.txtAlfa52.Size = New System.Drawing.Size(61, 19)
        Me.txtAlfa52.TabIndex = 5
        '
        'txtAlfa51
        '
        Me.txtAlfa51.Location = New System.Drawing.Point(228, 65)
        Me.txtAlfa51.Name = "txtAlfa51"
        Me.txtAlfa51.Size = New System.Drawing.Size(61, 19)
        Me.txtAlfa51.TabIndex = 4
        '
        'txtAlfa42
        '
        Me.txtAlfa42.Location = New System.Drawing.Point(295, 40)
        Me.txtAlfa42.Name = "txtAlfa42"
        Me.txtAlfa42.Size = New System.Drawing.Size(61, 19)
        Me.txtAlfa42.TabIndex = 2
        '
        'txtAlfa41
        '
        Me.txtAlfa41.Location = New System.Drawing.Point(228, 40)
        Me.txtAlfa41.Name = "txtAlfa41"
        Me.txtAlfa41.Size = New System.Drawing.Size(61, 19)
        Me.txtAlfa41.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(302, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 12)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "異常時"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(233, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "地震時"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(169, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 22
        Me.Label7.Text = "常時"
        '
        'Radio先端変位1
        '
        Me.Radio先端変位1.AutoSize = True
        Me.Radio先端変位1.Location = New System.Drawing.Point(21, 40)
        Me.Radio先端変位1.Name = "Radio先端変位1"
        Me.Radio先端変位1.Size = New System.Drawing.Size(76, 16)
        Me.Radio先端変位1.TabIndex = 1
        Me.Radio先端変位1.TabStop = True
        Me.Radio先端変位1.Text = "ヒンジ(ピン)"
        Me.Radio先端変位1.UseVisualStyleBackColor = True
        '
        'Radio先端変位0
        '
        Me.Radio先端変位0.AutoSize = True
        Me.Radio先端変位0.Location = New System.Drawing.Point(21, 18)
        Me.Radio先端変位0.Name = "Radio先端変位0"
        Me.Radio先端変位0.Size = New System.Drawing.Size(47, 16)
        Me.Radio先端変位0.TabIndex = 0
        Me.Radio先端変位0.TabStop = True
        Me.Radio先端変位0.Text = "固定"
        Me.Radio先端変位0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Radio先端変位2)
        Me.GroupBox2.Controls.Add(Me.Radio先端変位1)
        Me.GroupBox2.Controls.Add(Me.Radio先端変位0)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(155, 89)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "杭先端支持条件－変位法"
        '
        'Radio先端変位2
        '
        Me.Radio先端変位2.AutoSize = True
        Me.Radio先端変位2.Location = New System.Drawing.Point(21, 62)
        Me.Radio先端変位2.Name = "Radio先端変位2"
        Me.Radio先端変位2.Size = New System.Drawing.Size(47, 16)
        Me.Radio先端変位2.TabIndex = 2
        Me.Radio先端変位2.TabStop = True
        Me.Radio先端変位2.Text = "自由"
        Me.Radio先端変位2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Radio先端フレーム1)
        Me.GroupBox3.Controls.Add(Me.Radio先端フレーム0)
        Me.GroupBox3.Location = New System.Drawing.Point(183, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(208, 89)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "杭先端支持条件－フレーム計算"
        '
        'Radio先端フレーム1
        '
        Me.Radio先端フレーム1.AutoSize = True
        Me.Radio先端フレーム1.Location = New System.Drawing.Point(21, 40)
        Me.Radio先端フレーム1.Name = "Radio先端フレーム1"
        Me.Radio先端フレーム1.Size = New System.Drawing.Size(76, 16)
        Me.Radio先端フレーム1.TabIndex = 1
        Me.Radio先端フレーム1.TabStop = True
        Me.Radio先端フレーム1.Text = "ヒンジ(ピン)"
        Me.Radio先端フレーム1.UseVisualStyleBackColor = True
        '
        'Radio先端フレーム0
        '
        Me.Radio先端フレーム0.AutoSize = True
        Me.Radio先端フレーム0.Location = New System.Drawing.Point(21, 18)
        Me.Radio先端フレーム0.Name = "Radio先端フレーム0"
        Me.Radio先端フレーム0.Size = New System.Drawing.Size(47, 16)
        Me.Radio先端フレーム0.TabIndex = 0
        Me.Radio先端フレーム0.TabStop = True
        Me.Radio先端フレーム0.Text = "固定"
        Me.Radio先端フレーム0.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtSTD21)
        Me.GroupBox4.Controls.Add(Me.TxtSTD11)
        Me.GroupBox4.Controls.Add(Me.TxtSTD20)
        Me.GroupBox4.Controls.Add(Me.TxtSTD10)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TxtSTD01)
        Me.GroupBox4.Controls.Add(Me.TxtSTD00)
        Me.GroupBox4.Controls.Add(Me.CheckSTD)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 255)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(379, 93)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "杭頭部安全率法：押込／引抜せん断の検討時のせん断抵抗断面L(mm)"
        '
        'TxtSTD21
        '
        Me.TxtSTD21.Location = New System.Drawing.Point(295, 62)
        Me.TxtSTD21.Name = "TxtSTD21"
        Me.TxtSTD21.Size = New System.Drawing.Size(61, 19)
        Me.TxtSTD21.TabIndex = 6
        '
        'TxtSTD11
        '
        Me.TxtSTD11.Location = New System.Drawing.Point(228, 62)
        Me.TxtSTD11.Name = "TxtSTD11"
        Me.TxtSTD11.Size = New System.Drawing.Size(61, 19)
        Me.TxtSTD11.TabIndex = 5
        '
        'TxtSTD20
        '
        Me.TxtSTD20.Location = New System.Drawing.Point(295, 37)
        Me.TxtSTD20.Name = "TxtSTD20"
        Me.TxtSTD20.Size = New System.Drawing.Size(61, 19)
        Me.TxtSTD20.TabIndex = 3
        '
        'TxtSTD10
        '
        Me.TxtSTD10.Location = New System.Drawing.Point(228, 37)
        Me.TxtSTD10.Name = "TxtSTD10"
        Me.TxtSTD10.Size = New System.Drawing.Size(61, 19)
        Me.TxtSTD10.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(302, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 35
        Me.Label10.Text = "3列目"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(233, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "2列目"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(169, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 12)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "1列目"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(13, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 12)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "引抜 τsvt = Pt /LthtのLt"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(13, 40)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(112, 12)
        Me.Label14.TabIndex = 31
        Me.Label14.Text = "押込 τsv = P/LhのL"
        '
        'TxtSTD01
        '
        Me.TxtSTD01.Location = New System.Drawing.Point(161, 62)
        Me.TxtSTD01.Name = "TxtSTD01"
        Me.TxtSTD01.Size = New System.Drawing.Size(61, 19)
        Me.TxtSTD01.TabIndex = 4
        '
        'TxtSTD00
        '
        Me.TxtSTD00.Location = New System.Drawing.Point(161, 37)
        Me.TxtSTD00.Name = "TxtSTD00"
        Me.TxtSTD00.Size = New System.Drawing.Size(61, 19)
        Me.TxtSTD00.TabIndex = 1
        '
        'CheckSTD
        '
        Me.CheckSTD.AutoSize = True
        Me.CheckSTD.Location = New System.Drawing.Point(15, 18)
        Me.CheckSTD.Name = "CheckSTD"
        Me.CheckSTD.Size = New System.Drawing.Size(106, 16)
        Me.CheckSTD.TabIndex = 0
        Me.CheckSTD.Text = "Lを直接入力する"
        Me.CheckSTD.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label473)
        Me.GroupBox5.Controls.Add(Me.Radio杭頭部方法B)
        Me.GroupBox5.Controls.Add(Me.Radio杭頭部方法A)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 363)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(204, 82)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "杭基礎設計便覧の方法"
        '
        'Label473
        '
        Me.Label473.AutoSize = True
        Me.Label473.ForeColor = System.Drawing.Color.Blue
        Me.Label473.Location = New System.Drawing.Point(6, 61)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(86, 12)
        Me.Label473.TabIndex = 443
        Me.Label473.Text = "※安全率法のみ"
        '
        'Radio杭頭部方法B
        '
        Me.Radio杭頭部方法B.AutoSize = True
        Me.Radio杭頭部方法B.Location = New System.Drawing.Point(8, 38)
        Me.Radio杭頭部方法B.Name = "Radio杭頭部方法B"
        Me.Radio杭頭部方法B.Size = New System.Drawing.Size(55, 16)
        Me.Radio杭頭部方法B.TabIndex = 3
        Me.Radio杭頭部方法B.TabStop = True
        Me.Radio杭頭部方法B.Text = "方法B"
        Me.Radio杭頭部方法B.UseVisualStyleBackColor = True
        '
        'Radio杭頭部方法A
        '
        Me.Radio杭頭部方法A.AutoSize = True
        Me.Radio杭頭部方法A.Location = New System.Drawing.Point(8, 18)
        Me.Radio杭頭部方法A.Name = "Radio杭頭部方法A"
        Me.Radio杭頭部方法A.Size = New System.Drawing.Size(55, 16)
        Me.Radio杭頭部方法A.TabIndex = 2
        Me.Radio杭頭部方法A.TabStop = True
        Me.Radio杭頭部方法A.Text = "方法A"
        Me.Radio杭頭部方法A.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Check仮想固定点法Sw)
        Me.GroupBox6.Location = New System.Drawing.Point(229, 363)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(162, 49)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "フレーム計算オプション"
        '
        'Check仮想固定点法Sw
        '
        Me.Check仮想固定点法Sw.AutoSize = True
        Me.Check仮想固定点法Sw.Location = New System.Drawing.Point(20, 18)
        Me.Check仮想固定点法Sw.Name = "Check仮想固定点Sw"
        Me.Check仮想固定点法Sw.Size = New System.Drawing.Size(136, 16)
        Me.Check仮想固定点法Sw.TabIndex = 1
        Me.Check仮想固定点法Sw.Text = "仮想固定点法を用いる"
        Me.Check仮想固定点法Sw.UseVisualStyleBackColor = True
        '
        'frm土質条件オプション
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 455)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm土質条件オプション"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "杭基礎オプション"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents TxtX As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAlfa50 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAlfa40 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAlfa52 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlfa51 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlfa42 As System.Windows.Forms.TextBox
    Friend WithEvents txtAlfa41 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Radio先端変位1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio先端変位0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio先端変位2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio先端フレーム1 As System.Windows.Forms.RadioButton
    Friend WithEvents Radio先端フレーム0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtSTD21 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD11 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD20 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD10 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtSTD01 As System.Windows.Forms.TextBox
    Friend WithEvents TxtSTD00 As System.Windows.Forms.TextBox
    Friend WithEvents CheckSTD As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Radio杭頭部方法B As System.Windows.Forms.RadioButton
    Friend WithEvents Radio杭頭部方法A As System.Windows.Forms.RadioButton
    Friend WithEvents Label473 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Check仮想固定点法Sw As System.Windows.Forms.CheckBox
End Class
