''' <summary>FrmInput set up as a user does it: the trade kind, a customer found by name, lines added.</summary>
Public MustInherit Class InputTest
    Inherits ServerTest

    ''' <summary>
    ''' Formatted like the dealdate column, so it matches stored dates and printed lines.
    ''' </summary>
    Protected ReadOnly sToday As String = Format(Now, "yyyy-MM-dd")

    ''' <summary>
    ''' Picks the trade kind by index (the tests use 0 for order, 1 for purchase, 2 for sale) and
    ''' searches the customer by name with BtnCustom.
    ''' </summary>
    Protected Function NewSlip(ByVal nKind As Integer, ByVal sCustomer As String) As FrmInput
        Dim frm As FrmInput = Shown(New FrmInput)
        frm.i_cbWhere.SelectedIndex = nKind
        frm.txtCName.Text = sCustomer
        Click(frm.BtnCustom)
        Return frm
    End Function

    ''' <summary>
    ''' Finds the product by name, fills boxes, pieces and discount, and saves the line onto the
    ''' slip grid; an empty string leaves that box blank.
    ''' </summary>
    Protected Shared Sub AddLine(ByVal frm As FrmInput, ByVal sProduct As String, ByVal sBoxes As String, ByVal sPieces As String, Optional ByVal sDC As String = "")
        frm.txtPName.Text = sProduct
        Click(frm.BtnProduct)
        frm.TxtBoxQnt.Text = sBoxes
        frm.txtQty.Text = sPieces
        frm.TxtDC.Text = sDC
        Click(frm.BtnSave)
    End Sub

    ''' <summary>The rows of a query on the server, fields joined by a space and rows by "/".</summary>
    Protected Function Query(ByVal sSQL As String) As String
        ' Rows gives one tab-separated string per row; no rows give an empty result, and a tab
        ' inside a field also becomes a space.
        Return String.Join("/", Rows(sSQL)).Replace(vbTab, " ")
    End Function

    ''' <summary>
    ''' Split yields one more piece than there are non-overlapping matches, hence the minus one.
    ''' </summary>
    Protected Shared Function Count(ByVal sText As String, ByVal sPart As String) As Integer
        Return Split(sText, sPart).Length - 1
    End Function

End Class

