' Builds a printable sales slip as plain text in txtPreview, in one of two layouts: a detailed one
' with discounts, returns and receivable balances, and a compact one with one line per item. Each
' layout sends two requests through GetSQLResult, one for the logged-in user's office and one for
' the customer in txtCcode, and then walks the rows of the trade grid. Every request starts with a
' tab-separated header line before the SQL text. Every reply is checked on its first character
' before its tab fields are read by position. All output goes through AddLog, which appends one
' line at a time, so the order of AddLog calls is the order of lines on the slip.
Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Detailed layout, in this order: supplier block, customer block, sales rows with quantity
    ''' zero or more, return rows with negative quantity, then the previous and current receivable.
    ''' The preview is cleared after the office query but before the customer query, so if the
    ''' customer query fails, the supplier block stays shown.
    ''' </summary>
    Private Sub Print_Preview1300_Big()

        Dim i As Integer

        Dim sCompName As String
        Dim sUserName As String
        Dim sCompCeo As String
        Dim sBizNo As String
        Dim sAddr1 As String

        Dim sCusName As String
        Dim sCEO As String
        Dim sCAddr1 As String
        Dim sCAddr2 As String
        Dim sCTelno As String
        Dim dOldMisu As Double

        Dim tprice As Double
        Dim ttotalprice As Double
        Dim ttotalrecv As Double
        Dim chulcnt As Integer

        Dim dQty As Double
        Dim dPrice As Double
        Dim dDisc As Double

        Dim tpname As String

        Dim tbarcode As String

        Dim tspec As String
        Dim sWork As String = ""

        Dim sAddr2 As String


        Try

            Dim tempResult As String

            '-------------------------------------------------------------
            sWork = ""
            ' The header line holds the login ID, the user code and two fixed codes, separated by
            ' tabs and ended by a carriage return; the SQL fills the rest of the request. Single
            ' quotes in the user code are doubled so the value stays inside its SQL string
            ' literal.
            sWork = sWork + g_sLogginID + vbTab + g_sUsercode + vbTab + "002" + vbTab + "7" & vbCr
            sWork = sWork + " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1, o.compsn "
            sWork = sWork + " FROM local_user AS u "
            sWork = sWork + " LEFT JOIN office AS o ON u.ocode = o.code "
            sWork = sWork + " WHERE u.code = '" + Replace(g_sUsercode, "'", "''") + "' "

            tempResult = GetSQLResult(sWork)

            ' A reply starting with "e" counts as failure. Otherwise its first character is
            ' dropped before splitting on tabs. An empty reply makes Substring throw, and the
            ' Catch ends the preview with its message.
            If Not tempResult.Substring(0, 1) = "e" Then
                tempResult = tempResult.Substring(1)
                Dim spData() As String = tempResult.Split(vbTab)

                ' The user's name comes from the global g_sUsernm, not from the first returned
                ' column; the positions below follow the SELECT order.
                sUserName = g_sUsernm
                sCompName = spData(1)
                sCompCeo = spData(2)
                sAddr1 = spData(3)
                sAddr2 = spData(4)
                ' sCTelno holds the office phone at this point. It is printed in the supplier
                ' block before the customer query overwrites it with the customer's phone.
                sCTelno = spData(5)
                sBizNo = spData(6)
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            '-------------------------------------------------------------

            txtPreview.Text = ""

            AddLog("              " + PrintTitle_Opt)

            AddLog(" ")

            ' The issue time is the local clock at the moment the preview is built.
            AddLog("발행  일시: " + Format(Now, "yyyy-MM-dd HH:mm:ss"))

            AddLog("=======================")
            AddLog("                   공  급  자")
            AddLog("=======================")
            AddLog("공  급  자: " + sCompName)
            AddLog("사업자  NO: " + sBizNo)
            AddLog("대  표  자: " + sCompCeo)
            AddLog("담  당  자: " + sUserName)
            AddLog("담당자  HP: " + g_sUserhp)
            AddLog("주      소: " + sAddr1 + sAddr2)
            AddLog("전화  번호: " + sCTelno)

            AddLog("=======================")
            AddLog("                  공급받는자")
            AddLog("=======================")

            '-------------------------------------------------------------
            sWork = ""
            sWork = sWork + g_sLogginID + vbTab + g_sUsercode + vbTab + "002" + vbTab + "7" & vbCr
            sWork = sWork + " SELECT compname, ceoname, addr1, addr2, telno1, curn_baln_buy, curn_baln_sale "
            sWork = sWork + " FROM customer "
            sWork = sWork + " WHERE code= '" + Replace(txtCcode.Text, "'", "''") + "'"

            tempResult = GetSQLResult(sWork)

            If Not tempResult.Substring(0, 1) = "e" Then
                tempResult = tempResult.Substring(1)
                Dim spData() As String = tempResult.Split(vbTab)
                sCusName = spData(0)
                sCEO = spData(1)
                sCAddr1 = spData(2)
                sCAddr2 = spData(3)
                sCTelno = spData(4)
                ' The previous receivable is the sale balance minus the buy balance. Val reads a
                ' blank or non-numeric field as 0, so a missing balance counts as zero. For
                ' example, sale 50,000 and buy 20,000 give 30,000.
                dOldMisu = Val(spData(6)) - Val(spData(5))
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            '-------------------------------------------------------------

            AddLog("공급받는자: " + sCusName)
            AddLog("대  표  자: " + sCEO)
            AddLog("주      소: " + sCAddr1 + sCAddr2)
            AddLog("전화  번호: " + sCTelno)

            AddLog(" ")
            AddLog("=======================")
            AddLog("                    판      매")
            AddLog("=======================")
            AddLog("   상품명                수량     단가")
            AddLog("   바코드                           할인")
            AddLog("   규격                               금액")
            AddLog("-----------------------------------------")

            tprice = 0
            ttotalprice = 0
            ttotalrecv = 0


            chulcnt = 0
            ' The loop bound comes from Traderdt while the cells are read from DGTrade, so the
            ' grid must have at least as many rows as the table. Rows whose quantity Val reads as
            ' 0 or more are printed as sales.
            For i = 0 To Traderdt.Rows.Count - 1
                If Val(DGTrade.Item(i, COL_E총수량)) >= 0 Then
                    ' The cell strings are converted to Double implicitly. A blank or non-numeric
                    ' price or discount throws, and the Catch shows the message.
                    dQty = Me.DGTrade.Item(i, COL_E총수량).ToString
                    dPrice = Trim(Me.DGTrade.Item(i, COL_E단가).ToString)

                    dDisc = Trim(Me.DGTrade.Item(i, COL_E할인액_수발주구분))


                    ' Formatting with "#,##0" and assigning the result back to a Double rounds the
                    ' line amount to a whole number before it is summed. For example, 3 × 1,500.4
                    ' − 100 = 4,401.2 becomes 4,401.
                    tprice = Format(dQty * dPrice - dDisc, "#,##0")
                    ttotalprice = ttotalprice + tprice
                    tpname = RPad(Me.DGTrade.Item(i, COL_E상품명).ToString, 10)
                    tspec = Me.DGTrade.Item(i, COL_E규격).ToString.PadRight(19)
                    tbarcode = Me.DGTrade.Item(i, COL_E바코드).ToString.PadRight(19)


                    ' Each item takes three lines: name, quantity and unit price; then barcode and
                    ' discount; then spec and line amount. PadLeft followed by Substring keeps the
                    ' numeric columns at exactly 13 and 12 characters and cuts off the right side
                    ' of any longer value.
                    AddLog(tpname + " " + Format(dQty, "").PadLeft(2) + "  " + Format(dPrice, "#,##0").PadLeft(7))
                    AddLog(tbarcode + " " + Format(dDisc, "#,##0").PadLeft(13).Substring(0, 13))
                    AddLog(tspec + " " + Format(tprice, "#,##0").PadLeft(12).Substring(0, 12))
                    chulcnt = chulcnt + 1
                End If
            Next

            ' The sales subtotal and its row count are printed only when at least one sales row
            ' was found.
            If chulcnt > 0 Then
                AddLog("-----------------------------------------")
                AddLog("판매합계(" + chulcnt.ToString.PadLeft(2) + _
                "건):" + Format(ttotalprice, "#,##0").PadLeft(17))

                AddLog("=======================")
            End If

            '--------------------------------------------------------------------------------------------------

            chulcnt = 0
            ' chulcnt is reused here to count the return rows. Rows with negative quantity are
            ' printed in the same three-line layout.
            For i = 0 To Traderdt.Rows.Count - 1
                If Val(DGTrade.Item(i, COL_E총수량)) < 0 Then
                    dQty = IIf(Trim(Me.DGTrade.Item(i, COL_E총수량).ToString) = "0", "1", Me.DGTrade.Item(i, COL_E총수량).ToString)
                    dPrice = Trim(Me.DGTrade.Item(i, COL_E단가).ToString)
                    dDisc = Trim(Me.DGTrade.Item(i, COL_E할인액_수발주구분))


                    tprice = Format(dQty * dPrice - dDisc, "#,##0")
                    ' Return amounts keep their negative sign, so ttotalrecv stays at or below
                    ' zero when prices are positive and discounts do not exceed the gross amount.
                    ttotalrecv = ttotalrecv + tprice
                    tpname = RPad(Me.DGTrade.Item(i, COL_E상품명).ToString, 10)
                    tspec = Me.DGTrade.Item(i, COL_E규격).ToString.PadRight(19)
                    tbarcode = Me.DGTrade.Item(i, COL_E바코드).ToString.PadRight(19)


                    AddLog(tpname + " " + Format(dQty, "").PadLeft(2) + "  " + Format(dPrice, "#,##0").PadLeft(7))
                    AddLog(tbarcode + " " + Format(dDisc, "#,##0").PadLeft(13).Substring(0, 13))
                    AddLog(tspec + " " + Format(tprice, "#,##0").PadLeft(12).Substring(0, 12))

                    chulcnt = chulcnt + 1
                End If
            Next

            If chulcnt > 0 Then
                AddLog("-----------------------------------------")
                AddLog("반품합계(" + chulcnt.ToString.PadLeft(2) + _
                "건):" + Format(ttotalrecv, "#,##0").PadLeft(17))
                AddLog("=======================")

            End If
            AddLog("전  미수액: " + Format(dOldMisu, "#,##0"))

            Dim dNowMisu As Double
            ' The current receivable adds the sales total and the returns total to the previous
            ' balance. For example, 10,000 previous, 5,000 sold and −2,000 returned give 13,000.
            dNowMisu = dOldMisu + ttotalprice + ttotalrecv

            AddLog("현  미수액: " + Format(dNowMisu, "#,##0"))

            ' The memo block is added only when PrintMemo_Opt is not empty.
            If PrintMemo_Opt <> "" Then
                AddLog("=======================")
                AddLog(PrintMemo_Opt)
            End If

            AddLog("=======================")

            AddLog(" ")
            AddLog("서명 : ")
            AddLog(" ")


            AddLog("=======================")


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Compact layout: one line per grid row with name/spec, quantity and amount, no discount
    ''' column, no split between sales and returns, and a single total. Both queries run before the
    ''' preview is cleared, so a failed query leaves the earlier preview text in place.
    ''' </summary>
    Private Sub Print_Preview1300()

        Dim i As Integer

        Dim sCompName As String
        Dim sUserName As String
        Dim sCompCeo As String
        Dim sAddr1 As String
        Dim sTelno As String

        Dim sCusName As String
        Dim sCEO As String
        Dim sCAddr1 As String
        Dim sCAddr2 As String
        Dim sCTelno As String
        Dim dOldMisu As Double

        Dim tprice As Double
        Dim ttotalprice As Double

        Dim sQty As String
        Dim sPrice As String

        Dim tProd As String
        Dim sWork As String = ""

        Dim sAddr2 As String


        Try

            Dim tempResult As String

            '-------------------------------------------------------------
            sWork = ""
            ' Same header layout as the detailed preview, but the office request ends with "6"
            ' instead of "7".
            sWork = sWork + g_sLogginID + vbTab + g_sUsercode + vbTab + "002" + vbTab + "6" & vbCr
            sWork = sWork + " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1 FROM local_user AS u "
            sWork = sWork + " LEFT JOIN office AS o ON u.ocode = o.code WHERE u.code = '" + Replace(g_sUsercode, "'", "''") + "' "

            tempResult = GetSQLResult(sWork)

            If Not tempResult.Substring(0, 1) = "e" Then
                tempResult = tempResult.Substring(1)
                Dim spData() As String = tempResult.Split(vbTab)

                ' Here the user's name comes from the first returned column, and the office phone
                ' is kept in its own variable.
                sUserName = spData(0)
                sCompName = spData(1)
                sCompCeo = spData(2)
                sAddr1 = spData(3)
                sAddr2 = spData(4)
                sTelno = spData(5)
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            '-------------------------------------------------------------


            '-------------------------------------------------------------
            sWork = ""
            sWork = sWork + g_sLogginID + vbTab + g_sUsercode + vbTab + "002" + vbTab + "7" & vbCr
            sWork = sWork + " SELECT compname, ceoname, addr1, addr2,  telno1, curn_baln_buy, curn_baln_sale FROM customer "
            sWork = sWork + " WHERE code= '" + Replace(txtCcode.Text, "'", "''") + "'"

            tempResult = GetSQLResult(sWork)

            If Not tempResult.Substring(0, 1) = "e" Then
                tempResult = tempResult.Substring(1)
                Dim spData() As String = tempResult.Split(vbTab)
                sCusName = spData(0)
                sCEO = spData(1)
                sCAddr1 = spData(2)
                sCAddr2 = spData(3)
                sCTelno = spData(4)
                ' CDbl throws on a blank or non-numeric balance, and the Catch then ends the
                ' preview with its message.
                dOldMisu = CDbl(spData(6)) - CDbl(spData(5))

            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            '-------------------------------------------------------------

            txtPreview.Text = ""

            AddLog("                   " + PrintTitle_Opt)

            AddLog(" ")

            AddLog("발행  일시: " + Format(Now, "yyyy-MM-dd HH:mm:ss"))

            AddLog("=======================")
            AddLog("                   공  급  자")
            AddLog("=======================")
            AddLog("공  급  자: " + sCompName)
            AddLog("대  표  자: " + sCompCeo)
            AddLog("담  당  자: " + sUserName)
            AddLog("담당자  HP: " + g_sUserhp)
            AddLog("주      소: " + sAddr1 + sAddr2)
            AddLog("전화  번호: " + sTelno)

            AddLog("=======================")
            AddLog("                  공급받는자")
            AddLog("=======================")


            AddLog("공급받는자: " + sCusName)
            AddLog("대  표  자: " + sCEO)
            AddLog("주      소: " + sCAddr1 + sCAddr2)
            AddLog("전화  번호: " + sCTelno)

            AddLog("=======================")
            AddLog("                    판      매")
            AddLog("=======================")

            AddLog("   상품명/규격           수량     단가")
            AddLog("-----------------------------------------")

            tprice = 0
            ttotalprice = 0

            For i = 0 To Traderdt.Rows.Count - 1
                ' A blank quantity cell is printed and priced as 1. CDbl throws on a non-numeric
                ' quantity or price, and the Catch ends the preview.
                sQty = IIf(Trim(Me.DGTrade.Item(i, COL_E총수량).ToString) = "", "1", Me.DGTrade.Item(i, COL_E총수량).ToString)
                sPrice = Trim(Me.DGTrade.Item(i, COL_E단가).ToString)

                ' As in the detailed layout, the line amount is rounded to a whole number by
                ' formatting it and assigning it back to a Double, then added to the total. No
                ' discount is subtracted.
                tprice = Format(CDbl(sQty) * CDbl(sPrice), "#,##0")
                ttotalprice = ttotalprice + tprice
                ' Name and spec are joined with "/" and passed to RPad with width 8, ahead of the
                ' quantity and amount columns.
                tProd = RPad(Me.DGTrade.Item(i, COL_E상품명).ToString + "/" + Me.DGTrade.Item(i, COL_E규격).ToString, 8)

                AddLog(tProd + " " + Format(sQty, "").PadLeft(1) + "   " + Format(tprice, "#,##0").PadLeft(7))
            Next

            AddLog("=======================")
            ' The total covers every grid row, so rows with a negative quantity lower it.
            AddLog("합계: " + Format(ttotalprice, "#,##0").PadLeft(10))


            If PrintMemo_Opt <> "" Then
                AddLog("=======================")
                AddLog(PrintMemo_Opt)
            End If

            AddLog("=======================")

            AddLog(" ")
            AddLog("서명 : ")
            AddLog(" ")


            AddLog("=======================")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one line to txtPreview. Moving the caret to the end of the text and replacing the
    ''' empty selection adds sLog plus a line break after whatever is already shown. Because it
    ''' never clears the box, each preview method empties txtPreview before its first call.
    ''' </summary>
    Private Sub AddLog(ByVal sLog As String)

        Me.txtPreview.SelectionStart = Len(Me.txtPreview.Text)
        Me.txtPreview.SelectedText = sLog & vbNewLine

    End Sub

End Class
