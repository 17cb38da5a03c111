' Drives the search and output side of a trade-entry form: it looks up customers and products on a
' server, fills the entry fields from a chosen result, and prints or previews the entered trades.
' Customer and product searches both return a row count that picks the path. More than one row
' opens a picker panel, and a click in its grid completes the choice; no rows shows a message; a
' single row is applied directly. Choosing a product sets code, name, spec and price, records
' which price rule applied, can fill in the customer linked to the product, and can trigger an
' automatic save. Many branches depend on option strings compared exactly with "True" or "False"
' and on the selected indexes of i_cbWhere and cbDate.
Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

#Region "개체선언및 변수선언 및 초기화"

#Region "거래선언관련 변수선언"

#End Region

#End Region

    ''' <summary>
    ''' Printing only happens straight away when preview is off. With PrintPreviewUse_Opt "True",
    ''' the Printer option value 0, 1 or 2 picks Print_Preview1300, its _Big or its _Box variant,
    ''' shows the preview panel over the form at the origin and returns. Any other value does
    ''' nothing.
    ''' </summary>
    Private Sub BtnPnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPnt.Click
        Try
            Dim i_iPreview As Int32

            ' An empty trade grid stops both preview and printing.
            ' The table's rows are counted: the desktop grid's VisibleRowCount also counts its new-entry row.
            If Traderdt.Rows.Count = 0 Then
                MessageBox.Show("출력할 데이터가 없습니다.")
                Exit Sub
            End If

            Select Case i_cbWhere.SelectedIndex
                Case 0
                Case 1
            End Select

            If PrintPreviewUse_Opt = "True" Then
                i_iPreview = GetOptionValue("Printer", 0)
                If i_iPreview = 0 Then
                    pnlPreveiw.Location = New Point(0, 0)
                    pnlPreveiw.Visible = True
                    Print_Preview1300()
                    Exit Sub
                ElseIf i_iPreview = 1 Then
                    pnlPreveiw.Location = New Point(0, 0)
                    pnlPreveiw.Visible = True
                    Print_Preview1300_Big()
                    Exit Sub
                ElseIf i_iPreview = 2 Then
                    pnlPreveiw.Location = New Point(0, 0)
                    pnlPreveiw.Visible = True
                    Print_Preview1300_Box()
                    Exit Sub
                End If
            Else
                Print_Start()
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Prints through the layout chosen by the Printer option and then calls InputSendData once,
    ''' after all copies. The copy count comes from PrintPageNum_Opt through Val, so "2" prints
    ''' twice. An empty or non-numeric value gives 0 copies but still sends the data, and a Printer
    ''' value other than 0, 1 or 2 prints nothing yet also still sends.
    ''' </summary>
    Private Sub Print_Start()
        Dim I_iPrint As Int32
        Dim I_iPageCount As Int32 = 1
        I_iPrint = Val(GetOptionValue("Printer", 0))
        I_iPageCount = Val(PrintPageNum_Opt)

        If I_iPrint = 0 Then
            ' The loop reuses the count variable as its counter. The upper bound is read once when
            ' the loop starts, so a count of 3 runs the body for 1, 2 and 3.
            For I_iPageCount = 1 To I_iPageCount
                Blue_print()
            Next
        ElseIf I_iPrint = 1 Then
            For I_iPageCount = 1 To I_iPageCount
                Blue_Print1300_Big()
            Next
        ElseIf I_iPrint = 2 Then
            For I_iPageCount = 1 To I_iPageCount
                Blue_Print1300_Box()
            Next
        End If
        InputSendData()

    End Sub
    ''' <summary>
    ''' Each handler with a 2 suffix forwards to its primary counterpart with the same arguments, so
    ''' both copies of a button behave identically.
    ''' </summary>
    Private Sub BtnCls2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCls2.Click
        BtnCls_Click(sender, e)
    End Sub
    Private Sub BtnPnt2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPnt2.Click
        BtnPnt_Click(sender, e)
    End Sub
    Private Sub BtnSend2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSend2.Click
        BtnSend_Click(sender, e)
    End Sub
    Private Sub BtnDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDel2.Click
        BtnDel_Click(sender, e)
    End Sub
    Private Sub BtnSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave2.Click
        BtnSave_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Name and code are cleared together so that a stale code cannot survive a cleared name;
    ''' BtnProduct_Click decides whether a customer is chosen only by checking txtCcode for an empty
    ''' string.
    ''' </summary>
    Private Sub BtnTxtClear4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTxtClear4.Click
        txtCName.Text = ""
        txtCcode.Text = ""
        txtCName.Focus()
    End Sub
    Private Sub BtnTxtClear5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTxtClear5.Click
        txtPName.Text = ""
        txtPCode.Text = ""
        txtPName.Focus()
    End Sub

    ''' <summary>
    ''' Load_Customer fills DGCustomer with matches for the typed name and returns how many rows it
    ''' found; that count picks the branch below.
    ''' </summary>
    Private Sub BtnCustom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCustom.Click
        Dim i_iReturn As Int32 = Load_Customer(DGCustomer, txtCName.Text, m_eBSG)
        Select Case i_iReturn
            Case Is > 1
                '고객 그리드 보여준다.
                pnlCustomer.Location = New Point(0, 0)
                pnlCustomer.Visible = True
            Case 0
                MessageBox.Show("검색된 거래처가 없습니다")
            ' Case Else covers exactly one row, and any negative count. Row 0 holds the code in
            ' column 0 and the name in column 1, the same layout DGCustomer_Click reads.
            Case Else
                If DGCustomer.Item(0, 0).ToString = "" Then
                    MessageBox.Show("거래처를 입력해 주십시요")
                    txtCName.Text = ""
                    txtCName.Focus()
                    '에러처리
                    Exit Sub
                Else
                    txtCcode.Text = DGCustomer.Item(0, 0).ToString
                    txtCName.Text = DGCustomer.Item(0, 1).ToString
                End If

                ' Changing the customer clears the trade rows already entered, so lines belonging
                ' to the previous customer don't stay in the grid.
                Traderdt.Rows.Clear()

                txtPName.Focus()
        End Select

    End Sub

    ''' <summary>
    ''' A customer must be chosen before a product search in several modes. Index 0 with cbDate at 0
    ''' always needs one. Index 0 with another cbDate, and index 1, need one only when
    ''' SelectJuBuy_Opt is exactly "False". Index 2 always needs one, and any other index skips the
    ''' check. These exits happen before the wait cursor is set.
    ''' </summary>
    Private Sub BtnProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProduct.Click
        Dim i_iReturn As Int32

        Select Case i_cbWhere.SelectedIndex
            Case 0
                If cbDate.SelectedIndex = 0 Then
                    '수주일 경우
                    If txtCcode.Text = "" Then
                        MessageBox.Show("거래처를 먼저 선택해 주세요")
                        Exit Sub
                    End If
                Else
                    '발주일경우
                    If SelectJuBuy_Opt = "False" Then
                        If txtCcode.Text = "" Then
                            MessageBox.Show("거래처를 먼저 선택해 주세요")
                            Exit Sub
                        End If
                    End If
                End If
            Case 1
                If SelectJuBuy_Opt = "False" Then
                    If txtCcode.Text = "" Then
                        MessageBox.Show("거래처를 먼저 선택해 주세요")
                        Exit Sub
                    End If
                End If
            Case 2
                If txtCcode.Text = "" Then
                    MessageBox.Show("거래처를 먼저 선택해 주세요")
                    Exit Sub
                End If
        End Select

        Cursor.Current = Cursors.WaitCursor

        ' With box use on, the typed text is checked against both barcode columns, with single
        ' quotes doubled for the SQL literal. A bcode match sets TxtBoxQnt to "0"; a bcode2 match
        ' sets it to "1" and zeroes the quantity. When both match, bcode2 wins because it is
        ' checked second.
        If Trim(txtPName.Text) <> "" Then
            If SelectBoxUse_Opt = "True" Then

                If Val(GetSQLCountSVR("product_m", "bcode = '" & Replace(txtPName.Text, "'", "''") & "' ")) > 0 Then
                    TxtBoxQnt.Text = "0"
                End If

                If Val(GetSQLCountSVR("product_m", "bcode2 = '" & Replace(txtPName.Text, "'", "''") & "' ")) > 0 Then
                    TxtBoxQnt.Text = "1"
                    txtQty.Text = "0"
                End If
            End If
        End If

        ' Load_Pro searches with the same text, as a name fragment or as an exact bcode or bcode2.
        i_iReturn = Load_Pro(DGProduct, txtPName.Text)

        Select Case i_iReturn
            Case Is > 1
                pnlProduct.Location = New Point(0, 0)
                pnlProduct.Visible = True

            Case 0
                MessageBox.Show("검색된 상품이 없습니다")
            Case Else
                ' A single hit is applied directly. An empty code cell in that row is treated as
                ' no product, and the search box is cleared for a new entry.
                TxtPrice.Text = ""

                DGTrade.Focus()
                If DGProduct.Item(0, COL_Pcode).ToString = "" Then
                    MessageBox.Show("상품를 입력해 주십시요")
                    txtPName.Text = ""
                    txtPName.Focus()
                Else

                    txtPCode.Text = DGProduct.Item(0, COL_Pcode).ToString
                    txtPName.Text = DGProduct.Item(0, COL_Pname).ToString
                    txtPNorm.Text = DGProduct.Item(0, COL_Pnorm).ToString
                    TxtPrice.Text = DGProduct.Item(0, COL_Pprice)
                    ' The label starts as the default rule. Special pricing is tried first, and
                    ' multi pricing only when Load_SpecialPrice returns False, so special wins
                    ' when both apply.
                    LabDan.Text = "기본"

                    If Load_SpecialPrice() = True Then
                        LabDan.Text = "특별"
                    Else
                        If Load_MultyPrice() = True Then
                            LabDan.Text = "다중"
                        End If
                    End If

                    ' Outside mode index 2, when SelectJuBuy_Opt is "True" and no customer is
                    ' chosen yet, the customer linked to the product is filled in. This is what
                    ' allows the earlier check to skip the customer requirement.
                    If i_cbWhere.SelectedIndex <> 2 Then
                        If SelectJuBuy_Opt = "True" Then
                            If txtCcode.Text = "" Then
                                Call IntJuBuy(DGProduct.Item(0, COL_Pcode).ToString)
                            End If
                        End If
                    End If


                    '자동저장옵션이 설정되어 있는경우
                    If SelectStartSave_Opt = "True" Then
                        SellBuy_Save()
                    End If

                End If

        End Select

        ' Restores the cursor on every path that reached the search.
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Reads the product's ccode from product_m and, if it is non-empty, that customer's compname,
    ''' then fills both customer boxes. An empty ccode leaves them unchanged, and any exception
    ''' shows a fixed message.
    ''' </summary>
    Private Sub IntJuBuy(ByVal sPcode As String)
        Try
            Dim sCcode As String = GetRecordSVR("product_m", "ccode", "code = '" & Replace(sPcode, "'", "''") & "' ")
            If sCcode <> "" Then
                Dim sCompName As String = GetRecordSVR("customer", "compname", "code = '" & Replace(sCcode, "'", "''") & "' ")
                txtCName.Text = sCompName
                txtCcode.Text = sCcode
            End If

        Catch ex As Exception
            MsgBox("주매입처 삽입 오류")
        End Try
    End Sub

    ''' <summary>
    ''' Builds one query for visible, managed products with price and stock in the selected storage,
    ''' sends it through GetSQLResult and loads the reply into DG1 with MakeDbGrid. Returns the row
    ''' count, or 0 on any error.
    ''' </summary>
    Private Function Load_Pro(ByRef DG1 As DataGrid, ByRef sproduct As String) As Int32
        Dim dtProduct As New DataTable("Product")
        Dim iCount, I_iPos As Int32
        Dim sCallPrice As String = "saleprice"
        Dim i_iscode As Int32
        iCount = 0

        Try
            ' The storage code is the selected item's text up to its first space. For "3 Main",
            ' InStr gives 2, Left returns "3 " and Val yields 3. With no space, InStr returns 0,
            ' Left returns an empty string and the code becomes 0.
            I_iPos = InStr(CStr(cbStorage.SelectedItem), " ")
            i_iscode = Val(Microsoft.VisualBasic.Left(CStr(cbStorage.SelectedItem), I_iPos))
            ' m_iPricenm 3 selects buyprice; every other value, 4 included, keeps saleprice.
            If m_iPricenm = 3 Then
                sCallPrice = "buyprice"
            ElseIf m_iPricenm = 4 Then
                sCallPrice = "saleprice"
            End If

            Dim strSql As String
            strSql = ""
            ' The request starts with a tab-separated header of login ID, user code and two fixed
            ' fields, ended by vbCr, and the SQL text follows it.
            strSql &= g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "5" & vbCr
            strSql = strSql & " SELECT m.code, m.name, m.norm, d." & sCallPrice & ", i.qnt "
            strSql = strSql & " FROM (((product_m AS m "
            strSql = strSql & " INNER JOIN product_d AS d ON (m.code = d.pcode AND d.ocode = " & g_nOcode & ")) "
            strSql = strSql & " INNER JOIN invn_real AS i ON m.code = i.pcode) "
            strSql = strSql & " INNER JOIN pclass AS c ON m.classcode = c.code) "
            ' c2 is the top-level class (plevel 0) whose fullpath shares its first two characters
            ' with the product's class, and it must belong to the same ocode.
            strSql = strSql & " INNER JOIN pclass AS c2 ON (c2.plevel = 0 AND LEFT(c2.fullpath, 2) = LEFT(c.fullpath, 2)) "
            strSql = strSql & " WHERE d.ocode = " & g_nOcode
            strSql = strSql & " AND i.scode = " & i_iscode
            strSql = strSql & " AND i.ocode = " & g_nOcode
            strSql = strSql & " AND m.hidden = 0 "
            strSql = strSql & " AND m.bmanage = 1 "
            strSql = strSql & " AND c2.ocode = " & g_nOcode
            ' A blank search adds no filter and lists every product up to the limit. Otherwise the
            ' name must contain the text or either barcode must equal it exactly, with single
            ' quotes doubled.
            If Trim(sproduct) <> "" Then
                Dim sSafeProduct As String = Replace(sproduct, "'", "''")
                strSql = strSql & " AND (m.name like '%" & sSafeProduct & "%' "
                strSql = strSql & " OR m.bcode = '" & sSafeProduct & "' "
                strSql = strSql & " OR m.bcode2 = '" & sSafeProduct & "' "
                strSql = strSql & ")"
            End If

            If SelectInJego_Opt = "True" Then
                strSql = strSql & " AND i.qnt > 0 "
            End If

            strSql = strSql & " LIMIT 100 "

            Dim strResult As String = GetSQLResult(strSql)
            ' A reply starting with "e" is treated as an error; otherwise the first character is
            ' dropped before the rest is parsed. An empty reply makes Substring throw, which the
            ' Catch turns into a message and a count of 0.
            If strResult.Substring(0, 1) <> "e" Then
                ' CreateStylePro maps its style to the table name "Product" and to these column
                ' names, so they have to stay in step.
                dtProduct.Columns.Add(New DataColumn("코드", GetType(String)))
                dtProduct.Columns.Add(New DataColumn("상품명", GetType(String)))
                dtProduct.Columns.Add(New DataColumn("규격", GetType(String)))
                dtProduct.Columns.Add(New DataColumn("단가", GetType(String)))
                dtProduct.Columns.Add(New DataColumn("현재고", GetType(String)))


                strResult = strResult.Substring(1)

                MakeDbGrid(DG1, dtProduct, strResult)
                CreateStylePro(DG1)
                iCount = dtProduct.Rows.Count

            Else

                MessageBox.Show("전송데이타에 문제가 발생했습니다.")
                iCount = 0
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            iCount = 0
        End Try
        Return iCount
    End Function

    ''' <summary>
    ''' Replaces DG1's table styles with one style mapped to the "Product" table. The code and spec
    ''' columns get width 0, so they are hidden on screen but can still be read through DG1.Item, as
    ''' BtnProduct_Click and DGProduct_Click do.
    ''' </summary>
    Private Sub CreateStylePro(ByRef DG1 As DataGrid)
        Dim ts1 As New DataGridTableStyle
        Dim col1 As DataGridTextBoxColumn
        Dim col2 As DataGridTextBoxColumn
        Dim col3 As DataGridTextBoxColumn
        Dim col4 As DataGridTextBoxColumn
        Dim col5 As DataGridTextBoxColumn

        ts1.MappingName = "Product"

        col1 = New DataGridTextBoxColumn
        col2 = New DataGridTextBoxColumn
        col3 = New DataGridTextBoxColumn
        col4 = New DataGridTextBoxColumn
        col5 = New DataGridTextBoxColumn

        col1.HeaderText = "코드"
        col1.MappingName = "코드"
        col1.Width = 0
        col1.NullText = ""

        col2.HeaderText = "상품명"
        col2.MappingName = "상품명"
        col2.Width = 100
        col2.NullText = ""

        col3.HeaderText = "규격"
        col3.MappingName = "규격"
        col3.Width = 0
        col3.NullText = ""

        col4.HeaderText = "단가"
        col4.MappingName = "단가"
        col4.Width = 50
        col4.NullText = ""

        col5.HeaderText = "현재고"
        col5.MappingName = "현재고"
        col5.Width = 50
        col5.NullText = ""

        ts1.GridColumnStyles.Add(col1)
        ts1.GridColumnStyles.Add(col2)
        ts1.GridColumnStyles.Add(col3)
        ts1.GridColumnStyles.Add(col4)
        ts1.GridColumnStyles.Add(col5)

        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(ts1)

    End Sub
    Private Sub txtCName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCName.GotFocus
        If KeyBoardView_Opt = "True" Then
            InputPanel1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter in the customer box runs the customer search.
    ''' </summary>
    Private Sub txtCName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCName.KeyDown
        If e.KeyCode = Keys.Enter Then
            BtnCustom_Click(sender, e)
        End If
    End Sub
    Private Sub txtPName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPName.GotFocus
        If KeyBoardView_Opt = "True" Then
            InputPanel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter in the product box runs the product search with its customer checks.
    ''' </summary>
    Private Sub txtPName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPName.KeyDown
        If e.KeyCode = Keys.Enter Then
            BtnProduct_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Index 0 selects the 수주 order type and shows m_picker1; every other index selects 발주 and
    ''' shows m_picker2. BtnProduct_Click reads cbDate.SelectedIndex directly, not m_eOrder.
    ''' </summary>
    Private Sub cbDate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDate.SelectedIndexChanged
        If cbDate.SelectedIndex = 0 Then

            m_picker1.Visible = True
            m_picker2.Visible = False
            m_eOrder = enmSuBalGubun.SBG_수주

        Else

            m_picker1.Visible = False
            m_picker2.Visible = True
            m_eOrder = enmSuBalGubun.SBG_발주

        End If

    End Sub

    ''' <summary>
    ''' When the numeric-pad option is on and g_bNumView is set, FrmNum opens modally, seeded with
    ''' the current text through g_sNum, and whatever g_sNum holds afterwards replaces the text.
    ''' Focus then moves to DGTrade. When g_bNumView is False the dialog is skipped but the text is
    ''' still overwritten from g_sNum, and the flag is set back to True.
    ''' </summary>
    Private Sub txtQty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.GotFocus
        If KeyBoardView_Opt = "True" Then
            InputPanel1.Enabled = True
        End If

        If KeyNumView_Opt = "True" Then
            If g_bNumView Then
                g_sNum = txtQty.Text
                My.Forms.FrmNum.ShowDialog()
            End If
            txtQty.Text = g_sNum
            DGTrade.Focus()
            g_bNumView = True
        End If

    End Sub

    ''' <summary>
    ''' Val reads only the leading number, so "5" becomes 6 and non-numeric text such as "abc"
    ''' becomes 1.
    ''' </summary>
    Private Sub BtnPlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPlus.Click
        Try
            txtQty.Text = Val(txtQty.Text) + 1

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub BtnMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnMinus.Click
        ' There is no lower bound, so "0" becomes "-1".
        txtQty.Text = Val(txtQty.Text) - 1

    End Sub

    Private Sub btnCclose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose2.Click
        btnCclose_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Completes a multi-row customer search with the clicked row, reading code and name from
    ''' columns 0 and 1 as the single-row path does, then hides the picker. With no current cell,
    ''' the exception is shown in a message box.
    ''' </summary>
    Private Sub DGCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        Try
            Dim iRow As Int32 = DGCustomer.CurrentCell.RowNumber

            txtCcode.Text = DGCustomer.Item(iRow, 0).ToString
            txtCName.Text = DGCustomer.Item(iRow, 1).ToString

            pnlCustomer.Visible = False
            txtPName.Focus()
        Catch ex As Exception

            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnPclose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPclose2.Click
        btnPclose_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Applies the clicked product row the same way as the single-row path of BtnProduct_Click,
    ''' including the price label, the linked-customer fill and auto-save, then hides the picker. It
    ''' does not check the code cell for an empty value.
    ''' </summary>
    Private Sub DGProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGProduct.Click
        Dim iRow As Int32 = DGProduct.CurrentCell.RowNumber

        txtPCode.Text = DGProduct.Item(iRow, COL_Pcode).ToString
        txtPName.Text = DGProduct.Item(iRow, COL_Pname).ToString
        txtPNorm.Text = DGProduct.Item(iRow, COL_Pnorm).ToString
        TxtPrice.Text = ""
        TxtPrice.Text = DGProduct.Item(iRow, COL_Pprice).ToString
        LabDan.Text = "기본"

        If Load_SpecialPrice() Then
            LabDan.Text = "특별"
        Else
            If Load_MultyPrice() Then
                LabDan.Text = "다중"
            End If
        End If

        If i_cbWhere.SelectedIndex <> 2 Then
            If SelectJuBuy_Opt = "True" Then
                If txtCcode.Text = "" Then
                    Call IntJuBuy(DGProduct.Item(iRow, COL_Pcode).ToString)
                End If
            End If
        End If

        pnlProduct.Visible = False

        '자동저장옵션이 설정되어 있는경우
        If SelectStartSave_Opt = "True" Then
            SellBuy_Save()
        End If

    End Sub
    Private Sub btnPreClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreClose2.Click
        btnPreClose1_Click(sender, e)
    End Sub

    Private Sub btnPrints2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrints2.Click
        btnPrints_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Closes this form before opening FrmInfo; the wait cursor is set here and not reset in this
    ''' handler.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmInfo2 As FrmInfo
        frmInfo2 = New FrmInfo
        frmInfo2.Show()
    End Sub

    ''' <summary>
    ''' Same pattern as MenuItem2_Click, opening FrmTradeInfo instead.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
        Cursor.Current = Cursors.WaitCursor
        Dim frmTrade As FrmTradeInfo
        frmTrade = New FrmTradeInfo
        frmTrade.Show()

    End Sub

    Private Sub txtQty_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' Enter in the quantity box saves the current entry.
            BtnSave_Click(sender, e)

        End If
    End Sub

    Private Sub txtQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.LostFocus
        InputPanel1.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs once per enable: it hides the save and delete panels and then disables itself.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.PnlSave.Visible = False
            Me.PnlDel.Visible = False

            Me.Timer1.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles between a tall grid at y 28 and 220 high and a short one at y 145 and 103 high. Both
    ''' end at y 248 (28 + 220 and 145 + 103), so only the top edge moves. The button follows the
    ''' grid's top-left corner, and its text, "B" or "S", records the state; any other text does
    ''' nothing.
    ''' </summary>
    Private Sub BtnBig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBig.Click
        If BtnBig.Text = "B" Then
            DGTrade.Location = New Point(5, 28)
            DGTrade.Height = 220
            BtnBig.Text = "S"
            BtnBig.Location = New Point(5, 28)
        ElseIf BtnBig.Text = "S" Then
            DGTrade.Location = New Point(5, 145)
            DGTrade.Height = 103
            BtnBig.Text = "B"
            BtnBig.Location = New Point(5, 145)

        End If
    End Sub

    ''' <summary>
    ''' Same keyboard and numeric-pad flow as txtQty_GotFocus, applied to the price text.
    ''' </summary>
    Private Sub TxtPrice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrice.GotFocus
        If KeyBoardView_Opt = "True" Then
            InputPanel1.Enabled = True
        End If
        If KeyNumView_Opt = "True" Then
            If g_bNumView Then
                g_sNum = TxtPrice.Text
                My.Forms.FrmNum.ShowDialog()
            End If
            TxtPrice.Text = g_sNum
            DGTrade.Focus()
            g_bNumView = True
        End If

    End Sub

    Private Sub TxtPrice_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPrice.LostFocus
        ' Leaving the price box hides the input panel, as leaving the quantity box does.
        InputPanel1.Enabled = False
    End Sub

End Class
