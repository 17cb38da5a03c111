''' <summary>
''' Jobs 17 to 19: FrmMove finds a product, saves a stock move from one store to another (action
''' 009), lists today's moves and prints them.
''' </summary>
Public Class MoveTests
    Inherits ServerTest

    Private ReadOnly m_Today As String = Format(Today, "yyyy-MM-dd")

    Private Function Stock(ByVal sPcode As String) As String()
        Return Rows("SELECT qnt FROM invn_real WHERE pcode = '" & sPcode & "' AND ocode = 1 ORDER BY scode")
    End Function

    ''' <summary>Job 17: one match is taken, several open the pick list, none says so.</summary>
    <Fact>
    Public Sub ProductSearch_WithPickList()
        Dim frm As FrmMove = Shown(New FrmMove)
        frm.txtStorePro.Text = "콜라"
        Click(frm.btnStoreProSel)
        Assert.Equal("P001", frm.txtStoreProCode.Text)
        Assert.Equal("콜라 500ml", frm.txtStorePro.Text)

        frm.txtStorePro.Text = ""
        Click(frm.btnStoreProSel)
        Assert.True(frm.pnlProductStore.Visible)
        frm.DGProductStore.CurrentCell = New DataGridCell(1, 1)
        Assert.False(frm.pnlProductStore.Visible)
        Assert.Equal("P002", frm.txtStoreProCode.Text)
        Assert.Equal("사이다 1.5L", frm.txtStorePro.Text)

        ' Enter searches too; a box barcode matches exactly.
        frm.txtStorePro.Text = "8801000000066"
        PressEnter(frm.txtStorePro)
        Assert.Equal("P003", frm.txtStoreProCode.Text)
        frm.txtStorePro.Text = "없는상품"
        Click(frm.btnStoreProSel)
        Assert.Equal(New String() {"검색된 상품이 없습니다"}, Boxes.Messages.ToArray())
    End Sub

    ''' <summary>Job 18: a new move, then one added to today's, from 본창고 to 제2창고.</summary>
    <Fact>
    Public Sub Save_NewMoveThenAddedToToday()
        Dim frm As FrmMove = Shown(New FrmMove)
        frm.CmbIpStore.SelectedIndex = 1
        frm.txtStorePro.Text = "콜라"
        Click(frm.btnStoreProSel)
        frm.txtStoreNum.Text = "5"
        Click(frm.btnStoreSave)
        Assert.Equal(New String() {m_Today & vbTab & "1" & vbTab & "1" & vbTab & "1" & vbTab & "2" & vbTab & "P001" & vbTab & "5" & vbTab & "1200" & vbTab & "U001"}, _
            Rows("SELECT dealdate, ocode_o, scode_o, ocode_i, scode_i, pcode, qnt, price, regucode FROM invn_move"))
        Assert.Equal(New String() {"95", "55"}, Stock("P001"))
        Assert.Equal("", frm.txtStoreProCode.Text)
        Assert.Equal("1", frm.txtStoreNum.Text)

        frm.txtStorePro.Text = "콜라"
        Click(frm.btnStoreProSel)
        frm.txtStoreNum.Text = "3"
        Click(frm.btnStoreSave)
        Assert.Equal(New String() {"P001" & vbTab & "8"}, Rows("SELECT pcode, qnt FROM invn_move"))
        Assert.Equal(New String() {"92", "58"}, Stock("P001"))
        Assert.Equal(New String() {m_Today & vbTab & "콜라 500ml" & vbTab & "8" & vbTab & "시노보유통" & vbTab & "본창고" & vbTab & "시노보유통" & vbTab & "제2창고" & vbTab & "김영업"}, TradeInfoTests.GridRows(frm.DGStore))
        Assert.Empty(Boxes.Messages)
    End Sub

    ''' <summary>
    ''' Refusals: the same store on both sides, no product chosen, a product code the server lacks (its refusal); and
    ''' auto-save right after a product is picked, from the list or the pick list.
    ''' </summary>
    <Fact>
    Public Sub Save_Refusals_AndAutoSave()
        Dim frm As FrmMove = Shown(New FrmMove)
        frm.txtStorePro.Text = "콜라"
        Click(frm.btnStoreProSel)
        Click(frm.btnStoreSave)
        Assert.Equal("같은 사업장의 같은 창고로는 이동 할 수 없습니다.", Boxes.Last)

        frm.CmbCulStore.SelectedIndex = 1
        frm.txtStoreProCode.Text = ""
        Click(frm.btnStoreSave)
        Assert.Equal("상품을 선택하세요.", Boxes.Last)
        frm.txtStoreProCode.Text = "P999"
        Click(frm.btnStoreSave)
        Assert.Equal("재고이동 자료 등록 오류", Boxes.Last)
        Assert.Empty(Rows("SELECT code FROM invn_move"))
        Assert.Equal(New String() {"100", "50"}, Stock("P001"))

        frm.ChkStoreAutSave.Checked = True
        frm.txtStoreNum.Text = "2"
        frm.txtStorePro.Text = "감자"
        Click(frm.btnStoreProSel)
        frm.txtStorePro.Text = ""
        Click(frm.btnStoreProSel)
        frm.DGProductStore.CurrentCell = New DataGridCell(1, 1)
        Assert.Equal(New String() {"P002" & vbTab & "2" & vbTab & "1" & vbTab & "1", "P003" & vbTab & "2" & vbTab & "1" & vbTab & "2"}, _
            Rows("SELECT pcode, scode_o, scode_i, qnt FROM invn_move ORDER BY pcode"))
        Assert.Equal(New String() {"82", "38"}, Stock("P003"))
        Assert.Equal(New String() {"61", "29"}, Stock("P002"))
    End Sub

    ''' <summary>
    ''' Job 19: today's moves of this user on the chosen route, for the product found or all
    ''' (ChkAll), listed and printed.
    ''' </summary>
    <Fact>
    Public Sub List_TodaysMoves_AndPrint()
        Dim sYesterday As String = Format(Today.AddDays(-1), "yyyy-MM-dd")
        Rows("INSERT INTO invn_move (dealdate, ocode_o, scode_o, ocode_i, scode_i, pcode, qnt, price, regucode) VALUES " & _
             "('" & m_Today & "', 1, 1, 1, 2, 'P001', 5, 1200, 'U001'), ('" & m_Today & "', 1, 1, 1, 2, 'P003', 12, 1500, 'U001'), " & _
             "('" & m_Today & "', 1, 2, 1, 1, 'P001', 7, 1200, 'U001'), ('" & sYesterday & "', 1, 1, 1, 2, 'P001', 9, 1200, 'U001')")
        Dim frm As FrmMove = Shown(New FrmMove)
        Click(frm.BtnPrint)                                  ' nothing listed yet: nothing is printed
        Assert.Equal("출력할 데이터가 없습니다.", Boxes.Last)
        Assert.Equal("", Printed())
        frm.CmbIpStore.SelectedIndex = 1
        Click(frm.BtnSelect)
        Assert.Equal("상품을 먼저 검색하세요.", Boxes.Last)

        frm.txtStorePro.Text = "콜라"
        Click(frm.btnStoreProSel)
        Click(frm.BtnSelect)
        Dim sRow As String = m_Today & vbTab & "{0}" & vbTab & "{1}" & vbTab & "시노보유통" & vbTab & "본창고" & vbTab & "시노보유통" & vbTab & "제2창고" & vbTab & "김영업"
        Assert.Equal(New String() {String.Format(sRow, "콜라 500ml", "5")}, TradeInfoTests.GridRows(frm.DGStore))
        frm.ChkAll.Checked = True
        Click(frm.BtnSelect)
        Assert.Equal(New String() {String.Format(sRow, "콜라 500ml", "5"), String.Format(sRow, "감자칩", "12")}, TradeInfoTests.GridRows(frm.DGStore))

        Click(frm.BtnPrint)
        Dim sPrinted() As String = Printed().Split(New String() {vbCrLf}, StringSplitOptions.None)
        For Each sLine As String In New String() {"재고이동내역", "출사업장: 시노보유통", "출고창고: 본창고", "입사업장: 시노보유통", "입고창고: 제2창고", _
                                                  "처리일자: " & m_Today, "처 리 자: 김영업", " 콜라 500ml      5", " 감자칩         12", "품목수량 : 2 개"}
            Assert.Contains(sLine, sPrinted)
        Next
        Assert.Equal(2, Boxes.Messages.Count)
    End Sub

End Class
