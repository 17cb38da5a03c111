' Lookup screen for customers and products. A search fills one of two grids, picked by cboGu, and
' shows a short notice. Moving the current cell on either grid stores that row's code in m_sCode.
' BtnDetail reads that code, fetches one record through GetSQLResult and fills a detail panel
' moved to the form's origin. Load must run before the first customer search, because it attaches
' the column style the customer grid needs. Menu items close this form and open another, or toggle
' the input panel.
Partial Public Class FrmInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Code of the current row of the grid on show (DGCustomer or DGProduct), or "" when that
    ''' grid lists nothing. BtnDetail shows this row.
    ''' </summary>
    Private m_sCode As String = ""

    Private Sub FrmInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The designer client area is wide so the detail and new-customer panels can sit beside
        ' the main panel. Shrinking the form hides them until code moves one to (0, 0).
        Me.Width = 244
        Me.Height = 325
        Me.Location = New Point(0, -24)

        ' Index 0 makes btnSearch_Click take its customer branch until the user picks another
        ' entry.
        cboGu.SelectedIndex = 0

        ' The designer's three columns apply only inside a style named for the table that
        ' Load_Customer binds ("Customer"), each mapped to one of that table's column names.
        Dim tsCustomer As New DataGridTableStyle
        tsCustomer.MappingName = "Customer"
        DGTextBoxCol1.MappingName = "코드"
        DGTextBoxCol2.MappingName = "거래처명"
        DGTextBoxCol3.MappingName = "대표자명"
        tsCustomer.GridColumnStyles.Add(DGTextBoxCol1)
        tsCustomer.GridColumnStyles.Add(DGTextBoxCol2)
        tsCustomer.GridColumnStyles.Add(DGTextBoxCol3)
        DGCustomer.TableStyles.Add(tsCustomer)

        ' Menu handlers set the wait cursor before opening a form, so resetting it after Show ends
        ' that wait once this form is up.
        Me.Show()
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' Binding a new list need not raise CurrentCellChanged, so the row the grid shows as
        ' current (the first, or none) is taken here.
        Select Case cboGu.SelectedIndex
            Case 0      ' 거래처
                Load_Customer(DGCustomer, txtSearch.Text, 0)
                PnlDGBProduct.Visible = False
                PnlDGBCustomer.Visible = True
                ' The handler ignores sender and e, so passing the click's arguments is harmless.
                DGCustomer_CurrentCellChanged(sender, e)
            Case 1      ' 상품
                ' Load_Product leaves the grid as it was when nothing is found: it then gets an
                ' empty list, so no earlier product stays current, and under Mono the grid has a
                ' list when the focus leaves it.
                If Load_Product(DGProduct, txtSearch.Text) = 0 Then DGProduct.DataSource = New DataTable("Product")
                PnlDGBCustomer.Visible = False
                ' The product panel takes the customer panel's place, so whichever list is shown
                ' sits in the same spot.
                PnlDGBProduct.Location = PnlDGBCustomer.Location
                PnlDGBProduct.Visible = True
                DGProduct_CurrentCellChanged(sender, e)
        End Select

        ' The notice appears after every search, whether or not anything was found.
        Call MessageSelect()

    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter in the search box runs the same search as the button.
        If e.KeyCode = Keys.Enter Then
            btnSearch_Click(sender, e)
        End If
    End Sub

    Private Sub txtSearch_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.GotFocus
        ' The option is held as text, so only the exact string "True" turns the input panel on;
        ' nothing here turns it off.
        If KeyBoardView_Opt = "True" Then
            InputPanel1.Enabled = True
        End If
    End Sub

    Private Sub BtnTxtClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTxtClear1.Click
        txtSearch.Text = ""
        txtSearch.Focus()
    End Sub

    Private Sub MessageSelect()
        Try
            ' Timer1_Tick hides this notice after g_nTimerTime; any exception while showing it is
            ' dropped silently.
            PnlSelect.Location = New Point(50, 114)
            PnlSelect.Visible = True
            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One timer serves both notices (PnlSelect from a search, PnlSave from Save_Comp), so each
    ''' tick hides both and stops the timer.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            PnlSelect.Visible = False
            PnlSave.Visible = False
            Timer1.Enabled = False
        Catch ex As Exception
            ' Unlike MessageSelect, a failure here is shown to the user.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DGCustomer_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGCustomer.CurrentCellChanged
        Dim iRow As Integer
        ' Cleared first, so it stays "" when the grid has no current cell or its row read throws;
        ' BtnDetail then reports that there is nothing to show.
        m_sCode = ""
        Try
            iRow = DGCustomer.CurrentCell.RowNumber
            ' Column 0 is the 코드 column set by the Customer table style in Load.
            m_sCode = DGCustomer.Item(iRow, 0).ToString
            ' Selecting the row highlights all of it, not just the current cell.
            DGCustomer.Select(iRow)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub DGProduct_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGProduct.CurrentCellChanged
        Dim iRow As Integer
        m_sCode = ""
        Try
            iRow = DGProduct.CurrentCell.RowNumber
            ' The product grid's code column is read through COL_코드, not a fixed index.
            m_sCode = DGProduct.Item(iRow, COL_코드).ToString
            DGProduct.Select(iRow)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetail.Click

        ' The visible grid panel decides which record kind m_sCode holds, because each search
        ' shows only its own panel.
        If m_sCode = "" Then
            MsgBox("내역이 없습니다.")
        ElseIf PnlDGBCustomer.Visible = True Then
            Load_Customer_Detail(m_sCode)
            pnlCustomer.Location = New Point(0, 0)
            pnlCustomer.Visible = True
        Else
            Load_Product_Detail(m_sCode)
            pnlProduct.Location = New Point(0, 0)
            pnlProduct.Visible = True
        End If

    End Sub

    Private Sub Load_Customer_Detail(ByVal ccode As String)
        Dim sReturn() As String
        Dim strSQL As String

        strSQL = ""
        ' The header carries the login id, the user code, "002" and "12", separated by tabs. The
        ' last field equals the number of selected columns (12); the product query sends 8 for its
        ' 8 columns. vbCr ends the header before the SQL text.
        strSQL = strSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "12" & vbCr
        strSQL = strSQL & " SELECT compname, ceoname, telno1, faxno, compsn, curn_baln_buy, curn_baln_sale, "
        strSQL = strSQL & " limitamount, zipcode, addr1, addr2, dcrate "
        strSQL = strSQL & " FROM customer "
        ' Apostrophes are doubled so a code containing one stays inside the string literal.
        strSQL = strSQL & " WHERE code = '" & Replace(ccode, "'", "''") & "' "

        strSQL = GetSQLResult(strSQL)
        ' A reply starting with "e" marks a failure. Any other reply's first character is skipped
        ' below by Substring(1).
        If strSQL.Substring(0, 1) = "e" Then
            MessageBox.Show("전송데이타에 문제가 발생했습니다.")
            Exit Sub
        End If

        Try
            ' Only the first record is read: records are split on vbCr and fields on vbTab. If no
            ' record comes back, the indexing throws and the Catch shows the message.
            sReturn = strSQL.Substring(1).Split(vbCr)(0).Split(vbTab)
            txtCname.Text = sReturn(0)
            txtBname.Text = sReturn(1)
            txtTel.Text = sReturn(2)
            txtFax.Text = sReturn(3)
            txtBnum.Text = sReturn(4)
            ' 미수(불) is the balance as the slips print it: sale balance less buy balance.
            txtDep.Text = MFormat(Val(sReturn(6)) - Val(sReturn(5)))
            txtLimit.Text = MFormat(sReturn(7))
            txtZip.Text = sReturn(8)
            ' Trim drops the joining space when addr2 (or addr1) is empty.
            txtAddress.Text = Trim(sReturn(9) & " " & sReturn(10))
            txtSale.Text = sReturn(11)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub Load_Product_Detail(ByVal pcode As String)
        Dim sReturn() As String
        Dim strSQL As String
        ' The escaped code is shared by the detail query and the stock query below.
        Dim sFind As String = Replace(pcode, "'", "''")

        ' Prices are those of the user's office.
        strSQL = ""
        strSQL = strSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "8" & vbCr
        strSQL = strSQL & " SELECT m.name, m.norm, d.buyprice, d.saleprice, c.compname, m.packqnt, m.bcode, m.bcode2 "
        strSQL = strSQL & " FROM (product_m AS m LEFT JOIN product_d AS d ON m.code = d.pcode) "
        strSQL = strSQL & " LEFT JOIN customer AS c ON m.ccode = c.code "
        ' d.ocode is tested in WHERE, so a product without a product_d row for g_nOcode returns no
        ' record, and the Catch below reports it. g_nOcode is added unquoted, as a number.
        strSQL = strSQL & " WHERE m.code = '" & sFind & "' AND d.ocode = " & g_nOcode

        strSQL = GetSQLResult(strSQL)
        If strSQL.Substring(0, 1) = "e" Then
            MessageBox.Show("전송데이타에 문제가 발생했습니다.")
            Exit Sub
        End If

        Try
            sReturn = strSQL.Substring(1).Split(vbCr)(0).Split(vbTab)
            txtPname.Text = sReturn(0)
            txtPnorm.Text = sReturn(1)
            txtBprice.Text = MFormat(sReturn(2))
            txtSprice.Text = MFormat(sReturn(3))
            txtCustomer.Text = sReturn(4)
            txtPackqnt.Text = sReturn(5)
            TxtPiceBar.Text = sReturn(6)
            TxtBoxBar.Text = sReturn(7)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ' Stock of this product in each store of the user's office.
        Load_Grid(DGStorage, New DataTable("Storage"), New String() {"창고", "수량"}, _
            " SELECT h.name, i.qnt FROM invn_real AS i LEFT JOIN storehouse AS h ON i.scode = h.code " & _
            " WHERE i.pcode = '" & sFind & "' AND i.ocode = " & g_nOcode & " ORDER BY i.scode ")

    End Sub

    Private Sub BtnCloseCus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseCus.Click
        pnlCustomer.Visible = False
    End Sub

    Private Sub btnBCclose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBCclose2.Click
        ' The second close button on the customer panel shares the first one's behaviour.
        BtnCloseCus_Click(sender, e)
    End Sub

    Private Sub btnPcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPcode.Click
        pnlProduct.Visible = False
    End Sub

    Private Sub btnBPclose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBPclose2.Click
        ' The second close button on the product panel shares the first one's behaviour.
        btnPcode_Click(sender, e)
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        ' Every field is reset on each open, so nothing from an earlier entry carries over into a
        ' new customer.
        CmbGubun.SelectedIndex = 0
        CmbTax.SelectedIndex = 0
        TxtCusCode.Text = ""
        TxtCompName.Text = ""
        TxtCeoName.Text = ""
        TxtOffNum.Text = ""
        TxtTele.Text = ""
        TxtFaxNum.Text = ""
        TxtHP.Text = ""
        TxtZipCode.Text = ""
        TxtAddr1.Text = ""
        TxtAddr2.Text = ""
        TxtUpte.Text = ""
        TxtUpjong.Text = ""
        TxtEmail.Text = ""
        TxtMemo.Text = ""

        PnlNewComp.Location = New Point(0, 0)
        PnlNewComp.Visible = True
        ' Focus goes to the code box, the first field to fill.
        TxtCusCode.Focus()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose2.Click
        BtnClose_Click(sender, e)
    End Sub

    Private Sub BtnDetail2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDetail2.Click
        ' The second detail button follows the same m_sCode and panel rules.
        BtnDetail_Click(sender, e)
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' This form closes before the next one is created, and the wait cursor covers the time
        ' until that form is ready.
        Me.Close()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim FrmInput As New FrmInput
        FrmInput.Show()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim FrmTradeInfo As New FrmTradeInfo
        FrmTradeInfo.Show()
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' The menu toggles the input panel, whatever the KeyBoardView_Opt setting.
        If InputPanel1.Enabled = True Then
            InputPanel1.Enabled = False
        Else
            InputPanel1.Enabled = True
        End If
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.Close()
    End Sub

End Class
