Imports synovo.modMain
Imports synovo.modTransServer

Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form


#Region " Windows Form Designer generated code "

#End Region


    ''' <summary>
    ''' Only the third entry of i_cbWhere opens the receipt panel. Index 0 only shows a message,
    ''' index 1 does nothing, and any other index falls through. Every step is inside the Try, so an
    ''' exception shows its message and leaves the panel as it was.
    ''' </summary>
    Private Sub btnPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrice.Click
        Try

            Select Case i_cbWhere.SelectedIndex
                Case 0
                    MsgBox("입금은 매출에서만 가능합니다.")
                Case 1
                Case 2
                    ' Trim makes a code or name made only of spaces count as missing. The panel
                    ' then stays closed.
                    If Trim(txtCcode.Text) = "" Or Trim(txtCName.Text) = "" Then
                        MessageBox.Show("거래처를 먼저 검색해 주세요")
                        Exit Sub
                    End If

                    Dim ds As New DataSet
                    Dim dt As New DataTable("Receive")

                    Cursor.Current = Cursors.WaitCursor

                    ' Clearing the items resets SelectedIndex to -1, so setting it to 0 fires
                    ' CmbCashType2_SelectedIndexChanged. Cash (index 0) is later sent as type "1"
                    ' and card (index 1) as "5".
                    CmbCashType2.Items.Clear()
                    CmbCashType2.Items.Add("현금")
                    CmbCashType2.Items.Add("카드")
                    CmbCashType2.SelectedIndex = 0

                    ' Both point totals start at zero each time the panel opens. BtnipSave_Click
                    ' sends them and resets them again after a successful save.
                    g_dSavePoint = 0
                    g_dUsePoint = 0

                    If PointUse_opt = "True" Then
                        BtnPoint.Visible = True
                    Else
                        BtnPoint.Visible = False
                    End If

                    Load_CrCard()

                    ' A fresh "Receive" table clears whatever the grid showed for an earlier
                    ' customer before Refresh_Recept loads today's rows.
                    ResetGrid(DGReceive, ds, dt)

                    ' This repeats the layout rule of CmbCashType2_SelectedIndexChanged, so the
                    ' combo always starts wide with the card list hidden.
                    If CmbCashType2.SelectedIndex = 0 Then
                        CmbCashType2.Width = 160
                        CmbCard2.Visible = False
                    ElseIf CmbCashType2.SelectedIndex = 1 Then
                        CmbCashType2.Width = 52
                        CmbCard2.Visible = True
                    End If

                    LabRecept.Text = "※ " & txtCName.Text & " 거래처의 금일 입금 내역"

                    IP_Clear_Txt()

                    pnlReceive.Location = New Point(0, 0)
                    pnlReceive.Visible = True
                    TxtCusName.Text = txtCName.Text


                    ' Refresh_Recept fills the grid and m_RowCount from txtCcode.Text, not from
                    ' this global.
                    g_sCusTomCode = txtCcode.Text
                    Refresh_Recept()

                    Cursor.Current = Cursors.Default
            End Select

        Catch exc As System.Exception
            MsgBox(exc.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The five string columns must match the names in CreateStyleReceive, and the table must be
    ''' named "Receive" for the style to apply. A table that already has these columns makes Add
    ''' throw, and the empty Catch then skips binding silently.
    ''' </summary>
    Private Sub ResetGrid(ByRef DG1 As DataGrid, ByRef dataset As System.Data.DataSet, ByRef dt As DataTable)
        Try
            dt.Columns.Add(New Data.DataColumn("입금일자", GetType(System.String)))
            dt.Columns.Add(New Data.DataColumn("거래처코드", GetType(System.String)))
            dt.Columns.Add(New Data.DataColumn("입금액", GetType(System.String)))
            dt.Columns.Add(New Data.DataColumn("할인액", GetType(System.String)))
            dt.Columns.Add(New Data.DataColumn("결제방법", GetType(System.String)))

            DG1.DataSource = dt
            DG_Design(DG1)
            CreateStyleReceive(DG1)

            dt.Clear()
        Catch exc As System.Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each row of the reply becomes one "code name" item. BtnipSave_Click later splits that item
    ''' at its first space to get the card code and name.
    ''' </summary>
    Private Sub Load_CrCard()
        Try
            Dim sSql As String = ""

            Dim sResult As String

            Dim sFieldSplit() As String
            Dim i As Integer

            sSql = ""
            ' The request is a tab-separated header (login, user, "002", "2") ended by vbCr, with
            ' the SQL text after it.
            sSql = sSql & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr
            sSql = sSql & "SELECT code, name "
            sSql = sSql & " FROM crcard "
            sSql = sSql & " WHERE hidden = 0 "
            sSql = sSql & " LIMIT 100 "

            '// 전송모드, SQL문 전송 
            sResult = GetSQLResult(sSql)

            ' A reply starting with "e" is an error. Otherwise the first character is a status and
            ' is dropped, and rows follow, each ended by vbCr. An empty reply makes Substring
            ' throw into the Catch.
            If sResult.Substring(0, 1) <> "e" Then
                sResult = sResult.Substring(1)

                CmbCard2.Items.Clear()

                sFieldSplit = sResult.Split(vbCr)

                ' Stopping at Length - 2 skips the empty piece after the final vbCr. For example,
                ' "1\tBC\r2\tKB\r" splits into three pieces and adds two items.
                For i = 0 To sFieldSplit.Length - 2
                    CmbCard2.Items.Add(Replace(sFieldSplit(i), vbTab, " "))
                Next
            Else
                MessageBox.Show("신용카드 데이타가 로드되지 못했습니다." & vbCrLf & " 종료후 다시 시작해 주십시요.")
            End If
            ' This runs even after an error reply. With no items, index 0 throws and the Catch
            ' shows the load-failure message.
            CmbCard2.SelectedIndex = 0
        Catch exc As System.Exception
            MessageBox.Show("신용카드 데이터 로드 실패")
        End Try

    End Sub


    Private Sub Refresh_Recept()
        Cursor.Current = Cursors.WaitCursor

        ' m_RowCount is what Print_Rec_Start checks before printing. Load_receive returns 0
        ' whenever it does not reach its own assignment.
        m_RowCount = 0
        m_RowCount = Load_receive(DGReceive, txtCcode.Text)

        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' The function fetches today's receipts for ccode in office g_nOcode, binds them to DG1,
    ''' writes the sum of amounts and discounts to txtTotalm, and returns the row count.
    ''' </summary>
    Public Function Load_receive(ByRef DG1 As DataGrid, ByVal ccode As String) As Integer
        Dim dt As New DataTable("Receive")
        Dim sResult As String
        Dim dDCSum As Double = 0
        Dim dInpriceSum As Double = 0
        Dim sSql As String
        Dim dReceiveHap As Double = 0

        Dim sFieldSplit() As String
        Dim NewRow As Data.DataRow
        Dim i As Integer
        Dim sFieldSplitDB() As String

        Try
            sSql = ""
            sSql = sSql & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "5" & vbCr
            sSql = sSql & " SELECT r.dealdate, r.ccode, r.amount, r.dc, r.type "
            sSql = sSql & " FROM receive as r "
            ' Doubling single quotes keeps the code inside the SQL string literal.
            sSql = sSql & " WHERE r.ccode = '" & Replace(ccode, "'", "''") & "' "
            sSql = sSql & " AND r.dealdate = '" & DataFormatChange(Format(Now, "yyyy-MM-dd")) & "' "
            sSql = sSql & " AND r.ocode = " & g_nOcode

            '// 전송모드, SQL문 전송 
            sResult = GetSQLResult(sSql)

            If sResult.Substring(0, 1) = "e" Then
                MessageBox.Show("전송데이타에 문제가 발생했습니다.")
                Return 0
            End If

            ' A reply of just "s" means success with no rows. The grid is then left as it was, the
            ' function returns 0 and the total shows 0.
            If sResult <> "s" Then
                dt.Columns.Add(New Data.DataColumn("입금일자", GetType(System.String)))
                dt.Columns.Add(New Data.DataColumn("거래처코드", GetType(System.String)))
                dt.Columns.Add(New Data.DataColumn("입금액", GetType(System.String)))
                dt.Columns.Add(New Data.DataColumn("할인액", GetType(System.String)))
                dt.Columns.Add(New Data.DataColumn("결제방법", GetType(System.String)))

                '// fid통과한 문자열 빼기('s' 혹은 'e')
                sResult = sResult.Substring(1)

                ' Dropping the trailing vbCr keeps Split from producing an empty last row. That
                ' empty row would fail at sFieldSplitDB(1).
                If Strings.Right(sResult, 1) = vbCr Then
                    sResult = Strings.Left(sResult, Len(sResult) - 1)
                End If

                '//DataTale Row Add(vbCr 제거)
                sFieldSplit = sResult.Split(vbCr)
                ' Each row holds date, customer code, amount, discount and payment type, read by
                ' position 0 to 4.
                For i = 0 To sFieldSplit.Length - 1

                    sFieldSplitDB = sFieldSplit(i).Split(vbTab)
                    NewRow = dt.NewRow

                    NewRow(COL_입금일자) = sFieldSplitDB(0)
                    NewRow(COL_거래처코드) = sFieldSplitDB(1)
                    NewRow(COL_입금액) = ModString.MFormat(sFieldSplitDB(2))
                    ' Despite their names, these two hold only the current row's values.
                    ' dReceiveHap does the summing.
                    dInpriceSum = Val(sFieldSplitDB(2))
                    dDCSum = Val(sFieldSplitDB(3))
                    NewRow(COL_할인액) = ModString.MFormat(sFieldSplitDB(3))

                    ' Types 1 and 5 are the codes BtnipSave_Click sends for cash and card. Any
                    ' other type leaves the cell empty, which shows as blank through NullText.
                    If Val(sFieldSplitDB(4)) = 1 Then
                        NewRow(COL_결제방법) = "현금"
                    ElseIf Val(sFieldSplitDB(4)) = 5 Then
                        NewRow(COL_결제방법) = "카드"
                    End If
                    ' For example, rows of 10,000 with 500 off and 20,000 with 0 off give 30,500.
                    dReceiveHap = dReceiveHap + dInpriceSum + dDCSum

                    dt.Rows.Add(NewRow)
                Next

                DG1.DataSource = dt
                DG_Design(DG1)
                CreateStyleReceive(DG1)

                Load_receive = dt.Rows.Count
            End If

            ' This runs on the "s" path too, so the total is reset to 0 when there are no rows.
            txtTotalm.Text = ModString.MFormat(dReceiveHap)
        Catch exc As System.Exception
            MsgBox("입금내역 그리드 표시 오류")
        End Try
    End Function

    Private Sub CreateStyleReceive(ByRef DG1 As DataGrid)
        Dim StyleReceive As New DataGridTableStyle
        Dim CmnColumn As DataGridTextBoxColumn
        ' DataGrid applies a table style only when its MappingName equals the bound table's name,
        ' here "Receive".
        StyleReceive.MappingName = "Receive"

        CmnColumn = New DataGridTextBoxColumn
        CmnColumn.HeaderText = "입금일자"
        CmnColumn.MappingName = "입금일자"
        CmnColumn.Width = 70
        CmnColumn.NullText = ""
        StyleReceive.GridColumnStyles.Add(CmnColumn)

        CmnColumn = New DataGridTextBoxColumn
        CmnColumn.HeaderText = "거래처코드"
        CmnColumn.MappingName = "거래처코드"
        ' A width of 0 hides the customer code column while keeping it in the table.
        CmnColumn.Width = 0
        CmnColumn.NullText = ""
        StyleReceive.GridColumnStyles.Add(CmnColumn)

        CmnColumn = New DataGridTextBoxColumn
        CmnColumn.HeaderText = "입금액"
        CmnColumn.MappingName = "입금액"
        CmnColumn.Width = 60
        CmnColumn.NullText = ""
        StyleReceive.GridColumnStyles.Add(CmnColumn)

        CmnColumn = New DataGridTextBoxColumn
        CmnColumn.HeaderText = "할인액"
        CmnColumn.MappingName = "할인액"
        CmnColumn.Width = 60
        CmnColumn.NullText = ""
        StyleReceive.GridColumnStyles.Add(CmnColumn)

        CmnColumn = New DataGridTextBoxColumn
        CmnColumn.HeaderText = "결제방법"
        CmnColumn.MappingName = "결제방법"
        CmnColumn.Width = 60
        CmnColumn.NullText = ""
        StyleReceive.GridColumnStyles.Add(CmnColumn)

        ' TableStyles refuses two styles with the same MappingName, so the old style is cleared
        ' before each add. This lets ResetGrid and Load_receive both call this method.
        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(StyleReceive)
    End Sub

    ''' <summary>
    ''' Hiding the panel keeps its grid, inputs and point totals. btnPrice_Click resets them when it
    ''' opens the panel again.
    ''' </summary>
    Private Sub BtnipClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnipClose.Click
        pnlReceive.Visible = False
    End Sub

    ''' <summary>
    ''' The same focus pattern serves TxtIpDC, TxtDC and TxtBoxQnt. The option strings must be
    ''' exactly "True" to take effect.
    ''' </summary>
    Private Sub txtInprice_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInprice.GotFocus
        If KeyBoardView_Opt = "True" Then
            Me.InputPanel1.Enabled = True
        End If

        If KeyNumView_Opt = "True" Then
            ' When g_bNumView is False the pad is skipped, but the box still takes whatever g_sNum
            ' holds. The flag is set back to True afterwards.
            If g_bNumView Then
                g_sNum = txtInprice.Text
                FrmNum.ShowDialog()
            End If
            txtInprice.Text = g_sNum
            ' Moving focus away means a later tap on the box raises GotFocus again.
            DGTrade.Focus()
            g_bNumView = True
        End If
    End Sub

    ' The points to save follow the amount, whether the pad or the keyboard changed it.
    Private Sub txtInprice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInprice.TextChanged
        ' Val reads the leading number, so "50000" with a g_dPointPecent of 3 gives 50000 × 0.03 =
        ' 1500. A blank box gives 0.
        g_dSavePoint = RoundArith(Val(txtInprice.Text) * (g_dPointPecent / 100), 0)
    End Sub

    Private Sub TxtIpDC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIpDC.GotFocus
        If KeyBoardView_Opt = "True" Then
            Me.InputPanel1.Enabled = True
        End If

        If KeyNumView_Opt = "True" Then
            If g_bNumView Then
                g_sNum = TxtIpDC.Text
                FrmNum.ShowDialog()
            End If
            TxtIpDC.Text = g_sNum
            DGTrade.Focus()
            g_bNumView = True
        End If
    End Sub

    ''' <summary>
    ''' The method validates the inputs, sends one receipt record with request code "006", and on
    ''' success clears the inputs and reloads today's list.
    ''' </summary>
    Private Sub BtnipSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnipSave.Click
        Dim sSql As String
        Dim sSpace As Integer

        Dim sResult As String

        Dim w_ccode As String
        Dim w_Inprice As String
        Dim w_DC As String
        Dim w_Memo As String
        Dim w_PayCode As String = ""
        Dim sCardCode As String
        Dim sCardName As String

        w_Inprice = ""
        w_DC = ""
        w_Memo = ""
        w_ccode = ""

        Dim sGubun As String = ""

        sCardCode = ""
        sCardName = ""

        ' A missing customer code closes the whole form, not just the panel.
        If txtCcode.Text = "" Then
            MsgBox("거래처가 정확치 않습니다. 거래처를 다시 선택하세요.")
            Me.Close()
            Exit Sub
        End If

        ' Val returns 0 for a blank or non-numeric amount, and the save stops there.
        If Val(txtInprice.Text) = 0 Then
            MsgBox("입금액을 정확히 입력하세요.")
            Exit Sub
        End If

        sSpace = InStr(CmbCard2.SelectedItem, " ")
        ' For an item "3 BC", sSpace is 2, so Left gives "3 " and Val gives 3. The name taken from
        ' position 2 keeps its leading space, as " BC". The card fields are sent for cash payments
        ' too.
        sCardCode = Val(Strings.Left(CmbCard2.SelectedItem, sSpace))
        ' The card name is read from the space on. With no card listed there is no item and no
        ' space, and Mid takes no start below 1.
        sCardName = Mid(CmbCard2.SelectedItem & "", Math.Max(sSpace, 1))

        If CmbCashType2.SelectedIndex = 0 Then
            sGubun = "1"
        ElseIf CmbCashType2.SelectedIndex = 1 Then
            sGubun = "5"
        End If

        ' Val stops at the first character it cannot read, so "1,000" is sent as 1.
        w_Inprice = Val(txtInprice.Text)
        w_DC = Val(TxtIpDC.Text)
        w_Memo = FieldText(TxtIpMemo.Text)

        w_ccode = txtCcode.Text
        w_PayCode = "006"

        sSql = ""
        ' One data line of ten tab-separated fields follows the header: office, customer, amount,
        ' discount, memo, type, card code, card name, points saved and points used.
        sSql = sSql & g_sLogginID & vbTab & g_sUsercode & vbTab & w_PayCode & vbTab & "10" & vbCr
        sSql = sSql & g_nOcode & vbTab
        sSql = sSql & w_ccode & vbTab
        sSql = sSql & w_Inprice & vbTab
        sSql = sSql & w_DC & vbTab
        sSql = sSql & w_Memo & vbTab
        sSql = sSql & sGubun & vbTab
        sSql = sSql & sCardCode & vbTab
        sSql = sSql & sCardName & vbTab
        sSql = sSql & g_dSavePoint & vbTab
        sSql = sSql & g_dUsePoint & vbCr

        sResult = GetSQLResult(sSql)

        ' Only a reply starting with "e" counts as failure. On failure the inputs stay so the user
        ' can retry.
        If sResult.Substring(0, 1) <> "e" Then
            MessageBox.Show("정상 입금 되었습니다")
            IP_Clear_Txt()
            g_dSavePoint = 0
            g_dUsePoint = 0
            Refresh_Recept()
        Else
            MessageBox.Show("입금에 실패하였습니다.")
        End If
    End Sub

    ''' <summary>
    ''' Clearing txtInprice raises TextChanged, which also recomputes g_dSavePoint to 0.
    ''' </summary>
    Private Sub IP_Clear_Txt()
        Me.txtInprice.Text = ""
        Me.TxtIpDC.Text = ""
        Me.TxtIpMemo.Text = ""
    End Sub

    Private Sub BtnipClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnipClose2.Click
        BtnipClose_Click(sender, e)
    End Sub

    Private Sub TxtDC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDC.GotFocus
        If KeyBoardView_Opt = "True" Then
            Me.InputPanel1.Enabled = True
        End If
        If KeyNumView_Opt = "True" Then
            If g_bNumView Then
                g_sNum = TxtDC.Text
                FrmNum.ShowDialog()
            End If
            TxtDC.Text = g_sNum
            DGTrade.Focus()
            g_bNumView = True
        End If
    End Sub


    Private Sub TxtBoxQnt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtBoxQnt.GotFocus
        If KeyBoardView_Opt = "True" Then
            Me.InputPanel1.Enabled = True
        End If
        If KeyNumView_Opt = "True" Then
            If g_bNumView Then
                g_sNum = TxtBoxQnt.Text
                FrmNum.ShowDialog()
            End If
            TxtBoxQnt.Text = g_sNum
            DGTrade.Focus()
            g_bNumView = True
        End If
    End Sub


    ''' <summary>
    ''' Card payments narrow the type combo so the card list can show beside it.
    ''' </summary>
    Private Sub CmbCashType2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCashType2.SelectedIndexChanged
        If CmbCashType2.SelectedIndex = 0 Then
            CmbCashType2.Width = 160
            CmbCard2.Visible = False
        ElseIf CmbCashType2.SelectedIndex = 1 Then
            CmbCashType2.Width = 52
            CmbCard2.Visible = True
        End If
    End Sub

    Private Sub BtnReceipt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnReceipt.Click
        Print_Rec_Start()
    End Sub

    Private Sub Print_Rec_Start()
        Dim nPrinter As Integer = 0

        ' The table's rows are counted: the desktop grid's VisibleRowCount also counts its new-entry row.
        If m_RowCount = 0 Then
            MsgBox("출력할 내역이 없습니다.")
            Exit Sub
        End If

        ' Val turns a missing or non-numeric option into 0, and 0 prints. Values 0, 1 and 2 all
        ' call the same routine, and any other value prints nothing.
        nPrinter = CInt(Val(GetOptionValue("Printer", 0)))

        If nPrinter = 0 Then
            Blue_Print1300_Big_Rec()
        ElseIf nPrinter = 1 Then
            Blue_Print1300_Big_Rec()
        ElseIf nPrinter = 2 Then
            Blue_Print1300_Big_Rec()
        End If
    End Sub


End Class
