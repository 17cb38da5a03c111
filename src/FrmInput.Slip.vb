' Builds a table of trade lines for an order, a purchase or a sale, chosen by i_cbWhere. It also
' totals the lines, prints them as a slip on a portable printer and sends them to a server.
' SellBuy_Save checks the input fields, works out the piece count and discount, appends a row to
' Traderdt, and then calls IntTotal and MessageSave. BtnDel_Click removes a row and totals again.
' Blue_print and InputSendData both talk to the server through GetSQLResult, using a tab-separated
' header line ended by a carriage return and followed by the payload.
' i_cbWhere_SelectedIndexChanged sets the shared mode fields m_eBSG, m_sTblnm and m_iPricenm,
' which the print title and the send header read later. Every loop reads values through DGTrade(i,
' column) while counting Traderdt rows, so it relies on grid row i showing table row i.
Imports System.io
Imports Microsoft.VisualBasic
Imports Microsoft.WindowsCE.Forms

Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints the slip. It makes three server queries (the user's own office, the customer with its
    ''' stored balances, and today's receipts), then prints sections switched on by the Prt*_Opt
    ''' strings, then one line per Traderdt row and the totals.
    ''' </summary>
    Private Sub Blue_print()
        Dim myPrinter As New Bluebird.BIP.Printer.Printer
        Dim nCnt As Integer

        Dim str_sales As String
        Dim str_sales_comp As String
        Dim str_sales_address1 As String
        Dim str_sales_address2 As String
        Dim str_sales_ceo As String
        Dim str_sales_tel As String

        Dim str_order As String
        Dim str_order_address1 As String
        Dim str_order_address2 As String
        Dim str_order_ceo As String
        Dim str_order_tel As String

        Dim str_sql As String

        Dim sTemp As String
        Dim TempArray() As String
        Dim dLineAmt As Double
        Dim dTotalAmt As Double
        Dim dTotalQnt As Double
        Dim dOldMisu As Double
        Dim dTodayIpgum As Double

        Dim fonts As Long

        Try

            ' When Open fails, Exit Sub still passes through the Finally block, so
            ' WaitUntilPrintEnd and Close run on this early return too. They also run on the three
            ' communication-error returns below.
            If Not myPrinter.Open(0) Then
                MessageBox.Show("Open Error")
                Exit Sub
            End If

            '자사 정보를 읽어 들인다.
            '---------------------------------------------------------------------------------------------
            str_sql = ""
            ' Request format: login ID, user code and two fixed codes, separated by tabs and ended
            ' by a carriage return, with the SQL text after it. The next two queries use the same
            ' layout.
            str_sql = str_sql + g_sLogginID + Chr(9) + g_sUsercode + Chr(9) + "002" + Chr(9) + "6" + vbCr
            str_sql = str_sql + " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1 FROM local_user AS u "
            ' Single quotes in the code are doubled so that the value stays inside the SQL string
            ' literal.
            str_sql = str_sql + " LEFT JOIN office AS o ON u.ocode = o.code WHERE u.code = '" + Replace(g_sUsercode, "'", "''") + "' "
            sTemp = GetSQLResult(str_sql)
            ' The first character of the reply is a status, where "e" means failure. Otherwise it
            ' is dropped and the rest is split on tabs. An empty reply makes Substring throw, and
            ' so does a reply with fewer than six fields when they are indexed. Both are caught by
            ' the Catch below, which shows the exception text.
            If sTemp.Substring(0, 1) <> "e" Then
                sTemp = sTemp.Substring(1)
                TempArray = sTemp.Split(vbTab)
                str_sales = TempArray(0)
                str_sales_comp = TempArray(1)
                str_sales_ceo = TempArray(2)
                str_sales_address1 = TempArray(3)
                str_sales_address2 = TempArray(4)
                str_sales_tel = TempArray(5)
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            '공급받는 자 정보를 읽어 들인다.
            '---------------------------------------------------------------------------------------------
            str_sql = ""
            str_sql = str_sql + g_sLogginID + Chr(9) + g_sUsercode + Chr(9) + "002" + Chr(9) + "7" + vbCr
            str_sql = str_sql + " SELECT compname, ceoname, addr1, addr2,  telno1, curn_baln_buy, curn_baln_sale FROM customer "
            str_sql = str_sql + " WHERE code= '" + Replace(txtCcode.Text, "'", "''") & "'"

            sTemp = GetSQLResult(str_sql)
            If sTemp.Substring(0, 1) <> "e" Then
                sTemp = sTemp.Substring(1)
                TempArray = sTemp.Split(vbTab)
                str_order = TempArray(0)
                str_order_ceo = TempArray(1)
                str_order_address1 = TempArray(2)
                str_order_address2 = TempArray(3)
                str_order_tel = TempArray(4)
                ' The previous balance is the sale balance (field 6) minus the buy balance (field
                ' 5). The two strings are converted to numbers implicitly, e.g. "50000" − "20000"
                ' = 30,000. Non-numeric text throws and ends the print in the Catch.
                dOldMisu = TempArray(6) - TempArray(5)
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            str_sql = ""
            str_sql = str_sql + g_sLogginID + Chr(9) + g_sUsercode + Chr(9) + "002" + Chr(9) + "2" + vbCr
            str_sql = str_sql + " SELECT SUM(amount) AS sprice, SUM(dc) as dc FROM receive "
            str_sql = str_sql + " WHERE ccode = '" + Replace(txtCcode.Text, "'", "''") & "'"
            str_sql = str_sql + " AND ocode = " & g_nOcode
            ' Only receipts dated today (yyyy-MM-dd) for this customer and office are summed.
            str_sql = str_sql + " AND dealdate = '" & Format(Now(), "yyyy-MM-dd") & "' "

            sTemp = GetSQLResult(str_sql)
            If sTemp.Substring(0, 1) <> "e" Then
                sTemp = sTemp.Substring(1)
                TempArray = sTemp.Split(vbTab)
                ' Today's receipt is the amount plus the discount, e.g. 10,000 + 500 = 10,500. Val
                ' turns an empty field, as from a SUM over no rows, into 0.
                dTodayIpgum = Val(TempArray(0)) + Val(TempArray(1))
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            ' The options are strings compared with the literal "True". fonts is passed as
            ' PrintText's style argument, and section headings use fonts + 8.
            If PrintFont_Opt = "True" Then
                fonts = 1
            Else
                fonts = 0
            End If

            myPrinter.SetDensity(4)

            myPrinter.SetLineSpacing(24)

            myPrinter.RegisterFontType(2) '' 폰트 설정

            ' Printing the header.
            If PrtTitleVeiw_Opt = "True" Then
                ' In order mode the title is fixed. In the other modes it comes from
                ' PrintTitle_Opt.
                If m_eBSG = enmBuySellGubun.BSG_주문 Then
                    myPrinter.PrintText("주 문 서" & vbCrLf, &H3A)
                Else
                    myPrinter.PrintText(PrintTitle_Opt & vbCrLf, &H3A)
                End If
            End If


            myPrinter.PrintText(" " & vbCrLf, fonts)

            If PrtDateVeiw_Opt = "True" Then
                myPrinter.PrintText("발행  일시: " & Format(Now(), "yyyy-MM-dd HH:mm:ss") & vbCrLf, fonts)
            End If

            If PrtGongVeiw_Opt = "True" Then
                myPrinter.PrintText("================================" & vbCrLf, fonts)
                myPrinter.PrintText("   " & "공  급  자" & "   " & vbCrLf, fonts + 8)
                myPrinter.PrintText("================================" & vbCrLf, fonts)
                myPrinter.PrintText("공  급  자: " & str_sales_comp & vbCrLf, fonts)
                myPrinter.PrintText("대  표  자: " & str_sales_ceo & vbCrLf, fonts)
                myPrinter.PrintText("담  당  자: " & str_sales & vbCrLf, fonts)
                myPrinter.PrintText("담당자  HP: " & g_sUserhp & vbCrLf, fonts)
                myPrinter.PrintText("주      소: " & str_sales_address1 & str_sales_address2 & vbCrLf, fonts)
                myPrinter.PrintText("전화  번호: " & str_sales_tel & vbCrLf, fonts)
            End If


            If PrtBatVeiw_Opt = "True" Then
                myPrinter.PrintText("================================" & vbCrLf, fonts)
                myPrinter.PrintText("   " & "공급받는자" & "   " & vbCrLf, fonts + 8)
                myPrinter.PrintText("================================" & vbCrLf, fonts)
                myPrinter.PrintText("공급받는자: " & str_order & vbCrLf, fonts)
                myPrinter.PrintText("대  표  자: " & str_order_ceo & vbCrLf, fonts)
                myPrinter.PrintText("주      소: " & str_order_address1 & str_order_address2 & vbCrLf, fonts)
                myPrinter.PrintText("전화  번호: " & str_order_tel & vbCrLf, fonts)
            End If
            ' The sales heading and column header are always printed, whatever the options say.
            myPrinter.PrintText("================================" & vbCrLf, fonts)
            myPrinter.PrintText("   " & "판      매" & "   " & vbCrLf, fonts + 8)
            myPrinter.PrintText("================================" & vbCrLf, fonts)
            myPrinter.PrintText(" 상품명/규격       수량    소계 " & vbCrLf, fonts)
            myPrinter.PrintText("--------------------------------" & vbCrLf, fonts)

            dLineAmt = 0    '부가비용 포함금액
            dTotalAmt = 0    '총금액 
            dTotalQnt = 0    '총수량
            Dim i As Integer
            Dim str_product As String

            ' The loop is bounded by Traderdt's row count, but each value is read from DGTrade by
            ' the same index.
            For i = 0 To Traderdt.Rows.Count - 1
                '수량
                Dim str_qty As String
                ' An empty total-quantity cell is printed and computed as 1.
                str_qty = IIf(Trim(DGTrade(i, COL_E총수량).ToString) = "", "1", DGTrade(i, COL_E총수량).ToString)
                '공급단가
                Dim str_price As String
                ' The next line formats qty × price as "#,##0" and converts it back to Double,
                ' which rounds it to a whole amount. For example, 3 × 1,250.5 = 3,751.5 gives
                ' "3,752" and then 3752, and that rounded value is what goes into dTotalAmt.
                str_price = Trim(DGTrade(i, COL_E단가).ToString)
                '소계
                dLineAmt = Format(CDbl(str_qty) * CDbl(str_price), "#,##0")
                '총금액
                dTotalAmt = dTotalAmt + dLineAmt
                '총수량
                dTotalQnt = dTotalQnt + Val(str_qty)

                str_product = RPad(DGTrade(i, COL_E상품명).ToString + "/" + DGTrade(i, COL_E규격).ToString, 8)

                ' Line layout: product text, one space, the quantity right-aligned in 5 characters
                ' and the amount right-aligned in 10. For example, "2" and 3752 become "    2" and
                ' "     3,752".
                myPrinter.PrintText(str_product & " " & str_qty.PadLeft(5) & Format(dLineAmt, "#,##0").PadLeft(10) & vbCrLf, fonts)

            Next

            myPrinter.PrintText("================================" & vbCrLf, fonts)

            If PrtTotalCnt_Opt = "True" Then
                myPrinter.PrintText("총수량합계: " & Format(dTotalQnt, "#,##0").PadLeft(20) & vbCrLf, fonts)
            End If

            If PrtTotalVeiw_Opt = "True" Then
                ' This total line passes 8 as the style instead of fonts.
                myPrinter.PrintText("합계: " & Format(dTotalAmt, "#,##0").PadLeft(10) & vbCrLf, 8)
                myPrinter.PrintText("--------------------------------" & vbCrLf, fonts)
            End If

            If PrtPointVeiw_Opt = "True" Then
                Dim dPoint As Double
                ' The point balance is read for the customer in g_sCusTomCode, not for the one in
                ' txtCcode.
                dPoint = Val(GetRecordSVR("customer", "curnpoint", "code = '" & Replace(g_sCusTomCode, "'", "''") & "'"))
                myPrinter.PrintText("누적포인트: " & Format(dPoint, "#,##0").PadLeft(20) & vbCrLf, fonts)
            End If

            If PrtToipVeiw_Opt = "True" Then
                myPrinter.PrintText("당일입금액: " & Format(dTodayIpgum, "#,##0").PadLeft(20) & vbCrLf, fonts)
            End If

            If PrtOldMisuVeiw_Opt = "True" Then
                ' The previous balance printed here is the stored balance plus today's receipts,
                ' e.g. 30,000 + 10,500 = 40,500.
                myPrinter.PrintText("전  미수액: " & Format(dOldMisu + dTodayIpgum, "#,##0").PadLeft(20) & vbCrLf, fonts)
            End If

            ' Example: a stored balance of 30,000 with a slip total of 45,000 prints 75,000.
            If PrtNowMisuVeiw_Opt = "True" Then
                ' The current balance is the stored balance plus this receipt's total (dTotalAmt).
                myPrinter.PrintText("현  미수액: " & Format(dOldMisu + dTotalAmt, "#,##0").PadLeft(20) & vbCrLf, fonts)
            End If

            If PrintMemo_Opt <> "" Then
                myPrinter.PrintText("================================" & vbCrLf, fonts)
                myPrinter.PrintText(PrintMemo_Opt & vbCrLf, fonts)
            End If

            If PrtSainVeiw_Opt = "True" Then
                myPrinter.PrintText("================================" & vbCrLf, fonts)
                myPrinter.PrintText("" & vbCrLf, fonts)
                myPrinter.PrintText("서명 : " & vbCrLf, 8)
                myPrinter.PrintText("" & vbCrLf, fonts)
                myPrinter.PrintText("================================" & vbCrLf, fonts)
            End If

            ' Both loop bounds are inclusive, so this feeds Val(PrintBlank_Opt) + 1 blank lines.
            ' "3" gives 4, and an empty or non-numeric option gives 1.
            For nCnt = 0 To Val(PrintBlank_Opt)
                myPrinter.PrintText(vbCrLf, 0)
            Next
        Catch ex As Exception
            ' Any exception ends the printing at the line where it happened. The lines already
            ' sent stay printed.
            MsgBox(ex.Message)
        Finally
            ' Waits for the printer to finish before closing the port, so the last lines are not
            ' cut off.
            myPrinter.WaitUntilPrintEnd()
            myPrinter.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Checks the header and line fields, and in sale mode can warn about stock. It then appends
    ''' one row to Traderdt, clears the entry fields, recomputes the total and shows the saved
    ''' panel. Every failed check exits without adding a row.
    ''' </summary>
    Private Sub SellBuy_Save()
        Try
            Dim sSpCode As String
            Dim QNT, TOTQNT, DCAMT As Double
            Dim newrow As DataRow
            Dim QTTY As Double
            Dim iTempStore As Integer
            Dim lStock As Long
            Dim bQnt As Double
            Dim sBcode As String
            Dim scode As Integer

            ' The check runs before the new line is added, so it blocks a 51st line.
            If Traderdt.Rows.Count >= 50 Then
                MsgBox("한번에 처리 할 수 있는 내역은 50건 입니다. 현재 50건을 초과 하였습니다.")
                Exit Sub
            End If

            '입력 된 거래처 확인
            If txtCcode.Text = "" Then
                MessageBox.Show("거래처를 입력해 주십시요")
                Exit Sub
            End If

            '입력 된 전표 확인
            If txtPCode.Text = "" Then
                MessageBox.Show("상품를 입력해 주십시요")
                Exit Sub
            End If

            '입력확인
            If TxtPrice.Text = "" Then
                MessageBox.Show("금액을 입력하세요.")
                Exit Sub
            End If

            ' Val yields 0 for blank or non-numeric text, so an empty box field counts as zero
            ' boxes.
            QNT = Val(TxtBoxQnt.Text)   '안
            QTTY = Val(txtQty.Text)     '바

            sSpCode = txtPCode.Text
            ' The pack quantity and barcode are read from product_m by product code. Carriage
            ' returns are removed from the barcode because InputSendData separates lines with
            ' carriage returns, and one left in a field would split a line.
            bQnt = Val(GetRecordSVR("product_m", "packqnt", "code = '" & Replace(sSpCode, "'", "''") & "' "))   '입수
            sBcode = Replace(GetRecordSVR("product_m", "bcode", "code = '" & Replace(sSpCode, "'", "''") & "' "), Chr(13), "")

            ' TOTQNT is the total piece count: boxes times pack quantity plus
            ' loose pieces, e.g. 2 boxes × 12 per pack + 5 = 29. This value goes into column 5,
            ' which the total and the receipt treat as the quantity.
            TOTQNT = QNT * bQnt + QTTY
            '수량체크
            If SelectDCKind_Opt = 0 Then
                DCAMT = Val(TxtDC.Text)
            ElseIf SelectDCKind_Opt = 1 Then
                ' With option 1 the entered discount is per piece and is multiplied by the piece
                ' count, e.g. 29 × 100 = 2,900. With option 0 it is used as a fixed amount. Any
                ' other option value leaves DCAMT at 0.
                DCAMT = TOTQNT * Val(TxtDC.Text)
            End If

            ' The stock check runs only in sale mode (index 2) and only when SelectStockMsg_Opt is
            ' "True".
            If i_cbWhere.SelectedIndex = 2 Then
                If SelectStockMsg_Opt = "True" Then

                    ' The storage item text starts with its numeric code followed by a space. Left
                    ' keeps everything up to and including that space, and Val reads the number,
                    ' so "3 Main" becomes 3. With no space, InStr returns 0, Left returns "" and
                    ' scode becomes 0.
                    iTempStore = InStr(cbStorage.SelectedItem, " ")
                    scode = Val(Strings.Left(cbStorage.SelectedItem, iTempStore))
                    lStock = Val(GetRecordSVR("invn_real", "qnt", "pcode = '" & Replace(sSpCode, "'", "''") & "' AND scode = " & scode & " AND ocode = " & g_nOcode))
                    '재뢰 확인
                    If lStock < TOTQNT Then
                        ' No is the default button, so confirming without choosing refuses to add
                        ' the line.
                        If MessageBox.Show("재고가 부족합니다. 그래도 처리하시겠습니까?", "재고부족", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    End If

                End If
            End If

            ' A zero piece count is refused only after the stock prompt. Negative counts are not
            ' refused here.
            If TOTQNT = 0 Then
                MessageBox.Show("수량을 정확히 입력하세요.")
                Exit Sub
            End If

            ' sSpCode held the product code until now and is reused as the special-price flag "1"
            ' or "0". The product code itself is written from txtPCode.Text.
            If SelectSPPrice_Opt = "True" Then
                sSpCode = "1"
            Else
                sSpCode = "0"
            End If

            newrow = Traderdt.NewRow
            newrow(COL_E거래처명) = txtCName.Text
            newrow(COL_E상품명) = txtPName.Text
            newrow(COL_E규격) = txtPNorm.Text
            newrow(COL_E박스수량) = QNT
            newrow(COL_E낱개수량) = QTTY
            newrow(COL_E총수량) = TOTQNT
            ' The price is stored as typed. IntTotal and Blue_print parse it later.
            newrow(COL_E단가) = TxtPrice.Text
            ' These two columns hold different data by mode. In order mode they hold the order and
            ' delivery dates from the pickers. In the other modes they hold the storage list index
            ' + 1 and today's date.
            If i_cbWhere.SelectedIndex = 0 Then
                newrow(COL_E창고코드_주문일자) = Format(m_picker1.Value, "yyyy-MM-dd")
                newrow(COL_E처리일자_납품예정일자) = Format(m_picker2.Value, "yyyy-MM-dd")
            Else
                newrow(COL_E창고코드_주문일자) = cbStorage.SelectedIndex + 1
                newrow(COL_E처리일자_납품예정일자) = Format(Today, "yyyy-MM-dd")
            End If
            newrow(COL_E거래처코드) = txtCcode.Text
            newrow(COL_E상품코드) = txtPCode.Text

            ' In order mode this column holds the cbDate choice as "1" or "0", and it stays unset
            ' for any other cbDate index. In purchase and sale mode it holds the discount amount
            ' DCAMT.
            If i_cbWhere.SelectedIndex = 0 Then
                If cbDate.SelectedIndex = 0 Then
                    newrow(COL_E할인액_수발주구분) = "1"
                ElseIf cbDate.SelectedIndex = 1 Then
                    newrow(COL_E할인액_수발주구분) = "0"
                End If
            Else
                newrow(COL_E할인액_수발주구분) = DCAMT
            End If

            newrow(COL_E바코드) = sBcode
            newrow(COL_E특별단가적용) = sSpCode

            Traderdt.Rows.Add(newrow)

            cleartext(False)
            ' The total is recomputed over all rows after the new row is added.
            IntTotal(Traderdt.Rows.Count)

            MessageSave()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Sums quantity × price − discount over the first RowCount grid rows and shows the result in
    ''' TxtTotal. For example, 3 × 1,000 − 500 = 2,500 per line, added across lines.
    ''' </summary>
    Private Sub IntTotal(ByVal RowCount As Integer)
        Dim lQnt As Long = 0
        Dim dSprice As Double = 0
        Dim dDcAmt As Double = 0
        Dim dTotalPrice As Double = 0
        Dim i As Integer

        ' With no visible grid rows the total shows 0 and the loop is skipped.
        If DGTrade.VisibleRowCount = 0 Then
            TxtTotal.Text = 0
            Exit Sub
        End If

        Try
            For i = 0 To (RowCount - 1)
                ' lQnt is a Long, so a fractional quantity is rounded to a whole number (halves to
                ' even) before it is multiplied.
                lQnt = Val(DGTrade(i, COL_E총수량).ToString)
                dSprice = Val(DGTrade(i, COL_E단가).ToString)
                ' In order mode the discount column holds the "1"/"0" flag, so it is not read and
                ' dDcAmt stays 0.
                If i_cbWhere.SelectedIndex <> 0 Then
                    dDcAmt = Val(DGTrade(i, COL_E할인액_수발주구분).ToString)
                End If
                dTotalPrice = dTotalPrice + ((lQnt * dSprice) - dDcAmt)
            Next

            TxtTotal.Text = MFormat(dTotalPrice)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Places the save notice panel at a fixed spot, shows it and starts Timer1 with the interval
    ''' in g_nTimerTime.
    ''' </summary>
    Private Sub MessageSave()
        Try
            PnlSave.Location = New System.Drawing.Point(50, 114)
            PnlSave.Visible = True
            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub FrmInput_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up Then
        End If

        If e.KeyCode = Keys.Down Then
        End If
        If e.KeyCode = Keys.Left Then
        End If
        If e.KeyCode = Keys.Right Then
        End If

        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    Private Sub btnPreClose1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreClose1.Click
        pnlPreveiw.Visible = False
    End Sub

    ''' <summary>
    ''' Prints through Print_Start and then hides the preview panel.
    ''' </summary>
    Private Sub btnPrints_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrints.Click
        Print_Start()
        pnlPreveiw.Visible = False
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the on-screen input panel on and off.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        If InputPanel1.Enabled = True Then
            InputPanel1.Enabled = False
        Else
            InputPanel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets the entry mode. It first clears the fields with cleartext(True), then sets the panel
    ''' color, the price and table fields, m_eBSG and the controls that each mode uses. Order mode
    ''' shows the date pickers and cbDate. Purchase and sale mode show storage and discount, which
    ''' SellBuy_Save reads in those modes.
    ''' </summary>
    Private Sub i_cbWhere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles i_cbWhere.SelectedIndexChanged

        If i_cbWhere.SelectedIndex = 1 Then
            If BUYPRICEHIDE_Opt = True Then
                MsgBox("매입단가숨김(특정화면) 처리가 되어 있어서 매입등록을 할 수 없는 유저입니다.")
                ' Setting SelectedIndex raises this handler again, and that nested call does the
                ' full sale-mode setup. Exit Sub keeps the outer call from running the rest a
                ' second time.
                i_cbWhere.SelectedIndex = 2
                Exit Sub
            End If
        End If

        cleartext(True)

        Select Case i_cbWhere.SelectedIndex
            Case 0
                '주문

                PnlTrade.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
                ' m_eBSG chooses the order title in Blue_print and supplies (m_eBSG − 1) in
                ' InputSendData's header. m_sTblnm and m_iPricenm are set here per mode.
                m_iPricenm = 4
                m_eBSG = enmBuySellGubun.BSG_주문
                m_sTblnm = "sale"
                btnPrice.Visible = False
                cbDate.Visible = True
                dtPDate.Visible = True
                cbDate.SelectedIndex = 0
                m_picker1.Visible = True
                m_picker2.Visible = False
                cbStorage.Visible = False
                TxtDC.Visible = False
                LabDC.Visible = False
                txtCName.Focus()
            Case 1
                '매입
                PnlTrade.BackColor = System.Drawing.Color.FromArgb(247, 219, 215)
                m_iPricenm = 3
                m_eBSG = enmBuySellGubun.BSG_매입
                m_sTblnm = "buy"
                ' Purchase mode labels btnPrice but keeps it hidden. Only sale mode shows it.
                btnPrice.Text = "출금"
                btnPrice.Visible = False
                cbDate.Visible = False
                dtPDate.Visible = False
                m_picker1.Visible = False
                m_picker2.Visible = False
                cbStorage.Visible = True
                TxtDC.Visible = True
                LabDC.Visible = True
                txtCName.Focus()

            Case 2
                '매출
                PnlTrade.BackColor = System.Drawing.Color.FromArgb(199, 230, 199)
                m_iPricenm = 4
                m_eBSG = enmBuySellGubun.BSG_매출
                m_sTblnm = "sale"
                btnPrice.Text = "입금"
                btnPrice.Visible = True
                cbDate.Visible = False
                dtPDate.Visible = False
                m_picker1.Visible = False
                m_picker2.Visible = False
                cbStorage.Visible = True
                TxtDC.Visible = True
                LabDC.Visible = True
                txtCName.Focus()

        End Select
    End Sub

    Private Sub BtnCls_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCls.Click
        Me.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Call SellBuy_Save()
    End Sub

    Private Sub BtnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDel.Click
        ' The table's rows are counted: the desktop grid's VisibleRowCount also counts its new-entry row.
        If Traderdt.Rows.Count = 0 Then
            MessageBox.Show("삭제 할 데이터가 없습니다.")
            Exit Sub
        End If

        If MessageBox.Show("선택된 전표 자료를 정말로 삭제 하시겠습니까?", "삭제", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

        ' Only a line of the table is deleted, not the desktop grid's blank new-entry row.
        If DGTrade.CurrentCell.RowNumber < Traderdt.Rows.Count Then

            ' The row is deleted through the dataset's "Trader" table and re-totaled with
            ' Traderdt's count, so both names must refer to the same table. A row still in the
            ' Added state is removed from the collection by Delete.
            dataset.Tables("Trader").Rows(DGTrade.CurrentCell.RowNumber).Delete()
            IntTotal(Traderdt.Rows.Count)
            MessageDel()
        End If

    End Sub

    Private Sub MessageDel()
        Try
            ' Same notice pattern as MessageSave, but with the delete panel.
            PnlDel.Location = New System.Drawing.Point(50, 114)
            PnlDel.Visible = True
            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub BtnSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSend.Click
        InputSendData()
    End Sub

    ''' <summary>
    ''' Sends all Traderdt rows to the server as one message. The header holds the login ID, the
    ''' user code, a job code chosen by mode and (m_eBSG − 1), followed by one line per row. The
    ''' fields are cleared only when the reply reports success.
    ''' </summary>
    Private Sub InputSendData()
        '전송 
        Dim strmsg As String
        Dim strjulbun As String = ""
        Dim i As Integer, j As Integer

        ' The table's rows are counted: the desktop grid's VisibleRowCount also counts its new-entry row.
        If Traderdt.Rows.Count = 0 Then
            MessageBox.Show("전송 데이타가 없습니다.")
            Exit Sub
        End If

        ' Order mode sends job code "004", and purchase and sale mode send "003". With no mode
        ' selected the code stays empty.
        Select Case i_cbWhere.SelectedIndex
            Case 0
                strjulbun = "004"
            Case 1, 2
                strjulbun = "003"
        End Select

        '데이터 전송

        Dim strsql As String = ""
        '키 입력
        strsql = strsql + g_sLogginID + Chr(9) + g_sUsercode + Chr(9) + strjulbun _
                + Chr(9) + (m_eBSG - 1).ToString + Chr(13)

        Select Case i_cbWhere.SelectedIndex
            Case 0
                ' Order lines send columns 0 through COL_E할인액_수발주구분. Purchase and sale lines send
                ' columns up to COL_E특별단가적용. Fields are tab-separated, lines are CR-separated, and
                ' nothing follows the last line.
                For i = 0 To (Traderdt.Rows.Count - 1)
                    ' Fields are sent in table column order by index, so reordering the columns
                    ' changes the message layout. A tab or carriage return inside a value would
                    ' split it into extra fields or lines.
                    For j = 0 To COL_E할인액_수발주구분

                        If j <> COL_E할인액_수발주구분 Then
                            strsql = strsql + DGTrade(i, j).ToString + vbTab
                        Else
                            If i <> Traderdt.Rows.Count - 1 Then
                                strsql = strsql + DGTrade(i, j).ToString + Chr(13)
                            Else
                                strsql = strsql + DGTrade(i, j).ToString
                            End If
                        End If
                    Next
                Next
            Case 1, 2
                For i = 0 To (Traderdt.Rows.Count - 1)
                    For j = 0 To COL_E특별단가적용

                        If j <> COL_E특별단가적용 Then
                            strsql = strsql + DGTrade(i, j).ToString + vbTab
                        Else
                            If i <> Traderdt.Rows.Count - 1 Then
                                strsql = strsql + DGTrade(i, j).ToString + Chr(13)
                            Else
                                strsql = strsql + DGTrade(i, j).ToString
                            End If
                        End If
                    Next
                Next
        End Select

        '서버 전송
        strmsg = GetSQLResult(strsql)
        ' A reply starting with "e" is a failure. cleartext(True) runs only on success.
        If strmsg.Substring(0, 1) <> "e" Then
            ' Clearing the fields only after a successful reply keeps the lines available to send
            ' again when the send fails.
            MessageBox.Show("전송 완료 되었습니다")
            cleartext(True)
        Else
            MessageBox.Show("전송에 실패하였습니다.")
        End If
    End Sub

End Class
