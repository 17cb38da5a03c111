''' <summary>
''' Records stock transfers of one product from a source office and storehouse to a destination
''' office and storehouse, then shows and prints today's transfers by the current user. On load, two
''' server queries fill the four combo boxes, and an empty transfer grid is built. A product search
''' fills txtStoreProCode, and Save_Move, run by button or by auto-save, sends one tab-separated
''' record through GetSQLResult, then reloads the grid through Refresh_Move and Load_Move. Combo
''' items are "code name" strings, and the code is read back as the text before the first space.
''' m_RowCount, set by the last load, gates and bounds printing, and Timer1 hides the status panels
''' shown by MessageSave and MessageSelect.
''' </summary>
Public Class FrmMove

    ''' <summary>
    ''' Column positions in the product search grid DGProductStore, which is filled by Load_Product;
    ''' the selection handlers read the code and the name from these positions.
    ''' </summary>
    Const COL_코드 = 0
    Const COL_상품명 = 1
    Const COL_규격 = 2
    Const COL_매입단가 = 3
    Const COL_매출단가 = 4

    ''' <summary>
    ''' Column positions in the transfer grid, in the order GridReset and Load_Move add their
    ''' columns.
    ''' </summary>
    Const COL_M처리일자 = 0
    Const COL_M상품명 = 1
    Const COL_M수량 = 2
    Const COL_M출사업장 = 3
    Const COL_M출창고 = 4
    Const COL_M입사업장 = 5
    Const COL_M입창고 = 6
    Const COL_M처리자 = 7

    ''' <summary>
    ''' Quantity of an existing transfer for the same route, product, date and user, as found by
    ''' Move_Gubun; it is 0 when there is none. Save_Move sends it as the eighth field of the
    ''' record, right after the new quantity.
    ''' </summary>
    Private m_dOldQnt As Double

    ''' <summary>
    ''' Row count returned by the last Load_Move through Refresh_Move. PrintMove refuses to print
    ''' when it is 0, and PrintMove_Bip1300 prints grid rows 0 to m_RowCount - 1.
    ''' </summary>
    Dim m_RowCount As Integer

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A second close control routed to the same handler.
    ''' </summary>
    Private Sub BtnClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose2.Click
        BtnClose_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Hides the product search result panel without choosing a product, so txtStoreProCode keeps
    ''' whatever it held before.
    ''' </summary>
    Private Sub btnPcloseStore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPcloseStore.Click
        '상품검색케드
        Me.pnlProductStore.Visible = False
    End Sub
    Private Sub btnPcloseStore2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPcloseStore2.Click
        btnPcloseStore_Click(sender, e)
    End Sub

    ''' <summary>
    ''' The combos are filled before their SelectedIndex is set, and the grid gets its columns and
    ''' style before any query, so the headers show at once.
    ''' </summary>
    Private Sub FrmMove_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ds As New DataSet
        Dim dt As New DataTable("Invn_move")

        Me.Size = New Size(244, 325)
        Me.Location = New Point(0, -24)

        Load_Storage_Store()
        ' SelectMyStore_Opt is 1-based, with 0 also meaning the first item; for example, 3 selects
        ' index 2. A negative value leaves the index 0 that Load_Storage_Store set.
        If SelectMyStore_Opt = 0 Then
            CmbCulStore.SelectedIndex = SelectMyStore_Opt
        ElseIf SelectMyStore_Opt > 0 Then
            CmbCulStore.SelectedIndex = SelectMyStore_Opt - 1
        End If
        ' The default quantity comes from the BasicNum option: a numeric value of 0 leaves the box
        ' blank, and "5" puts 5 in it. ClearTxt applies the same rule after each save.
        If Val(GetOptionValue("BasicNum", "1")) = 0 Then
            Me.txtStoreNum.Text = ""
        Else
            Me.txtStoreNum.Text = Val(GetOptionValue("BasicNum", "1"))
        End If

        GridReset(Me.DGStore, ds, dt)

        Me.txtStorePro.Focus()
        Me.Show()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' The eight string column names match the MappingName of each column style in CreateStyleMove,
    ''' and the table name passed in ("Invn_move") matches the table style, so the styles take
    ''' effect. Clear removes rows but keeps the columns. Any exception is swallowed.
    ''' </summary>
    Private Sub GridReset(ByRef DG1 As System.Windows.Forms.DataGrid, ByRef ds As DataSet, ByRef dt As DataTable)
        Try
            dt.Columns.Add(New DataColumn("처리일자", GetType(String)))
            dt.Columns.Add(New DataColumn("상품명", GetType(String)))
            dt.Columns.Add(New DataColumn("수량", GetType(String)))
            dt.Columns.Add(New DataColumn("출사업장", GetType(String)))
            dt.Columns.Add(New DataColumn("출창고", GetType(String)))
            dt.Columns.Add(New DataColumn("입사업장", GetType(String)))
            dt.Columns.Add(New DataColumn("입창고", GetType(String)))
            dt.Columns.Add(New DataColumn("처리자", GetType(String)))

            DG1.DataSource = dt

            modDBGrid.DG_Design(DG1)
            CreateStyleMove(DG1)

            dt.Clear()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Each request is a header line (login ID, user code, "002", "2") followed by CR and the SQL.
    ''' A reply whose first character is "e" is a failure; otherwise, after one leading status
    ''' character, it holds CR-terminated rows of tab-separated fields. The storehouse list and the
    ''' office list each fill both the source and destination combos, in the same order, which
    ''' Save_Move relies on when it compares indexes.
    ''' </summary>
    Private Sub Load_Storage_Store()
        Dim intLoop As Integer
        Dim sResult As String
        Dim sline() As String
        Dim SqlQuery As String
        Try

            SqlQuery = ""
            SqlQuery &= g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr
            SqlQuery = SqlQuery & "SELECT code, name "
            SqlQuery = SqlQuery & " FROM storehouse "
            SqlQuery = SqlQuery & " WHERE code > 0 "
            SqlQuery = SqlQuery & " LIMIT 100 "

            sResult = GetSQLResult(SqlQuery)

            If sResult.Substring(0, 1) <> "e" Then

                sResult = sResult.Substring(1)

                Me.CmbCulStore.Items.Clear()
                Me.CmbIpStore.Items.Clear()
                sline = sResult.Split(vbCr)

                ' The loop stops at Length - 2 because the trailing CR leaves an empty last
                ' element. For example, a body "1<TAB>Main<CR>2<TAB>Sub<CR>" splits into three
                ' parts, giving the items "1 Main" and "2 Sub".
                For intLoop = 0 To sline.Length - 2
                    Me.CmbCulStore.Items.Add(Replace(sline(intLoop), vbTab, " "))
                    Me.CmbIpStore.Items.Add(Replace(sline(intLoop), vbTab, " "))
                Next intLoop
            Else
                MessageBox.Show("창고데이타가 로드되지 못했습니다." & vbCrLf & " 종료후 다시 시작해 주십시요.")
            End If

            ' When a combo has no items, this assignment throws, and the Catch below shows the
            ' failure message.
            Me.CmbCulStore.SelectedIndex = 0
            Me.CmbIpStore.SelectedIndex = 0

        Catch Exception As Exception
            MessageBox.Show("창고데이터 로드 실패")
        End Try

        ' A separate Try, so a storehouse failure does not stop the offices from loading.
        Try
            SqlQuery = ""
            SqlQuery &= g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "2" & vbCr
            SqlQuery = SqlQuery & "SELECT code, compname "
            SqlQuery = SqlQuery & " FROM office "
            SqlQuery = SqlQuery & " WHERE code > 0 "
            SqlQuery = SqlQuery & " LIMIT 100 "

            sResult = GetSQLResult(SqlQuery)

            If sResult.Substring(0, 1) <> "e" Then

                sResult = sResult.Substring(1)

                Me.CmbCulOffice.Items.Clear()
                Me.CmbIpOffice.Items.Clear()
                sline = sResult.Split(vbCr)

                For intLoop = 0 To sline.Length - 2
                    Me.CmbCulOffice.Items.Add(Replace(sline(intLoop), vbTab, " "))
                    Me.CmbIpOffice.Items.Add(Replace(sline(intLoop), vbTab, " "))
                Next intLoop
            Else
                MessageBox.Show("창고데이타가 로드되지 못했습니다." & vbCrLf & " 종료후 다시 시작해 주십시요.")
            End If

            Me.CmbCulOffice.SelectedIndex = 0
            Me.CmbIpOffice.SelectedIndex = 0

        Catch Exception As Exception
            MessageBox.Show("사업장 데이터 로드 실패")
        End Try
    End Sub

    Private Sub btnStoreProSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoreProSel.Click
        ' Load_Product's return value is used as the match count. More than one match opens the
        ' picker panel, and 0 shows a message. Case Else covers exactly 1 (and any negative value)
        ' and takes row 0 directly.
        Select Case Load_Product(Me.DGProductStore, Me.txtStorePro.Text)
            Case Is > 1
                pnlProductStore.Location = New Point(0, 0)
                pnlProductStore.Visible = True
            Case 0
                MessageBox.Show("검색된 상품이 없습니다")
            Case Else
                ' A blank code in row 0 is treated as no product, so the search text is cleared
                ' for a new entry.
                If Me.DGProductStore.Item(0, COL_코드).ToString = "" Then
                    MessageBox.Show("상품를 입력해 주십시요")
                    Me.txtStorePro.Text = ""
                    Me.txtStorePro.Focus()
                Else
                    Me.txtStoreProCode.Text = Me.DGProductStore.Item(0, COL_코드).ToString
                    Me.txtStorePro.Text = Me.DGProductStore.Item(0, COL_상품명).ToString

                    ' With auto-save on, a single match is saved at once, using the current
                    ' quantity and combo choices.
                    If Me.ChkStoreAutSave.Checked = True Then
                        Cursor.Current = Cursors.WaitCursor
                        Save_Move()
                        Cursor.Current = Cursors.Default
                    End If
                End If
        End Select
    End Sub
    ''' <summary>
    ''' A product is required unless ChkAll is checked. The returned count is kept in m_RowCount for
    ''' printing.
    ''' </summary>
    Private Sub Refresh_Move()
        If Me.ChkAll.Checked = False AndAlso Me.txtStoreProCode.Text = "" Then
            MsgBox("상품을 먼저 검색하세요.")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        m_RowCount = 0
        m_RowCount = Load_Move(Me.DGStore, Me.txtStoreProCode.Text)

        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Builds a query for today's transfers by the current user on the selected route, optionally
    ''' for one product. It parses the reply into a new "Invn_move" table, binds it to DG1,
    ''' reapplies the style and returns the row count. The reply can hold at most 100 rows because
    ''' of the LIMIT.
    ''' </summary>
    Public Function Load_Move(ByRef DG1 As System.Windows.Forms.DataGrid, ByVal sPcode As String) As Integer
        Dim dt As New DataTable("Invn_move")
        Dim sResult As String
        Dim SqlQuery As String
        Dim CulOffice As Integer
        Dim CulStore As Integer
        Dim IpOffice As Integer
        Dim IpStore As Integer

        Dim spos As Integer
        Dim splitline() As String

        Dim dr As DataRow

        Dim linestring() As String
        Dim intLoop As Integer

        ' InStr gives the 1-based position of the first space, and Left keeps the text up to and
        ' including it; Val ignores the trailing space. For example, "12 Main" gives spos 3, then
        ' "12 ", then 12. An item with no space gives spos 0, an empty string and the code 0.
        spos = InStr(Me.CmbCulOffice.SelectedItem, " ")
        CulOffice = Val(Microsoft.VisualBasic.Left(Me.CmbCulOffice.SelectedItem, spos))
        spos = InStr(Me.CmbCulStore.SelectedItem, " ")
        CulStore = Val(Microsoft.VisualBasic.Left(Me.CmbCulStore.SelectedItem, spos))

        spos = InStr(Me.CmbIpOffice.SelectedItem, " ")
        IpOffice = Val(Microsoft.VisualBasic.Left(Me.CmbIpOffice.SelectedItem, spos))
        spos = InStr(Me.CmbIpStore.SelectedItem, " ")
        IpStore = Val(Microsoft.VisualBasic.Left(Me.CmbIpStore.SelectedItem, spos))

        Try

            SqlQuery = ""
            SqlQuery &= g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "8" & vbCr

            SqlQuery = SqlQuery & " SELECT "
            SqlQuery = SqlQuery + " s.dealdate "
            SqlQuery = SqlQuery + " ,p.name AS pname "
            SqlQuery = SqlQuery + " ,s.qnt "
            SqlQuery = SqlQuery + " ,fo.compname AS oname_o "
            SqlQuery = SqlQuery + " ,ho.name AS sname_o "
            SqlQuery = SqlQuery + " ,fi.compname AS oname_i "
            SqlQuery = SqlQuery + " ,hi.name AS sname_i "
            SqlQuery = SqlQuery + " ,u.name AS uname "
            SqlQuery = SqlQuery + " FROM invn_move AS s, product_m AS p, storehouse AS ho, storehouse AS hi, office AS fo, office AS fi, local_user AS u "
            SqlQuery = SqlQuery + " WHERE(s.pcode = p.code And s.scode_o = ho.code And s.scode_i = hi.code And s.ocode_o = fo.code And s.ocode_i = fi.code)"
            SqlQuery = SqlQuery + " AND s.regucode = u.code "
            ' Only rows dated today, in the same yyyy-MM-dd form that Save_Move sends, are
            ' returned.
            SqlQuery = SqlQuery + " AND s.dealdate = '" + Format(Today(), "yyyy-MM-dd") + "' "
            ' Single quotes are doubled so the value stays inside its SQL string literal; the same
            ' is done for the product code below.
            SqlQuery = SqlQuery + " AND u.code = '" + Replace(g_sUsercode, "'", "''") + "' "

            SqlQuery = SqlQuery + " AND s.ocode_o = " + CStr(CulOffice)
            SqlQuery = SqlQuery + " AND s.scode_o = " + CStr(CulStore)
            SqlQuery = SqlQuery + " AND s.ocode_i = " + CStr(IpOffice)
            SqlQuery = SqlQuery + " AND s.scode_i = " + CStr(IpStore)

            If Me.ChkAll.Checked = False Then
                SqlQuery = SqlQuery + " AND s.pcode = '" + Replace(Me.txtStoreProCode.Text, "'", "''") + "' "
            End If

            SqlQuery = SqlQuery + " ORDER BY s.dealdate, fo.compname, ho.name, fi.compname, hi.name, s.code "
            SqlQuery = SqlQuery + " LIMIT 100 "

            sResult = GetSQLResult(SqlQuery)

            ' An error reply leaves the grid as it was and returns 0.
            If sResult.Substring(0, 1) = "e" Then
                MessageBox.Show("전송데이타에 문제가 발생했습니다.")
                Load_Move = 0
                Exit Function
            End If

            ' A reply of exactly "s" carries no rows. The grid then keeps its previous table, and
            ' the function returns 0, because no assignment to Load_Move is reached.
            If sResult <> "s" Then
                dt.Columns.Add(New DataColumn("처리일자", GetType(String)))
                dt.Columns.Add(New DataColumn("상품명", GetType(String)))
                dt.Columns.Add(New DataColumn("수량", GetType(String)))
                dt.Columns.Add(New DataColumn("출사업장", GetType(String)))
                dt.Columns.Add(New DataColumn("출창고", GetType(String)))
                dt.Columns.Add(New DataColumn("입사업장", GetType(String)))
                dt.Columns.Add(New DataColumn("입창고", GetType(String)))
                dt.Columns.Add(New DataColumn("처리자", GetType(String)))

                sResult = sResult.Substring(1)

                ' The trailing CR is removed so Split does not yield an empty last line, which
                ' would fail at splitline(1).
                If Microsoft.VisualBasic.Right(sResult, 1) = vbCr Then
                    sResult = Microsoft.VisualBasic.Left(sResult, Len(sResult) - 1)
                End If

                linestring = sResult.Split(vbCr)

                For intLoop = 0 To linestring.Length - 1
                    ' Each line must carry at least eight tab-separated fields in the SELECT
                    ' order. Fewer fields throw IndexOutOfRangeException, which the Catch turns
                    ' into a message and a result of 0.
                    splitline = linestring(intLoop).Split(vbTab)
                    dr = dt.NewRow

                    dr(COL_M처리일자) = splitline(0)
                    dr(COL_M상품명) = splitline(1)
                    dr(COL_M수량) = splitline(2)
                    dr(COL_M출사업장) = splitline(3)
                    dr(COL_M출창고) = splitline(4)
                    dr(COL_M입사업장) = splitline(5)
                    dr(COL_M입창고) = splitline(6)
                    dr(COL_M처리자) = splitline(7)

                    dt.Rows.Add(dr)
                Next intLoop

                ' A fresh table is bound on every load, so rows from earlier queries are replaced,
                ' not appended.
                DG1.DataSource = dt

                modDBGrid.DG_Design(DG1)
                CreateStyleMove(DG1)
                Load_Move = dt.Rows.Count
            End If
            ' Runs after every non-error reply, including an empty one.
            MessageSelect()
        Catch Exception As Exception
            MsgBox("재고이동내역 그리드 표시 오류")
            Load_Move = 0
        End Try
    End Function
    ''' <summary>
    ''' Shows PnlSelect for g_nTimerTime milliseconds; Timer1_Tick hides it and stops the timer.
    ''' Errors are swallowed.
    ''' </summary>
    Private Sub MessageSelect()
        Try
            Me.PnlSelect.Location = New Point(50, 114)
            Me.PnlSelect.Visible = True
            Me.Timer1.Interval = g_nTimerTime
            Me.Timer1.Enabled = True
        Catch Exception As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The table style's MappingName must equal the DataTable name, and each column MappingName
    ''' must equal a column name from GridReset and Load_Move; otherwise the grid falls back to
    ''' default columns. The order in which the columns are added is the display order, which
    ''' matches the COL_M constants.
    ''' </summary>
    Private Sub CreateStyleMove(ByRef DG1 As System.Windows.Forms.DataGrid)
        '  DataGridTableStyle정의
        Dim tspData As New DataGridTableStyle
        tspData.MappingName = "Invn_move"

        '  Coloumn Style정의
        Dim tbcoDealdate As New DataGridTextBoxColumn
        tbcoDealdate.HeaderText = "처리일자"
        tbcoDealdate.MappingName = "처리일자"
        tbcoDealdate.Width = 70
        tbcoDealdate.NullText = ""

        Dim tbcoPname As New DataGridTextBoxColumn
        tbcoPname.HeaderText = "상품명"
        tbcoPname.MappingName = "상품명"
        tbcoPname.Width = 95
        tbcoPname.NullText = ""

        Dim tbcoQnt As New DataGridTextBoxColumn
        tbcoQnt.HeaderText = "수량"
        tbcoQnt.MappingName = "수량"
        tbcoQnt.Width = 35
        tbcoQnt.NullText = ""

        Dim tbcoCulOffice As New DataGridTextBoxColumn
        tbcoCulOffice.HeaderText = "출사업장"
        tbcoCulOffice.MappingName = "출사업장"
        tbcoCulOffice.Width = 60
        tbcoCulOffice.NullText = ""

        Dim tbcoCulStore As New DataGridTextBoxColumn
        tbcoCulStore.HeaderText = "출창고"
        tbcoCulStore.MappingName = "출창고"
        tbcoCulStore.Width = 60
        tbcoCulStore.NullText = ""

        Dim tbcoIpOffice As New DataGridTextBoxColumn
        tbcoIpOffice.HeaderText = "입사업장"
        tbcoIpOffice.MappingName = "입사업장"
        tbcoIpOffice.Width = 60
        tbcoIpOffice.NullText = ""

        Dim tbcoIpStore As New DataGridTextBoxColumn
        tbcoIpStore.HeaderText = "입창고"
        tbcoIpStore.MappingName = "입창고"
        tbcoIpStore.Width = 60
        tbcoIpStore.NullText = ""

        Dim tbcoUname As New DataGridTextBoxColumn
        tbcoUname.HeaderText = "처리자"
        tbcoUname.MappingName = "처리자"
        tbcoUname.Width = 45
        tbcoUname.NullText = ""

        tspData.GridColumnStyles.Add(tbcoDealdate)
        tspData.GridColumnStyles.Add(tbcoPname)
        tspData.GridColumnStyles.Add(tbcoQnt)
        tspData.GridColumnStyles.Add(tbcoCulOffice)
        tspData.GridColumnStyles.Add(tbcoCulStore)
        tspData.GridColumnStyles.Add(tbcoIpOffice)
        tspData.GridColumnStyles.Add(tbcoIpStore)
        tspData.GridColumnStyles.Add(tbcoUname)
        ' TableStyles is cleared first because the collection rejects a second style with the same
        ' MappingName, and this runs on every load.
        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(tspData)
    End Sub

    ''' <summary>
    ''' Checks the input, reads the four codes from the combos, looks up the unit price, decides
    ''' through Move_Gubun whether a transfer already exists, and sends one record. On success, it
    ''' reloads the grid and resets the inputs.
    ''' </summary>
    Private Sub Save_Move()
        Dim iCulOffice As Integer
        Dim iCulStore As Integer
        Dim iIpOffice As Integer
        Dim iIpStore As Integer
        Dim sPcode As String
        Dim sPdate As String
        Dim pDanga As Double
        Dim pQnt As Double
        Dim pSktype As String = ""
        Dim MvGubun As String = ""
        Dim sResult As String
        Dim sQuery As String
        Dim spos As Integer
        Try

            If Me.txtStorePro.Text = "" Or Me.txtStoreProCode.Text = "" Then
                MsgBox("상품을 선택하세요.")
                Exit Sub
            End If

            ' Both pairs of combos were filled from the same lists in the same order, so equal
            ' indexes mean the same office and the same storehouse.
            If Me.CmbCulOffice.SelectedIndex = Me.CmbIpOffice.SelectedIndex AndAlso Me.CmbCulStore.SelectedIndex = Me.CmbIpStore.SelectedIndex Then
                MsgBox("같은 사업장의 같은 창고로는 이동 할 수 없습니다.")
                Exit Sub
            End If

            spos = InStr(Me.CmbCulOffice.SelectedItem, " ")

            iCulOffice = Val(Microsoft.VisualBasic.Left(Me.CmbCulOffice.SelectedItem, spos))

            spos = InStr(Me.CmbCulStore.SelectedItem, " ")

            iCulStore = Val(Microsoft.VisualBasic.Left(Me.CmbCulStore.SelectedItem, spos))

            spos = InStr(Me.CmbIpOffice.SelectedItem, " ")

            iIpOffice = Val(Microsoft.VisualBasic.Left(Me.CmbIpOffice.SelectedItem, spos))

            spos = InStr(Me.CmbIpStore.SelectedItem, " ")
            iIpStore = Val(Microsoft.VisualBasic.Left(Me.CmbIpStore.SelectedItem, spos))
            sPdate = Format(Today(), "yyyy-MM-dd")
            sPcode = Me.txtStoreProCode.Text

            ' The unit price is the product's saleprice for the current office g_nOcode; 0 if the
            ' lookup fails.
            pDanga = IntDanga(sPcode)

            ' Val turns a blank or non-numeric quantity into 0; it is not checked further before
            ' sending.
            pQnt = Val(Me.txtStoreNum.Text)

            pSktype = "009"

            ' Must run before the record is built, because it also sets m_dOldQnt. An exception in it
            ' ends the save in the Catch below, so nothing is sent.
            If Move_Gubun(iCulOffice, iCulStore, iIpOffice, iIpStore, sPcode, sPdate, g_sUsercode) = 1 Then
                MvGubun = "1"
            Else
                MvGubun = "2"
            End If

            sQuery = ""
            ' The header has the same layout as the queries, with pSktype as the third field. The
            ' next line holds ten tab-separated fields: MvGubun, the four codes, the product code,
            ' the new quantity, the old quantity, the user code and the unit price.
            sQuery &= g_sLogginID & vbTab & g_sUsercode & vbTab & pSktype & vbTab & "10" & vbCr
            sQuery = sQuery & MvGubun & vbTab
            sQuery = sQuery & iCulOffice & vbTab
            sQuery = sQuery & iCulStore & vbTab
            sQuery = sQuery & iIpOffice & vbTab
            sQuery = sQuery & iIpStore & vbTab
            sQuery = sQuery & sPcode & vbTab
            sQuery = sQuery & pQnt & vbTab
            sQuery = sQuery & m_dOldQnt & vbTab
            sQuery = sQuery & g_sUsercode & vbTab
            sQuery = sQuery & pDanga
            sQuery = sQuery & vbCr

            sResult = GetSQLResult(sQuery)

            ' A reply starting with "e" is a failure.
            If sResult.Substring(0, 1) <> "e" Then
                ' Refresh_Move must run before ClearTxt: with ChkAll unchecked, it needs
                ' txtStoreProCode, and an emptied code would stop it with the product-required
                ' message. The save panel is shown again once the reload and clear have run.
                MessageSave()
                Refresh_Move()
                ClearTxt()
                MessageSave()
            Else
                MessageBox.Show("재고이동 자료 등록 오류")
            End If

        Catch Exception As Exception
            ' Exceptions from here, including those rethrown by Move_Gubun, are shown as their
            ' message text.
            MsgBox(Exception.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the product fields and the quantity, using the same BasicNum rule as form load, and
    ''' returns focus to the product search box.
    ''' </summary>
    Private Sub ClearTxt()

        Me.txtStorePro.Text = ""
        Me.txtStoreProCode.Text = ""
        If Val(GetOptionValue("BasicNum", "1")) = 0 Then
            Me.txtStoreNum.Text = ""
        Else
            Me.txtStoreNum.Text = Val(GetOptionValue("BasicNum", "1"))
        End If
        Me.txtStorePro.Focus()
    End Sub
    ''' <summary>
    ''' Val of an empty or non-numeric lookup result is 0, so a missing price row gives 0, as a
    ''' thrown exception does.
    ''' </summary>
    Private Function IntDanga(ByVal pcode As String) As Double

        Try
            IntDanga = 0

            IntDanga = Val(GetRecordSVR("product_d", "saleprice", "pcode = '" & Replace(pcode, "'", "''") & "'  AND ocode = " & g_nOcode))

        Catch Exception As Exception
            IntDanga = 0
        End Try

    End Function
    ''' <summary>
    ''' Shows PnlSave for g_nTimerTime milliseconds; Timer1_Tick hides it.
    ''' </summary>
    Private Sub MessageSave()
        Try
            Me.PnlSave.Location = New Point(50, 114)
            Me.PnlSave.Visible = True

            Me.Timer1.Interval = g_nTimerTime
            Me.Timer1.Enabled = True
        Catch Exception As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns 1 when no transfer exists for this route, product, date and user, and 2 when one
    ''' does. For 2, it loads that row's quantity into m_dOldQnt.
    ''' </summary>
    Private Function Move_Gubun(ByVal iCulOffice As Integer, ByVal iCulStore As Integer, ByVal iIpOffice As Integer, ByVal iIpStore As Integer, ByVal pcode As String, ByVal pdate As String, ByVal usercode As String) As Integer
        Try
            ' Quotes are doubled so each value stays inside its SQL string literal in all three
            ' lookups.
            Dim sPcode As String = Replace(pcode, "'", "''")
            Dim sPdate As String = Replace(pdate, "'", "''")
            Dim sUsercode As String = Replace(usercode, "'", "''")
            ' A count of 0 means no transfer matches, so the old quantity is reset to 0.
            If GetSQLCountSVR("invn_move", "ocode_o = " & iCulOffice & " AND scode_o = " & iCulStore & " AND ocode_i = " & iIpOffice & " AND scode_i = " & iIpStore & " AND pcode = '" & sPcode & "'  AND dealdate = '" & sPdate & "'  AND regucode = '" & sUsercode & "' ") = 0 Then
                Move_Gubun = 1
                m_dOldQnt = 0
            Else
                ' If this second count is not above zero, neither branch assigns a value, the
                ' function returns 0, and Save_Move treats that as "2".
                If GetSQLCountSVR("invn_move", "ocode_o = " & iCulOffice & " AND scode_o = " & iCulStore & " AND ocode_i = " & iIpOffice & " AND scode_i = " & iIpStore & " AND pcode = '" & sPcode & "'  AND dealdate = '" & sPdate & "'  AND regucode = '" & sUsercode & "' ") > 0 Then
                    Move_Gubun = 2
                    ' Reads qnt from a matching row; an empty result becomes 0 through Val.
                    m_dOldQnt = Val(GetRecordSVR("invn_move", "qnt", "ocode_o = " & iCulOffice & " AND scode_o = " & iCulStore & " AND ocode_i = " & iIpOffice & " AND scode_i = " & iIpStore & " AND pcode = '" & sPcode & "'  AND dealdate = '" & sPdate & "'  AND regucode = '" & sUsercode & "' "))
                End If
            End If
        Catch Exception As Exception
            ' Rethrown so that Save_Move's Catch stops the save and shows the message.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Val treats a blank box as 0, so the first press gives 1.
    ''' </summary>
    Private Sub btnStorePlus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStorePlus.Click
        '입력량+1

        Me.txtStoreNum.Text = Val(Me.txtStoreNum.Text) + 1

    End Sub

    ''' <summary>
    ''' A one-shot timer: the first tick hides both status panels and disables itself, so whichever
    ''' of MessageSave or MessageSelect ran last sets the delay.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Me.PnlSelect.Visible = False
            Me.PnlSave.Visible = False
            Me.Timer1.Enabled = False
        Catch Exception As Exception
        End Try
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        '메뉴닫기
        Me.Close()

    End Sub
    ''' <summary>
    ''' Toggles the on-screen input panel.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If InputPanel1.Enabled = True Then
            Me.InputPanel1.Enabled = False
        Else
            Me.InputPanel1.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' There is no lower bound: a blank box becomes -1, and repeated presses go further negative.
    ''' </summary>
    Private Sub btnStoreMinus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoreMinus.Click
        '입력량-1
        Me.txtStoreNum.Text = Val(Me.txtStoreNum.Text) - 1
    End Sub

    ''' <summary>
    ''' Clears only the product, keeping the quantity, unlike ClearTxt.
    ''' </summary>
    Private Sub BtnTxtClear3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTxtClear3.Click
        Me.txtStorePro.Text = ""
        Me.txtStoreProCode.Text = ""
        Me.txtStorePro.Focus()
    End Sub

    Private Sub btnStoreSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStoreSave.Click
        Cursor.Current = Cursors.WaitCursor
        Save_Move()
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Picking any cell in the search results chooses that row's product, closes the panel and,
    ''' with auto-save on, saves at once. Errors are shown as message text.
    ''' </summary>
    Private Sub DGProductStore_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DGProductStore.CurrentCellChanged
        Dim iRow As Integer
        Try
            Me.pnlProductStore.Visible = False

            iRow = DGProductStore.CurrentCell.RowNumber

            Me.txtStoreProCode.Text = Me.DGProductStore.Item(iRow, COL_코드).ToString
            Me.txtStorePro.Text = Me.DGProductStore.Item(iRow, COL_상품명).ToString

            If Me.ChkStoreAutSave.Checked = True Then
                Save_Move()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The options are compared as the text "True". With the number pad option on, the dialog opens
    ''' only while g_bNumView is True and exchanges the value through g_sNum. The box is then set
    ''' from g_sNum either way, focus moves to DGStore, and g_bNumView is set back to True.
    ''' </summary>
    Private Sub txtStoreNum_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStoreNum.GotFocus
        If KeyBoardView_Opt = "True" Then
            Me.InputPanel1.Enabled = True
        End If

        If KeyNumView_Opt = "True" Then
            If g_bNumView = True Then
                g_sNum = Me.txtStoreNum.Text
                FrmNum.ShowDialog()
            End If
            Me.txtStoreNum.Text = g_sNum
            Me.DGStore.Focus()
            g_bNumView = True
        End If
    End Sub

    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        Refresh_Move()
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        PrintMove()
    End Sub

    ''' <summary>
    ''' The Printer option values 0, 1 and 2 all use PrintMove_Bip1300; any other value prints
    ''' nothing.
    ''' </summary>
    Private Sub PrintMove()
        Dim iPrint As Integer = 0   '프린터 0 ,WPA 1 , VB300, 1300 2 , Pdu3 3

        '인쇄 전 자료 확인
        ' The rows the last 조회 loaded are counted: the desktop grid's VisibleRowCount also counts its new-entry row.
        If m_RowCount = 0 Then
            MessageBox.Show("출력할 데이터가 없습니다.")
            Exit Sub
        End If

        iPrint = Val(GetOptionValue("Printer", 0))

        If iPrint = 0 Then
            PrintMove_Bip1300()
        ElseIf iPrint = 1 Then
            PrintMove_Bip1300()
        ElseIf iPrint = 2 Then
            PrintMove_Bip1300()
        End If

    End Sub

    ''' <summary>
    ''' Prints a header with the route, date and user taken from grid row 0, then one line per
    ''' loaded row and a total count. Load_Move filters on a single route, date and user, so row 0's
    ''' values hold for every printed row.
    ''' </summary>
    Private Sub PrintMove_Bip1300()
        Dim i As Integer
        Dim Printer As New Bluebird.BIP.Printer.Printer()
        Dim nFont As Long
        Dim px As Long
        Dim sProduct As String
        Dim sqnt As String


        Try
            ' nFont is passed as the font argument to PrintText, 1 or 0 by option. Section titles
            ' add 8 to it.
            If PrintFont_Opt = "True" Then
                nFont = 1
            Else
                nFont = 0
            End If

            If Not Printer.Open(0) Then
                MessageBox.Show("Open Error")
                Exit Sub
            End If

            Printer.SetDensity(4)   '진하기
            Printer.SetLineSpacing(24)   '줄간격
            Printer.RegisterFontType(2) ' 볼드 테스트

            Printer.PrintText("재고이동내역" + vbCrLf, 58)
            Printer.PrintText(" " + vbCrLf, nFont)
            Printer.PrintText("================================" + vbCrLf, nFont)
            Printer.PrintText("   정      보   " + vbCrLf, 8 + nFont)
            Printer.PrintText("================================" + vbCrLf, nFont)

            Printer.PrintText("출사업장: " & DGStore.Item(0, COL_M출사업장).ToString + vbCrLf, nFont)
            Printer.PrintText("출고창고: " & DGStore.Item(0, COL_M출창고).ToString + vbCrLf, nFont)
            Printer.PrintText("입사업장: " & DGStore.Item(0, COL_M입사업장).ToString + vbCrLf, nFont)
            Printer.PrintText("입고창고: " & DGStore.Item(0, COL_M입창고).ToString + vbCrLf, nFont)
            Printer.PrintText("처리일자: " & DGStore.Item(0, COL_M처리일자).ToString + vbCrLf, nFont)
            Printer.PrintText("처 리 자: " & DGStore.Item(0, COL_M처리자).ToString + vbCrLf, nFont)

            Printer.PrintText("================================" + vbCrLf, nFont)
            Printer.PrintText("   내      역   " + vbCrLf, 8 + nFont)
            Printer.PrintText("================================" + vbCrLf, nFont)
            Printer.PrintText("     상품명               수량  " + vbCrLf, nFont)
            Printer.PrintText("--------------------------------" + vbCrLf, nFont)

            ' The name is passed to RPad with width 12, and the quantity, after MFormat, is
            ' right-aligned with PadLeft to at least 4 characters. PadLeft does not shorten a
            ' longer value.
            For px = 0 To m_RowCount - 1
                sProduct = Me.DGStore.Item(px, COL_M상품명).ToString
                sqnt = Me.DGStore.Item(px, COL_M수량).ToString

                Printer.PrintText(" " & RPad(sProduct, 12) & " " & MFormat(sqnt).PadLeft(4) + vbCrLf, nFont)

            Next px

            Printer.PrintText("================================" + vbCrLf, nFont)
            Printer.PrintText("품목수량 : " + CStr(m_RowCount) + " 개" + vbCrLf, nFont)

            ' The loop runs from 0 to Val(PrintBlank_Opt) inclusive, so "3" feeds 4 blank lines,
            ' and a blank or non-numeric option feeds 1.
            For i = 0 To Val(PrintBlank_Opt)
                Printer.PrintText(vbCrLf, 0)
            Next i
            ' Return still runs the Finally block, so the printer is waited on and closed on the
            ' normal path as well as after an error.
            Return

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Printer.WaitUntilPrintEnd()
            Printer.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the search button.
    ''' </summary>
    Private Sub txtStorePro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtStorePro.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnStoreProSel_Click(sender, e)
        End If
    End Sub

End Class
