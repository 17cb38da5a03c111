' Sets up the entry form's starting state, fills the price field from server queries for the
' chosen customer and product, and writes a sales slip as text. Each query is sent through
' GetSQLResult as one string: login id, user code and two fixed fields joined by tabs, a carriage
' return, and then the SQL text. A reply starting with "e" is treated as failure. Some callers
' also treat the exact reply "s" as having no data. Otherwise the first character is dropped and
' the rest is split on tabs, or on row breaks for lists. Both price lookups read txtPCode and
' txtCcode, so a customer and a product must be filled in first. cleartext resets the fields
' between entries.
Imports synovo.modMain
Imports synovo.modTransServer

Imports synovo.modDeclare
Imports Bluebird.BIP


Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the selected customer's code and name into the form. Load_SpecialPrice, Load_MultyPrice
    ''' and the slip later look the customer up by txtCcode.
    ''' </summary>
    Public Sub InitForm(ByVal code As String, ByVal name As String)
        txtCcode.Text = code
        txtCName.Text = name
    End Sub
    ''' <summary>
    ''' Load_Storage runs before the store selection, because the selection indexes into the combo
    ''' items it fills.
    ''' </summary>
    Private Sub FrmInput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Width = 244
            Me.Height = 325
            Me.Location = New Point(0, -24)

            ' The date is formatted to a "yyyy-MM-dd" string and then converted back into the
            ' picker's Date value, so the time of day is dropped.
            dtPDate.Value = Format(Now(), "yyyy-MM-dd") 'Convert.ToDateTime 사용도 가능

            i_cbWhere.SelectedIndex = 2 '체크박스 
            cbDate.SelectedIndex = 1
            '종류(cbKind)
            Load_Storage() '창고상로드
            ' An option of 0 selects the first store. A positive value N selects index N-1, so 3
            ' selects the third entry. A negative value keeps the index 0 that Load_Storage
            ' already set.
            If SelectMyStore_Opt = 0 Then
                cbStorage.SelectedIndex = SelectMyStore_Opt
            ElseIf SelectMyStore_Opt > 0 Then
                cbStorage.SelectedIndex = SelectMyStore_Opt - 1
            End If
            txtCName.Focus()
            Load_Trader(DGTrade, dataset, Traderdt) '거래처 테이블에 데이터 네임 설정

            ' BasicNum sets the default quantity. A value of 0, or text that Val reads as 0,
            ' leaves the box empty. For example, "5" puts 5 in the box. cleartext repeats the same
            ' rule after each entry.
            If Val(GetOptionValue("BasicNum", "1")) = 0 Then
                txtQty.Text = ""
            Else
                txtQty.Text = Val(GetOptionValue("BasicNum", "1"))
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub Load_Storage()
        Dim sResult As String
        Dim sReturn() As String
        Dim sSQL As String
        Try
            sSQL = ""
            ' The header comes before the SQL text and ends with a carriage return. The server
            ' reply is then checked by its first character.
            sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr   '테이블번호 따로 셋팅 

            sSQL = sSQL & "SELECT code, name FROM storehouse "
            sResult = GetSQLResult(sSQL)
            ' Only a reply starting with "e" is handled as a failure here; the exact "s" check
            ' used by the price lookups is not applied.
            If sResult.Substring(0, 1) <> "e" Then
                sResult = sResult.Substring(1)
                cbStorage.Items.Clear()
                With cbStorage
                    ' The loop stops at Length - 2, so the piece after the last row break is never
                    ' added. For example, two rows ending with a break split into three pieces,
                    ' and two items are added. Tabs become spaces, so each item reads "code name".
                    sReturn = sResult.Split(vbCrLf)
                    Dim i As Integer
                    For i = 0 To sReturn.Length - 2
                        .Items.Add(Replace(sReturn(i), vbTab, " "))
                    Next
                End With
            Else
                MessageBox.Show("창고데이타가 로드되지 못했습니다." & vbCrLf & " 종료후 다시 시작해 주십시요.")
            End If
            ' Selects the first item even after a failed load. With no items this throws, and the
            ' catch shows the message.
            cbStorage.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only after it has written a special price into TxtPrice. It returns False when
    ''' the SpecialPriceUse option is 0, when the reply is "s" or starts with "e", or when an
    ''' exception is caught.
    ''' </summary>
    Private Function Load_SpecialPrice() As Boolean
        Dim sSQL As String = ""
        Dim sReturn() As String = Nothing
        Dim sResult As String = "" '에러 체크후 리턴된 값 
        Dim bFound As Boolean = False

        Try
            If Val(SpecialPriceUse_Opt) <> 0 Then '특가 사용 
                sSQL = ""
                sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr   '테이블번호 따로 셋팅 
                sSQL = sSQL & "SELECT amount, pcode FRom special_price "
                ' Single quotes are doubled so the product and customer codes stay inside their
                ' SQL string literals.
                sSQL = sSQL & " WHERE pcode = '" & Replace(txtPCode.Text, "'", "''") & "' "
                sSQL = sSQL & " AND ccode = '" & Replace(txtCcode.Text, "'", "''") & "'"
                sResult = GetSQLResult(sSQL)
                If sResult <> "s" Then '통신시 에러 
                    If sResult.Substring(0, 1) = "e" Then '데이타 없음 
                        ' The jump skips straight to the Return with bFound still False.
                        GoTo NoMatch
                    Else
                        sResult = sResult.Substring(1)
                        sReturn = sResult.Split(vbTab)

                        ' Only the first column, amount, is used. Val reads its leading number, so
                        ' a bad value becomes 0 rather than an error.
                        TxtPrice.Text = Val(sReturn(0))
                        bFound = True
                    End If
                Else
                    bFound = False
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
NoMatch:
        Return bFound
    End Function
    Private Sub cleartext(Optional ByVal allclear As Boolean = False)
        Try
            If allclear Then

                txtCcode.Text = ""
                txtCName.Text = ""
                If Not Traderdt.DataSet Is Nothing Then
                    Traderdt.DataSet.Clear()
                End If
                txtCName.Focus()
            Else
                txtPName.Focus()
            End If
            txtPCode.Text = ""
            txtPName.Text = ""
            txtPNorm.Text = ""
            If Val(GetOptionValue("BasicNum", "1")) = 0 Then
                txtQty.Text = ""
            Else
                txtQty.Text = Val(GetOptionValue("BasicNum", "1"))
            End If
            TxtBoxQnt.Text = ""
            TxtPrice.Text = ""
            TxtDC.Text = ""
            TxtTotal.Text = ""

        Catch ex As Exception
            MsgBox("컨트롤 초기화 오류")
        End Try
    End Sub
    ''' <summary>
    ''' Works out the customer's multi-level price in three steps: the product's base price, the
    ''' customer's price number, then the matching multy_price row adjusted by its type. It returns
    ''' True only after TxtPrice has been set.
    ''' </summary>
    Private Function Load_MultyPrice() As Boolean '다중단가 지원 루틴
        Dim sSQL As String
        Dim sResult As String
        Dim sReturn() As String = Nothing
        Dim dBasePrice As Double
        Dim nPseq As Long
        Dim nPpart As Long

        Dim bFound As Boolean = False
        Dim price As Double

        Try
            ' Only the exact text "False" turns the lookup off. Exit Function returns the Boolean
            ' default, False.
            If UseMultyPrice_Opt = "False" Then Exit Function

            '-- 기본단가를 먼저 구한다. ------------------------------------------
            sSQL = ""
            sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "3" & vbCr   '테이블번호 따로 셋팅 

            sSQL = sSQL & "SELECT baseprice, buyprice, saleprice "
            sSQL = sSQL & " FROM product_d "
            sSQL = sSQL & " WHERE pcode = '" & Replace(txtPCode.Text, "'", "''") & "'"
            sSQL = sSQL & " AND ocode = " & g_nOcode
            sResult = GetSQLResult(sSQL)
            If sResult <> "s" Then
                If sResult.Substring(0, 1) <> "e" Then '에러 없을때 
                    sResult = sResult.Substring(1)

                    sReturn = sResult.Split(vbTab)
                    ' DanBase picks the base column by position: "0" uses buyprice, "1" uses
                    ' saleprice and "2" uses baseprice. Any other value, or a failed query, leaves
                    ' the base price at 0.
                    If DanBase = "0" Then
                        dBasePrice = Val(sReturn(1))
                    ElseIf DanBase = "1" Then
                        dBasePrice = Val(sReturn(2))
                    ElseIf DanBase = "2" Then
                        dBasePrice = Val(sReturn(0))
                    End If
                End If
            End If

            '-- 거래처 다중단가 번호를 구한다. ------------------------------------------
            sSQL = ""
            sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "1" & vbCr   '테이블번호 따로 셋팅 
            sSQL = sSQL & "SELECT multypriceno "
            sSQL = sSQL & " FROM customer "
            sSQL = sSQL & " WHERE code = '" & Replace(txtCcode.Text, "'", "''") & "'"
            sResult = GetSQLResult(sSQL)
            If sResult <> "s" Then
                If sResult.Substring(0, 1) <> "e" Then '에러 없을때 
                    sResult = sResult.Substring(1)
                    ' If the customer lookup fails, nPseq stays 0, and the next query searches for
                    ' price number 0.
                    nPseq = Val(sResult)
                End If
            End If

            '-- 다중단가를 구한다. ------------------------------------------
            If m_iPricenm = 4 Then '입고회수
                ' m_iPricenm 4 maps to part 1 and 3 maps to part 0. Any other value leaves part at
                ' its default of 0.
                nPpart = 1
            ElseIf m_iPricenm = 3 Then
                nPpart = 0
            End If

            sSQL = ""
            sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "5" & vbCr   '테이블번호 따로 셋팅 
            sSQL = sSQL & "SELECT pcode, part, pseq, price, pricetype "
            sSQL = sSQL & " FROM multy_price "
            sSQL = sSQL & " WHERE pcode = '" & Replace(txtPCode.Text, "'", "''") & "'"
            sSQL = sSQL & " AND part = " & nPpart
            sSQL = sSQL & " AND pseq = " & nPseq
            sResult = GetSQLResult(sSQL)
            If sResult <> "s" Then
                If sResult.Substring(0, 1) <> "e" Then '에러 없을때 
                    sResult = sResult.Substring(1)
                    sReturn = sResult.Split(vbTab)
                    ' Column 3 is the price value and column 4 is the price type. For example,
                    ' with a base of 1200 and a value of 90, type 0 gives 90, type 1 gives 1290,
                    ' and type 2 gives 1200*90/100 = 1080, rounded to whole units. An unknown type
                    ' leaves the price at 0.
                    If Val(sReturn(4)) = 0 Then '0 : 정액단가
                        price = Val(sReturn(3))
                    ElseIf Val(sReturn(4)) = 1 Then '1 : 가감단가 
                        price = dBasePrice + Val(sReturn(3))
                    ElseIf Val(sReturn(4)) = 2 Then '2 : 정율단가
                        price = RoundArith(dBasePrice * (Val(sReturn(3)) / 100), 0)
                    End If

                    ' g_iTypeWon chooses how the price is rounded to g_iTypeWonRnd: 1 rounds, 2
                    ' rounds up and 3 rounds down. Case 0, and any value not listed, keeps the
                    ' computed price unchanged.
                    Select Case g_iTypeWon
                        Case 0 '단가절사 
                        Case 1
                            price = RoundArith(price, g_iTypeWonRnd)
                        Case 2
                            price = RoundRaiseArith(price, g_iTypeWonRnd)
                        Case 3
                            price = RoundDownArith(price, g_iTypeWonRnd)
                    End Select

                    TxtPrice.Text = price

                    bFound = True
                End If

            End If

        Catch ex As Exception
            ' Returns whatever bFound held when the error occurred.
            MsgBox("다중단가계산오류")
        End Try
        Return bFound
    End Function
    Private Sub btnPclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPclose.Click
        pnlProduct.Visible = False
    End Sub
    ''' <summary>
    ''' Closes the printer through Close_Printer and picks a success or failure text from its
    ''' Boolean result.
    ''' </summary>
    Private Function DisConnect_printer() As Integer


        Dim Ret_string As String

        Ret_string = ""

        '결과를 반환한다.
        If Close_Printer() Then
            Ret_string = "Close success"
        Else
            Ret_string = "Close failure"
        End If


    End Function
    ''' <summary>
    ''' Does the same as DisConnect_printer: it calls Close_Printer and sets the local text from the
    ''' result.
    ''' </summary>
    Private Function Colse_Printer() As Integer


        Dim Ret_string As String

        Ret_string = ""

        '결과를 반환한다.
        If Close_Printer() Then
            Ret_string = "Close success"
        Else
            Ret_string = "Close failure"
        End If

    End Function
    ''' <summary>
    ''' Writes the slip line by line with AddLog, in this order: supplier block, customer block, one
    ''' pair of lines per trade row, totals, optional memo and signature area. It stops early with a
    ''' message if either lookup reply starts with "e".
    ''' </summary>
    Private Sub Print_Preview1300_Box()
        Dim sResult As String = ""
        Dim ceoname, compname, addr1, addr2, Username, telno1, bizno As String
        Dim unpaid_money, accu_money, sale_money, cur_remain_money As Double
        Dim baln_money, line_money As Double
        Dim i As Integer
        Dim sSQL, sReturn() As String
        Dim dDisc As Double '할인액
        Dim dQty, dPrice As Double
        Dim sProduct, sQty As String


        ' Any exception ends the slip at whatever was written so far, and the catch shows it.
        Try
            sSQL = ""

            sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "7" & vbCr   '테이블번호 따로 셋팅 

            sSQL += " SELECT u.name, o.compname,  o.ceoname,  o.addr1,  o.addr2,  o.telno1, o.compsn "
            sSQL += " FROM local_user AS u "
            sSQL += " LEFT JOIN office AS o ON u.ocode = o.code "
            sSQL += " WHERE u.code = '" & Replace(g_sUsercode, "'", "''") & "' "
            sResult = GetSQLResult(sSQL)
            If sResult.Substring(0, 1) <> "e" Then
                sResult = sResult.Substring(1)
                sReturn = sResult.Split(vbTab)
                ' The staff name comes from g_sUsernm, not from the u.name column. Column 0 of the
                ' reply is skipped.
                Username = g_sUsernm
                compname = sReturn(1)
                ceoname = sReturn(2)
                addr1 = sReturn(3)
                addr2 = sReturn(4)
                telno1 = sReturn(5)
                bizno = sReturn(6)
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If

            txtPreview.Text = ""
            AddLog("              " & PrintTitle_Opt)
            AddLog(" ")

            AddLog("발행  일시: " & Format(Now(), "yyyy-MM-dd HH:mm:ss"))
            AddLog("=======================")
            AddLog("                   공  급  자")
            AddLog("=======================")
            AddLog("공  급  자: " & compname)
            AddLog("사업자  NO: " & bizno)
            AddLog("대  표  자: " & ceoname)
            AddLog("담  당  자: " & Username)
            AddLog("담당자  HP: " & g_sUserhp)
            AddLog("주      소: " & addr1 & addr2)
            AddLog("전화  번호: " & telno1)

            AddLog("=======================")
            AddLog("                  공급받는자")
            AddLog("=======================")


            sSQL = ""

            sSQL = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "7" & vbCr   '테이블번호 따로 셋팅 
            sSQL += " SELECT compname, ceoname, addr1, addr2, telno1, curn_baln_buy, curn_baln_sale "
            sSQL += " FROM customer "
            sSQL += " WHERE code= '" & Replace(txtCcode.Text, "'", "''") & "'"
            sResult = GetSQLResult(sSQL)
            If sResult.Substring(0, 1) <> "e" Then
                sResult = sResult.Substring(1)
                sReturn = sResult.Split(vbTab)
                compname = sReturn(0)
                ceoname = sReturn(1)
                addr1 = sReturn(2)
                addr2 = sReturn(3)
                telno1 = sReturn(4)
                ' The buy-side balance is stored as a negative number, so subtracting it adds it
                ' to the sale side. For example, a sale balance of 50000 and a buy balance of
                ' -20000 give 70000.
                unpaid_money = Val(sReturn(6)) - Val(sReturn(5)) '구매쪽 미수금액이 음수 이므로(-) 해서 판매쪽 부호와 맞춤
            Else
                MessageBox.Show("통신 상태가 좋지 못합니다.")
                Exit Sub
            End If
            AddLog("공급받는자: " & compname)
            AddLog("대  표  자: " & ceoname)
            AddLog("주      소: " & addr1 & addr2)
            AddLog("전화  번호: " & telno1)

            AddLog(" ")
            AddLog("=======================")

            AddLog("                    판      매")
            AddLog("=======================")
            AddLog("   상품명/규격           수량     단가   ")
            AddLog("-----------------------------------------")

            line_money = 0 '행 금액
            accu_money = 0 '판매액 음양수 합 (총합계액)
            sale_money = 0 '양수 금액 합 
            cur_remain_money = 0 '음수 금액 합
            '-------------------------------------------------------------------------
            '-- 거래 내역 상품별 목록 출력 
            '-------------------------------------------------------------------------
            For i = 0 To Traderdt.Rows.Count - 1
                '---------------------------------------------------------------------------
                '-- 총수량
                dQty = DGTrade.Item(i, COL_E총수량).ToString '총수량
                ' Rows are counted on Traderdt but cells are read from DGTrade, so the grid must
                ' show every table row in the same order.
                dPrice = Trim(DGTrade.Item(i, COL_E단가).ToString)  '단가

                dDisc = Trim(DGTrade.Item(i, COL_E할인액_수발주구분).ToString)  '할인액
                ' The line amount is quantity times price minus discount, formatted with thousands
                ' separators and converted back to a Double. For example, 3 x 1200 - 100 = 3500.
                line_money = Format(dQty * dPrice - dDisc, "#,##0")

                ' Positive lines count as normal sales. Zero and negative lines count as returns
                ' in cur_remain_money, which is printed as the return total before it is reused.
                If line_money > 0 Then
                    sale_money += line_money
                Else
                    cur_remain_money += line_money
                End If
                accu_money += line_money '총합계액
                '************펙스 인쇄 *************
                sProduct = RPad(DGTrade.Item(i, COL_E상품명).ToString & "/" & DGTrade.Item(i, COL_E규격).ToString, 10)  '제품명/코드표시(규격,원산지,비고)   
                ' Box, loose and total quantities are printed as "box/each/total", padded to 19
                ' characters.
                sQty = (DGTrade.Item(i, COL_E박스수량).ToString & "/" & DGTrade.Item(i, COL_E낱개수량).ToString & "/" & DGTrade.Item(i, COL_E총수량).ToString).PadRight(19) '수량 (BoxQnt)
                AddLog(sProduct & "                               " & Format(dPrice, "#,##0"))
                AddLog(sQty & "                                  " & Format(line_money, "#,##0"))
            Next
            AddLog("-----------------------------------------")
            AddLog("소      계: " & Format(accu_money, "#,##0"))
            AddLog("=======================")
            AddLog("정상매출액: " & Format(sale_money, "#,##0"))
            AddLog("반품매출액: " & Format(cur_remain_money, "#,##0"))
            AddLog("-----------------------")
            AddLog("총합  계액: " & Format(accu_money, "#,##0"))
            AddLog("전  미수액: " & Format(unpaid_money, "#,##0"))
            ' cur_remain_money now holds the current balance. With baln_money at its initial 0, a
            ' total of 3500 and a previous balance of 70000 print 73500.
            cur_remain_money = accu_money + unpaid_money - baln_money
            AddLog("현  미수액: " & Format(cur_remain_money, "#,##0"))
            '업무 단말 메모란 입력 기능 추가 2016-04-08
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
            ' Whatever was already written to the preview stays in place when the error message is
            ' shown.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
