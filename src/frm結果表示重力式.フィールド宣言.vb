<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field below is declared Friend WithEvents, so code anywhere in the same
    ''' assembly can reach it. Any method with a Handles clause naming the field is attached to
    ''' whatever control the field currently holds. Assigning a different control detaches that
    ''' handler from the old control and attaches it to the new one. Each field stays Nothing until
    ''' something assigns it, and touching a member before then raises NullReferenceException.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label68 As System.Windows.Forms.Label
    ''' <summary>
    ''' From here, the force-named controls come in Panel and Label pairs that share the suffix
    ''' after Pnl and Lbl. Renaming only the declaration breaks, at compile time, every Handles
    ''' clause and reference that still uses the old name, so a rename has to cover the declaration
    ''' and all of its uses together.
    ''' </summary>
    Friend WithEvents Pnl動水圧 As System.Windows.Forms.Panel
    Friend WithEvents Lbl動水圧 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中1 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中1 As System.Windows.Forms.Label
    Friend WithEvents Pnl静水圧 As System.Windows.Forms.Panel
    Friend WithEvents Lbl静水圧 As System.Windows.Forms.Label
    Friend WithEvents Pnl主働土圧 As System.Windows.Forms.Panel
    Friend WithEvents Lbl主働土圧 As System.Windows.Forms.Label
    Friend WithEvents Pnl波圧 As System.Windows.Forms.Panel
    Friend WithEvents Lbl波圧 As System.Windows.Forms.Label
    Friend WithEvents Pnl慣性力 As System.Windows.Forms.Panel
    Friend WithEvents Lbl慣性力 As System.Windows.Forms.Label
    Friend WithEvents Pnl浮力 As System.Windows.Forms.Panel
    Friend WithEvents Lbl浮力 As System.Windows.Forms.Label
    Friend WithEvents Pnl自重 As System.Windows.Forms.Panel
    Friend WithEvents Lbl自重 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents is allowed only on a class or interface type, so AEC_GRID must be one. Because
    ''' the type is written unqualified, it must also be visible from the namespace this form is
    ''' compiled in.
    ''' </summary>
    Friend WithEvents AeC_GRID各CaseKM As AEC_GRID
    Friend WithEvents Pnl計 As System.Windows.Forms.Panel
    Friend WithEvents Lbl計 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents LblKatu1 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID1 As AEC_GRID
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID3 As AEC_GRID
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID4 As AEC_GRID
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' A handler declared with Handles Button1.Click receives clicks only while this field holds
    ''' the button. Setting the field to Nothing disconnects that handler but leaves the button in
    ''' its container.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents AeC_GRID8 As AEC_GRID
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents lblTenAll As System.Windows.Forms.Label
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents LblKatuAll As System.Windows.Forms.Label
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Panel99 As System.Windows.Forms.Panel
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Panel98 As System.Windows.Forms.Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel100 As System.Windows.Forms.Panel
    Friend WithEvents Label65 As System.Windows.Forms.Label
    ''' <summary>
    ''' The 他外力集中 pairs are declared in the order 3, 2, 5, 4, with 1 further up. Declaration order
    ''' therefore says nothing about their numbering, so locate each pair by its suffix.
    ''' </summary>
    Friend WithEvents Pnl他外力集中3 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中3 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中2 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中5 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中5 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力集中4 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力集中4 As System.Windows.Forms.Label
    ''' <summary>
    ''' Pnl揚圧力 is followed by Label12 rather than a Lbl揚圧力, and Lbl特性値 has no Pnl of its own. The
    ''' Pnl/Lbl suffix pairing therefore does not hold for every control here.
    ''' </summary>
    Friend WithEvents Pnl揚圧力 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lbl特性値 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力分布3 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力分布3 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力分布2 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力分布2 As System.Windows.Forms.Label
    Friend WithEvents Pnl他外力分布1 As System.Windows.Forms.Panel
    Friend WithEvents Lbl他外力分布1 As System.Windows.Forms.Label
    Friend WithEvents Panel103 As System.Windows.Forms.Panel
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Panel101 As System.Windows.Forms.Panel
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents Label66 As System.Windows.Forms.Label
    ''' <summary>
    ''' LblPdTeigen is declared alone, with no Panel field of the same suffix.
    ''' </summary>
    Friend WithEvents LblPdTeigen As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim fields are Private to the class and shared by every partial part of
    ''' frm結果表示重力式, so code in the other parts reads and writes these same values. Kyo_PATH starts
    ''' as Nothing, and calling a String method on it before it is assigned raises
    ''' NullReferenceException.
    ''' </summary>
    Dim Kyo_PATH As String
    ''' <summary>
    ''' Double and Integer fields start at 0 until assigned. Code that reads Myu, TenbaLv or
    ''' TeimenLv before they are set gets 0, not an error.
    ''' </summary>
    Dim Myu As Double
    Dim TenbaLv As Double
    Dim TeimenLv As Double
    ''' <summary>
    ''' SijiSw, BishopOutSw and TeigenSw are plain Integer, not Boolean or an Enum. Any Integer
    ''' value is accepted, and nothing in these declarations limits them to a fixed set of codes.
    ''' </summary>
    Dim SijiSw As Integer
    Dim BishopOutSw As Integer
    Dim BlkNum As Integer
    Dim TeigenSw As Integer

    ''' <summary>
    ''' PlkNum sits apart from BlkNum but has the same Private class scope and the same default of
    ''' 0.
    ''' </summary>
    Dim PlkNum As Integer


    '****************************************
    '　マウスのドラッグ関係分解
    '****************************************
    ' マウス操作による機能判別子
    '    mb_MouseEditMode = 0:線の分離、　未使用
    '    mb_MouseEditMode = 1:線の分離(分離表示)
    '    mb_MouseEditMode = 2:線の移動・複写、点の移動
    '    mb_MouseEditMode = 3:オブジェクトの移動・複写
    '    mb_MouseEditMode = 4:撤去

    Dim Mouse_xa As Integer
    ''' <summary>
    ''' Mouse_xa to Mouse_yb hold whole numbers only, while the Double set Mouse_kxa to Mouse_kyb
    ''' below keeps fractional values. Moving a value from the Double set into these fields loses
    ''' its fraction.
    ''' </summary>
    Dim Mouse_ya As Integer
    Dim Mouse_xb As Integer
    Dim Mouse_yb As Integer

    Dim Mouse_kxa As Double
    Dim Mouse_kya As Double
    Dim Mouse_kxb As Double
    Dim Mouse_kyb As Double

    '****************************************
    '    グリッド分割線
    '****************************************
    Dim Raber_TypeSW As Integer

    '****************************************
    '    土層描画座標
    '****************************************
    Dim BlkYmin As Double
    ''' <summary>
    ''' Each min/max pair below starts with both values at 0, so before assignment a span such as
    ''' BlkYmax minus BlkYmin is 0. Dividing a Double by that span gives Infinity or NaN rather than
    ''' raising DivideByZeroException. The bad value then spreads silently into any later
    ''' arithmetic.
    ''' </summary>
    Dim BlkYmax As Double

    ''' <summary>
    ''' Bl2 and Plk have both X and Y bounds, while Blk above has Y bounds only.
    ''' </summary>
    Dim Bl2Ymin As Double
    Dim Bl2Ymax As Double
    Dim Bl2Xmin As Double
    Dim Bl2Xmax As Double

    Dim PlkYmin As Double
    Dim PlkYmax As Double
    Dim PlkXmin As Double
    Dim PlkXmax As Double
    ''' <summary>
    ''' The All bounds are independent fields. Nothing in these declarations ties them to the Blk,
    ''' Bl2 or Plk values, so they change only when some code assigns them.
    ''' </summary>
    Dim AllYmin As Double
    Dim AllYmax As Double
    Dim AllXmin As Double
    Dim AllXmax As Double

    ''' <summary>
    ''' The Org_ bounds are a further separate set of four Doubles, likewise 0 until assigned.
    ''' </summary>
    Dim Org_Xmin As Double
    Dim Org_Xmax As Double
    Dim Org_Ymin As Double
    Dim Org_Ymax As Double

    '****************************************
    '    表示スケール
    '****************************************
    Dim x_min As Double
    Dim x_max As Double
    Dim y_min As Double
    Dim y_max As Double
    Dim x_mid As Double
    Dim y_mid As Double
    ''' <summary>
    ''' z_scl is a Double that starts at 0. Multiplying a coordinate by it before assignment
    ''' collapses every result to 0, and dividing by it gives Infinity or NaN rather than an
    ''' exception.
    ''' </summary>
    Dim z_scl As Double
    ''' <summary>
    ''' These screen bounds are Integer, so a Double assigned to them is rounded to the nearest
    ''' whole number with ties going to even, not truncated: 2.5 becomes 2, 3.5 becomes 4 and -0.5
    ''' becomes 0. A value outside the Integer range raises OverflowException.
    ''' </summary>
    Dim zx_min As Integer
    Dim zx_max As Integer
    Dim zy_min As Integer
    Dim zy_max As Integer


    ''' <summary>
    ''' GraphicsPath holds an unmanaged GDI+ resource and implements IDisposable, so whoever
    ''' replaces the path stored here, or closes the form, owns the call to Dispose on the previous
    ''' instance. Without it the resource is released only when the garbage collector finalizes the
    ''' object.
    ''' </summary>
    Dim BigBlk As System.Drawing.Drawing2D.GraphicsPath

End Class