''' <summary>FrmInput jobs 8, 9 and 11: sending, preview and printing, the number pad, +/−, grid size, menu.</summary>
Public Class InputSendTests
    Inherits InputTest

    ''' <summary>
    ''' A sale slip sends every line to the sale table, lowers stock at store 1, raises the
    ''' customer's sale balance and then clears the slip.
    ''' </summary>
    <Fact>
    Public Sub Send_Sale_ServerHoldsLinesStockAndBalance()
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")   ' C001, VAT added
        AddLine(frm, "콜라", "1", "5")                      ' 1 box of 20 + 5 at 1,200
        AddLine(frm, "감자칩", "", "3", "500")              ' 3 at 1,500, 500 off
        Click(frm.BtnSend)

        Assert.Equal("전송 완료 되었습니다", Boxes.Last)
        ' 25 × 1,200 = 30,000 plus 10% VAT 3,000; 3 × 1,500 = 4,500 less 500 = 4,000, with VAT
        ' 400.
        Assert.Equal("C001 1 P001 25 1200 0 30000 3000 33000/C001 1 P003 3 1500 500 4000 400 4400",
                     Query("SELECT ccode, scode, pcode, qnt, price, dc, amount, tax, total FROM sale WHERE dealdate = '" & sToday & "' ORDER BY code"))
        ' Store 1 stock falls by the pieces sold: 100 − 25 = 75 and 80 − 3 = 77.
        Assert.Equal("P001 75/P003 77", Query("SELECT pcode, qnt FROM invn_real WHERE scode = 1 AND pcode <> 'P002' ORDER BY pcode"))
        ' The totals with VAT are added to the balance: 150,000 + 33,000 + 4,400 = 187,400.
        Assert.Equal("187400", Query("SELECT curn_baln_sale FROM customer WHERE code = 'C001'"))
        Assert.Equal("", frm.txtCcode.Text)
        Assert.Equal(0, CType(frm.DGTrade.DataSource, DataTable).Rows.Count)
    End Sub

    ''' <summary>
    ''' A purchase goes only to buy, raising stock at the store chosen in cbStorage and the
    ''' supplier's buy balance.
    ''' </summary>
    <Fact>
    Public Sub Send_Purchase_GoesToBuyAtTheChosenStore()
        Dim frm As FrmInput = NewSlip(1, "대한식품")         ' S001, VAT added
        frm.cbStorage.SelectedIndex = 1                      ' 제2창고
        AddLine(frm, "사이다", "2", "0")                     ' 2 boxes of 12 at the buy price 1,500
        Click(frm.BtnSend)

        ' 24 × 1,500 = 36,000 with 10% VAT 3,600, so the total is 39,600.
        Assert.Equal("S001 2 P002 24 1500 36000 3600 39600", Query("SELECT ccode, scode, pcode, qnt, price, amount, tax, total FROM buy"))
        Assert.Equal("", Query("SELECT code FROM sale"))
        ' Stock at store 2 rises by the 24 pieces bought: 30 + 24 = 54.
        Assert.Equal("54", Query("SELECT qnt FROM invn_real WHERE pcode = 'P002' AND scode = 2"))
        ' The buy balance grows by the total with VAT: 500,000 + 39,600.
        Assert.Equal("539600", Query("SELECT curn_baln_buy FROM customer WHERE code = 'S001'"))
    End Sub

    ''' <summary>
    ''' An order slip writes a header to ordbook_m and its lines to ordbook_s, with its kind set by
    ''' cbDate, and leaves sale, buy and stock untouched.
    ''' </summary>
    <Fact>
    Public Sub Send_Order_수주Or발주ByCbDate()
        Dim frm As FrmInput = NewSlip(0, "우리식당")          ' 주문 starts on 수주
        AddLine(frm, "콜라", "1", "5")
        Click(frm.BtnSend)
        frm.cbDate.SelectedIndex = 1                         ' 발주
        frm.txtCName.Text = "대한식품"
        Click(frm.BtnCustom)
        AddLine(frm, "사이다", "2", "0")
        Click(frm.BtnSend)

        ' 수주 is stored as kind 1 and 발주 as kind 0; both dates are today's.
        Assert.Equal("1 C003 1 T T/2 S001 0 T T", Query("SELECT ordno, ccode, kind, orddate, deldate FROM ordbook_m ORDER BY ordno").Replace(sToday, "T"))
        ' totqnt is boxes × box size + pieces: 1 × 20 + 5 = 25 and 2 × 12 + 0 = 24.
        Assert.Equal("1 P001 1 5 25/2 P002 2 0 24", Query("SELECT ordno, pcode, boxqnt, qnt, totqnt FROM ordbook_s ORDER BY ordno"))
        Assert.Equal("1200", Query("SELECT price FROM ordbook_s WHERE ordno = 1"))
        Assert.Equal("", Query("SELECT code FROM sale UNION SELECT code FROM buy"))
        Assert.Equal("100", Query("SELECT qnt FROM invn_real WHERE pcode = 'P001' AND scode = 1"))
    End Sub

    ''' <summary>
    ''' Sending or printing an empty slip is refused; a send the server refuses keeps the customer
    ''' and lines and writes no sale.
    ''' </summary>
    <Fact>
    Public Sub EmptySlipRefused_AndAFailedSendKeepsTheSlip()
        Dim frm As FrmInput = NewSlip(2, "우리식당")
        Click(frm.BtnSend)
        Assert.Equal("전송 데이타가 없습니다.", Boxes.Last)
        Click(frm.BtnPnt)
        Assert.Equal("출력할 데이터가 없습니다.", Boxes.Last)
        Assert.Equal("", Printed())

        AddLine(frm, "콜라", "", "2")
        Rows("DELETE FROM customer WHERE code = 'C003'")     ' the server now refuses the slip
        Click(frm.BtnSend)
        Assert.Equal("전송에 실패하였습니다.", Boxes.Last)
        Assert.Equal("C003", frm.txtCcode.Text)
        Assert.Equal(1, CType(frm.DGTrade.DataSource, DataTable).Rows.Count)
        Assert.Equal("", Query("SELECT code FROM sale"))
    End Sub

    ''' <summary>
    ''' With preview on, BtnPnt fills txtPreview in the layout chosen by g_Settings("Printer") and
    ''' neither prints nor sends until 인쇄 is pressed.
    ''' </summary>
    <Fact>
    Public Sub Preview_EachLayout_ThenPrintSends()
        modMain.PrintPreviewUse_Opt = "True"
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")
        AddLine(frm, "콜라", "1", "5")
        ' One line particular to each layout, 0 to 2, which must appear exactly once in its
        ' preview.
        Dim sLayout() As String = {"콜라 500 25    30,000", "판매합계( 1건):           30,000", "총합  계액: 30,000"}
        For i As Integer = 0 To 2
            modMain.g_Settings("Printer") = CStr(i)
            ' Hiding the panel first proves each click shows it again.
            frm.pnlPreveiw.Visible = False
            Click(frm.BtnPnt)
            Assert.True(frm.pnlPreveiw.Visible)
            Assert.Contains("공급받는자: 한빛마트 본점", frm.txtPreview.Text)
            Assert.Equal(1, Count(frm.txtPreview.Text, sLayout(i)))
        Next
        Assert.Equal("", Printed())
        Assert.Equal("", Query("SELECT code FROM sale"))

        Click(frm.btnPrints)                                 ' 인쇄 on the preview
        Assert.False(frm.pnlPreveiw.Visible)
        ' The printed line shows 1 box, 5 pieces, 25 in all and 30,000, and the slip is sent
        ' afterwards.
        Assert.Contains("1/5/25                    30,000", Printed())
        Assert.Equal("전송 완료 되었습니다", Boxes.Last)
        Assert.Equal("P001 25", Query("SELECT pcode, qnt FROM sale"))
    End Sub

    ''' <summary>
    ''' With preview off, BtnPnt prints the slip in each layout and sends it.
    ''' </summary>
    <Fact>
    Public Sub Print_EachLayout_InCopies_ThenSends()
        modMain.PrtBatVeiw_Opt = "True"
        ' Two copies, so every checked line must appear twice in the output.
        modMain.PrintPageNum_Opt = "2"
        Dim sLayout() As String = {"콜라 500    25    30,000", "판매합계( 1건):           30,000", "소계(품목수량: 1건):      30,000"}
        For i As Integer = 0 To 2
            modMain.g_Settings("Printer") = CStr(i)
            Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")
            AddLine(frm, "콜라", "1", "5")
            Click(frm.BtnPnt)
            Assert.Equal(2, Count(Printed(), "공급받는자: 한빛마트 본점"))
            Assert.Equal(2, Count(Printed(), sLayout(i)))
            ' Each print also sends, so sale rows grow by one per layout.
            Assert.Equal(i + 1, Rows("SELECT code FROM sale").Length)
            Assert.Equal("전송 완료 되었습니다", Boxes.Last)
            ' Deleting the output file lets the next Printed() see only the next slip.
            IO.File.Delete(Bluebird.BIP.Printer.Printer.OutputFile)
        Next
    End Sub

    ''' <summary>
    ''' A line edited to zero pieces still counts as a line (2건) but adds nothing to the 30,000
    ''' total, in preview and in print, for layouts 1 and 2.
    ''' </summary>
    <Fact>
    Public Sub PreviewAndPrint_ALineEditedToNoPieces_AddsNothing()
        modMain.PrintPreviewUse_Opt = "True"
        Dim frm As FrmInput = ZeroLineSlip()
        Dim sPreview() As String = {"판매합계( 2건):           30,000", "총합  계액: 30,000"}
        For i As Integer = 1 To 2
            modMain.g_Settings("Printer") = CStr(i)
            Click(frm.BtnPnt)
            Assert.Equal(1, Count(frm.txtPreview.Text, sPreview(i - 1)))
        Next
        modMain.PrintPreviewUse_Opt = "False"
        Dim sPrint() As String = {"판매합계( 2건):           30,000", "소계(품목수량: 2건):      30,000"}
        For i As Integer = 1 To 2
            modMain.g_Settings("Printer") = CStr(i)
            Click(ZeroLineSlip().BtnPnt)
            Assert.Equal(1, Count(Printed(), sPrint(i - 1)))
            IO.File.Delete(Bluebird.BIP.Printer.Printer.OutputFile)
        Next
    End Sub

    ''' <summary>콜라 25 at 1,200, and 사이다 whose one piece was set to 0 on the grid.</summary>
    Private Function ZeroLineSlip() As FrmInput
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")
        AddLine(frm, "콜라", "1", "5")
        AddLine(frm, "사이다", "", "1")
        ' The number pad is answered with 0 and confirmed.
        Boxes.OnDialog = Sub(f)
                             CType(f, FrmNum).TxtNum.Text = "0"
                             Click(f.Controls.OfType(Of Button).First(Function(b) b.Text = "확인"))
                         End Sub
        ' Moving to row 1, column 4 opens the pad; its 0 lands in column 5 of 사이다's row, leaving
        ' only 콜라's 25 × 1,200.
        frm.DGTrade.CurrentCell = New DataGridCell(1, 4)
        Assert.Equal("0", frm.DGTrade(1, 5).ToString)
        Assert.Equal("30,000", frm.TxtTotal.Text)
        Return frm
    End Function

    ''' <summary>
    ''' With the customer deleted, each preview layout shows only the exception's message, and
    ''' printing shows it followed by the send failure.
    ''' </summary>
    <Fact>
    Public Sub PreviewAndPrint_CustomerGoneFromTheServer_SayWhy()
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")
        AddLine(frm, "콜라", "1", "5")
        Rows("DELETE FROM customer WHERE code = 'C001'")
        Const sWhy As String = "Index was outside the bounds of the array."
        modMain.PrintPreviewUse_Opt = "True"
        For i As Integer = 0 To 2
            modMain.g_Settings("Printer") = CStr(i)
            Click(frm.BtnPnt)
            Assert.Equal(New String() {sWhy}, Boxes.Messages.ToArray())
            ' Cleared every round, so each layout must raise its own single message.
            Boxes.Messages.Clear()
        Next
        modMain.PrintPreviewUse_Opt = "False"
        Click(frm.BtnPnt)                                    ' printing with layout 2
        Assert.Equal(New String() {sWhy, "전송에 실패하였습니다."}, Boxes.Messages.ToArray())
    End Sub

    ''' <summary>
    ''' With KeyNumView_Opt on, each tap on an entry box opens FrmNum once and writes its answer
    ''' into that box.
    ''' </summary>
    <Fact>
    Public Sub NumberPad_FillsQuantityPriceDiscountAndBoxes()
        modMain.KeyNumView_Opt = "True"
        Dim sAnswer As String = ""
        Dim nOpened As Integer = 0
        Boxes.OnDialog = Sub(f)
                             Dim pad As FrmNum = CType(f, FrmNum)
                             nOpened += 1
                             pad.TxtNum.Text = sAnswer
                             ' A blank answer presses 취소 and any other presses 확인; nOpened counts
                             ' every opening.
                             Click(pad.Controls.OfType(Of Button).First(Function(b) b.Text = If(sAnswer = "", "취소", "확인")))
                         End Sub
        Dim frm As FrmInput = Shown(New FrmInput)
        Dim fields() As TextBox = {frm.txtQty, frm.TxtPrice, frm.TxtDC, frm.TxtBoxQnt}
        For i As Integer = 0 To fields.Length - 1            ' each tap opens the pad once, for that box
            ' Answers 2 to 5, one per box, so each box's text shows which answer reached it.
            sAnswer = CStr(i + 2)
            Tap(fields(i))
            Assert.Equal(sAnswer, fields(i).Text)
            Assert.Equal(i + 1, nOpened)
            Assert.True(modMain.g_bNumView)
            Assert.False(fields(i).Capture)                  ' the next tap goes where it is made
        Next

        sAnswer = ""                                         ' 취소 keeps the field's number
        Tap(frm.txtQty)
        Assert.Equal("2", frm.txtQty.Text)
        modMain.KeyNumView_Opt = "False"                     ' no pad without the option
        Tap(frm.TxtPrice)
        ' The fifth opening was the 취소 tap; with the option off the pad stays shut and TxtPrice
        ' keeps 3.
        Assert.Equal(5, nOpened)
        Assert.Equal("3", frm.TxtPrice.Text)
    End Sub

    ''' <summary>
    ''' + and − step txtQty by one from 1, and BtnBig toggles the grid between a tall and a short
    ''' size.
    ''' </summary>
    <Fact>
    Public Sub PlusMinus_StepTheQuantity_AndBigSmallSizesTheGrid()
        Dim frm As FrmInput = Shown(New FrmInput)
        Assert.Equal("1", frm.txtQty.Text)
        Click(frm.BtnPlus)
        Assert.Equal("2", frm.txtQty.Text)
        For i As Integer = 1 To 3
            Click(frm.BtnMinus)
        Next
        ' 2 − 3 = −1, so the quantity is not stopped at zero.
        Assert.Equal("-1", frm.txtQty.Text)

        Click(frm.BtnBig)
        Assert.Equal("S", frm.BtnBig.Text)
        ' S marks the tall grid starting at y 28; B brings it back to y 145 with height 103.
        Assert.Equal(New Rectangle(5, 28, 231, 220), frm.DGTrade.Bounds)
        Click(frm.BtnBig)
        Assert.Equal("B", frm.BtnBig.Text)
        Assert.Equal(New Rectangle(5, 145, 231, 103), frm.DGTrade.Bounds)
    End Sub

    ''' <summary>
    ''' Each menu item opens its form and disposes the input form, raising no message.
    ''' </summary>
    <Fact>
    Public Sub Menu_OpensInfoOrTradeInfo_ClosingInput()
        Dim frm As FrmInput = Shown(New FrmInput)
        Click(frm.MenuItem2)
        Assert.True(frm.IsDisposed)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is FrmInfo)

        frm = Shown(New FrmInput)
        Click(frm.MenuItem3)
        Assert.True(frm.IsDisposed)
        Assert.Contains(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is FrmTradeInfo)
        Assert.Empty(Boxes.Messages)
    End Sub

End Class
