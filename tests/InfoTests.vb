''' <summary>FrmInfo: jobs 12 (searching customers and products, their details) and 13 (a new customer).</summary>
Public Class InfoTests
    Inherits ServerTest

    <Fact>
    Public Sub Search_CustomersAndProducts_ShowDetailsWithStockPerStore()
        Dim f As FrmInfo = Shown(New FrmInfo)
        ' Enter in the search box runs the search in cboGu's starting kind, customers, and two
        ' customers are expected to match 한빛.
        f.txtSearch.Text = "한빛"
        PressEnter(f.txtSearch)
        Assert.True(f.PnlDGBCustomer.Visible)
        Assert.Equal(2, CType(f.DGCustomer.DataSource, DataTable).Rows.Count)
        ' DataGridCell takes row then column, so this selects the second of the two listed
        ' customers before its details are asked for.
        f.DGCustomer.CurrentCell = New DataGridCell(1, 0)
        Click(f.BtnDetail)
        Assert.True(f.pnlCustomer.Visible)
        Assert.Equal("한빛마트 역점", f.txtCname.Text)
        ' Amounts are expected with thousands separators, as in 80,000 and 3,000,000.
        Assert.Equal("80,000", f.txtDep.Text)
        Assert.Equal("3,000,000", f.txtLimit.Text)
        Click(f.BtnCloseCus)
        Assert.False(f.pnlCustomer.Visible)

        ' Index 1 of cboGu switches the search to products, here by barcode, and the product list
        ' panel must replace the customer one.
        f.cboGu.SelectedIndex = 1
        f.txtSearch.Text = "8801000000042"
        Click(f.btnSearch)
        Assert.True(f.PnlDGBProduct.Visible)
        Assert.False(f.PnlDGBCustomer.Visible)
        Click(f.BtnDetail)
        Assert.True(f.pnlProduct.Visible)
        Assert.Equal("사이다 1.5L", f.txtPname.Text)
        Assert.Equal("1,500", f.txtBprice.Text)
        Assert.Equal("2,200", f.txtSprice.Text)
        Assert.Equal("대한식품", f.txtCustomer.Text)
        Assert.Equal("12", f.txtPackqnt.Text)
        ' Stock comes as one row per storehouse, holding its name and quantity, with 본창고 listed
        ' before 제2창고.
        Dim stock As DataTable = CType(f.DGStorage.DataSource, DataTable)
        Assert.Equal("본창고|60", stock.Rows(0)(0) & "|" & stock.Rows(0)(1))
        Assert.Equal("제2창고|30", stock.Rows(1)(0) & "|" & stock.Rows(1)(1))
        Assert.Empty(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub Detail_WithNothingListed_SaysSo()
        ' No search has run, so the detail button has no listed row and must only show the
        ' message.
        Dim f As FrmInfo = Shown(New FrmInfo)
        Click(f.BtnDetail)
        Assert.Equal("내역이 없습니다.", Boxes.Last)
        Assert.False(f.pnlCustomer.Visible)
    End Sub

    <Fact>
    Public Sub ProductSearch_FindingNothing_ListsNothing()
        Dim f As FrmInfo = Shown(New FrmInfo)
        f.cboGu.SelectedIndex = 1
        f.txtSearch.Text = "없는상품"
        Click(f.btnSearch)
        Tap(f.DGProduct)                                     ' into the empty list and out of it again
        Tap(f.txtSearch)

        ' A search that finds rows, followed by one that finds none, must leave the grid empty
        ' rather than keep the earlier rows.
        f.txtSearch.Text = "콜라"
        Click(f.btnSearch)
        f.txtSearch.Text = "없는상품"
        Click(f.btnSearch)
        Assert.Empty(CType(f.DGProduct.DataSource, DataTable).Rows)
        Click(f.BtnDetail)
        Assert.Equal("내역이 없습니다.", Boxes.Last)
        Assert.False(f.pnlProduct.Visible)
    End Sub

    <Fact>
    Public Sub NewCustomer_IsSaved_AndFoundByALaterSearch()
        Dim f As FrmInfo = Shown(New FrmInfo)
        Click(f.BtnNew)
        Assert.True(f.PnlNewComp.Visible)
        ' Gubun index 1 and tax index 2 are expected to be stored as part 1 and taxtype 2, which
        ' the server's action 020 accepts only in the range 0 to 2.
        f.CmbGubun.SelectedIndex = 1
        f.CmbTax.SelectedIndex = 2
        f.TxtCusCode.Text = "C100"
        f.TxtCompName.Text = "새벽상회"
        f.TxtCeoName.Text = "오새벽"
        f.TxtMemo.Text = "뒷문" & vbTab & "2층" & vbCrLf & "창고"    ' pasted text: its TAB and line break become spaces
        Click(f.BtnSave)
        Assert.False(f.PnlNewComp.Visible)
        ' The expected memo has one space for the TAB and two for the CR LF pair, one per
        ' character; ocode is expected to be 1.
        Assert.Equal(New String() {"새벽상회" & vbTab & "1" & vbTab & "2" & vbTab & "오새벽" & vbTab & "뒷문 2층  창고" & vbTab & "1"}, _
            Rows("SELECT compname, part, taxtype, ceoname, memo, ocode FROM customer WHERE code = 'C100'"))

        ' The new row must be found by part of its name through the same search as the other
        ' customers.
        f.txtSearch.Text = "새벽"
        Click(f.btnSearch)
        Assert.Equal("C100", f.DGCustomer.Item(0, 0).ToString)
        Assert.Empty(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub NewCustomer_WithoutCodeOrName_OrWithACodeTaken_IsRefused()
        Dim f As FrmInfo = Shown(New FrmInfo)
        Click(f.BtnNew)
        f.TxtCompName.Text = "이름만"
        Click(f.BtnSave)
        Assert.Equal("거래처 코드는 필수 입력 자료입니다.", Boxes.Last)
        f.TxtCusCode.Text = "C200"
        f.TxtCompName.Text = ""
        Click(f.BtnSave)
        Assert.Equal("상호명은 필수 입력 자료입니다.", Boxes.Last)
        f.TxtCusCode.Text = "C001"
        f.TxtCompName.Text = "중복"
        Click(f.BtnSave)
        Assert.Equal("C001 는 이미 등록된 코드 입니다.", Boxes.Last)
        Assert.True(f.PnlNewComp.Visible)
        f.TxtCusCode.Text = "C200"
        f.TxtCompName.Text = " "                             ' the server refuses a blank name
        Click(f.BtnSave)
        ' The server's action 020 trims the name and answers "e" for a blank one, and the form
        ' shows that failure as this general error.
        Assert.Equal("신규 거래처 등록 오류", Boxes.Last)
        ' Five customer rows are expected after the four refused saves.
        Assert.Equal(5, Rows("SELECT code FROM customer").Length)
    End Sub

End Class
