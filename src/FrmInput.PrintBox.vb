' Prints a sales slip for the current trade on a Bluebird receipt printer. It first sends three
' tab-delimited requests through GetSQLResult, for the user's office details, the customer's
' contact data and balances, and today's receipts from that customer, and stops with a message if
' any reply starts with "e". It then opens the printer and prints header sections chosen by the
' Prt*_Opt settings, followed by two lines per trade row with running totals. The footer figures
' are built from those totals and the fetched balance.
Imports Bluebird.BIP.Printer
Imports Microsoft.WindowsCE.Forms

Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

#Region "출력 블루버드 프린트로 바꿈"
    Private Sub Blue_Print1300_Box()
        Dim I As Integer, J As Integer

        Dim dLineAmt As Double, dTotal As Double
        Dim dSaleAmt As Double, dReturnAmt As Double
        Dim dTotalQnt As Double
        Dim dQty As Double
        Dim dTodayIpgum As Double, dPrice As Double
        Dim dDisc As Double, Fon_Size As Long
        Dim ProductStr As String, Qty As String
        Dim oPrinter As New Bluebird.BIP.Printer.Printer()
        Dim mnm, compnm, compsn As String
        Dim ceo As String
        Dim addr1 As String, addr2 As String, tel As String
        Dim cusnm As String, cuaddr1 As String, cuaddr2 As String, cusceo As String
        Dim custel As String
        Dim curr_baln As Double

        Dim strSql As String = ""
        Dim sql As String
        Dim strArr() As String

        Try
            sql = ""
            ' Each request starts with a tab-separated header (login ID, user code, "002" and a
            ' last field) ended by vbCr, and the SQL text follows it; the receipt query below uses
            ' "2" as the last field instead of "7".
            sql += g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "7" & vbCr
            sql += " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1, o.compsn "
            sql += " FROM local_user AS u "
            sql += " LEFT JOIN office AS o ON u.ocode = o.code "
            ' Single quotes are doubled so the code stays inside the SQL string literal.
            sql += " WHERE u.code = '" & g_sUsercode.Replace("'", "''") & "' "

            strSql = GetSQLResult(sql)
            ' The first character of the reply is a status marker, and "e" counts as failure;
            ' otherwise the marker is dropped and the rest is split on tabs. An empty reply makes
            ' Substring throw, and the Catch then shows the exception.
            If strSql.Substring(0, 1) <> "e" Then
                strSql = strSql.Substring(1)
                strArr = strSql.Split(vbTab)
                ' The manager name comes from g_sUsernm, so the queried u.name in strArr(0) is
                ' never read.
                mnm = g_sUsernm
                compnm = strArr(1)
                ceo = strArr(2)
                addr1 = strArr(3)
                addr2 = strArr(4)
                tel = strArr(5)
                compsn = strArr(6)
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            sql = ""
            sql += g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "7" & vbCr
            sql += " SELECT compname, ceoname, addr1, addr2, telno1, curn_baln_buy, curn_baln_sale "
            sql += " FROM customer "
            sql += " WHERE code= '" & txtCcode.Text.Replace("'", "''") & "'"

            strSql = GetSQLResult(sql)
            If strSql.Substring(0, 1) <> "e" Then
                strSql = strSql.Substring(1)
                strArr = strSql.Split(vbTab)
                cusnm = strArr(0)
                cusceo = strArr(1)
                cuaddr1 = strArr(2)
                cuaddr2 = strArr(3)
                custel = strArr(4)
                ' The balance is the sale balance minus the buy balance, and Val turns non-numeric
                ' text into 0. For example, a sale balance of 150,000 and a buy balance of 20,000
                ' give 130,000.
                curr_baln = Val(strArr(6)) - Val(strArr(5))
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            sql = ""
            sql += g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr
            sql += " SELECT SUM(amount) AS sprice, SUM(dc) as dc FROM receive "
            sql += " WHERE ccode = '" & txtCcode.Text.Replace("'", "''") & "'"
            sql += " AND ocode = " & g_nOcode
            sql += " AND dealdate = '" & Format(Now, "yyyy-MM-dd") & "' "

            strSql = GetSQLResult(sql)
            If strSql.Substring(0, 1) <> "e" Then
                strSql = strSql.Substring(1)
                strArr = strSql.Split(vbTab)
                ' Today's receipts count both the received amounts and the discounts, so an amount
                ' of 45,000 with a discount of 5,000 gives 50,000.
                dTodayIpgum = Val(strArr(0)) + Val(strArr(1))
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            ' The options are kept as strings and compared with "True". Fon_Size is the base style
            ' passed to PrintText, and section headings add 8 to it.
            If PrintFont_Opt = "True" Then
                Fon_Size = 1
            Else
                Fon_Size = 0
            End If

            ' Open must succeed before anything is printed. Exiting here still passes through the
            ' Finally block.
            If Not oPrinter.Open(0) Then  ' 프린터 포트
                MessageBox.Show("Open Error")
                Exit Sub
            End If

            oPrinter.SetDensity(4)
            oPrinter.SetLineSpacing(24)

            oPrinter.RegisterFontType(2)

            If PrtTitleVeiw_Opt = "True" Then
                ' Order forms always use the fixed title, and every other trade type uses the
                ' configured PrintTitle_Opt.
                If m_eBSG = enmBuySellGubun.BSG_주문 Then
                    oPrinter.PrintText("주 문 서" & vbCrLf, 58)
                Else
                    oPrinter.PrintText(PrintTitle_Opt & vbCrLf, 58)
                End If
            End If

            oPrinter.PrintText(" " & vbCrLf, Fon_Size)

            If PrtDateVeiw_Opt = "True" Then
                oPrinter.PrintText("발행  일시: " & Format(Now, "yyyy-MM-dd HH:mm:ss") & vbCrLf, Fon_Size)
            End If

            If PrtGongVeiw_Opt = "True" Then
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
                oPrinter.PrintText("   공  급  자   " & vbCrLf, 8 + Fon_Size)
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
                oPrinter.PrintText("공  급  자: " & compnm & vbCrLf, Fon_Size)
                oPrinter.PrintText("사업자  NO: " & compsn & vbCrLf, Fon_Size)
                oPrinter.PrintText("대  표  자: " & ceo & vbCrLf, Fon_Size)
                oPrinter.PrintText("담  당  자: " & mnm & vbCrLf, Fon_Size)
                oPrinter.PrintText("담당자  HP: " & g_sUserhp & vbCrLf, Fon_Size)
                oPrinter.PrintText("주      소: " & addr1 & addr2 & vbCrLf, Fon_Size)
                oPrinter.PrintText("전화  번호: " & tel & vbCrLf, Fon_Size)
            End If

            If PrtBatVeiw_Opt = "True" Then
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
                oPrinter.PrintText("   공급받는자   " & vbCrLf, 8 + Fon_Size)
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
                oPrinter.PrintText("공급받는자: " & cusnm & vbCrLf, Fon_Size)
                oPrinter.PrintText("대  표  자: " & cusceo & vbCrLf, Fon_Size)
                oPrinter.PrintText("주      소: " & cuaddr1 & cuaddr2 & vbCrLf, Fon_Size)
                oPrinter.PrintText("전화  번호: " & custel & vbCrLf, Fon_Size)
            End If

            oPrinter.PrintText(" " & vbCrLf, Fon_Size)
            oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
            oPrinter.PrintText("    판    매    " & vbCrLf, 8 + Fon_Size)

            oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
            oPrinter.PrintText(" 상품명/규격               단가 " & vbCrLf, Fon_Size)
            oPrinter.PrintText(" 박스/낱개/총수량          금액 " & vbCrLf, Fon_Size)
            oPrinter.PrintText("--------------------------------" & vbCrLf, Fon_Size)

            dLineAmt = 0 : dTotal = 0 : dSaleAmt = 0 : dReturnAmt = 0 : dTotalQnt = 0

            ' The row count comes from Traderdt but the values are read from DGTrade by index, so
            ' the grid needs at least that many rows.
            For I = 0 To Traderdt.Rows.Count - 1
                ' Cell text is converted to Double implicitly. Non-numeric text raises an
                ' exception, which ends printing through the Catch.
                dQty = DGTrade.Item(I, COL_E총수량).ToString  ' 수량
                dPrice = Trim(DGTrade.Item(I, COL_E단가).ToString)     ' 단가
                dDisc = Trim(DGTrade.Item(I, COL_E할인액_수발주구분))     ' 할인액
                ' Formatting to "#,##0" and assigning the result back to a Double rounds each line
                ' to whole units. For example, a quantity of 3 at a price of 1,250.4 with no
                ' discount gives 3751.2, which prints and adds up as 3,751.
                dLineAmt = Format(dQty * dPrice - dDisc, "#,##0")  ' 금액
                ' Positive lines count as sales and the rest as returns. A zero line adds nothing
                ' to either, and a line of -10,000 lowers the returns total to -10,000.
                If dLineAmt > 0 Then
                    dSaleAmt = dSaleAmt + dLineAmt
                Else
                    dReturnAmt = dReturnAmt + dLineAmt
                End If
                dTotal = dTotal + dLineAmt
                ' dTotalQnt sums the total-quantity column, while the subtotal line below counts
                ' rows instead.
                dTotalQnt = dTotalQnt + Val(dQty)

                ProductStr = RPad(DGTrade.Item(I, COL_E상품명).ToString & "/" & DGTrade.Item(I, COL_E규격).ToString, 10)
                ' The box, single and total counts are joined with "/" and padded to 19
                ' characters. With one space and a 12-character amount this fills the 32-character
                ' width of the rule lines, and Substring(0, 12) keeps only the first 12 characters
                ' of a longer amount.
                Qty = (DGTrade.Item(I, COL_E박스수량).ToString & "/" & DGTrade.Item(I, COL_E낱개수량).ToString & "/" & DGTrade.Item(I, COL_E총수량).ToString).PadRight(19)

                oPrinter.PrintText(ProductStr & "  " & Format(dPrice, "#,##0").PadLeft(10) & vbCrLf, Fon_Size)
                '상품 금액
                oPrinter.PrintText(Qty & " " & Format(dLineAmt, "#,##0").PadLeft(12).Substring(0, 12) & vbCrLf, Fon_Size)
            Next I

            oPrinter.PrintText("--------------------------------" & vbCrLf, Fon_Size)
            ' The subtotal shows the number of rows padded to two characters, next to the sum of
            ' all line amounts.
            oPrinter.PrintText("소계(품목수량:" & Traderdt.Rows.Count.ToString.PadLeft(2) & "건):" & Format(dTotal, "#,##0").PadLeft(12) & vbCrLf, Fon_Size)
            oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
            oPrinter.PrintText("정상매출액: " & Format(dSaleAmt, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            oPrinter.PrintText("반품매출액: " & Format(dReturnAmt, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            oPrinter.PrintText("--------------------------------" & vbCrLf, Fon_Size)

            If PrtTotalCnt_Opt = "True" Then
                oPrinter.PrintText("총수량합계: " & Format(dTotalQnt, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            End If

            If PrtTotalVeiw_Opt = "True" Then
                ' The total line always uses style 8, whatever the font option.
                oPrinter.PrintText("합계: " & Format(dTotal, "#,##0").PadLeft(10) & vbCrLf, 8)
                oPrinter.PrintText(" " & vbCrLf, Fon_Size)
                oPrinter.PrintText("--------------------------------" & vbCrLf, Fon_Size)
            End If

            If PrtPointVeiw_Opt = "True" Then
                Dim curPOINT As Double
                ' Points are looked up with g_sCusTomCode and a separate server call, not with
                ' txtCcode.Text as in the queries above.
                curPOINT = Val(GetRecordSVR("customer", "curnpoint", "code = '" & g_sCusTomCode.Replace("'", "''") & "'"))
                oPrinter.PrintText("누적포인트: " & Format(curPOINT, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            End If

            If PrtToipVeiw_Opt = "True" Then
                oPrinter.PrintText("당일입금액: " & Format(dTodayIpgum, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            End If

            If PrtOldMisuVeiw_Opt = "True" Then
                ' Adds today's receipts back to the current balance. For example, 130,000 plus
                ' 50,000 received today prints 180,000.
                oPrinter.PrintText("전  미수액: " & Format(curr_baln + dTodayIpgum, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            End If

            If PrtNowMisuVeiw_Opt = "True" Then
                ' Returns are already negative in dReturnAmt. With a balance of 130,000, sales of
                ' 80,000 and returns of -10,000, it prints 200,000.
                oPrinter.PrintText("현  미수액: " & Format(curr_baln + dSaleAmt + dReturnAmt, "#,##0").PadLeft(20) & vbCrLf, Fon_Size)
            End If

            ' The memo block is printed whenever the memo text is not empty.
            If PrintMemo_Opt <> "" Then
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
                oPrinter.PrintText(PrintMemo_Opt & vbCrLf, Fon_Size)
            End If

            If PrtSainVeiw_Opt = "True" Then
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
                oPrinter.PrintText(vbCrLf, Fon_Size)
                oPrinter.PrintText("서명 : " & vbCrLf, 8)
                oPrinter.PrintText(vbCrLf, Fon_Size)
                oPrinter.PrintText("================================" & vbCrLf, Fon_Size)
            End If

            ' The loop runs from 0, so it feeds Val(PrintBlank_Opt) + 1 blank lines. A value of
            ' "3" feeds four lines, and empty or non-numeric text feeds one.
            For J = 0 To Val(PrintBlank_Opt)
                oPrinter.PrintText(vbCrLf, 0)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This runs on every exit from the Try, including the early Exit Sub paths and the
            ' exceptions shown by the Catch.
            oPrinter.WaitUntilPrintEnd()
            ' The port is closed only after WaitUntilPrintEnd returns, so printing has finished
            ' before the port goes.
            oPrinter.Close()
        End Try
    End Sub


#End Region


End Class
