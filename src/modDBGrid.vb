''' <summary>
''' Fills the screens' grids from the server's replies.
''' </summary>
Public Module modDBGrid

    ''' <summary>
    ''' Puts the rows of a reply body (rows ended by CR, fields joined by TAB) into the table and
    ''' binds it to the grid.
    ''' </summary>
    Public Sub MakeDbGrid(ByRef DG1 As DataGrid, ByRef dt As DataTable, ByVal sBody As String)
        For Each sLine As String In sBody.Split(vbCr)
            If sLine <> "" Then
                Dim sField() As String = sLine.Split(vbTab)
                Dim dr As DataRow = dt.NewRow
                For i As Integer = 0 To Math.Min(sField.Length, dt.Columns.Count) - 1
                    dr(i) = sField(i)
                Next
                dt.Rows.Add(dr)
            End If
        Next
        DG1.DataSource = dt
    End Sub

    ''' <summary>The look all grids share.</summary>
    Public Sub DG_Design(ByRef DG1 As DataGrid)
        DG1.BackgroundColor = Color.White
        DG1.HeaderBackColor = Color.SkyBlue
        DG1.RowHeadersVisible = False
    End Sub

    ''' <summary>
    ''' FrmInput's line table "Trader", in the order of its COL_E constants, added to the dataset and
    ''' bound to DGTrade.
    ''' </summary>
    Public Sub Load_Trader(ByRef DG1 As DataGrid, ByRef ds As DataSet, ByRef dt As DataTable)
        Dim sColumn() As String = {"거래처명", "상품명", "규격", "박스", "낱개", "총수량", "단가", "창고_주문일", "처리일_납품일", "거래처코드", "상품코드", "할인_수발주", "바코드", "특별단가"}
        Dim nWidth() As Integer = {0, 80, 40, 30, 30, 40, 50, 0, 0, 0, 0, 40, 0, 0}
        Dim ts As New DataGridTableStyle
        ts.MappingName = dt.TableName
        For i As Integer = 0 To sColumn.Length - 1
            dt.Columns.Add(New DataColumn(sColumn(i), GetType(String)))
            Dim col As New DataGridTextBoxColumn
            col.HeaderText = sColumn(i)
            col.MappingName = sColumn(i)
            col.Width = nWidth(i)
            col.NullText = ""
            ts.GridColumnStyles.Add(col)
        Next
        ds.Tables.Add(dt)
        DG1.DataSource = dt
        DG_Design(DG1)
        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(ts)
    End Sub

    ''' <summary>
    ''' Runs a "002" query, puts its rows into a new table with these columns and binds it to the
    ''' grid; returns the number of rows, 0 when the server fails.
    ''' </summary>
    Public Function Load_Grid(ByRef DG1 As DataGrid, ByVal dt As DataTable, ByVal sColumn() As String, ByVal sSQL As String) As Integer
        For Each sName As String In sColumn
            dt.Columns.Add(New DataColumn(sName, GetType(String)))
        Next
        Dim sResult As String = SendSQL(sSQL, sColumn.Length)
        If sResult.Substring(0, 1) = "e" Then
            MessageBox.Show("전송데이타에 문제가 발생했습니다.")
            Return 0
        End If
        MakeDbGrid(DG1, dt, sResult.Substring(1))
        DG_Design(DG1)
        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' The customers whose name holds the text: suppliers for kind 2 (매입), buyers for kind 3
    ''' (매출), all for any other kind; part 2 (매입매출처) is both. Code in column 0, name in column 1.
    ''' </summary>
    Public Function Load_Customer(ByRef DG1 As DataGrid, ByVal sName As String, ByVal nKind As Integer) As Integer
        Dim sSQL As String = "SELECT code, compname, ceoname FROM customer WHERE compname LIKE '%" & Replace(sName, "'", "''") & "%' "
        If nKind = 2 Then
            sSQL = sSQL & " AND part IN (0, 2) "
        ElseIf nKind = 3 Then
            sSQL = sSQL & " AND part IN (1, 2) "
        End If
        Return Load_Grid(DG1, New DataTable("Customer"), New String() {"코드", "거래처명", "대표자명"}, sSQL & " ORDER BY compname LIMIT 100 ")
    End Function

    ''' <summary>
    ''' FrmTradeInfo's search on one date for customers whose name holds the text: kind 0 orders by
    ''' order date, 1 orders by delivery date, 2 purchases, 3 sales. Column 0 holds the order number
    ''' or the trade code.
    ''' </summary>
    Public Sub Load_TradeSearch(ByVal nKind As Integer, ByVal sDate As String, ByVal sName As String, ByRef DG1 As DataGrid, ByRef ds As DataSet, ByRef dt As DataTable)
        Dim sWhere As String = " = '" & DataFormatChange(sDate) & "' AND c.compname LIKE '%" & Replace(sName, "'", "''") & "%' "
        If ds.Tables.Contains(dt.TableName) Then ds.Tables.Remove(dt.TableName)
        ds.Tables.Add(dt)
        Select Case nKind
            Case 0, 1
                Load_Grid(DG1, dt, New String() {"주문번호", "거래처명", "주문일자", "납품일자"}, _
                    "SELECT o.ordno, c.compname, o.orddate, o.deldate FROM ordbook_m AS o LEFT JOIN customer AS c ON o.ccode = c.code " & _
                    " WHERE " & IIf(nKind = 0, "o.orddate", "o.deldate") & sWhere & " ORDER BY o.ordno ")
            Case 2, 3
                Load_Grid(DG1, dt, New String() {"코드", "거래처명", "상품명", "수량", "합계"}, _
                    "SELECT s.code, c.compname, s.pname, s.qnt, s.total FROM " & IIf(nKind = 2, "buy", "sale") & " AS s LEFT JOIN customer AS c ON s.ccode = c.code " & _
                    " WHERE s.dealdate" & sWhere & " ORDER BY s.code ")
        End Select
    End Sub

    ''' <summary>An order's lines, for FrmTradeInfo's DGOrder.</summary>
    Public Sub Load_Order_Detail_slave(ByRef DG1 As DataGrid, ByVal sOrdno As String)
        Load_Grid(DG1, New DataTable("OrderDetail"), New String() {"상품명", "규격", "박스", "낱개", "총수량", "단가"}, _
            "SELECT pname, pnorm, boxqnt, qnt, totqnt, price FROM ordbook_s WHERE ordno = '" & Replace(sOrdno, "'", "''") & "' ORDER BY seq ")
    End Sub

    ''' <summary>
    ''' The products whose name holds the text or whose barcode is the text, with their prices at
    ''' the user's office, in the columns 코드, 상품명, 규격, 매입단가, 매출단가 (FrmMove and FrmInfo).
    ''' </summary>
    Public Function Load_Product(ByRef DG1 As System.Windows.Forms.DataGrid, ByRef sproduct As String) As Integer
        Dim dt As New DataTable("Product")
        Dim sResult As String
        Dim SqlQuery As String
        ' Returns the number of product rows bound, or 0 on error or no match.
        Load_Product = 0
        Try

            SqlQuery = ""
            SqlQuery &= g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "5" & vbCr

            SqlQuery = SqlQuery & " SELECT m.code, m.name, m.norm, d.buyprice, d.saleprice "
            SqlQuery = SqlQuery + " FROM product_m as m LEFT JOIN product_d as d ON m.code = d.pcode "
            SqlQuery += " WHERE d.ocode = " & g_nOcode

            ' Single quotes are doubled before the text goes into the SQL. The input matches a
            ' name substring or either barcode exactly.
            If Trim(sproduct) <> "" Then
                Dim sFind As String = Replace(sproduct, "'", "''")
                SqlQuery += " AND (m.name like '%" & sFind & "%' "
                SqlQuery += " OR m.bcode = '" & sFind & "' "
                SqlQuery += " OR m.bcode2 = '" & sFind & "' "
                SqlQuery += ")"
            End If

            SqlQuery += " LIMIT 100 "

            sResult = GetSQLResult(SqlQuery)

            If sResult.Substring(0, 1) = "e" Then
                MessageBox.Show("전송데이타에 문제가 발생했습니다.")
                Load_Product = 0
                Exit Function
            End If

            ' A bare "s" is a successful reply with no rows. The grid is left as it was and 0 is
            ' returned.
            If sResult <> "s" Then

                dt.Columns.Add(New DataColumn("코드", GetType(String)))
                dt.Columns.Add(New DataColumn("상품명", GetType(String)))
                dt.Columns.Add(New DataColumn("규격", GetType(String)))
                dt.Columns.Add(New DataColumn("매입단가", GetType(String)))
                dt.Columns.Add(New DataColumn("매출단가", GetType(String)))

                sResult = sResult.Substring(1)
                MakeDbGrid(DG1, dt, sResult)

                CreateStyleProduct(DG1)
                Load_Product = dt.Rows.Count
            End If
        Catch Exception As Exception
            MessageBox.Show("상품검색 그리드 표시 오류")
            Load_Product = 0
        End Try
    End Function
    Public Sub CreateStyleProduct(ByRef DG1 As System.Windows.Forms.DataGrid)
        'DG1 Grid Style정의
        'DataGridTableStyle 정의
        Dim tspData As New DataGridTableStyle
        ' Must equal the DataTable name "Product" for these styles to apply.
        tspData.MappingName = "Product"

        '  Coloumn Style정의
        Dim tbcoCode As New DataGridTextBoxColumn
        tbcoCode.HeaderText = "코드"
        tbcoCode.MappingName = "코드"
        ' Width 0 hides the code, but it stays column 0, which the selection handlers read.
        tbcoCode.Width = 0
        tbcoCode.NullText = ""

        '  Coloumn Style정의
        Dim tbcoProductName As New DataGridTextBoxColumn
        tbcoProductName.HeaderText = "상품명"
        tbcoProductName.MappingName = "상품명"
        tbcoProductName.Width = 150
        tbcoProductName.NullText = ""

        Dim tbcoNorm As New DataGridTextBoxColumn
        tbcoNorm.HeaderText = "규격"
        tbcoNorm.MappingName = "규격"
        tbcoNorm.Width = 60
        tbcoNorm.NullText = ""

        Dim tbcoPrice1 As New DataGridTextBoxColumn
        tbcoPrice1.HeaderText = "매입단가"
        tbcoPrice1.MappingName = "매입단가"
        tbcoPrice1.Width = 60
        tbcoPrice1.NullText = ""

        Dim tbcoPrice2 As New DataGridTextBoxColumn
        tbcoPrice2.HeaderText = "매출단가"
        tbcoPrice2.MappingName = "매출단가"
        tbcoPrice2.Width = 60
        tbcoPrice2.NullText = ""

        tspData.GridColumnStyles.Add(tbcoCode)
        tspData.GridColumnStyles.Add(tbcoProductName)
        tspData.GridColumnStyles.Add(tbcoNorm)
        tspData.GridColumnStyles.Add(tbcoPrice1)
        tspData.GridColumnStyles.Add(tbcoPrice2)
        DG1.TableStyles.Clear()
        DG1.TableStyles.Add(tspData)
    End Sub


End Module
