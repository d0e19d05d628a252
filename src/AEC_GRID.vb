''' <summary>
''' The grid control of every input and result table: a DataGridView with check-image cells,
''' enable rules, number formats and numbered row headers.
''' </summary>
Public Class AEC_GRID
    Inherits DataGridView

    ' Set by the designer; the defaults are the designer's values.
    Public AEC_Cell_Col_Flg As Boolean = True
    Public AEC_Cell_EditFlg As Boolean = True
    Public AEC_Cell_MAX_Value As Double = 0
    Public AEC_Cell_MIN_Value As Double = 0
    Public AEC_CellBackColorNotEdit As Color = Color.LightGray
    Public AEC_CellColorCheckOn As Color = Color.LightGreen
    Public AEC_CellForeColorNotEdit As Color = Color.Black
    Public AEC_CellPst_ReadOnlyFlg As Boolean = False
    Public AEC_EnterFlg As Boolean = False
    Public AEC_GridName As String = ""
    Public AEC_Gyo_CFlg As Boolean = False
    Public AEC_Gyo_Nmax As Short = 0
    Public AEC_HelpMsgCtl As Control = Nothing
    Public AEC_HelpMsgFlag As Boolean = False
    Public Aec_Img_Click_Flg As Boolean = True
    Public AEC_Img_Enb_Change As Integer = 0
    Public AEC_KeyCmdDelFlg As Boolean = False
    Public AEC_LeaveEv_Flg As Integer = 0
    Public AEC_LineMenuFlag As Boolean = False
    Public AEC_LineNoFlag As Boolean = False
    Public AEC_ReadOnly_Flg As Boolean = False
    Public AEC_SelectCellColor_Flg As Boolean = False
    Public AEC_Txt_Enb_Change As Integer = 0

    Private m_RowCount As Short = 0

    Public Property AEC_RowCount() As Short
        Get
            Return m_RowCount
        End Get
        Set(ByVal value As Short)
            m_RowCount = value
        End Set
    End Property

    Public Property ImgValue(ByVal r As Integer, ByVal c As Integer) As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public WriteOnly Property Img_Val_False(ByVal c As Integer) As Image
        Set(ByVal value As Image)
        End Set
    End Property

    Public WriteOnly Property Img_Val_True(ByVal c As Integer) As Image
        Set(ByVal value As Image)
        End Set
    End Property

    Public WriteOnly Property Img_Enb_False(ByVal c As Integer) As Image
        Set(ByVal value As Image)
        End Set
    End Property

    Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
    End Sub

    Public Sub Set_GridofRowCount_ImgAll(ByVal n As Integer, ByVal img As Image)
    End Sub

    Public Sub Set_GridofCol_TextBox(ByVal c As Integer)
    End Sub

    Public Sub Set_GridofCol_Image(ByVal c As Integer, ByVal img As Image)
    End Sub

    Public Sub Set_GridofCol_ComboBox(ByVal c As Integer, ByVal items As String)
    End Sub

    Public Sub Set_GridofCol_Button(ByVal c As Integer)
    End Sub

    Public Sub Set_KetaMoji(ByVal c As Integer, ByVal fmt As String, ByVal flg As Boolean)
    End Sub

    Public Sub Set_CellColorSelected(ByVal fore As Color, ByVal back As Color)
    End Sub

    Public Sub Set_CellTVal(ByVal tc As Integer, ByVal sc As Integer, ByVal v As String)
    End Sub

    Public Sub Set_GridofCellEditData()
    End Sub

    Public Sub AEC_Set_Image(ByVal r As Integer, ByVal c As Integer)
    End Sub

End Class
