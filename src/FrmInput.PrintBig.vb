' Builds and prints a sales slip on a Bluebird BIP printer for the customer code in txtCcode.
' Three GetSQLResult queries come first: supplier details, customer details and today's receipts,
' and any failure stops before the printer is opened. The printout then follows the Prt*_Opt
' flags: supplier and receiver blocks, sale rows, return rows, totals, balances, memo, signature
' box and trailing blank lines. Printer cleanup sits in the Finally block, so it runs on every way
' out of the Try.
Option Explicit On

Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every query result is parsed the same way. If the first character is "e", the call failed
    ''' and the sub exits. Otherwise that first character is dropped and the rest is split on tabs
    ''' into TVal, which is read by column position in SELECT order.
    ''' </summary>
    Private Sub Blue_Print1300_Big()

        ' The printer object is created here, before the Try, so the Finally block can always
        ' reach it, including on the early exits taken before Open is called.
        Dim blueBird As New Bluebird.BIP.Printer.Printer

        Dim i, j As Integer

        ' Font stays 0 or 1 from PrintFont_Opt and is passed as the attribute for most body lines.
        ' Section headings pass 8 + Font.
        Dim Font As Long
        Dim RowCnt As Integer
        Dim yName As String
        Dim ybizno As String
        Dim ytel As String
        Dim yadd1 As String
        Dim yadd2 As String
        Dim yceo As String
        Dim yuser As String

        Dim ctadd1 As String
        Dim ctadd2 As String
        Dim ctel1 As String
        Dim ctcname As String
        Dim ctceo As String
        Dim ctamt As Double
        Dim ctmisu As Double

        Dim TVal() As String
        Dim sTmpStr As String

        Dim sAmt As Double
        Dim sRetAmt As Double
        Dim PCnt As Double
        Dim dPoint As Double

        Dim PName_1 As String
        Dim s_pNorm As String
        Dim s_pBarcode As String

        Dim dQty As Double
        Dim dPrice As Double
        Dim dDisc As Double
        Dim dAmt As Double

        Dim v1 As String

        Try
            '<------------------------- 공급업체 사업자 정보검색
            v1 = ""
            ' Each request starts with a tab-separated header line (login ID, user code, "002" and
            ' a digit), ended by vbCr, then the SQL text. Quotes in codes are doubled before they
            ' go into the WHERE clauses.
            v1 &= g_sLogginID & ChrW(9) & g_sUsercode & ChrW(9) & "002" & ChrW(9) & "7" & vbCr

            v1 = v1 & " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1, o.compsn "
            v1 = v1 & " FROM local_user AS u "
            v1 = v1 & " LEFT JOIN office AS o ON u.ocode = o.code "
            v1 = v1 & " WHERE u.code = '" & Replace(g_sUsercode, "'", "''") & "' "

            sTmpStr = GetSQLResult(v1)
            If sTmpStr.Substring(0, 1) <> "e" Then
                sTmpStr = sTmpStr.Substring(1)
                TVal = sTmpStr.Split(ChrW(9))
                ' TVal(0) holds u.name but is not used. The staff name comes from g_sUsernm
                ' instead, and the supplier fields start at TVal(1).
                yuser = g_sUsernm
                yName = TVal(1)
                yceo = TVal(2)
                yadd1 = TVal(3)
                yadd2 = TVal(4)
                ytel = TVal(5)
                ybizno = TVal(6)
            Else
                System.Windows.Forms.MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            '<------------------------------고객 사업자 정보 검색
            v1 = ""
            v1 &= g_sLogginID & ChrW(9) & g_sUsercode & ChrW(9) & "002" & ChrW(9) & "7" & vbCr

            v1 = v1 & " SELECT compname, ceoname, addr1, addr2, telno1, curn_baln_buy, curn_baln_sale "
            v1 = v1 & " FROM customer "
            v1 = v1 & " WHERE code= '" & Replace(txtCcode.Text, "'", "''") & "'"
            v1 = v1 & " AND part <> 9 "

            sTmpStr = GetSQLResult(v1)
            If sTmpStr.Substring(0, 1) <> "e" Then
                sTmpStr = sTmpStr.Substring(1)
                TVal = sTmpStr.Split(ChrW(9))
                ctcname = TVal(0)
                ctceo = TVal(1)
                ctadd1 = TVal(2)
                ctadd2 = TVal(3)
                ctel1 = TVal(4)
                ' The balance is the sale balance minus the buy balance. For example,
                ' curn_baln_sale 80000 and curn_baln_buy 30000 give ctmisu 50000.
                ctmisu = Val(TVal(6)) - Val(TVal(5))
            Else
                System.Windows.Forms.MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            v1 = ""
            v1 &= g_sLogginID & ChrW(9) & g_sUsercode & ChrW(9) & "002" & ChrW(9) & "2" & vbCr
            v1 = v1 + " SELECT SUM(amount) AS sprice, SUM(dc) as dc FROM receive " '<--- 수금전표에서 금액 조회
            v1 = v1 + " WHERE ccode = '" & Replace(txtCcode.Text, "'", "''") & "'"
            v1 = v1 + " AND ocode = " & modTransServer.g_nOcode
            ' Receipts are limited to this customer, the current office code and today's date,
            ' formatted yyyy-MM-dd to match dealdate.
            v1 = v1 + " AND dealdate = '" & Format(Now, "yyyy-MM-dd") & "' "

            sTmpStr = GetSQLResult(v1)
            If sTmpStr.Substring(0, 1) <> "e" Then
                sTmpStr = sTmpStr.Substring(1)
                TVal = sTmpStr.Split(ChrW(9))
                ' Today's paid-in figure counts both the amount and the discount column. For
                ' example, amount 18000 plus dc 2000 gives ctamt 20000.
                ctamt = Val(TVal(0)) + Val(TVal(1))
            Else
                System.Windows.Forms.MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            If PrintFont_Opt = "True" Then
                Font = 1
            Else
                Font = 0
            End If

            ' Port 0 is opened only after all three queries succeed, so a query failure never
            ' starts a print job.
            If Not blueBird.Open(0) Then
                System.Windows.Forms.MessageBox.Show("Open Error")
                Exit Sub
            End If

            Call blueBird.SetDensity(4)
            Call blueBird.SetLineSpacing(24)
            Call blueBird.RegisterFontType(2)

            ' With the title option on, an order document (BSG_주문) always prints the fixed order
            ' title. Any other document prints the configured PrintTitle_Opt text.
            If PrtTitleVeiw_Opt = "True" Then
                If m_eBSG = enmBuySellGubun.BSG_주문 Then
                    blueBird.PrintText("주 문 서" & ControlChars.NewLine, 2 Or 8 Or 16 Or 32)
                Else
                    blueBird.PrintText(PrintTitle_Opt & ControlChars.NewLine, 2 Or 8 Or 16 Or 32)
                End If
            End If


            blueBird.PrintText(" " & ControlChars.NewLine, Font)
            If PrtDateVeiw_Opt = "True" Then
                blueBird.PrintText("발행  일시: " & Format(Now, "yyyy-MM-dd HH:mm:ss") & ControlChars.NewLine, Font)
            End If
            If PrtGongVeiw_Opt = "True" Then
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
                blueBird.PrintText("   공  급  자   " & ControlChars.NewLine, 8 + Font)
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
                blueBird.PrintText("공  급  자: " & yName & ControlChars.NewLine, Font)
                blueBird.PrintText("사업자  NO: " & ybizno & ControlChars.NewLine, Font)
                blueBird.PrintText("대  표  자: " & yceo & ControlChars.NewLine, Font)
                blueBird.PrintText("담  당  자: " & yuser & ControlChars.NewLine, Font)
                blueBird.PrintText("담당자  HP: " & g_sUserhp & ControlChars.NewLine, Font)
                ' The two address parts are joined with no separator between them.
                blueBird.PrintText("주      소: " & yadd1 & yadd2 & ControlChars.NewLine, Font)
                blueBird.PrintText("전화  번호: " & ytel & ControlChars.NewLine, Font)
            End If
            If PrtBatVeiw_Opt = "True" Then
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
                blueBird.PrintText("   공급받는자   " & ControlChars.NewLine, 8 + Font)
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
                blueBird.PrintText("공급받는자: " & ctcname & ControlChars.NewLine, Font)
                blueBird.PrintText("대  표  자: " & ctceo & ControlChars.NewLine, Font)
                blueBird.PrintText("주      소: " & ctadd1 & ctadd2 & ControlChars.NewLine, Font)
                blueBird.PrintText("전화  번호: " & ctel1 & ControlChars.NewLine, Font)
            End If

            blueBird.PrintText(" " & ControlChars.NewLine, Font)
            blueBird.PrintText("================================" & ControlChars.NewLine, Font)
            blueBird.PrintText("    판    매    " & ControlChars.NewLine, 8 + Font)
            blueBird.PrintText("================================" & ControlChars.NewLine, Font)
            ' These three header lines match the three printed lines per item: name, quantity and
            ' price, then barcode and discount, then spec and amount.
            blueBird.PrintText(" 상품명            수량    단가 " & ControlChars.NewLine, Font)
            blueBird.PrintText(" 바코드                    할인 " & ControlChars.NewLine, Font)
            blueBird.PrintText(" 규격                      금액 " & ControlChars.NewLine, Font)


            blueBird.PrintText("--------------------------------" & ControlChars.NewLine, Font)

            ' sAmt gathers sale amounts, sRetAmt gathers return amounts, and PCnt gathers signed
            ' quantities across both loops. i counts the rows printed in the current loop.
            dAmt = 0
            sAmt = 0
            sRetAmt = 0
            i = 0
            PCnt = 0

            ' The loop runs to Traderdt's row count but reads the cells from DGTrade, so both must
            ' hold the same rows in the same order.
            For RowCnt = 0 To Traderdt.Rows.Count - 1 '폼에 있는 행의 카운트수만큼
                ' Rows with zero or positive total quantity are sales and print in this first
                ' pass. Negative rows are left for the returns pass below.
                If Val(DGTrade.Item(RowCnt, COL_E총수량)) >= 0 Then

                    dQty = DGTrade.Item(RowCnt, COL_E총수량).ToString
                    dPrice = Trim(DGTrade.Item(RowCnt, COL_E단가).ToString)
                    dDisc = Trim(DGTrade.Item(RowCnt, COL_E할인액_수발주구분))

                    ' The line amount is quantity times price minus discount, formatted as a whole
                    ' number and stored back in a Double. For example, 3 × 1500 − 500 gives 4000.
                    dAmt = Format(dQty * dPrice - dDisc, "#,##0")
                    sAmt = sAmt + dAmt
                    PCnt = PCnt + Val(dQty)

                    ' Name, spec and barcode go through RPad to widths 10, 12 and 12, so the
                    ' numbers on the right land in fixed columns. Quantity is padded to 2 and
                    ' money values to 7.
                    PName_1 = RPad(DGTrade.Item(RowCnt, COL_E상품명).ToString, 10)
                    s_pNorm = RPad(DGTrade.Item(RowCnt, COL_E규격).ToString, 12)
                    s_pBarcode = RPad(DGTrade.Item(RowCnt, COL_E바코드).ToString, 12)

                    blueBird.PrintText(PName_1 & " " & Format(dQty, "").PadLeft(2) & "  " & Format(dPrice, "#,##0").PadLeft(7) & ControlChars.NewLine, Font)
                    blueBird.PrintText(s_pBarcode & " " & Format(dDisc, "#,##0").PadLeft(7) & ControlChars.NewLine, Font)
                    blueBird.PrintText(s_pNorm & " " & Format(dAmt, "#,##0").PadLeft(7) & ControlChars.NewLine, Font)
                    i = i + 1
                End If
            Next
            ' The subtotal block prints only if at least one sale row was printed. It uses
            ' attribute 1 whatever the Font setting.
            If i > 0 Then
                blueBird.PrintText("--------------------------------" & ControlChars.NewLine, Font)
                blueBird.PrintText("판매합계(" & i.ToString.PadLeft(2) & "건):" & Format(sAmt, "#,##0").PadLeft(17) & ControlChars.NewLine, 1)
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
            End If

            i = 0
            ' The second pass over the same rows prints only negative-quantity rows, so returns
            ' always follow sales on the slip.
            For RowCnt = 0 To Traderdt.Rows.Count - 1 '폼에 있는 행의 카운트수만큼
                If Val(DGTrade.Item(RowCnt, COL_E총수량)) < 0 Then

                    dQty = IIf(Trim(DGTrade.Item(RowCnt, COL_E총수량).ToString) = "0", "1", DGTrade.Item(RowCnt, COL_E총수량).ToString)
                    dPrice = Trim(DGTrade.Item(RowCnt, COL_E단가).ToString)
                    dDisc = Trim(DGTrade.Item(RowCnt, COL_E할인액_수발주구분))
                    dAmt = Format(dQty * dPrice - dDisc, "#,##0")
                    ' Return quantities are negative, so their amounts are negative too. sRetAmt
                    ' ends up zero or below, and PCnt goes down for each returned unit.
                    sRetAmt = sRetAmt + dAmt
                    PCnt = PCnt + Val(dQty)

                    PName_1 = RPad(DGTrade.Item(RowCnt, COL_E상품명).ToString, 10)
                    s_pNorm = RPad(DGTrade.Item(RowCnt, COL_E규격).ToString, 12)
                    s_pBarcode = RPad(DGTrade.Item(RowCnt, COL_E바코드).ToString, 12)

                    blueBird.PrintText(PName_1 & " " & Format(dQty, "").PadLeft(2) & "  " & Format(dPrice, "#,##0").PadLeft(7) & ControlChars.NewLine, Font)
                    blueBird.PrintText(s_pBarcode & " " & Format(dDisc, "#,##0").PadLeft(7) & ControlChars.NewLine, Font)
                    blueBird.PrintText(s_pNorm & " " & Format(dAmt, "#,##0").PadLeft(7) & ControlChars.NewLine, Font)

                    i = i + 1
                End If
            Next
            If i > 0 Then
                blueBird.PrintText("--------------------------------" & ControlChars.NewLine, Font)
                blueBird.PrintText("반품합계(" & i.ToString.PadLeft(2) & "건):" & Format(sRetAmt, "#,##0").PadLeft(17) & ControlChars.NewLine, 1)
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
            End If
            ' PCnt is a net quantity. For example, 5 units sold and 2 returned print as 3.
            If PrtTotalCnt_Opt = "True" Then
                blueBird.PrintText("총수량합계: " & Format(PCnt, "#,##0").PadLeft(20) & ControlChars.NewLine, Font)

            End If
            If PrtTotalVeiw_Opt = "True" Then
                ' The grand total nets returns against sales. For example, sales 10000 and returns
                ' −2000 print 8000.
                blueBird.PrintText("합계: " & Format(sAmt + sRetAmt, "#,##0").PadLeft(10) & ControlChars.NewLine, 8)
                blueBird.PrintText("--------------------------------" & ControlChars.NewLine, Font)

            End If
            If PrtPointVeiw_Opt = "True" Then
                ' Points are read through GetRecordSVR using g_sCusTomCode, not txtCcode, and a
                ' blank result becomes 0 through Val.
                dPoint = Val(GetRecordSVR("customer", "curnpoint", "code = '" & Replace(g_sCusTomCode, "'", "''") & "'"))
                blueBird.PrintText("누적포인트: " & Format(dPoint, "#,##0").PadLeft(20) & ControlChars.NewLine, Font)
            End If
            If PrtToipVeiw_Opt = "True" Then
                blueBird.PrintText("당일입금액: " & Format(ctamt, "#,##0").PadLeft(20) & ControlChars.NewLine, Font)
            End If
            If PrtOldMisuVeiw_Opt = "True" Then

                ' The previous balance adds today's receipts back to the stored balance. For
                ' example, ctmisu 50000 and ctamt 20000 print 70000.
                blueBird.PrintText("전  미수액: " & Format(ctmisu + ctamt, "#,##0").PadLeft(20) & ControlChars.NewLine, Font)

            End If
            If PrtNowMisuVeiw_Opt = "True" Then
                ' The current balance is the stored balance plus today's net sales. For example,
                ' 50000 + 10000 − 2000 prints 58000.
                blueBird.PrintText("현  미수액: " & Format(ctmisu + sAmt + sRetAmt, "#,##0").PadLeft(20) & ControlChars.NewLine, Font)
            End If

            ' The memo block is printed only when PrintMemo_Opt is not empty.
            If PrintMemo_Opt <> "" Then
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
                blueBird.PrintText(PrintMemo_Opt & ControlChars.NewLine, Font)

            End If
            If PrtSainVeiw_Opt = "True" Then
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
                blueBird.PrintText(ControlChars.NewLine, Font)
                blueBird.PrintText("서명 : " & ControlChars.NewLine, 8)
                blueBird.PrintText(ControlChars.NewLine, Font)
                blueBird.PrintText("================================" & ControlChars.NewLine, Font)
            End If
            ' The loop runs from 0 up to Val(PrintBlank_Opt), which is one more line than the
            ' value. "3" feeds 4 lines, and an empty or "0" setting still feeds 1.
            For j = 0 To Val(PrintBlank_Opt)
                blueBird.PrintText(ControlChars.NewLine, 0)
            Next

            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        Finally
            ' Finally runs on normal completion, on an exception and on every Exit Sub inside the
            ' Try. It waits for buffered output to finish before closing the port.
            Call blueBird.WaitUntilPrintEnd()
            Call blueBird.Close()
        End Try

    End Sub

End Class
