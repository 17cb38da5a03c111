''' <summary>
''' Kinds shared by the trade screens.
''' </summary>
Public Module modDeclare

    ''' <summary>
    ''' The trade kind of FrmInput. InputSendData sends the value minus 1, which is i_cbWhere's
    ''' index (0 주문, 1 매입, 2 매출); Load_Customer reads 2 as 매입 and 3 as 매출.
    ''' </summary>
    Public Enum enmBuySellGubun
        BSG_주문 = 1
        BSG_매입 = 2
        BSG_매출 = 3
    End Enum

    ''' <summary>An order taken from a customer (수주) or placed with a supplier (발주).</summary>
    Public Enum enmSuBalGubun
        SBG_수주
        SBG_발주
    End Enum

End Module
