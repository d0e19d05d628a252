' Declares the state of a partial Windows Forms class in fixed-size arrays and builds the form's
' controls when it is constructed.
Imports System.Math
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Drawing.Text


Partial Public Class frm結果表示重力式
    Inherits System.Windows.Forms.Form

        ''' <summary>
        ''' Visual Basic array bounds are upper indexes, so Kento(9) holds ten elements, 0 through
        ''' 9.
        ''' </summary>
        Private Kento(9) As HensuC.KentoPara
        Private Blk(10) As HensuC.Block_Para
        ''' <summary>
        ''' Plk holds 10 x 21 x 21 elements, and its first bound of 9 matches the first bound of
        ''' Kento, PZN and PP.
        ''' </summary>
        Private Plk(9, 20, 20) As HensuC.Block_Para
        Private PZuColor(20) As Color
        Public LoadSw As Integer = -1

        Private mb_MouseEditMode As Integer = -1
        Private Mouse_sw As Integer = -1
        Private Raber_DispSW As Boolean = False

        '土の物性を求めるためPara追加
        Public PZN(9, 20) As PZN_Para
        Public PZY(9, 20) As PZY_Para
        Public Syousa(9, 4) As Syousa_Para
        Public PP(9, 20) As PP_Para

        '安定計算などの追加で座標変換が必要となった構造物名を管理
        Private SmlBlk(10) As GraphicsPath

        ''' <summary>
        ''' InitializeComponent creates the designer-defined controls, so it must run before the
        ''' form uses them.
        ''' </summary>
        Public Sub New()
            InitializeComponent()
        End Sub
End Class
