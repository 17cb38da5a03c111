''' <summary>FrmInput job 10: the payment panel, saving a payment, points, the receipt.</summary>
Public Class InputPaymentTests
    Inherits InputTest

    ''' <summary>
    ''' Checks both refusals before the panel opens, then that a sale slip lists only unhidden cards
    ''' and only the found customer's payments from today.
    ''' </summary>
    <Fact>
    Public Sub Panel_OpensFor매출Customer_WithCardsAndTodaysPayments()
        Rows("INSERT INTO crcard (code, name, hidden) VALUES (2, '옛카드', 1)")
        ' Of these three payments only the first is both today's and C001's, so the grid must show
        ' exactly one row.
        Rows("INSERT INTO receive (dealdate, ocode, ccode, amount, dc, type) VALUES ('" & sToday & "', 1, 'C001', 5000, 200, 1), " &
             "('2020-01-02', 1, 'C001', 7000, 0, 1), ('" & sToday & "', 1, 'C003', 9000, 0, 5)")
        Dim frm As FrmInput = Shown(New FrmInput)
        Click(frm.btnPrice)
        Assert.Equal("거래처를 먼저 검색해 주세요", Boxes.Last)
        ' Kind 0 hides btnPrice, but a click still reaches the handler, which refuses any kind but
        ' sale and keeps the panel closed.
        frm.i_cbWhere.SelectedIndex = 0
        Assert.False(frm.btnPrice.Visible)
        Click(frm.btnPrice)
        Assert.Equal("입금은 매출에서만 가능합니다.", Boxes.Last)
        Assert.False(frm.pnlReceive.Visible)

        frm = NewSlip(2, "한빛마트 본점")
        Click(frm.btnPrice)
        Assert.True(frm.pnlReceive.Visible)
        Assert.Equal("한빛마트 본점", frm.TxtCusName.Text)
        ' The card inserted with hidden = 1 is left out of CmbCard2, which shows only once the
        ' second type, card, is chosen.
        Assert.Equal(New Object() {"현금", "카드"}, frm.CmbCashType2.Items.Cast(Of Object).ToArray())
        Assert.Equal(New Object() {"1 한빛카드"}, frm.CmbCard2.Items.Cast(Of Object).ToArray())
        Assert.False(frm.CmbCard2.Visible)
        frm.CmbCashType2.SelectedIndex = 1
        Assert.True(frm.CmbCard2.Visible)

        ' Grid columns 2 to 4 are amount, discount and type name, and txtTotalm adds amount and
        ' discount: 5,000 + 200 = 5,200.
        Assert.Equal(1, CType(frm.DGReceive.DataSource, DataTable).Rows.Count)
        Assert.Equal("5,000 200 현금", frm.DGReceive.Item(0, 2) & " " & frm.DGReceive.Item(0, 3) & " " & frm.DGReceive.Item(0, 4))
        Assert.Equal("5,200", frm.txtTotalm.Text)
    End Sub

    <Fact>
    Public Sub SavePayment_RecordsItAndLowersTheBalance_ZeroRefused()
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")     ' owes 150,000
        Click(frm.btnPrice)
        ' An empty amount is refused and no row is written.
        Click(frm.BtnipSave)
        Assert.Equal("입금액을 정확히 입력하세요.", Boxes.Last)
        Assert.Equal("", Query("SELECT code FROM receive"))

        frm.CmbCashType2.SelectedIndex = 1                    ' 카드
        frm.txtInprice.Text = "10000"
        frm.TxtIpDC.Text = "500"
        frm.TxtIpMemo.Text = "3월분"
        Click(frm.BtnipSave)
        Assert.Equal("정상 입금 되었습니다", Boxes.Last)
        ' A card payment is saved as type 5 with cardpart 1 and cardcode 한빛카드, dated today.
        Assert.Equal(sToday & " 1 C001 10000 500 3월분 5 1 한빛카드 U001",
                     Query("SELECT dealdate, ocode, ccode, amount, dc, memo, type, cardpart, cardcode, ucode FROM receive"))
        ' The discount lowers the balance along with the amount: 150,000 − 10,000 − 500 = 139,500.
        Assert.Equal("139500", Query("SELECT curn_baln_sale FROM customer WHERE code = 'C001'"))
        Assert.Equal("10,000 500 카드", frm.DGReceive.Item(0, 2) & " " & frm.DGReceive.Item(0, 3) & " " & frm.DGReceive.Item(0, 4))
        Assert.Equal("10,500", frm.txtTotalm.Text)
        Assert.Equal("", frm.txtInprice.Text & frm.TxtIpDC.Text & frm.TxtIpMemo.Text)

        Rows("DELETE FROM crcard")                            ' no card listed: cash is still taken
        ' Reopening the panel reloads the card list, now empty, and a cash payment still goes
        ' through.
        Click(frm.btnPrice)
        frm.txtInprice.Text = "2000"
        frm.TxtIpMemo.Text = "4월" & vbTab & "분"
        Click(frm.BtnipSave)
        Assert.Equal("정상 입금 되었습니다", Boxes.Last)
        ' Cash is type 1 with cardpart 0 and an empty cardcode, hence the trailing space; Query
        ' turns every tab into a space, so the memo reads the same either way.
        Assert.Equal("2000 4월 분 1 0 ", Query("SELECT amount, memo, type, cardpart, cardcode FROM receive WHERE code = 2"))

        Rows("DELETE FROM customer WHERE code = 'C001'")      ' the server refuses: the entry stays
        frm.txtInprice.Text = "3000"
        Click(frm.BtnipSave)
        Assert.Equal("입금에 실패하였습니다.", Boxes.Last)
        ' A refused save leaves the typed amount in place.
        Assert.Equal("3000", frm.txtInprice.Text)
    End Sub

    <Fact>
    Public Sub Points_DialogSetsPointsToUse_AndTheServerKeepsThem()
        ' Points on at a 10% rate, and the number pad opens when the amount box takes the focus.
        modMain.PointUse_opt = "True"
        modMain.g_dPointPecent = 10
        modMain.KeyNumView_Opt = "True"
        Dim sShown As String = ""
        ' The pad is answered with 10,000; the points dialog has its boxes recorded, gets 300
        ' points to use, has its total read again and is confirmed.
        Boxes.OnDialog = Sub(f)
                             If TypeOf f Is FrmNum Then
                                 Dim pad As FrmNum = CType(f, FrmNum)
                                 pad.TxtNum.Text = "10000"
                                 Click(pad.Controls.OfType(Of Button).First(Function(b) b.Text = "확인"))
                             Else
                                 Dim dlg As FrmPoint = CType(f, FrmPoint)
                                 sShown = dlg.TxtPointPecent.Text & " " & dlg.TxtOldPnt.Text & " " & dlg.TxtSavePnt.Text & " " & dlg.TxtTotalPnt.Text
                                 dlg.TxtUsePnt.Text = "300"
                                 sShown &= " " & dlg.TxtTotalPnt.Text
                                 Click(dlg.BtnOk)
                             End If
                         End Sub
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")     ' holds 1,000 points
        Click(frm.btnPrice)
        Assert.True(frm.BtnPoint.Visible)
        Fire(frm.txtInprice, "GotFocus")                      ' 10,000 on the pad saves 1,000 points
        Assert.Equal("10000", frm.txtInprice.Text)
        Click(frm.BtnPoint)
        ' 10% of 10,000 saves 1,000; 1,000 held + 1,000 = 2,000, and using 300 leaves 1,700.
        Assert.Equal("10 1000 1000 2000 1700", sShown)
        ' The points to use stay in the module's g_dUsePoint for the save that follows.
        Assert.Equal(300.0, modMain.g_dUsePoint)

        Click(frm.BtnipSave)
        Assert.Equal("1000 300", Query("SELECT savepoint, usepoint FROM receive"))
        ' Used points lower the customer's points but not the balance: 150,000 − 10,000 = 140,000.
        Assert.Equal("1700 140000", Query("SELECT curnpoint, curn_baln_sale FROM customer WHERE code = 'C001'"))

        modMain.KeyNumView_Opt = "False"                      ' typed after the box took the focus
        Fire(frm.txtInprice, "GotFocus")
        frm.txtInprice.Text = "5000"
        Click(frm.BtnipSave)
        ' The typed 5,000 saves 500 points at 10%, and this second payment records no used points.
        Assert.Equal("500 0", Query("SELECT savepoint, usepoint FROM receive WHERE code = 2"))
    End Sub

    <Fact>
    Public Sub Receipt_PrintsTodaysPayments_NoneRefused()
        Dim frm As FrmInput = NewSlip(2, "한빛마트 본점")
        Click(frm.btnPrice)
        Click(frm.BtnReceipt)
        Assert.Equal("출력할 내역이 없습니다.", Boxes.Last)
        ' With no payment today the receipt is refused and nothing is printed.
        Assert.Equal("", Printed())

        frm.txtInprice.Text = "10000"
        frm.TxtIpDC.Text = "500"
        Click(frm.BtnipSave)
        Click(frm.BtnReceipt)
        Dim sPaper As String = Printed()
        Assert.Contains("공급받는자: 한빛마트 본점", sPaper)
        Assert.Contains(" " & sToday & "     10,000     500", sPaper)
        Assert.Contains("합계:     10,000", sPaper)
        Assert.Contains("전  미수액:              150,000", sPaper)
        ' The two balances differ by today's payment and discount: 150,000 − 10,500 = 139,500.
        Assert.Contains("현  미수액:              139,500", sPaper)

        Rows("DELETE FROM customer WHERE code = 'C001'")      ' gone from the server: the user is told why
        Click(frm.BtnReceipt)
        Assert.Equal("Index was outside the bounds of the array.", Boxes.Last)
        ' The printer output is unchanged, so the failed receipt added nothing.
        Assert.Equal(sPaper, Printed())
    End Sub

End Class
