''' <summary>
''' Jobs 14 to 16: FrmTradeInfo searches sales, purchases and orders by date and customer name,
''' shows a trade's or an order's details, and deletes them. The trades are sent beforehand with
''' the server's own actions 003 (sales and purchases) and 004 (orders), as FrmInput sends them.
''' </summary>
Public Class TradeInfoTests
    Inherits ServerTest

    Private ReadOnly m_Today As String = Format(Today, "yyyy-MM-dd")
    Private ReadOnly m_Yesterday As String = Format(Today.AddDays(-1), "yyyy-MM-dd")
    Private ReadOnly m_Tomorrow As String = Format(Today.AddDays(1), "yyyy-MM-dd")

    ''' <summary>A sale (n 2) or purchase (n 1) line: 003's 14 fields, store place 1 (본창고).</summary>
    Private Sub SendTrade(ByVal n As Integer, ByVal sDate As String, ByVal sCcode As String, ByVal sPcode As String, ByVal nQnt As Integer, ByVal nPrice As Integer)
        Dim sLine As String = String.Join(vbTab, "", "상품", "규격", "0", nQnt, nQnt, nPrice, "1", sDate, sCcode, sPcode, "0", "", "0")
        Assert.Equal("s", modTransServer.GetSQLResult("PDA01" & vbTab & "U001" & vbTab & "003" & vbTab & n & vbCr & sLine & vbCr))
    End Sub

    ''' <summary>An order of C002 (수주) with two lines: 004's 12 fields a line.</summary>
    Private Sub SendOrder(ByVal sOrdDate As String, ByVal sDelDate As String)
        Dim sBody As String = String.Join(vbTab, "", "콜라 500ml", "500ml", "1", "2", "22", "1000", sOrdDate, sDelDate, "C002", "P001", "1") & vbCr & _
                              String.Join(vbTab, "", "감자칩", "60g", "0", "5", "5", "1500", sOrdDate, sDelDate, "C002", "P003", "1") & vbCr
        Assert.Equal("s", modTransServer.GetSQLResult("PDA01" & vbTab & "U001" & vbTab & "004" & vbTab & "0" & vbCr & sBody))
    End Sub

    ''' <summary>The rows a grid shows, each row's cells joined by TAB (MoveTests uses it too).</summary>
    Friend Shared Function GridRows(ByVal dg As DataGrid) As String()
        Dim found As New List(Of String)
        For Each dr As DataRow In CType(dg.DataSource, DataTable).Rows
            found.Add(String.Join(vbTab, dr.ItemArray))
        Next
        Return found.ToArray()
    End Function

    ''' <summary>Job 14: sales by date and name, and the customer pick list.</summary>
    <Fact>
    Public Sub Search_SalesByDateAndName_WithCustomerPickList()
        SendTrade(2, m_Today, "C001", "P001", 10, 1200)
        SendTrade(2, m_Today, "C003", "P003", 4, 1500)
        SendTrade(2, m_Yesterday, "C002", "P002", 3, 2200)
        Dim frm As FrmTradeInfo = Shown(New FrmTradeInfo)
        Assert.Equal("매출조회", frm.Text)
        Tap(frm.txtCName)                                    ' the focus leaves the results grid, which has it as the form opens

        Click(frm.btnSearch)
        Assert.Equal(New String() {"1" & vbTab & "한빛마트 본점" & vbTab & "상품" & vbTab & "10" & vbTab & "13200", _
                                   "2" & vbTab & "우리식당" & vbTab & "상품" & vbTab & "4" & vbTab & "6000"}, GridRows(frm.DGTradeSearch))

        ' Several buyers match: the pick list opens, and a click on its second row fills the customer.
        frm.txtCName.Text = "한빛"
        Click(frm.btnCSearch)
        Assert.True(frm.pnlCustomer.Visible)
        frm.DGCustomer.CurrentCell = New DataGridCell(1, 1)
        Click(frm.DGCustomer)
        Assert.False(frm.pnlCustomer.Visible)
        Assert.Equal("C002", frm.txtCCode.Text)
        Assert.Equal("한빛마트 역점", frm.txtCName.Text)

        Click(frm.btnSearch)
        Assert.Empty(GridRows(frm.DGTradeSearch))
        frm.Panel1.Controls.OfType(Of DateTimePicker)().Single().Value = Today.AddDays(-1)
        Click(frm.btnSearch)
        Assert.Equal(New String() {"3" & vbTab & "한빛마트 역점" & vbTab & "상품" & vbTab & "3" & vbTab & "6600"}, GridRows(frm.DGTradeSearch))

        ' One match fills the customer at once; none says so.
        frm.txtCName.Text = "우리"
        Click(frm.btnCSearch)
        Assert.Equal("C003", frm.txtCCode.Text)
        Assert.Equal("우리식당", frm.txtCName.Text)
        frm.txtCName.Text = "없는거래처"
        Click(frm.btnCSearch)
        Assert.Equal(New String() {"검색된 거래처가 없습니다"}, Boxes.Messages.ToArray())
    End Sub

    ''' <summary>
    ''' cboWhere: 0 orders by order date, 1 by delivery date, 2 purchases, 3 sales; the customer
    ''' search offers suppliers for purchases and buyers for sales.
    ''' </summary>
    <Fact>
    Public Sub Search_EachKindReadsItsTableAndDate()
        SendTrade(1, m_Today, "S001", "P002", 24, 1500)
        SendTrade(2, m_Today, "C002", "P001", 2, 1000)
        SendOrder(m_Today, m_Tomorrow)
        Dim frm As FrmTradeInfo = Shown(New FrmTradeInfo)
        Dim picker As DateTimePicker = frm.Panel1.Controls.OfType(Of DateTimePicker)().Single()

        frm.cboWhere.SelectedIndex = 2
        Assert.Equal("매입조회", frm.Text)
        Click(frm.btnSearch)
        Assert.Equal(New String() {"1" & vbTab & "대한식품" & vbTab & "상품" & vbTab & "24" & vbTab & "39600"}, GridRows(frm.DGTradeSearch))
        frm.txtCName.Text = "한빛"
        Click(frm.btnCSearch)
        Assert.Equal("검색된 거래처가 없습니다", Boxes.Last)
        frm.txtCName.Text = "푸른"
        Click(frm.btnCSearch)
        Assert.Equal("S002", frm.txtCCode.Text)

        frm.txtCName.Text = ""
        frm.cboWhere.SelectedIndex = 0
        Assert.Equal("주문조회", frm.Text)
        Click(frm.btnSearch)
        Assert.Equal(New String() {"1" & vbTab & "한빛마트 역점" & vbTab & m_Today & vbTab & m_Tomorrow}, GridRows(frm.DGTradeSearch))
        frm.cboWhere.SelectedIndex = 1
        Click(frm.btnSearch)
        Assert.Empty(GridRows(frm.DGTradeSearch))
        picker.Value = Today.AddDays(1)
        Click(frm.btnSearch)
        Assert.Equal(New String() {"1" & vbTab & "한빛마트 역점" & vbTab & m_Today & vbTab & m_Tomorrow}, GridRows(frm.DGTradeSearch))
        frm.cboWhere.SelectedIndex = 0
        Click(frm.btnSearch)
        Assert.Empty(GridRows(frm.DGTradeSearch))
    End Sub

    ''' <summary>Job 15: a sale's details, and an order's with its lines.</summary>
    <Fact>
    Public Sub Detail_OfSaleAndOfOrderWithLines()
        SendTrade(2, m_Today, "C003", "P003", 4, 1500)
        SendTrade(2, m_Today, "C001", "P001", 10, 1200)
        SendOrder(m_Today, m_Tomorrow)
        Dim frm As FrmTradeInfo = Shown(New FrmTradeInfo)
        Dim picker As DateTimePicker = frm.Panel1.Controls.OfType(Of DateTimePicker)().Single()
        picker.Value = Today.AddDays(-1)                     ' a search that finds nothing
        Click(frm.btnSearch)
        Click(frm.btnSearch_Detail)
        Assert.Equal("내역이 없습니다.", Boxes.Last)
        Assert.False(frm.pnlTrade.Visible)

        picker.Value = Today
        Click(frm.btnSearch)
        frm.DGTradeSearch.CurrentCell = New DataGridCell(2, 0)   ' the blank new-entry row has no details
        Click(frm.btnSearch_Detail)
        Assert.False(frm.pnlTrade.Visible)
        frm.DGTradeSearch.CurrentCell = New DataGridCell(1, 0)
        Click(frm.btnSearch_Detail)
        Assert.True(frm.pnlTrade.Visible)
        Assert.Equal(New String() {"2", "한빛마트 본점", "본창고", "상품", "규격", "10", "1,200", "12,000", "1,200", "13,200"}, _
            New String() {frm.txtScode.Text, frm.txtScname.Text, frm.txtSstorage.Text, frm.txtSpname.Text, frm.txtSpnorm.Text, _
                          frm.txtSqty.Text, frm.txtSprice.Text, frm.txtSgprice.Text, frm.txtSvprice.Text, frm.txtStotal.Text})
        Click(frm.btnClose)
        Assert.False(frm.pnlTrade.Visible)

        frm.cboWhere.SelectedIndex = 0
        Click(frm.btnSearch)
        Click(frm.btnSearch_Detail)
        Assert.True(frm.pnlOrder.Visible)
        Assert.Equal(New String() {"1", "한빛마트 역점", m_Today, m_Tomorrow}, _
            New String() {frm.txtOcode.Text, frm.txtOcname.Text, frm.txtOodate.Text, frm.txtOpdate.Text})
        Assert.Equal(New String() {"콜라 500ml" & vbTab & "500ml" & vbTab & "1" & vbTab & "2" & vbTab & "22" & vbTab & "1000", _
                                   "감자칩" & vbTab & "60g" & vbTab & "0" & vbTab & "5" & vbTab & "5" & vbTab & "1500"}, GridRows(frm.DGOrder))
        Assert.Equal(1, Boxes.Messages.Count)
    End Sub

    ''' <summary>Job 16: 삭제 on the list deletes the chosen sale, and an order with its lines.</summary>
    <Fact>
    Public Sub Delete_SaleAndOrderFromList()
        SendTrade(2, m_Today, "C001", "P001", 10, 1200)
        SendTrade(2, m_Today, "C003", "P003", 4, 1500)
        SendOrder(m_Today, m_Tomorrow)
        Dim frm As FrmTradeInfo = Shown(New FrmTradeInfo)
        Boxes.Reply = DialogResult.Yes

        Click(frm.btnSearch)
        frm.DGTradeSearch.CurrentCell = New DataGridCell(1, 0)
        Click(frm.btnDelete)
        Assert.Equal(New String() {"정말로 삭제하시겠습니까", "삭제 되었습니다"}, Boxes.Messages.ToArray())
        Assert.Equal(New String() {"1"}, Rows("SELECT code FROM sale"))
        Assert.Equal(1, GridRows(frm.DGTradeSearch).Length)

        frm.cboWhere.SelectedIndex = 0
        Click(frm.btnSearch)
        Click(frm.btnDelete)
        Assert.Equal("삭제 되었습니다", Boxes.Last)
        Assert.Empty(Rows("SELECT ordno FROM ordbook_m"))
        Assert.Empty(Rows("SELECT ordno FROM ordbook_s"))
        Assert.Empty(GridRows(frm.DGTradeSearch))
    End Sub

    ''' <summary>
    ''' 삭제 in the detail panels (a sale's btnDel, an order's btnOdel), an answer of No that keeps
    ''' the sale, and 삭제 with nothing listed.
    ''' </summary>
    <Fact>
    Public Sub Delete_FromDetailPanels_NoKeeps_NothingListed()
        SendTrade(2, m_Today, "C001", "P001", 10, 1200)
        SendOrder(m_Today, m_Tomorrow)
        Dim frm As FrmTradeInfo = Shown(New FrmTradeInfo)
        Click(frm.btnDelete)
        Assert.Equal("삭제 할 데이터가 없습니다", Boxes.Last)

        Click(frm.btnSearch)
        Click(frm.btnSearch_Detail)
        Boxes.Reply = DialogResult.No
        Click(frm.btnDel)
        Assert.False(frm.pnlTrade.Visible)
        Assert.Equal(1, Rows("SELECT code FROM sale").Length)
        Click(frm.btnSearch_Detail)
        Boxes.Reply = DialogResult.Yes
        Click(frm.btnDel)
        Assert.Empty(Rows("SELECT code FROM sale"))
        Assert.Equal("삭제 되었습니다", Boxes.Last)

        frm.cboWhere.SelectedIndex = 1
        frm.Panel1.Controls.OfType(Of DateTimePicker)().Single().Value = Today.AddDays(1)
        Click(frm.btnSearch)
        Click(frm.btnSearch_Detail)
        Boxes.Messages.Clear()
        Click(frm.btnOdel)
        Assert.False(frm.pnlOrder.Visible)
        Assert.Equal(New String() {"정말로 삭제하시겠습니까", "삭제되었습니다", "정말로 삭제하시겠습니까", "삭제 되었습니다"}, Boxes.Messages.ToArray())
        Assert.Empty(Rows("SELECT ordno FROM ordbook_m"))
        Assert.Empty(Rows("SELECT ordno FROM ordbook_s"))
        Assert.Empty(GridRows(frm.DGTradeSearch))
    End Sub

End Class
