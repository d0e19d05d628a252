' Declares the main form's designer-side fields. There is one Friend WithEvents field for each
' control the form holds: panels, labels, radio buttons, check boxes, text boxes, combo boxes,
' buttons, one tab page, one picture box, one timer and three AEC_GRID grids. Below the controls
' sit the form's own working fields: mouse positions, three separate sets of minimum and maximum
' extents, and the visible range in Double view coordinates and Integer control coordinates with a
' scale factor. The search point and the currently selected point follow. The Dim fields are
' private to frmMain but shared by all of its partial files, while the Public ones can also be
' written from outside the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each control visible to any code in the same assembly. WithEvents lets methods
    ''' attach to its events through Handles clauses. Assigning a new instance to one of these
    ''' fields moves those handlers from the old control to the new one, and assigning Nothing
    ''' detaches them.
    ''' </summary>
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    ''' <summary>
    ''' The grid fields follow the same WithEvents rules as the standard controls. Any Handles
    ''' clause names the field itself, so renaming a field means renaming every Handles clause that
    ''' refers to it.
    ''' </summary>
    Friend WithEvents AeC_GRID水位 As AEC_GRID
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    ''' <summary>
    ''' Radio buttons with the default AutoCheck clear only the other radio buttons that share the
    ''' same parent control. Moving one of them into a different panel or group box changes which
    ''' buttons it excludes.
    ''' </summary>
    Friend WithEvents RadioButton62 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton63 As System.Windows.Forms.RadioButton
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Buttons inside a GroupBox form their own exclusive set, separate from radio buttons in any
    ''' other container on the form.
    ''' </summary>
    Friend WithEvents RadioButton65 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton64 As System.Windows.Forms.RadioButton
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents Panel合田式 As System.Windows.Forms.Panel
    Friend WithEvents Panel入射角 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label227 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel波長 As System.Windows.Forms.Panel
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents GroupBox37 As System.Windows.Forms.GroupBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents Label148 As System.Windows.Forms.Label
    Friend WithEvents Label150 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label152 As System.Windows.Forms.Label
    Friend WithEvents txtD2Nai As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox39 As System.Windows.Forms.GroupBox
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Lblγ2Nai As System.Windows.Forms.Label
    Friend WithEvents Label154 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents Label156 As System.Windows.Forms.Label
    Friend WithEvents Lblγ3Gai As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label197 As System.Windows.Forms.Label
    Friend WithEvents Lblγ2Gai As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label202 As System.Windows.Forms.Label
    Friend WithEvents txtD2Gai As System.Windows.Forms.TextBox
    Friend WithEvents txtD1Gai As System.Windows.Forms.TextBox
    Friend WithEvents Lblγ3Nai As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents Label203 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label157 As System.Windows.Forms.Label
    ''' <summary>
    ''' The order in which these fields are declared (BtnH5 before BtnH4) has no effect on where the
    ''' buttons appear or in which order Tab visits them. Both of those come from each control's own
    ''' properties.
    ''' </summary>
    Friend WithEvents BtnH1 As System.Windows.Forms.Button
    Friend WithEvents BtnH2 As System.Windows.Forms.Button
    Friend WithEvents BtnH3 As System.Windows.Forms.Button
    Friend WithEvents BtnH5 As System.Windows.Forms.Button
    Friend WithEvents BtnH4 As System.Windows.Forms.Button
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler can touch the
    ''' controls above directly. A new Tick is not handled while a previous handler is still running
    ''' on that thread.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents BtnH6 As System.Windows.Forms.Button
    Friend WithEvents BtnH7 As System.Windows.Forms.Button
    Friend WithEvents BtnH8 As System.Windows.Forms.Button
    Friend WithEvents BtnH9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox38 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton9 As System.Windows.Forms.RadioButton
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label163 As System.Windows.Forms.Label
    Friend WithEvents GroupBox40 As System.Windows.Forms.GroupBox
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents RadioButton11 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents TxtAnSS2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnT2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAnK2 As System.Windows.Forms.TextBox
    Friend WithEvents Label198 As System.Windows.Forms.Label
    Friend WithEvents chkTenH As System.Windows.Forms.CheckBox
    Friend WithEvents PanelTenCmb As System.Windows.Forms.Panel
    Friend WithEvents cmbTen2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTen1 As System.Windows.Forms.ComboBox
    Friend WithEvents TxtTansi2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTen0 As System.Windows.Forms.ComboBox
    Friend WithEvents PanelTenTxt As System.Windows.Forms.Panel
    Friend WithEvents GroupBox41 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label205 As System.Windows.Forms.Label
    Friend WithEvents Label206 As System.Windows.Forms.Label
    Friend WithEvents Label207 As System.Windows.Forms.Label
    Friend WithEvents Label208 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label209 As System.Windows.Forms.Label
    Friend WithEvents Label210 As System.Windows.Forms.Label
    Friend WithEvents Label212 As System.Windows.Forms.Label
    Friend WithEvents Label211 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the second of the three AEC_GRID fields. Each is a separate instance, so changes to
    ''' one grid's contents or events do not reach the others.
    ''' </summary>
    Friend WithEvents AeC_GRD検討ケース組合せ As AEC_GRID
    Friend WithEvents Pnl常時 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Dmy0804 As System.Windows.Forms.Label
    Friend WithEvents Pnl_DmyL0806 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_DmyL0806 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0800 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Dmy0800 As System.Windows.Forms.Label
    Friend WithEvents Pnl_DmyL0804 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_DmyL0804 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0812 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Dmy0812 As System.Windows.Forms.Label
    Friend WithEvents Pnl_Dmy0806 As System.Windows.Forms.Panel
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Lbl_Dmy0806 As System.Windows.Forms.Label
    Friend WithEvents Label233 As System.Windows.Forms.Label
    Friend WithEvents Label241 As System.Windows.Forms.Label
    Friend WithEvents Label243 As System.Windows.Forms.Label
    Friend WithEvents Label189 As System.Windows.Forms.Label
    Friend WithEvents Label245 As System.Windows.Forms.Label
    Friend WithEvents Label254 As System.Windows.Forms.Label
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents Label399 As System.Windows.Forms.Label
    Friend WithEvents Label400 As System.Windows.Forms.Label
    Friend WithEvents Label401 As System.Windows.Forms.Label
    Friend WithEvents Radio津波式D As System.Windows.Forms.RadioButton
    Friend WithEvents Label188 As System.Windows.Forms.Label
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label426 As System.Windows.Forms.Label
    Friend WithEvents Label234 As System.Windows.Forms.Label
    Friend WithEvents Label414 As System.Windows.Forms.Label
    Friend WithEvents Label429 As System.Windows.Forms.Label
    Friend WithEvents TxtYoDPRiku As System.Windows.Forms.TextBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label430 As System.Windows.Forms.Label
    Friend WithEvents Label223 As System.Windows.Forms.Label
    Friend WithEvents Label432 As System.Windows.Forms.Label
    Friend WithEvents Label431 As System.Windows.Forms.Label
    Friend WithEvents Label428 As System.Windows.Forms.Label
    Friend WithEvents Label433 As System.Windows.Forms.Label
    Friend WithEvents GroupBox杭式安全率 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAnHiki2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnOshi2 As System.Windows.Forms.TextBox
    Friend WithEvents Label434 As System.Windows.Forms.Label
    Friend WithEvents txtAnHiki1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnOshi1 As System.Windows.Forms.TextBox
    Friend WithEvents Label435 As System.Windows.Forms.Label
    Friend WithEvents Label436 As System.Windows.Forms.Label
    Friend WithEvents txtAnHiki0 As System.Windows.Forms.TextBox
    Friend WithEvents txtAnOshi0 As System.Windows.Forms.TextBox
    Friend WithEvents Label438 As System.Windows.Forms.Label
    Friend WithEvents Label439 As System.Windows.Forms.Label
    Friend WithEvents TxtIitaB As System.Windows.Forms.TextBox
    Friend WithEvents Label441 As System.Windows.Forms.Label
    Friend WithEvents Label440 As System.Windows.Forms.Label
    Friend WithEvents Label242 As System.Windows.Forms.Label
    Friend WithEvents Label239 As System.Windows.Forms.Label
    Friend WithEvents Label443 As System.Windows.Forms.Label
    Friend WithEvents Label442 As System.Windows.Forms.Label
    Friend WithEvents Label246 As System.Windows.Forms.Label
    Friend WithEvents Label444 As System.Windows.Forms.Label
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label447 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label446 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label445 As System.Windows.Forms.Label
    Friend WithEvents Label448 As System.Windows.Forms.Label
    Friend WithEvents GroupBox49 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl動水圧上限高自動 As System.Windows.Forms.Label
    Friend WithEvents RadioHanniDos_JogenSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioHanniDos_JogenSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents TxtHanniDos_JogenHM As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A TabPage appears on screen only while it is in some TabControl's TabPages collection.
    ''' Removing it from that collection hides it without disposing it, and this field still refers
    ''' to it.
    ''' </summary>
    Friend WithEvents TabPage杭頭部 As System.Windows.Forms.TabPage
    Friend WithEvents Pic杭頭部 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox杭頭部検討内容安全 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Unlike radio buttons, check boxes are independent of each other. Any combination of
    ''' Chk杭頭部検討内容安全0 to 3 can be checked at once, including none.
    ''' </summary>
    Friend WithEvents Chk杭頭部検討内容安全1 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk杭頭部検討内容安全2 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk杭頭部検討内容安全3 As System.Windows.Forms.CheckBox
    Friend WithEvents Chk杭頭部検討内容安全0 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox34 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxコンクリート As System.Windows.Forms.GroupBox
    Friend WithEvents RadioZcaLimitSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioZcaLimitSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents Label449 As System.Windows.Forms.Label
    Friend WithEvents TxtZcaLimit As System.Windows.Forms.TextBox
    Friend WithEvents chk杭頭部RootSw As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This is the third AEC_GRID field, declared WithEvents like the other two.
    ''' </summary>
    Friend WithEvents AeC_GRID杭頭部 As AEC_GRID
    Friend WithEvents Label474 As System.Windows.Forms.Label
    Friend WithEvents Label460 As System.Windows.Forms.Label
    Friend WithEvents GroupBox方法AB As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Radio杭頭部方法B and Radio杭頭部方法A are the only radio buttons named for GroupBox方法AB. Whether they
    ''' exclude each other depends on both being children of the same container.
    ''' </summary>
    Friend WithEvents Radio杭頭部方法B As System.Windows.Forms.RadioButton
    Friend WithEvents Radio杭頭部方法A As System.Windows.Forms.RadioButton
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Label481 As System.Windows.Forms.Label
    Friend WithEvents Label482 As System.Windows.Forms.Label
    Friend WithEvents Label483 As System.Windows.Forms.Label
    Friend WithEvents Label484 As System.Windows.Forms.Label
    Friend WithEvents GroupBox43 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioBanatuForFrameSw1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioBanatuForFrameSw0 As System.Windows.Forms.RadioButton
    Friend WithEvents txtBanatuForFrameValue As System.Windows.Forms.TextBox
    Friend WithEvents Label485 As System.Windows.Forms.Label
    Friend WithEvents RadioSiji_KuiWAutoSW2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioSiji_KuiWAutoSW3 As System.Windows.Forms.RadioButton
    Friend WithEvents Button11 As System.Windows.Forms.Button

    '******************************************************************************
    ' 他外力集中分布で前回の設定値を保持する為の変数
    '******************************************************************************

    '******************************************************************************
    ' 土質杭列数で前回の設定値を保持する為の変数
    '******************************************************************************


    '******************************************************************************
    ' 土質状態で前回の設定値を保持する為の変数
    '******************************************************************************

    Public Const M_GOSA As Integer = 8

    ''' <summary>
    ''' These Public Integer fields start at 0 until assigned. Because they are plain fields rather
    ''' than properties, code outside the form can change them without the form being notified.
    ''' </summary>
    Public CalLN As Integer                 '計算ループＮｏ
    Public BlkPushNo As Integer             'ボタンバーからのクリック要求

    '******************************************************************************
    ' CAD画面用構造
    '******************************************************************************
    ''' <summary>
    ''' A VB Dim list gives every name the type written at its end, so all four of these are
    ''' Integer. Splitting the list needs an As clause on each new line.
    ''' </summary>
    Dim Mouse_xa, Mouse_ya, Mouse_xb, Mouse_yb As Integer
    ''' <summary>
    ''' Each of these lines declares its own As Double, so these pairs keep fractions, unlike
    ''' Mouse_xa to Mouse_yb. Converting such a value into one of the Integer fields rounds half to
    ''' even: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim Mouse_kxa, Mouse_kya As Double
    Dim Mouse_kxb, Mouse_kyb As Double
    ''' <summary>
    ''' An Integer switch that defaults to 0 until assigned.
    ''' </summary>
    Dim Raber_TypeSW As Integer

    ''' <summary>
    ''' Both extent values default to 0, so until they are assigned the range is empty, with max
    ''' minus min equal to 0.
    ''' </summary>
    Dim BlkYmin, BlkYmax As Double
    Dim BlkXmin, BlkXmax As Double

    ''' <summary>
    ''' The Bl2 extents are fields of their own. Setting the Blk extents above does not change them,
    ''' and setting them does not change the Blk ones.
    ''' </summary>
    Dim Bl2Ymin, Bl2Ymax As Double
    Dim Bl2Xmin, Bl2Xmax As Double

    ''' <summary>
    ''' The All extents are a third independent set. Nothing in these declarations links them to the
    ''' Blk or Bl2 values.
    ''' </summary>
    Dim AllYmin, AllYmax As Double
    Dim AllXmin, AllXmax As Double

    '******************************************************************************
    ' 寸法・他変数
    '******************************************************************************
    '画面表示範囲座標
    Dim x_min As Double                  'ビュー最小座標
    Dim x_max As Double                  'ビュー最大座標
    Dim y_min As Double                  'ビュー最小座標
    Dim y_max As Double                  'ビュー最大座標
    ''' <summary>
    ''' As a class-level Double, x_mid starts at 0 like x_min and x_max. It does not follow them
    ''' automatically, so it holds whatever was last assigned to it.
    ''' </summary>
    Dim x_mid As Double                  'ビュー中央Ｘ座標
    Dim y_mid As Double                  '　　　　Ｙ座標
    ''' <summary>
    ''' z_scl starts at 0 until it is first assigned.
    ''' </summary>
    Dim z_scl As Double                '縮尺係数
    '画面表示範囲座標(コントロール座標)
    Dim zx_min As Integer                  'ビュー最小座標
    ''' <summary>
    ''' In Windows Forms control coordinates the Y axis grows downward from the top-left origin.
    ''' zy_max is therefore the lowest edge on screen, and zy_min the highest.
    ''' </summary>
    Dim zx_max As Integer                  'ビュー最大座標
    Dim zy_min As Integer                  'ビュー最小座標
    Dim zy_max As Integer                  'ビュー最大座標


    '外力非表示モード用

    '壁体ブロック検出用ポイント
    Dim SearchBlkNo As Integer '検索した壁体ブロック
    ''' <summary>
    ''' PointF is a structure. Its default is (0, 0), and assigning it to another variable copies
    ''' the X and Y values.
    ''' </summary>
    Dim SearchPnt As PointF    'チェック座標
    ''' <summary>
    ''' Assigning SearchPntOrg to SearchPnt, or the reverse, copies the values. Changing either
    ''' point afterwards leaves the other unchanged.
    ''' </summary>
    Dim SearchPntOrg As PointF    'チェック座標
    ''' <summary>
    ''' This Integer switch defaults to 0 until it is assigned.
    ''' </summary>
    Dim SearchPnt_DispSw As Integer '検討点表示スイッチ検索スイッチ

    '編集モード用変数
    Dim OldFocus As System.Windows.Forms.Control

    ' 格子点の非表示用変数

    '----------------------------------------------------------------
    '　格子点用 選択中格子点保存用変数（一覧表から修正時に使用するため）
    '----------------------------------------------------------------
    Public SelectedDpIndex As Integer '選択中インデックス保存用
    ''' <summary>
    ''' These Public fields can be written by other forms and modules in the program. Their values
    ''' remain until something assigns new ones.
    ''' </summary>
    Public SelectedDpNo As Integer '選択中レコード番号保存用
    Public SelectedDoatuP As PointF   '選択中座標
    ''' <summary>
    ''' A PointF cannot hold Nothing, and its default is (0, 0). This flag is therefore the only
    ''' field here that can tell an unset SelectedDoatuP apart from a real selection at the origin.
    ''' </summary>
    Public SelectedDoatuPFlg As Boolean   '選択中座標有無
    '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－
    '　グリッド設定済みフラグ

    Dim DammyTxt() As TextBox '荷重係数設定の為のテキストボックス

End Class
