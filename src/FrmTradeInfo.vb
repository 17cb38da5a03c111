' A search screen for order, purchase and sales slips. The search kind chosen in cboWhere sets
' m_tTbl and m_code; the slip-detail query and every delete read those two fields, so a kind must
' be selected before either runs. Load does this by selecting the sales kind. A search refills
' Traderdt through Load_TradeSearch. The detail buttons open an order or trade panel filled from
' one GetSQLResult request each. Each request is a tab-separated header line ending in a CR,
' followed by the SQL, and each reply is split on tabs.
Imports System
Imports System.Data


Imports System.Drawing
Imports System.Drawing.Drawing2D

Imports System.Exception
Imports Microsoft.WindowsCE
Imports Microsoft.WindowsCE.Forms
Imports System.Windows.Forms


Partial Public Class FrmTradeInfo

    ''' <summary>
    ''' Passed to Load_TradeSearch with Traderdt on every search, so the same DataSet is reused for
    ''' the whole life of the form.
    ''' </summary>
    Dim dataset As New DataSet
    ''' <summary>
    ''' Bound to DGTradeSearch. It is replaced by a new table before each search and after each
    ''' successful delete, so the row counts and cell reads below always refer to the latest result.
    ''' </summary>
    Dim Traderdt As New DataTable("TradeSearch")

    Private m_picker As DateTimePicker
    ''' <summary>
    ''' Table named in the detail query and in Data_Del: ordbook_m, buy or sale, set by
    ''' cboWhere_SelectedIndexChanged.
    ''' </summary>
    Private m_tTbl As String
    ''' <summary>
    ''' Key column matched by Data_Del in m_tTbl: ordno for orders, code for purchases and sales.
    ''' </summary>
    Private m_code As String

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' DateTimePicker를 추가
        m_picker = New DateTimePicker
        m_picker.Location = txtDate.Location
        m_picker.Size = txtDate.Size
        txtDate.Parent.Controls.Add(m_picker)
        txtDate.Parent.Controls.Remove(txtDate)
    End Sub

    Private Sub FrmTradeInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting index 3 raises SelectedIndexChanged, which sets the title, m_tTbl and m_code for
        ' sales before the user can search or delete.
        cboWhere.SelectedIndex = 3
        ' The results grid holds the focus when the form opens: it gets the empty table, since
        ' under Mono a grid with no list throws as the focus leaves it.
        DGTradeSearch.DataSource = Traderdt
        Me.Width = 244
        Me.Height = 325
        ' A y of -24 puts the form's top edge 24 pixels above the top of the screen.
        Me.Location = New Point(0, -24)
        Me.Show()
        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    Private Sub btnCclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose.Click

        pnlCustomer.Visible = False

    End Sub
    ''' <summary>
    ''' Fills the trade panel for one purchase or sales slip from m_tTbl, joined to storehouse and
    ''' customer. The ten reply fields map in SELECT order onto the ten text boxes. A short reply
    ''' raises an index error, which is caught and shown as a message.
    ''' </summary>
    Private Sub Load_Trade_Detail(ByVal ccode As String)
        Dim trades() As String
        Dim strSQL As String

        Dim ex As Exception

        'Trans서버를 찾지못하면 DB에서 바로 읽어온다
        '
        strSQL = ""
        ' 20050629 추가
        strSQL = strSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & Chr(9) & "10" & vbCr
        strSQL = strSQL & " SELECT s.code, c.compname, h.name, s.pname, s.pnorm, s.qnt, s.price, s.amount, s.tax, s.total FROM (" & m_tTbl & " AS s "
        strSQL = strSQL & " LEFT JOIN storehouse AS h ON s.scode = h.code) LEFT JOIN customer AS c ON s.ccode = c.code "
        ' Quotes in the code are doubled, so a'b is sent as a''b and stays inside the string
        ' literal.
        strSQL = strSQL & "Where s.code ='" & Replace(ccode, "'", "''") & "' "

        strSQL = GetSQLResult(strSQL)
        trades = strSQL.Split(Chr(9))
        Try
            ' The first field carries the reply's leading status character, which Mid(…, 2) drops.
            txtScode.Text = Mid(trades(0), 2)
            txtScname.Text = trades(1)
            txtSstorage.Text = trades(2)
            txtSpname.Text = trades(3)
            txtSpnorm.Text = trades(4)
            ' Val turns the text into a number before formatting, so 1234567 shows as 1,234,567
            ' and non-numeric text shows as 0.
            txtSqty.Text = Format(Val(trades(5)), "#,##0")
            txtSprice.Text = Format(Val(trades(6)), "#,##0")
            txtSgprice.Text = Format(Val(trades(7)), "#,##0")
            txtSvprice.Text = Format(Val(trades(8)), "#,##0")
            txtStotal.Text = Format(Val(trades(9)), "#,##0")

        Catch ex
            MessageBox.Show(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Fills the order panel header from ordbook_m, joined to customer, and then loads the order's
    ''' lines into DGOrder through Load_Order_Detail_slave, using the same order number.
    ''' </summary>
    Private Sub Load_Order_Detail(ByVal ocode As String)

        Dim orders() As String
        Dim strSQL As String

        Dim ex As Exception

        'Trans서버를 찾지못하면 DB에서 바로 읽어온다
        '
        strSQL = ""
        ' 20050629 추가
        strSQL = strSQL & g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & Chr(9) & "4" & vbCr
        strSQL = strSQL & "SELECT o.ordno, c.compname, o.orddate, o.deldate FROM  ordbook_m AS o "
        strSQL = strSQL & " LEFT JOIN customer AS c ON o.ccode = c.code "
        strSQL = strSQL & "Where o.ordno ='" & Replace(ocode, "'", "''") & "' "

        strSQL = GetSQLResult(strSQL)
        ' The reply's leading status character and the row's closing CR are dropped, so the
        ' order number is the bare ordno that btnOdel deletes by.
        orders = Mid(strSQL, 2).TrimEnd(vbCr).Split(Chr(9))
        Try
            txtOcode.Text = orders(0)
            txtOcname.Text = orders(1)
            txtOodate.Text = orders(2)
            txtOpdate.Text = orders(3)
            'Grid 로드

            Load_Order_Detail_slave(DGOrder, ocode)
        Catch ex
            MessageBox.Show(ex.Message)
        End Try


    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        pnlTrade.Visible = False

    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        Call TradeSearch_del(Trim(txtScode.Text))
        Me.pnlTrade.Visible = False
    End Sub

    Private Sub btnOClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOClose.Click

        pnlOrder.Visible = False

    End Sub
    ''' <summary>
    ''' Asks for confirmation with No as the default button. It then deletes the row of m_tTbl whose
    ''' m_code equals code and reruns the current search, so the grid no longer lists the deleted
    ''' slip.
    ''' </summary>
    Private Sub TradeSearch_del(ByVal code As String)
        Dim answer As DialogResult
        answer = MessageBox.Show("정말로 삭제하시겠습니까", "삭제", MessageBoxButtons.YesNo, _
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If answer = DialogResult.Yes Then           ' 삭제
            ' AndAlso skips Data_Del when code is not numeric, so a non-numeric code goes straight
            ' to the failure message. The code is placed unquoted in the condition, e.g. " code =
            ' 123".
            If IsNumeric(code) AndAlso Data_Del(m_tTbl, " " & m_code & " = " & code) = True Then
                Traderdt.Reset()
                Traderdt = New DataTable("TradeSearch")
                Load_TradeSearch(cboWhere.SelectedIndex, m_picker.Value.ToShortDateString(), txtCName.Text, DGTradeSearch, dataset, Traderdt)
                MessageBox.Show("삭제 되었습니다")
            Else
                MessageBox.Show("삭제에 실패했습니다.")
            End If
        End If

    End Sub

    ''' <summary>
    ''' TradeSearch_del shows its own Yes/No prompt, so deleting from the order panel asks twice.
    ''' The panel is hidden whatever the answers are.
    ''' </summary>
    Private Sub btnOdel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdel.Click
        Dim answer As DialogResult
        answer = MessageBox.Show("정말로 삭제하시겠습니까", "삭제", MessageBoxButtons.YesNo, _
                    MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If answer = DialogResult.Yes Then           ' 삭제
            MessageBox.Show("삭제되었습니다")
            Call TradeSearch_del(Trim(txtOcode.Text))
        End If
        Me.pnlOrder.Visible = False

    End Sub

    Private Sub cboWhere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboWhere.SelectedIndexChanged
        'Grid 제목 설정
        If Not Traderdt.DataSet Is Nothing Then Traderdt.DataSet.Clear()
        Select Case cboWhere.SelectedIndex
            ' Order-date and delivery-date searches both read ordbook_m, keyed by ordno. Only the
            ' search criterion passed to Load_TradeSearch differs.
            Case 0, 1
                Me.Text = "주문조회"
                m_tTbl = "ordbook_m"
                m_code = "ordno"
            Case 2
                Me.Text = "매입조회"
                m_tTbl = "buy"
                m_code = "code"
            Case 3
                Me.Text = "매출조회"
                m_tTbl = "sale"
                m_code = "code"
        End Select
    End Sub

    Private Sub txtCName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCName.GotFocus
        ' The soft keyboard opens on focus only when the option string is exactly "True".
        If KeyBoardView_Opt = "True" Then
            InputPanel1.Enabled = True
        End If
    End Sub

    Private Sub BtnTxtClear2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTxtClear2.Click
        txtCName.Text = ""
        txtCName.Focus()
    End Sub

    Private Sub btnCSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSearch.Click


        ' Load_Customer fills DGCustomer and returns a count. More than one match opens the picker
        ' panel, and zero shows a message. One match, or a negative result, takes the first grid
        ' row directly.
        Select Case Load_Customer(DGCustomer, txtCName.Text, cboWhere.SelectedIndex)

            Case Is > 1         ' 그리드에 거래처를 디스플레이하고, 선택하도록 한 경우
                pnlCustomer.Location = New Point(0, 0)
                pnlCustomer.Visible = True

            Case 0
                MessageBox.Show("검색된 거래처가 없습니다")

            Case Else         ' 한건이면 바로 넘어감
                ' An empty code in the first row is treated as no usable customer, so the name box
                ' is cleared for a new entry.
                If DGCustomer.Item(0, 0).ToString = "" Then
                    MessageBox.Show("거래처를 입력해 주십시요")
                    txtCName.Text = ""
                    txtCName.Focus()
                Else
                    txtCCode.Text = DGCustomer.Item(0, 0).ToString
                    txtCName.Text = DGCustomer.Item(0, 1).ToString
                End If
        End Select


    End Sub

    Private Sub BtnCls_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCls.Click
        Me.Close()
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Toggles the soft keyboard from the menu, whatever the KeyBoardView_Opt setting is.
        If Me.InputPanel1.Enabled = True Then
            Me.InputPanel1.Enabled = False

        Else
            Me.InputPanel1.Enabled = True
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        ' A fresh table is needed because each search kind returns different columns. Reset alone
        ' would leave the old object that the previous result was bound to.
        Traderdt.Reset()
        Traderdt = New DataTable("TradeSearch")
        Load_TradeSearch(cboWhere.SelectedIndex, m_picker.Value.ToShortDateString(), txtCName.Text, DGTradeSearch, dataset, Traderdt)

        Call MessageSelect()

    End Sub
    ''' <summary>
    ''' Shows PnlSelect briefly. Timer1_Tick hides it and stops the timer, so the panel stays up for
    ''' one interval of g_nTimerTime milliseconds.
    ''' </summary>
    Private Sub MessageSelect()
        Try
            PnlSelect.Location = New Point(50, 114)
            PnlSelect.Visible = True
            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Column 0 of the selected row holds the slip or order number. Indexes 0 and 1 open the order
    ''' panel, and every other kind opens the trade panel.
    ''' </summary>
    Private Sub btnSearch_Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch_Detail.Click
        ' The table's rows are counted: the desktop grid's VisibleRowCount also counts its new-entry row.
        If Traderdt.Rows.Count < 1 Then
            MsgBox("내역이 없습니다.")
        ElseIf DGTradeSearch.CurrentCell.RowNumber < Traderdt.Rows.Count Then     ' not the blank new-entry row
            Dim rowPos As Integer
            rowPos = DGTradeSearch.CurrentCell.RowNumber

            Select Case cboWhere.SelectedIndex
                Case 0, 1
                    Load_Order_Detail(DGTradeSearch.Item(rowPos, 0).ToString)
                    pnlOrder.Location = New Point(0, 0)
                    pnlOrder.Visible = True
                Case Else
                    Load_Trade_Detail(DGTradeSearch.Item(rowPos, 0).ToString)
                    pnlTrade.Location = New Point(0, 0)
                    pnlTrade.Visible = True

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected slip directly, using the key in column 0. A row whose first cell is
    ''' empty is refused before any confirmation is asked.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim rowPos As Integer
        Dim sCode As String
        ' A current row past the table's rows (none listed, or the blank new-entry row) holds no slip.
        If DGTradeSearch.CurrentCell.RowNumber >= Traderdt.Rows.Count Then
            MsgBox("삭제 할 데이터가 없습니다")
        Else

            rowPos = DGTradeSearch.CurrentCell.RowNumber
            sCode = DGTradeSearch.Item(rowPos, 0).ToString
            If sCode = "" Then
                MsgBox("삭제 할 데이터가 없습니다")
            Else
                Call TradeSearch_del(sCode)
            End If

        End If


    End Sub

    ''' <summary>
    ''' The handlers suffixed 2 route a second set of buttons to the same logic as their
    ''' counterparts, so a change to a handler applies to both buttons.
    ''' </summary>
    Private Sub BtnCls2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCls2.Click
        BtnCls_Click(sender, e)
    End Sub

    Private Sub btnDelete2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete2.Click
        btnDelete_Click(sender, e)
    End Sub

    Private Sub btnSSearch_Detail2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSSearch_Detail2.Click
        btnSearch_Detail_Click(sender, e)
    End Sub

    Private Sub btnSSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSSearch2.Click
        btnSearch_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Copies the clicked row's code and name into the search boxes and closes the picker. This is
    ''' the path used when btnCSearch found several customers.
    ''' </summary>
    Private Sub DGCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGCustomer.Click
        Dim rowPos As Integer
        rowPos = DGCustomer.CurrentCell.RowNumber
        txtCCode.Text = DGCustomer.Item(rowPos, 0).ToString
        txtCName.Text = DGCustomer.Item(rowPos, 1).ToString
        pnlCustomer.Visible = False
    End Sub

    Private Sub btnCclose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCclose2.Click
        btnCclose_Click(sender, e)
    End Sub

    Private Sub btnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose2.Click
        btnClose_Click(sender, e)
    End Sub

    Private Sub btnDel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel2.Click
        btnDel_Click(sender, e)
    End Sub

    Private Sub btnOClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOClose2.Click
        btnOClose_Click(sender, e)
    End Sub

    Private Sub btnOdel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOdel2.Click
        btnOdel_Click(sender, e)
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' This form is closed before the next one is created. The wait cursor covers the new
        ' form's construction and loading.
        Me.Close()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim FrmInfo As New FrmInfo
        FrmInfo.Show()
    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Me.Close()
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Dim FrmInput As New FrmInput
        FrmInput.Show()
    End Sub

    ''' <summary>
    ''' Disabling the timer on its first tick makes the PnlSelect display a one-shot, which
    ''' MessageSelect re-arms on each search.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            PnlSelect.Visible = False
            Timer1.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
