''' <summary>
''' FrmInput, jobs 2 to 7: the trade kind, the customer and product searches with their prices,
''' adding, changing and deleting a line.
''' </summary>
Public Class InputLineTests
    Inherits ServerTest

    ''' <summary>FrmInput shown in a trade kind (0 주문, 1 매입, 2 매출), the customer searched by name.</summary>
    Private Function Open(ByVal nKind As Integer, Optional ByVal sCustomer As String = "") As FrmInput
        ' The kind is set before the customer search because that search depends on it; an empty
        ' name skips the search and leaves no customer chosen.
        Dim frm As FrmInput = Shown(New FrmInput)
        frm.i_cbWhere.SelectedIndex = nKind
        If sCustomer <> "" Then
            frm.txtCName.Text = sCustomer
            PressEnter(frm.txtCName)
        End If
        Return frm
    End Function

    Private Shared Sub Search(ByVal frm As FrmInput, ByVal sProduct As String)
        ' Enter in the product name box runs the product search, which also fills the price for
        ' the current customer and kind.
        frm.txtPName.Text = sProduct
        PressEnter(frm.txtPName)
    End Sub

    Private Shared Sub AddLine(ByVal frm As FrmInput, ByVal sProduct As String, ByVal sBoxes As String, ByVal sPieces As String, Optional ByVal sDC As String = "")
        Search(frm, sProduct)
        ' An empty sDC clears any discount left from an earlier line before the save adds the line
        ' to the grid.
        frm.TxtBoxQnt.Text = sBoxes
        frm.txtQty.Text = sPieces
        frm.TxtDC.Text = sDC
        Click(frm.BtnSave)
    End Sub

    Private Shared Function Lines(ByVal frm As FrmInput) As DataTable
        ' The grid's DataSource is the DataTable of entered lines, one row per slip line, with its
        ' fields in the order that the server's action 003 takes.
        Return CType(frm.DGTrade.DataSource, DataTable)
    End Function

    <Fact>
    Public Sub TradeKind_SetsPriceKindPanelAndFields()
        ' Each kind has its own panel colour and set of fields, and the price a search fills
        ' depends on the kind: 1200 for 매출 and 주문, 800 for 매입 from 대한.
        Dim frm As FrmInput = Open(2, "우리식당")
        Assert.Equal(Color.FromArgb(199, 230, 199), frm.PnlTrade.BackColor)
        Assert.True(frm.cbStorage.Visible And frm.TxtDC.Visible And frm.btnPrice.Visible)
        Assert.False(frm.cbDate.Visible)
        Search(frm, "콜라")
        Assert.Equal("1200", frm.TxtPrice.Text)

        frm.i_cbWhere.SelectedIndex = 1
        ' Changing the kind clears the chosen customer, so a new customer search is needed before
        ' the next price check.
        Assert.Equal("", frm.txtCcode.Text)
        Assert.Equal(Color.FromArgb(247, 219, 215), frm.PnlTrade.BackColor)
        Assert.True(frm.cbStorage.Visible And frm.TxtDC.Visible)
        Assert.False(frm.cbDate.Visible Or frm.btnPrice.Visible)
        frm.txtCName.Text = "대한"
        PressEnter(frm.txtCName)
        Search(frm, "콜라")
        Assert.Equal("800", frm.TxtPrice.Text)

        frm.i_cbWhere.SelectedIndex = 0
        Assert.Equal(Color.FromArgb(255, 255, 192), frm.PnlTrade.BackColor)
        Assert.True(frm.cbDate.Visible)
        Assert.Equal(0, frm.cbDate.SelectedIndex)
        Assert.False(frm.cbStorage.Visible Or frm.TxtDC.Visible Or frm.btnPrice.Visible)
        frm.txtCName.Text = "우리"
        PressEnter(frm.txtCName)
        Search(frm, "콜라")
        Assert.Equal("1200", frm.TxtPrice.Text)
        Assert.Empty(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub TradeKind_UserWithHiddenBuyPrices_StaysOutOfPurchase()
        ' The option is a string flag set before the form opens; asking for 매입 then shows the
        ' warning and puts the kind back to 매출, index 2.
        modMain.BUYPRICEHIDE_Opt = "True"
        Dim frm As FrmInput = Open(1)
        Assert.StartsWith("매입단가숨김", Boxes.Last)
        Assert.Equal(2, frm.i_cbWhere.SelectedIndex)
        Assert.Equal(Color.FromArgb(199, 230, 199), frm.PnlTrade.BackColor)
    End Sub

    <Fact>
    Public Sub CustomerSearch_OneFills_SeveralOpenPickList_NoneSaysSo()
        Dim frm As FrmInput = Open(2, "우리")
        Assert.Equal("C003", frm.txtCcode.Text)
        Assert.Equal("우리식당", frm.txtCName.Text)

        frm.txtCName.Text = "한빛"
        ' BtnCustom runs the same search as Enter; with several matches it opens the pick list
        ' instead of filling the fields.
        Click(frm.BtnCustom)
        Assert.True(frm.pnlCustomer.Visible)
        ' Row 1 of the list is selected, and a click on the grid confirms it and closes the panel.
        frm.DGCustomer.CurrentCell = New DataGridCell(1, 1)
        Click(frm.DGCustomer)
        Assert.False(frm.pnlCustomer.Visible)
        Assert.Equal("C002", frm.txtCcode.Text)
        Assert.Equal("한빛마트 역점", frm.txtCName.Text)

        ' 매출 finds buyers only, 매입 suppliers only.
        frm.txtCName.Text = "대한"
        PressEnter(frm.txtCName)
        Assert.Equal("검색된 거래처가 없습니다", Boxes.Last)
        frm.i_cbWhere.SelectedIndex = 1
        frm.txtCName.Text = "대한"
        PressEnter(frm.txtCName)
        Assert.Equal("S001", frm.txtCcode.Text)
        ' Only the 매출 none-found message is expected; the single match under 매입 fills the fields
        ' without one.
        Assert.Single(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub CustomerSearch_OneMatch_ClearsTheLinesEntered()
        Dim frm As FrmInput = Open(2, "우리")
        AddLine(frm, "콜라", "", "1")
        Assert.Equal(1, Lines(frm).Rows.Count)
        frm.txtCName.Text = "역점"
        ' A different customer found by a single match drops every line entered for the previous
        ' customer.
        PressEnter(frm.txtCName)
        Assert.Equal("C002", frm.txtCcode.Text)
        Assert.Equal(0, Lines(frm).Rows.Count)
    End Sub

    <Fact>
    Public Sub ProductSearch_PriceFromProductSpecialOrMultiTier()
        ' Both price options are set before the form opens; LabDan shows which source gave the
        ' price.
        modMain.SpecialPriceUse_Opt = "1"
        modMain.UseMultyPrice_Opt = "True"
        Dim frm As FrmInput = Open(2, "우리")
        Search(frm, "콜라")
        Assert.Equal("P001", frm.txtPCode.Text)
        Assert.Equal("콜라 500ml", frm.txtPName.Text)
        Assert.Equal("500ml", frm.txtPNorm.Text)
        Assert.Equal("1200", frm.TxtPrice.Text)
        Assert.Equal("기본", frm.LabDan.Text)

        frm.txtCName.Text = "역점"
        PressEnter(frm.txtCName)
        Search(frm, "콜라")
        ' 역점 has a special price for 콜라, 1000 instead of 1200.
        Assert.Equal("1000", frm.TxtPrice.Text)
        Assert.Equal("특별", frm.LabDan.Text)

        frm.txtCName.Text = "본점"
        PressEnter(frm.txtCName)
        Search(frm, "사이다")
        ' 본점 has a multi-tier price for 사이다, 2000 instead of the product's 2200.
        Assert.Equal("2000", frm.TxtPrice.Text)
        Assert.Equal("다중", frm.LabDan.Text)

        ' With the options off, both come back to the product's price.
        modMain.SpecialPriceUse_Opt = "0"
        modMain.UseMultyPrice_Opt = "False"
        ' The options are read again at search time, so the same open form picks up the change on
        ' the next search.
        Search(frm, "사이다")
        Assert.Equal("2200", frm.TxtPrice.Text)
        frm.txtCName.Text = "역점"
        PressEnter(frm.txtCName)
        Search(frm, "콜라")
        Assert.Equal("1200", frm.TxtPrice.Text)
        Assert.Equal("기본", frm.LabDan.Text)
        Assert.Empty(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub ProductSearch_PercentTier_TakesDanBaseAndRounding()
        ' A percent tier row for 감자칩 (P003) that 본점 is expected to fall under.
        Rows("INSERT INTO multy_price (pcode, part, pseq, price, pricetype) VALUES ('P003', 1, 1, 89, 2)")
        modMain.UseMultyPrice_Opt = "True"
        Dim frm As FrmInput = Open(2, "본점")
        ' Sets the price base and rounding globals and searches again, so each call recomputes the
        ' tier price from the same product and customer.
        Dim Price = Function(sBase As String, nTypeWon As Integer, nDigit As Integer) As String
                        modMain.DanBase = sBase
                        modMain.g_iTypeWon = nTypeWon
                        modMain.g_iTypeWonRnd = nDigit
                        Search(frm, "감자칩")
                        Assert.Equal("다중", frm.LabDan.Text)
                        Return frm.TxtPrice.Text
                    End Function
        ' 89% of the sale price 1500, the buy price 900 and the base price 1200.
        Assert.Equal("1335", Price("1", 0, 0))
        Assert.Equal("801", Price("0", 0, 0))
        Assert.Equal("1068", Price("2", 0, 0))
        ' 1335 rounded at the hundreds, raised at the hundreds, cut at the tens.
        Assert.Equal("1300", Price("1", 1, -2))
        Assert.Equal("1400", Price("1", 2, -2))
        Assert.Equal("1330", Price("1", 3, -1))
    End Sub

    <Fact>
    Public Sub ProductSearch_SeveralOpenPickList_NoneSaysSo_CustomerFirst()
        modMain.UseMultyPrice_Opt = "True"
        Dim frm As FrmInput = Open(2)
        ' Without a customer the product search refuses, even for an empty name, and leaves the
        ' list panel shut.
        Search(frm, "")
        Assert.Equal("거래처를 먼저 선택해 주세요", Boxes.Last)
        Assert.False(frm.pnlProduct.Visible)

        frm.txtCName.Text = "본점"
        PressEnter(frm.txtCName)
        ' BtnProduct with an empty product name lists all three products for this customer.
        Click(frm.BtnProduct)
        Assert.True(frm.pnlProduct.Visible)
        Dim list As DataTable = CType(frm.DGProduct.DataSource, DataTable)
        Assert.Equal(3, list.Rows.Count)
        ' The row is found by its 코드 column rather than by a fixed index, so the test does not
        ' rest on the list's order.
        Dim iRow As Integer = list.Rows.IndexOf(list.Select("코드 = 'P002'")(0))
        frm.DGProduct.CurrentCell = New DataGridCell(iRow, 1)
        Click(frm.DGProduct)
        Assert.False(frm.pnlProduct.Visible)
        Assert.Equal("P002", frm.txtPCode.Text)
        Assert.Equal("사이다 1.5L", frm.txtPName.Text)
        Assert.Equal("2000", frm.TxtPrice.Text)
        Assert.Equal("다중", frm.LabDan.Text)
        ' Picking from the list only fills the fields; without the auto-save option no line is
        ' added.
        Assert.Equal(0, Lines(frm).Rows.Count)

        Search(frm, "없는상품")
        Assert.Equal("검색된 상품이 없습니다", Boxes.Last)
    End Sub

    <Fact>
    Public Sub ProductSearch_MainSupplierAndAutoSave()
        ' SelectJuBuy_Opt fills the product's main supplier in as the customer, and
        ' SelectStartSave_Opt adds a line as soon as the product is found.
        modMain.SelectJuBuy_Opt = "True"
        modMain.SelectStartSave_Opt = "True"
        Dim frm As FrmInput = Open(1)
        Search(frm, "감자칩")
        Assert.Equal("S002", frm.txtCcode.Text)
        Assert.Equal("푸른유통", frm.txtCName.Text)
        ' The auto-saved line takes one piece at the buy price: field 10 is the product code, 6
        ' the price and 5 the total pieces.
        Dim line As DataRow = Lines(frm).Rows(0)
        Assert.Equal("P003", line(10))
        Assert.Equal("900", line(6))
        Assert.Equal("1", line(5))
        Assert.Equal("900", frm.TxtTotal.Text)
        Assert.Equal("", frm.txtPCode.Text)
        Assert.True(frm.PnlSave.Visible)

        ' 매출 takes no supplier: a customer is still asked for.
        frm.i_cbWhere.SelectedIndex = 2
        Search(frm, "감자칩")
        Assert.Equal("거래처를 먼저 선택해 주세요", Boxes.Last)
        Assert.Equal("", frm.txtCcode.Text)
    End Sub

    <Fact>
    Public Sub AddLine_BoxesTimesPackPlusPieces_DiscountKinds_RunningTotal()
        Dim frm As FrmInput = Open(2, "우리")
        AddLine(frm, "콜라", "2", "5", "1000")
        Dim line As DataRow = Lines(frm).Rows(0)
        ' 45 total pieces from 2 boxes and 5 pieces means 20 per box for 콜라, and the amount is 45
        ' × 1200 − 1000 = 53,000; field 7 is the store's 1-based place.
        Assert.Equal(New Object() {"우리식당", "콜라 500ml", "500ml", "2", "5", "45", "1200", "1", Format(Today, "yyyy-MM-dd"), "C003", "P001", "1000", "8801000000011", "0"}, line.ItemArray)
        Assert.Equal("53,000", frm.TxtTotal.Text)
        Assert.Equal("", frm.txtPCode.Text)
        ' After each save the product fields are cleared and the quantity goes back to 1.
        Assert.Equal("1", frm.txtQty.Text)

        ' Kind 1: the discount is per piece.
        modMain.SelectDCKind_Opt = 1
        ' 1 box of 12 plus 3 pieces makes 15, the discount of 100 per piece becomes 1500, and 15 ×
        ' 2200 − 1500 = 31,500 brings the total to 84,500.
        AddLine(frm, "사이다", "1", "3", "100")
        Assert.Equal("15", Lines(frm).Rows(1)(5))
        Assert.Equal("1500", Lines(frm).Rows(1)(11))
        Assert.Equal("84,500", frm.TxtTotal.Text)
        Assert.Empty(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub AddLine_Refusals()
        Dim frm As FrmInput = Open(2, "우리")
        Search(frm, "콜라")
        ' Each step adds a fault while the earlier ones stay in place and the newest message wins,
        ' so the form checks the customer before the product, the product before the price and the
        ' price before the quantity.
        frm.txtQty.Text = "0"
        Click(frm.BtnSave)
        Assert.Equal("수량을 정확히 입력하세요.", Boxes.Last)
        frm.TxtPrice.Text = ""
        Click(frm.BtnSave)
        Assert.Equal("금액을 입력하세요.", Boxes.Last)
        frm.txtPCode.Text = ""
        Click(frm.BtnSave)
        Assert.Equal("상품를 입력해 주십시요", Boxes.Last)
        Click(frm.BtnTxtClear4)
        Click(frm.BtnSave)
        Assert.Equal("거래처를 입력해 주십시요", Boxes.Last)
        Assert.Equal(0, Lines(frm).Rows.Count)
        Assert.Equal(4, Boxes.Messages.Count)

        ' 50 lines already listed: the next is refused.
        frm.txtCName.Text = "우리"
        PressEnter(frm.txtCName)
        ' The code, price and quantity are typed straight in without a search; 51 saves give 50
        ' lines at 1200, 60,000 in all, and one refusal.
        For i As Integer = 1 To 51
            frm.txtPCode.Text = "P001"
            frm.TxtPrice.Text = "1200"
            frm.txtQty.Text = "1"
            Click(frm.BtnSave)
        Next
        Assert.Equal(50, Lines(frm).Rows.Count)
        Assert.Equal(5, Boxes.Messages.Count)
        Assert.StartsWith("한번에 처리 할 수 있는 내역은 50건", Boxes.Last)
        Assert.Equal("60,000", frm.TxtTotal.Text)
    End Sub

    <Fact>
    Public Sub AddLine_StockWarning_YesAdds_NoRefuses()
        modMain.SelectStockMsg_Opt = "True"
        ' 매입 adds to the stock: no warning.
        Dim frm As FrmInput = Open(1, "대한")
        ' Buying 9 boxes of 콜라 into the store gives no warning even with the option on.
        AddLine(frm, "콜라", "9", "0")
        Assert.Equal(1, Lines(frm).Rows.Count)

        ' 본창고 holds 100 콜라, 제2창고 50.
        frm.i_cbWhere.SelectedIndex = 2
        frm.txtCName.Text = "우리"
        PressEnter(frm.txtCName)
        ' 5 boxes are 100 pieces, exactly what 본창고 holds, so no warning is shown.
        AddLine(frm, "콜라", "5", "0")
        Assert.Equal(1, Lines(frm).Rows.Count)
        Assert.Empty(Boxes.Messages)

        ' Index 1 is 제2창고 with 50 pieces, and 3 boxes are 60, more than it holds.
        frm.cbStorage.SelectedIndex = 1
        Boxes.Reply = DialogResult.No
        AddLine(frm, "콜라", "3", "0")
        Assert.Equal("재고가 부족합니다. 그래도 처리하시겠습니까?", Boxes.Last)
        Assert.Equal(1, Lines(frm).Rows.Count)

        Boxes.Reply = DialogResult.Yes
        Click(frm.BtnSave)
        Assert.Equal(2, Lines(frm).Rows.Count)
        ' The line records place 2, the 1-based place of the second store, which the server's
        ' action 003 maps back through storehouse rowid order.
        Assert.Equal("2", Lines(frm).Rows(1)(7))
        ' Both the refused save and the accepted one asked the question.
        Assert.Equal(2, Boxes.Messages.Count)
    End Sub

    <Fact>
    Public Sub GridEdit_BoxesOrPieces_RecomputesPiecesAndTotal()
        Dim frm As FrmInput = Open(2, "우리")
        AddLine(frm, "콜라", "2", "5")
        AddLine(frm, "사이다", "0", "1")
        ' 54,000 for 45 콜라 at 1200, plus 2,200 for one 사이다.
        Assert.Equal("56,200", frm.TxtTotal.Text)
        Dim sEntry As String = ""
        ' Each number pad that a grid tap opens gets sEntry typed in and is confirmed with its 확인
        ' button.
        Boxes.OnDialog = Sub(f As Form)
                             Dim pad As FrmNum = CType(f, FrmNum)
                             pad.TxtNum.Text = sEntry
                             Click(pad.Controls.OfType(Of Button)().First(Function(b) b.Text = "확인"))
                         End Sub

        sEntry = "3"
        ' Moving to column 3, the boxes, opens the pad; 3 boxes and 5 pieces give 65, and 65 ×
        ' 1200 + 2,200 = 80,200.
        frm.DGTrade.CurrentCell = New DataGridCell(0, 3)
        Assert.Equal("3", frm.DGTrade(0, 3).ToString)
        Assert.Equal("65", frm.DGTrade(0, 5).ToString)
        Assert.Equal("80,200", frm.TxtTotal.Text)

        Application.DoEvents()                               ' the next tap comes as a message of its own
        sEntry = "7"
        ' Column 4 is the pieces: 3 boxes and 7 pieces give 67, and 67 × 1200 + 2,200 = 82,600,
        ' while the other line stays at 1.
        frm.DGTrade.CurrentCell = New DataGridCell(0, 4)
        Assert.Equal("7", frm.DGTrade(0, 4).ToString)
        Assert.Equal("67", frm.DGTrade(0, 5).ToString)
        Assert.Equal("82,600", frm.TxtTotal.Text)
        Assert.Equal("1", frm.DGTrade(1, 5).ToString)

        frm.DGTrade.CurrentCell = New DataGridCell(2, 3)     ' the grid's blank new-entry row holds no line
        Assert.Equal(2, Lines(frm).Rows.Count)
        Assert.Equal("82,600", frm.TxtTotal.Text)
    End Sub

    <Fact>
    Public Sub DeleteLine_YesRemoves_NoKeeps_EmptySaysSo()
        Dim frm As FrmInput = Open(2, "우리")
        AddLine(frm, "콜라", "", "1")
        AddLine(frm, "사이다", "", "1")
        Assert.Equal("3,400", frm.TxtTotal.Text)
        ' Row 0, the 콜라 line, is selected, and Boxes.Reply answers the confirmation.
        frm.DGTrade.CurrentCell = New DataGridCell(0, 1)
        Boxes.Reply = DialogResult.No
        Click(frm.BtnDel)
        Assert.Equal("선택된 전표 자료를 정말로 삭제 하시겠습니까?", Boxes.Last)
        Assert.Equal(2, Lines(frm).Rows.Count)

        Boxes.Reply = DialogResult.Yes
        Click(frm.BtnDel)
        Assert.Equal(1, Lines(frm).Rows.Count)
        Assert.Equal("P002", Lines(frm).Rows(0)(10))
        Assert.Equal("2,200", frm.TxtTotal.Text)
        Assert.True(frm.PnlDel.Visible)
        frm.DGTrade.CurrentCell = New DataGridCell(1, 1)     ' the blank new-entry row: nothing is deleted
        Click(frm.BtnDel)
        Assert.Equal(1, Lines(frm).Rows.Count)
        frm.DGTrade.CurrentCell = New DataGridCell(0, 1)

        ' Reply is still Yes, so the last line goes without further setup and the total drops to
        ' 0.
        Click(frm.BtnDel)
        Assert.Equal(0, Lines(frm).Rows.Count)
        Assert.Equal("0", frm.TxtTotal.Text)
        Click(frm.BtnDel)
        ' With no lines left, the form says so instead of asking.
        Assert.Equal("삭제 할 데이터가 없습니다.", Boxes.Last)
        Assert.Equal(5, Boxes.Messages.Count)
    End Sub

End Class
