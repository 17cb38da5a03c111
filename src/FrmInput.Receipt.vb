' Prints a payment receipt on a Bluebird thermal printer and handles some grid and button events
' of the input form. The receipt routine sends two tab-delimited requests through GetSQLResult,
' one for the logged-in user's office and one for the customer in txtCcode. It then prints
' supplier, customer and payment rows from DGReceive, followed by totals and balances. The
' trade-grid handler takes a box or piece count through FrmNum, recomputes the total quantity from
' the product's pack quantity and refreshes the totals with IntTotal. The point button fills
' FrmPoint from globals and the customer's stored points, then shows it modally.
Option Strict Off
Option Explicit On
Imports Bluebird.BIP.Printer
Partial Public Class FrmInput
	Inherits System.Windows.Forms.Form
	
	'전표에서 사용되는 변수
	
	Private Sub Blue_Print1300_Big_Rec()
        ' The printer object is created before the Try so that the Finally block can always reach
        ' it.
        Dim Blue_Printer As New Bluebird.BIP.Printer.Printer
        Dim nFont As Long = 0

        Dim 할인합계 As Double = 0
        Dim rdr_sort() As String
        Dim 전미수액, 입금액, 할인액, 입금합계 As Double
        Dim i As Integer

        Dim rcuscompname, rcusceoname, Msg, rsn, rsupAddr1, rsupAddr2, rsuptel As String
        Dim rcusAddr1, rcusAddr2, rcustel As String
        Dim rsupcompname, rsupceoname, rsupname As String
        Dim sql As String
        Dim sDate As String

        입금액 = 0
        입금합계 = 0
        전미수액 = 0
        할인액 = 0


        Try

            sql = ""
            ' Each request is one string: a tab-separated header line (login ID, user code and two
            ' fixed codes) ended by vbCr, followed by the SQL text.
            sql = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "7" & vbCr
            sql = sql & " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1, o.compsn "
            sql = sql & " FROM local_user AS u "
            sql = sql & " LEFT JOIN office AS o ON u.ocode = o.code "
            sql = sql & " WHERE u.code = '" & Replace(g_sUsercode, "'", "''") & "' "

            Msg = GetSQLResult(sql)
            ' A reply starting with "e" counts as a failure; otherwise the first character is
            ' dropped and the rest is split on tabs. An empty reply makes Substring throw, and the
            ' Catch shows the message.
            If Msg.Substring(0, 1) = "e" Then
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            Msg = Msg.Substring(1)
            rdr_sort = Msg.Split(vbTab)

            ' Field 0 (u.name) is read but not used; the supplier's staff name comes from
            ' g_sUsernm instead.
            rsupname = g_sUsernm
            rsupcompname = rdr_sort(1)
            rsupceoname = rdr_sort(2)
            rsupAddr1 = rdr_sort(3)
            rsupAddr2 = rdr_sort(4)
            rsuptel = rdr_sort(5)
            rsn = rdr_sort(6)

            sql = ""
            sql = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "7" & vbCr
            sql = sql & " SELECT compname, ceoname, addr1, addr2, telno1, curn_baln_buy, curn_baln_sale "
            sql = sql & " FROM customer "
            sql = sql & " WHERE code= '" & Replace(Me.txtCcode.Text, "'", "''") & "'"

            Msg = GetSQLResult(sql)
            If Msg.Substring(0, 1) = "e" Then
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If


            Msg = Msg.Substring(1)
            rdr_sort = Msg.Split(vbTab)

            ' Fields follow the SELECT order. The balance 전미수액 is field 6 minus field 5, that is
            ' curn_baln_sale minus curn_baln_buy. For example, 80,000 and 30,000 give 50,000.
            rcuscompname = rdr_sort(0)
            rcusceoname = rdr_sort(1)
            rcusAddr1 = rdr_sort(2)
            rcusAddr2 = rdr_sort(3)
            rcustel = rdr_sort(4)
            전미수액 = Val(rdr_sort(6)) - Val(rdr_sort(5))

            ' The option is compared as the string "True". nFont is added to every font argument,
            ' so it shifts all lines by one font type.
            If modMain.PrintFont_Opt = "True" Then   '인쇄 폰트 유무에 따라 폰트크기 조절
                nFont = 1
            Else
                nFont = 0
            End If


            'Print Start
            If Not Blue_Printer.Open(Printer.PrinterType.Thermal) Then
                MessageBox.Show("Open Error")
                Exit Sub
            End If
            ' Density, line spacing and font type are set once, after Open succeeds and before any
            ' text is printed.
            Blue_Printer.SetDensity(4)
            Blue_Printer.SetLineSpacing(24)

            Blue_Printer.RegisterFontType(2)

            ' The title uses a fixed font argument of 58 and ignores nFont.
            Blue_Printer.PrintText(modMain.PrintTitle_Opt & vbCrLf, 58)
            Blue_Printer.PrintText(" " & vbCrLf, nFont)

            Blue_Printer.PrintText("발행  일시: " & Format(Now, "yyyy-MM-dd HH:mm:ss") & vbCrLf, nFont)
            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            ' Section headings use 8 + nFont, so they stay the same distance from body text under
            ' either font setting.
            Blue_Printer.PrintText("   공  급  자   " & vbCrLf, 8 + nFont)
            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            Blue_Printer.PrintText("공  급  자: " & rsupcompname & vbCrLf, nFont)
            Blue_Printer.PrintText("사업자  NO: " & rsn & vbCrLf, nFont)
            Blue_Printer.PrintText("대  표  자: " & rsupceoname & vbCrLf, nFont)
            Blue_Printer.PrintText("담  당  자: " & rsupname & vbCrLf, nFont)
            Blue_Printer.PrintText("담당자  HP: " & g_sUserhp & vbCrLf, nFont)
            Blue_Printer.PrintText("주      소: " & rsupAddr1 & rsupAddr2 & vbCrLf, nFont)
            Blue_Printer.PrintText("전화  번호: " & rsuptel & vbCrLf, nFont)
            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            Blue_Printer.PrintText("   공급받는자   " & vbCrLf, 8 + nFont)
            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            Blue_Printer.PrintText("공급받는자: " & rcuscompname & vbCrLf, nFont)
            Blue_Printer.PrintText("대  표  자: " & rcusceoname & vbCrLf, nFont)
            Blue_Printer.PrintText("주      소: " & rcusAddr1 & rcusAddr2 & vbCrLf, nFont)
            Blue_Printer.PrintText("전화  번호: " & rcustel & vbCrLf, nFont)
            Blue_Printer.PrintText(" " & vbCrLf, nFont)
            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            Blue_Printer.PrintText("    입금내역    " & vbCrLf, 8 + nFont)
            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            Blue_Printer.PrintText("  입금일자     입금액   할인액  " & vbCrLf, nFont)
            Blue_Printer.PrintText("--------------------------------" & vbCrLf, nFont)


            ' Column 0 is the date, column 2 the amount and column 3 the discount. 할인합계 sums
            ' the discounts, and 입금합계 sums amount plus discount.
            For i = 0 To m_RowCount - 1
                sDate = Trim(Me.DGReceive.Item(i, COL_입금일자).ToString()) ' 입금일자 
                입금액 = Val(CurrenceNum(Trim(Me.DGReceive.Item(i, COL_입금액).ToString()))) ' 입금액
                할인액 = Val(CurrenceNum(Trim(Me.DGReceive.Item(i, COL_할인액).ToString()))) '할인액
                할인합계 = 할인합계 + 할인액
                입금합계 = 입금합계 + 입금액 + 할인액

                ' Each row is a space, the date, the amount padded to 11 characters and the
                ' discount padded to 8. A ten-character date fills 30 of the 32-character rule
                ' width.
                Blue_Printer.PrintText(" " & sDate & MFormat(입금액).PadLeft(11) & MFormat(할인액).PadLeft(8) & vbCrLf, nFont)

            Next

            Blue_Printer.PrintText("--------------------------------" & vbCrLf, nFont)
            ' This total leaves out discounts. For payments of 10,000 and 5,000 with discounts of
            ' 500 and 0, 입금합계 is 15,500, 할인합계 is 500, and 15,000 is printed.
            Blue_Printer.PrintText("합계: " & Format((입금합계 - 할인합계), "#,##0").PadLeft(10) & vbCrLf, 8)
            Blue_Printer.PrintText(" " & vbCrLf, nFont)

            Blue_Printer.PrintText("--------------------------------" & vbCrLf, nFont)

            If modMain.PrtPointVeiw_Opt = "True" Then
                Dim dPoint As Double

                ' Points are read for g_sCusTomCode, not for the code in txtCcode.
                dPoint = Val(GetRecordSVR("customer", "curnpoint", "code = '" & Replace(g_sCusTomCode, "'", "''") & "'"))
                Blue_Printer.PrintText("누적포인트: " & Format(dPoint, "#,##0").PadLeft(20) & vbCrLf, nFont)
            End If

            ' The stored balance is printed as the current balance, and the previous balance is
            ' rebuilt by adding 입금합계 back to it. A balance of 50,000 with 입금합계 of 15,500 prints
            ' 65,500 as the previous balance and 50,000 as the current one.
            Blue_Printer.PrintText("전  미수액: " & Format(전미수액 + (입금합계), "#,##0").PadLeft(20) & vbCrLf, nFont)


            Blue_Printer.PrintText("현  미수액: " & Format(전미수액, "#,##0").PadLeft(20) & vbCrLf, nFont)

            If modMain.PrintMemo_Opt <> "" Then
                Blue_Printer.PrintText("================================" & vbCrLf, nFont)
                Blue_Printer.PrintText(modMain.PrintMemo_Opt & vbCrLf, nFont)
            End If

            Blue_Printer.PrintText("================================" & vbCrLf, nFont)
            Blue_Printer.PrintText(vbCrLf, nFont)
            Blue_Printer.PrintText("서명 : " & vbCrLf, 8)
            Blue_Printer.PrintText(vbCrLf, nFont)

            Blue_Printer.PrintText("================================" & vbCrLf, nFont)

            ' The loop runs from 0 to the option value inclusive, so it feeds one more blank line
            ' than the value. "3" gives four lines, and a non-numeric value gives one.
            For i = 0 To Val(modMain.PrintBlank_Opt)
                Blue_Printer.PrintText(vbCrLf)
            Next i

            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' This runs on every exit from the Try, including the early returns and exceptions
            ' shown by the Catch.
            Blue_Printer.WaitUntilPrintEnd()
            Blue_Printer.Close()

        End Try

    End Sub
	
	Private Sub DGTrade_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DGTrade.CurrentCellChanged
        Dim sorder, xCol, xRow As Integer
        Dim pcode As String
        Dim packqnt As Double

        ' Selected index 0 turns off keypad editing of the grid.
        sorder = i_cbWhere.SelectedIndex
        If sorder = 0 Then 'if off -> exit sub
            Exit Sub
        End If

        xRow = Me.DGTrade.CurrentCell.RowNumber
        xCol = Me.DGTrade.CurrentCell.ColumnNumber

        ' Rows past the table's are the desktop grid's blank new-entry row, which holds no line.
        If xRow > -1 And xRow < Traderdt.Rows.Count Then
            pcode = Me.DGTrade.Item(xRow, COL_E상품코드)

            Select Case xCol

                Case COL_E박스수량
                    ' When g_bNumView is True, the cell's text is put in g_sNum and FrmNum opens
                    ' modally. After it closes, g_sNum is read back as the entered value.
                    If g_bNumView = True Then
                        g_sNum = Me.DGTrade.Item(xRow, xCol).ToString()

                        FrmNum.ShowDialog()
                    End If

                    ' With Option Strict Off, the cell and the string are compared by late
                    ' binding. An unchanged value skips the server lookup and leaves the total as
                    ' it was.
                    If DGTrade.Item(xRow, xCol) = g_sNum Then
                    Else
                        packqnt = Val(GetRecordSVR("product_m", "packqnt", "code = '" & Replace(pcode, "'", "''") & "' "))
                        ' Total quantity is boxes times the product's packqnt plus loose pieces.
                        ' For example, 3 boxes × 12 + 5 pieces = 41.
                        DGTrade.Item(xRow, COL_E총수량) = (Val(g_sNum) * packqnt) + Val(DGTrade.Item(xRow, COL_E낱개수량)) '낱개
                    End If
                    ' Val turns a non-numeric entry into 0 before it is stored in the cell.
                    DGTrade.Item(xRow, xCol) = Val(g_sNum)
                    Me.DGCustomer.Focus()
                    ' The flag is set back to True so that the next edited cell opens the keypad
                    ' again.
                    g_bNumView = True

                Case COL_E낱개수량
                    If g_bNumView = True Then
                        g_sNum = Me.DGTrade.Item(xRow, xCol).ToString()

                        FrmNum.ShowDialog()
                    End If

                    If Me.DGTrade.Item(xRow, xCol) = g_sNum Then
                    Else
                        packqnt = Val(GetRecordSVR("product_m", "packqnt", "code = '" & Replace(pcode, "'", "''") & "' "))
                        ' Same rule as the box column, with the box count read from its cell. For
                        ' example, 2 boxes × 10 + 7 entered pieces = 27.
                        Me.DGTrade.Item(xRow, COL_E총수량) = (Val(Me.DGTrade.Item(xRow, COL_E박스수량)) * packqnt) + Val(g_sNum) '낱개 얻어오기
                    End If
                    Me.DGTrade.Item(xRow, xCol) = Val(g_sNum)
                    Me.DGCustomer.Focus()
                    g_bNumView = True

            End Select
            ' Totals are recalculated for any column in a valid row, even when neither quantity
            ' column was edited.
            IntTotal(Traderdt.Rows.Count)
        End If
	End Sub
	
    Private Sub BtnPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPoint.Click
        ' Val reads only the leading number in the text, so a non-numeric amount becomes 0.
        g_dRecepMoney = Val(Me.txtInprice.Text)
        g_dCurnpoint = Val(GetRecordSVR("customer", "curnpoint", "code = '" & Replace(g_sCusTomCode, "'", "''") & "'"))

        FrmPoint.TxtPointPecent.Text = g_dPointPecent
        FrmPoint.TxtOldPnt.Text = g_dCurnpoint
        FrmPoint.TxtSavePnt.Text = g_dSavePoint
        FrmPoint.TxtUsePnt.Text = "0"
        ' The dialog's total is the current points plus the points to be saved. For example, 1,200
        ' + 300 shows 1,500, and the used-points field starts at "0".
        FrmPoint.TxtTotalPnt.Text = g_dCurnpoint + g_dSavePoint
        FrmPoint.ShowDialog()
    End Sub
	
    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click
        ' Closing only hides the customer panel; its contents are kept.
        pnlCustomer.Visible = False

    End Sub

#Region "Control Variables"
#End Region
End Class
