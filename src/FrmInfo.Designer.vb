Partial Public Class FrmInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmInfo))
        Me.DGTextBoxCol1 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DGTextBoxCol2 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.DGTextBoxCol3 = New System.Windows.Forms.DataGridTextBoxColumn
        Me.btnSearch = New System.Windows.Forms.Button
        Me.pnlMain = New System.Windows.Forms.Panel
        Me.BtnNew = New System.Windows.Forms.Button
        Me.PnlDGBProduct = New System.Windows.Forms.Panel
        Me.DGProduct = New System.Windows.Forms.DataGrid
        Me.BtnClose = New System.Windows.Forms.Button
        Me.BtnDetail = New System.Windows.Forms.Button
        Me.PnlDGBCustomer = New System.Windows.Forms.Panel
        Me.DGCustomer = New System.Windows.Forms.DataGrid
        Me.BtnTxtClear1 = New System.Windows.Forms.Button
        Me.Panel51 = New System.Windows.Forms.Panel
        Me.BtnClose2 = New System.Windows.Forms.Button
        Me.BtnDetail2 = New System.Windows.Forms.Button
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cboGu = New System.Windows.Forms.ComboBox
        Me.pnlCustomer = New System.Windows.Forms.Panel
        Me.Panel37 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel24 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel23 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel21 = New System.Windows.Forms.Panel
        Me.Panel22 = New System.Windows.Forms.Panel
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel13 = New System.Windows.Forms.Panel
        Me.Panel14 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtSale = New System.Windows.Forms.TextBox
        Me.txtZip = New System.Windows.Forms.TextBox
        Me.txtLimit = New System.Windows.Forms.TextBox
        Me.txtDep = New System.Windows.Forms.TextBox
        Me.txtBnum = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtTel = New System.Windows.Forms.TextBox
        Me.txtBname = New System.Windows.Forms.TextBox
        Me.txtCname = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnBCclose2 = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.BtnCloseCus = New System.Windows.Forms.Button
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.MenuItem5 = New System.Windows.Forms.MenuItem
        Me.pnlProduct = New System.Windows.Forms.Panel
        Me.Panel38 = New System.Windows.Forms.Panel
        Me.Panel39 = New System.Windows.Forms.Panel
        Me.Panel40 = New System.Windows.Forms.Panel
        Me.Label20 = New System.Windows.Forms.Label
        Me.TxtBoxBar = New System.Windows.Forms.TextBox
        Me.Panel35 = New System.Windows.Forms.Panel
        Me.Panel36 = New System.Windows.Forms.Panel
        Me.Label17 = New System.Windows.Forms.Label
        Me.TxtPiceBar = New System.Windows.Forms.TextBox
        Me.DGStorage = New System.Windows.Forms.DataGrid
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel34 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel33 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel31 = New System.Windows.Forms.Panel
        Me.Panel32 = New System.Windows.Forms.Panel
        Me.Label16 = New System.Windows.Forms.Label
        Me.Panel29 = New System.Windows.Forms.Panel
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.Label15 = New System.Windows.Forms.Label
        Me.Panel27 = New System.Windows.Forms.Panel
        Me.Panel28 = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.Panel25 = New System.Windows.Forms.Panel
        Me.Panel26 = New System.Windows.Forms.Panel
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtPackqnt = New System.Windows.Forms.TextBox
        Me.txtCustomer = New System.Windows.Forms.TextBox
        Me.txtSprice = New System.Windows.Forms.TextBox
        Me.txtBprice = New System.Windows.Forms.TextBox
        Me.txtPnorm = New System.Windows.Forms.TextBox
        Me.txtPname = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnBPclose2 = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.btnPcode = New System.Windows.Forms.Button
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.PnlSelect = New System.Windows.Forms.Panel
        Me.PicSelect = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.PnlNewComp = New System.Windows.Forms.Panel
        Me.Label21 = New System.Windows.Forms.Label
        Me.BtnSave = New System.Windows.Forms.Button
        Me.Panel41 = New System.Windows.Forms.Panel
        Me.Panel96 = New System.Windows.Forms.Panel
        Me.Panel97 = New System.Windows.Forms.Panel
        Me.Label52 = New System.Windows.Forms.Label
        Me.TxtCusCode = New System.Windows.Forms.TextBox
        Me.Panel70 = New System.Windows.Forms.Panel
        Me.Panel71 = New System.Windows.Forms.Panel
        Me.Label36 = New System.Windows.Forms.Label
        Me.Panel68 = New System.Windows.Forms.Panel
        Me.Panel69 = New System.Windows.Forms.Panel
        Me.Label35 = New System.Windows.Forms.Label
        Me.Panel66 = New System.Windows.Forms.Panel
        Me.Panel67 = New System.Windows.Forms.Panel
        Me.Label34 = New System.Windows.Forms.Label
        Me.Panel64 = New System.Windows.Forms.Panel
        Me.Panel65 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.Panel62 = New System.Windows.Forms.Panel
        Me.Panel63 = New System.Windows.Forms.Panel
        Me.Label32 = New System.Windows.Forms.Label
        Me.Panel60 = New System.Windows.Forms.Panel
        Me.Panel61 = New System.Windows.Forms.Panel
        Me.Label31 = New System.Windows.Forms.Label
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.Panel59 = New System.Windows.Forms.Panel
        Me.Label30 = New System.Windows.Forms.Label
        Me.Panel54 = New System.Windows.Forms.Panel
        Me.Panel55 = New System.Windows.Forms.Panel
        Me.Label29 = New System.Windows.Forms.Label
        Me.Panel52 = New System.Windows.Forms.Panel
        Me.Panel53 = New System.Windows.Forms.Panel
        Me.Label28 = New System.Windows.Forms.Label
        Me.Panel49 = New System.Windows.Forms.Panel
        Me.Panel50 = New System.Windows.Forms.Panel
        Me.Label27 = New System.Windows.Forms.Label
        Me.Panel47 = New System.Windows.Forms.Panel
        Me.Panel48 = New System.Windows.Forms.Panel
        Me.Label26 = New System.Windows.Forms.Label
        Me.Panel45 = New System.Windows.Forms.Panel
        Me.Panel46 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel42 = New System.Windows.Forms.Panel
        Me.Panel44 = New System.Windows.Forms.Panel
        Me.Label23 = New System.Windows.Forms.Label
        Me.Panel43 = New System.Windows.Forms.Panel
        Me.Panel58 = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.CmbTax = New System.Windows.Forms.ComboBox
        Me.CmbGubun = New System.Windows.Forms.ComboBox
        Me.TxtMemo = New System.Windows.Forms.TextBox
        Me.TxtEmail = New System.Windows.Forms.TextBox
        Me.TxtUpjong = New System.Windows.Forms.TextBox
        Me.TxtUpte = New System.Windows.Forms.TextBox
        Me.TxtAddr2 = New System.Windows.Forms.TextBox
        Me.TxtAddr1 = New System.Windows.Forms.TextBox
        Me.TxtZipCode = New System.Windows.Forms.TextBox
        Me.TxtHP = New System.Windows.Forms.TextBox
        Me.TxtFaxNum = New System.Windows.Forms.TextBox
        Me.TxtTele = New System.Windows.Forms.TextBox
        Me.TxtOffNum = New System.Windows.Forms.TextBox
        Me.TxtCeoName = New System.Windows.Forms.TextBox
        Me.TxtCompName = New System.Windows.Forms.TextBox
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.BtnSave2 = New System.Windows.Forms.Button
        Me.BtnNewClose2 = New System.Windows.Forms.Button
        Me.LabTitle = New System.Windows.Forms.Label
        Me.BtnNewClose = New System.Windows.Forms.Button
        Me.PnlNewProd = New System.Windows.Forms.Panel
        Me.Label37 = New System.Windows.Forms.Label
        Me.BtnSave3 = New System.Windows.Forms.Button
        Me.Panel72 = New System.Windows.Forms.Panel
        Me.Panel94 = New System.Windows.Forms.Panel
        Me.Panel95 = New System.Windows.Forms.Panel
        Me.Label51 = New System.Windows.Forms.Label
        Me.Panel83 = New System.Windows.Forms.Panel
        Me.Panel85 = New System.Windows.Forms.Panel
        Me.Label45 = New System.Windows.Forms.Label
        Me.Panel86 = New System.Windows.Forms.Panel
        Me.Panel87 = New System.Windows.Forms.Panel
        Me.Label46 = New System.Windows.Forms.Label
        Me.Panel88 = New System.Windows.Forms.Panel
        Me.Panel89 = New System.Windows.Forms.Panel
        Me.Label48 = New System.Windows.Forms.Label
        Me.Panel90 = New System.Windows.Forms.Panel
        Me.Panel91 = New System.Windows.Forms.Panel
        Me.Label49 = New System.Windows.Forms.Label
        Me.Panel92 = New System.Windows.Forms.Panel
        Me.Panel93 = New System.Windows.Forms.Panel
        Me.Label50 = New System.Windows.Forms.Label
        Me.Panel81 = New System.Windows.Forms.Panel
        Me.Panel82 = New System.Windows.Forms.Panel
        Me.Label44 = New System.Windows.Forms.Label
        Me.Panel79 = New System.Windows.Forms.Panel
        Me.Panel80 = New System.Windows.Forms.Panel
        Me.Label42 = New System.Windows.Forms.Label
        Me.Panel77 = New System.Windows.Forms.Panel
        Me.Panel78 = New System.Windows.Forms.Panel
        Me.Label41 = New System.Windows.Forms.Label
        Me.Panel75 = New System.Windows.Forms.Panel
        Me.Panel76 = New System.Windows.Forms.Panel
        Me.Label39 = New System.Windows.Forms.Label
        Me.Panel73 = New System.Windows.Forms.Panel
        Me.Panel74 = New System.Windows.Forms.Panel
        Me.Label38 = New System.Windows.Forms.Label
        Me.TxtBarcode = New System.Windows.Forms.TextBox
        Me.TxtBigo = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.CmbPTax = New System.Windows.Forms.ComboBox
        Me.CmbPGubun = New System.Windows.Forms.ComboBox
        Me.TxtAdminCode = New System.Windows.Forms.TextBox
        Me.TxtQnt = New System.Windows.Forms.TextBox
        Me.TxtBuyP = New System.Windows.Forms.TextBox
        Me.TxtSaleP = New System.Windows.Forms.TextBox
        Me.TxtDan = New System.Windows.Forms.TextBox
        Me.TxtGu = New System.Windows.Forms.TextBox
        Me.TxtProName = New System.Windows.Forms.TextBox
        Me.Panel84 = New System.Windows.Forms.Panel
        Me.BtnSave32 = New System.Windows.Forms.Button
        Me.BtnClosePro2 = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.BtnClosePro = New System.Windows.Forms.Button
        Me.PnlSave = New System.Windows.Forms.Panel
        Me.PicSave = New System.Windows.Forms.PictureBox
        Me.pnlMain.SuspendLayout()
        Me.PnlDGBProduct.SuspendLayout()
        Me.PnlDGBCustomer.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.pnlCustomer.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.pnlProduct.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.PnlSelect.SuspendLayout()
        Me.PnlNewComp.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.Panel96.SuspendLayout()
        Me.Panel97.SuspendLayout()
        Me.Panel70.SuspendLayout()
        Me.Panel71.SuspendLayout()
        Me.Panel68.SuspendLayout()
        Me.Panel69.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel62.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel60.SuspendLayout()
        Me.Panel61.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.Panel54.SuspendLayout()
        Me.Panel55.SuspendLayout()
        Me.Panel52.SuspendLayout()
        Me.Panel53.SuspendLayout()
        Me.Panel49.SuspendLayout()
        Me.Panel50.SuspendLayout()
        Me.Panel47.SuspendLayout()
        Me.Panel48.SuspendLayout()
        Me.Panel45.SuspendLayout()
        Me.Panel46.SuspendLayout()
        Me.Panel42.SuspendLayout()
        Me.Panel44.SuspendLayout()
        Me.Panel43.SuspendLayout()
        Me.Panel58.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.PnlNewProd.SuspendLayout()
        Me.Panel72.SuspendLayout()
        Me.Panel94.SuspendLayout()
        Me.Panel95.SuspendLayout()
        Me.Panel83.SuspendLayout()
        Me.Panel85.SuspendLayout()
        Me.Panel86.SuspendLayout()
        Me.Panel87.SuspendLayout()
        Me.Panel88.SuspendLayout()
        Me.Panel89.SuspendLayout()
        Me.Panel90.SuspendLayout()
        Me.Panel91.SuspendLayout()
        Me.Panel92.SuspendLayout()
        Me.Panel93.SuspendLayout()
        Me.Panel81.SuspendLayout()
        Me.Panel82.SuspendLayout()
        Me.Panel79.SuspendLayout()
        Me.Panel80.SuspendLayout()
        Me.Panel77.SuspendLayout()
        Me.Panel78.SuspendLayout()
        Me.Panel75.SuspendLayout()
        Me.Panel76.SuspendLayout()
        Me.Panel73.SuspendLayout()
        Me.Panel74.SuspendLayout()
        Me.Panel84.SuspendLayout()
        Me.PnlSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'DGTextBoxCol1
        '
        Me.DGTextBoxCol1.Format = ""
        Me.DGTextBoxCol1.FormatInfo = Nothing
        Me.DGTextBoxCol1.HeaderText = "코드"
        Me.DGTextBoxCol1.MappingName = "1"
        Me.DGTextBoxCol1.NullText = ""
        Me.DGTextBoxCol1.PropertyDescriptor = Nothing
        '
        'DGTextBoxCol2
        '
        Me.DGTextBoxCol2.Format = ""
        Me.DGTextBoxCol2.FormatInfo = Nothing
        Me.DGTextBoxCol2.HeaderText = "거래처명"
        Me.DGTextBoxCol2.MappingName = "2"
        Me.DGTextBoxCol2.NullText = ""
        Me.DGTextBoxCol2.PropertyDescriptor = Nothing
        Me.DGTextBoxCol2.Width = 80
        '
        'DGTextBoxCol3
        '
        Me.DGTextBoxCol3.Format = ""
        Me.DGTextBoxCol3.FormatInfo = Nothing
        Me.DGTextBoxCol3.HeaderText = "대표자명"
        Me.DGTextBoxCol3.MappingName = "3"
        Me.DGTextBoxCol3.NullText = ""
        Me.DGTextBoxCol3.PropertyDescriptor = Nothing
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.SkyBlue
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnSearch.Location = New System.Drawing.Point(192, 29)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(43, 21)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "조회"
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.Color.White
        Me.pnlMain.Controls.Add(Me.BtnNew)
        Me.pnlMain.Controls.Add(Me.PnlDGBProduct)
        Me.pnlMain.Controls.Add(Me.BtnClose)
        Me.pnlMain.Controls.Add(Me.BtnDetail)
        Me.pnlMain.Controls.Add(Me.PnlDGBCustomer)
        Me.pnlMain.Controls.Add(Me.BtnTxtClear1)
        Me.pnlMain.Controls.Add(Me.Panel51)
        Me.pnlMain.Controls.Add(Me.txtSearch)
        Me.pnlMain.Controls.Add(Me.cboGu)
        Me.pnlMain.Controls.Add(Me.btnSearch)
        Me.pnlMain.Location = New System.Drawing.Point(0, 0)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(240, 558)
        '
        'BtnNew
        '
        Me.BtnNew.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnNew.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnNew.Location = New System.Drawing.Point(69, 271)
        Me.BtnNew.Name = "BtnNew"
        Me.BtnNew.Size = New System.Drawing.Size(54, 21)
        Me.BtnNew.TabIndex = 18
        Me.BtnNew.Text = "신규"
        '
        'PnlDGBProduct
        '
        Me.PnlDGBProduct.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PnlDGBProduct.Controls.Add(Me.DGProduct)
        Me.PnlDGBProduct.Location = New System.Drawing.Point(4, 299)
        Me.PnlDGBProduct.Name = "PnlDGBProduct"
        Me.PnlDGBProduct.Size = New System.Drawing.Size(232, 217)
        Me.PnlDGBProduct.Visible = False
        '
        'DGProduct
        '
        Me.DGProduct.BackgroundColor = System.Drawing.Color.White
        Me.DGProduct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGProduct.Location = New System.Drawing.Point(2, 2)
        Me.DGProduct.Name = "DGProduct"
        Me.DGProduct.Size = New System.Drawing.Size(228, 213)
        Me.DGProduct.TabIndex = 3
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClose.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnClose.Location = New System.Drawing.Point(181, 271)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(54, 21)
        Me.BtnClose.TabIndex = 14
        Me.BtnClose.Text = "닫기"
        '
        'BtnDetail
        '
        Me.BtnDetail.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDetail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnDetail.Location = New System.Drawing.Point(125, 271)
        Me.BtnDetail.Name = "BtnDetail"
        Me.BtnDetail.Size = New System.Drawing.Size(54, 21)
        Me.BtnDetail.TabIndex = 13
        Me.BtnDetail.Text = "상세"
        '
        'PnlDGBCustomer
        '
        Me.PnlDGBCustomer.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.PnlDGBCustomer.Controls.Add(Me.DGCustomer)
        Me.PnlDGBCustomer.Location = New System.Drawing.Point(4, 52)
        Me.PnlDGBCustomer.Name = "PnlDGBCustomer"
        Me.PnlDGBCustomer.Size = New System.Drawing.Size(232, 217)
        Me.PnlDGBCustomer.Visible = False
        '
        'DGCustomer
        '
        Me.DGCustomer.BackgroundColor = System.Drawing.Color.White
        Me.DGCustomer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGCustomer.Location = New System.Drawing.Point(2, 2)
        Me.DGCustomer.Name = "DGCustomer"
        Me.DGCustomer.Size = New System.Drawing.Size(228, 213)
        Me.DGCustomer.TabIndex = 6
        '
        'BtnTxtClear1
        '
        Me.BtnTxtClear1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnTxtClear1.ForeColor = System.Drawing.Color.Red
        Me.BtnTxtClear1.Location = New System.Drawing.Point(176, 29)
        Me.BtnTxtClear1.Name = "BtnTxtClear1"
        Me.BtnTxtClear1.Size = New System.Drawing.Size(15, 21)
        Me.BtnTxtClear1.TabIndex = 9
        Me.BtnTxtClear1.Text = "C"
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel51.Controls.Add(Me.BtnClose2)
        Me.Panel51.Controls.Add(Me.BtnDetail2)
        Me.Panel51.Controls.Add(Me.Label47)
        Me.Panel51.Location = New System.Drawing.Point(4, 3)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(232, 23)
        '
        'BtnClose2
        '
        Me.BtnClose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClose2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnClose2.Location = New System.Drawing.Point(177, 1)
        Me.BtnClose2.Name = "BtnClose2"
        Me.BtnClose2.Size = New System.Drawing.Size(54, 21)
        Me.BtnClose2.TabIndex = 12
        Me.BtnClose2.Text = "닫기"
        '
        'BtnDetail2
        '
        Me.BtnDetail2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnDetail2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnDetail2.Location = New System.Drawing.Point(122, 1)
        Me.BtnDetail2.Name = "BtnDetail2"
        Me.BtnDetail2.Size = New System.Drawing.Size(54, 21)
        Me.BtnDetail2.TabIndex = 11
        Me.BtnDetail2.Text = "상세"
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.White
        Me.Label47.Location = New System.Drawing.Point(16, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(104, 18)
        Me.Label47.Text = "기초 자료 조회"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSearch.Location = New System.Drawing.Point(72, 29)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(103, 21)
        Me.txtSearch.TabIndex = 0
        '
        'cboGu
        '
        Me.cboGu.Items.Add("거래처")
        Me.cboGu.Items.Add("상   품")
        Me.cboGu.Location = New System.Drawing.Point(5, 29)
        Me.cboGu.Name = "cboGu"
        Me.cboGu.Size = New System.Drawing.Size(66, 22)
        Me.cboGu.TabIndex = 1
        '
        'pnlCustomer
        '
        Me.pnlCustomer.BackColor = System.Drawing.Color.White
        Me.pnlCustomer.Controls.Add(Me.Panel37)
        Me.pnlCustomer.Controls.Add(Me.Panel4)
        Me.pnlCustomer.Controls.Add(Me.BtnCloseCus)
        Me.pnlCustomer.Location = New System.Drawing.Point(246, 0)
        Me.pnlCustomer.Name = "pnlCustomer"
        Me.pnlCustomer.Size = New System.Drawing.Size(240, 297)
        Me.pnlCustomer.Visible = False
        '
        'Panel37
        '
        Me.Panel37.AutoScroll = True
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel37.Controls.Add(Me.Panel1)
        Me.Panel37.Controls.Add(Me.Panel2)
        Me.Panel37.Controls.Add(Me.Panel21)
        Me.Panel37.Controls.Add(Me.Panel19)
        Me.Panel37.Controls.Add(Me.Panel17)
        Me.Panel37.Controls.Add(Me.Panel15)
        Me.Panel37.Controls.Add(Me.Panel13)
        Me.Panel37.Controls.Add(Me.Panel11)
        Me.Panel37.Controls.Add(Me.Panel9)
        Me.Panel37.Controls.Add(Me.Panel7)
        Me.Panel37.Controls.Add(Me.txtAddress)
        Me.Panel37.Controls.Add(Me.txtSale)
        Me.Panel37.Controls.Add(Me.txtZip)
        Me.Panel37.Controls.Add(Me.txtLimit)
        Me.Panel37.Controls.Add(Me.txtDep)
        Me.Panel37.Controls.Add(Me.txtBnum)
        Me.Panel37.Controls.Add(Me.txtFax)
        Me.Panel37.Controls.Add(Me.txtTel)
        Me.Panel37.Controls.Add(Me.txtBname)
        Me.Panel37.Controls.Add(Me.txtCname)
        Me.Panel37.Location = New System.Drawing.Point(4, 29)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(232, 240)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel24)
        Me.Panel1.Location = New System.Drawing.Point(3, 210)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(72, 21)
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel24.Controls.Add(Me.Label3)
        Me.Panel24.Location = New System.Drawing.Point(1, 1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(70, 19)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 14)
        Me.Label3.Text = "할인율"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Panel23)
        Me.Panel2.Location = New System.Drawing.Point(3, 187)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(72, 21)
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel23.Controls.Add(Me.Label2)
        Me.Panel23.Location = New System.Drawing.Point(1, 1)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(70, 19)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 14)
        Me.Label2.Text = "주소"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.Panel22)
        Me.Panel21.Location = New System.Drawing.Point(3, 164)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(72, 21)
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel22.Controls.Add(Me.Label12)
        Me.Panel22.Location = New System.Drawing.Point(1, 1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(70, 19)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 14)
        Me.Label12.Text = "우편번호"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Black
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Location = New System.Drawing.Point(3, 141)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(72, 21)
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel20.Controls.Add(Me.Label11)
        Me.Panel20.Location = New System.Drawing.Point(1, 1)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(70, 19)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 14)
        Me.Label11.Text = "한도금액"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Black
        Me.Panel17.Controls.Add(Me.Panel18)
        Me.Panel17.Location = New System.Drawing.Point(3, 118)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(72, 21)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Label10)
        Me.Panel18.Location = New System.Drawing.Point(1, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(70, 19)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 14)
        Me.Label10.Text = "미수(불)"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Black
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Location = New System.Drawing.Point(3, 95)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(72, 21)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel16.Controls.Add(Me.Label9)
        Me.Panel16.Location = New System.Drawing.Point(1, 1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(70, 19)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(3, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(57, 14)
        Me.Label9.Text = "사업자NO"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Black
        Me.Panel13.Controls.Add(Me.Panel14)
        Me.Panel13.Location = New System.Drawing.Point(3, 72)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(72, 21)
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel14.Controls.Add(Me.Label8)
        Me.Panel14.Location = New System.Drawing.Point(1, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(70, 19)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(3, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 14)
        Me.Label8.Text = "팩스번호"
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Black
        Me.Panel11.Controls.Add(Me.Panel12)
        Me.Panel11.Location = New System.Drawing.Point(3, 49)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(72, 21)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel12.Controls.Add(Me.Label7)
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(70, 19)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 14)
        Me.Label7.Text = "전화번호"
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Black
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Location = New System.Drawing.Point(3, 26)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(72, 21)
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Location = New System.Drawing.Point(1, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(70, 19)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(3, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 14)
        Me.Label6.Text = "대표자명"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.Panel8)
        Me.Panel7.Location = New System.Drawing.Point(3, 3)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(72, 21)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Location = New System.Drawing.Point(1, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(70, 19)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 14)
        Me.Label5.Text = "거래처명"
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtAddress.Location = New System.Drawing.Point(77, 187)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(152, 21)
        Me.txtAddress.TabIndex = 85
        Me.txtAddress.Text = "12"
        '
        'txtSale
        '
        Me.txtSale.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSale.Location = New System.Drawing.Point(77, 210)
        Me.txtSale.Name = "txtSale"
        Me.txtSale.Size = New System.Drawing.Size(152, 21)
        Me.txtSale.TabIndex = 87
        Me.txtSale.Text = "8"
        '
        'txtZip
        '
        Me.txtZip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtZip.Location = New System.Drawing.Point(77, 164)
        Me.txtZip.Name = "txtZip"
        Me.txtZip.Size = New System.Drawing.Size(152, 21)
        Me.txtZip.TabIndex = 86
        Me.txtZip.Text = "11"
        '
        'txtLimit
        '
        Me.txtLimit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtLimit.Location = New System.Drawing.Point(77, 141)
        Me.txtLimit.Name = "txtLimit"
        Me.txtLimit.Size = New System.Drawing.Size(152, 21)
        Me.txtLimit.TabIndex = 88
        Me.txtLimit.Text = "7"
        '
        'txtDep
        '
        Me.txtDep.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDep.Location = New System.Drawing.Point(77, 118)
        Me.txtDep.Name = "txtDep"
        Me.txtDep.Size = New System.Drawing.Size(152, 21)
        Me.txtDep.TabIndex = 89
        Me.txtDep.Text = "6"
        '
        'txtBnum
        '
        Me.txtBnum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtBnum.Location = New System.Drawing.Point(77, 95)
        Me.txtBnum.Name = "txtBnum"
        Me.txtBnum.Size = New System.Drawing.Size(152, 21)
        Me.txtBnum.TabIndex = 90
        Me.txtBnum.Text = "5"
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtFax.Location = New System.Drawing.Point(77, 72)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(152, 21)
        Me.txtFax.TabIndex = 91
        Me.txtFax.Text = "4"
        '
        'txtTel
        '
        Me.txtTel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtTel.Location = New System.Drawing.Point(77, 49)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(152, 21)
        Me.txtTel.TabIndex = 92
        Me.txtTel.Text = "3"
        '
        'txtBname
        '
        Me.txtBname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtBname.Location = New System.Drawing.Point(77, 26)
        Me.txtBname.Name = "txtBname"
        Me.txtBname.Size = New System.Drawing.Size(152, 21)
        Me.txtBname.TabIndex = 93
        Me.txtBname.Text = "2"
        '
        'txtCname
        '
        Me.txtCname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtCname.Location = New System.Drawing.Point(77, 3)
        Me.txtCname.Name = "txtCname"
        Me.txtCname.Size = New System.Drawing.Size(152, 21)
        Me.txtCname.TabIndex = 94
        Me.txtCname.Text = "1"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel4.Controls.Add(Me.btnBCclose2)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Location = New System.Drawing.Point(4, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(232, 23)
        '
        'btnBCclose2
        '
        Me.btnBCclose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnBCclose2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnBCclose2.Location = New System.Drawing.Point(177, 1)
        Me.btnBCclose2.Name = "btnBCclose2"
        Me.btnBCclose2.Size = New System.Drawing.Size(54, 21)
        Me.btnBCclose2.TabIndex = 1
        Me.btnBCclose2.Text = "닫기"
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(33, 4)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 16)
        Me.Label19.Text = "거래처 상세 정보"
        '
        'BtnCloseCus
        '
        Me.BtnCloseCus.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnCloseCus.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.BtnCloseCus.Location = New System.Drawing.Point(181, 271)
        Me.BtnCloseCus.Name = "BtnCloseCus"
        Me.BtnCloseCus.Size = New System.Drawing.Size(54, 21)
        Me.BtnCloseCus.TabIndex = 0
        Me.BtnCloseCus.Text = "닫기"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem4)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem5)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem2)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem3)
        Me.MenuItem1.Text = "기초관리"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "등록관리"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "처리내역"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "키보드"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "닫기"
        '
        'pnlProduct
        '
        Me.pnlProduct.BackColor = System.Drawing.Color.White
        Me.pnlProduct.Controls.Add(Me.Panel38)
        Me.pnlProduct.Controls.Add(Me.Panel3)
        Me.pnlProduct.Controls.Add(Me.btnPcode)
        Me.pnlProduct.Location = New System.Drawing.Point(246, 303)
        Me.pnlProduct.Name = "pnlProduct"
        Me.pnlProduct.Size = New System.Drawing.Size(240, 311)
        Me.pnlProduct.Visible = False
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel38.Controls.Add(Me.Panel39)
        Me.Panel38.Controls.Add(Me.TxtBoxBar)
        Me.Panel38.Controls.Add(Me.Panel35)
        Me.Panel38.Controls.Add(Me.TxtPiceBar)
        Me.Panel38.Controls.Add(Me.DGStorage)
        Me.Panel38.Controls.Add(Me.Panel6)
        Me.Panel38.Controls.Add(Me.Panel5)
        Me.Panel38.Controls.Add(Me.Panel31)
        Me.Panel38.Controls.Add(Me.Panel29)
        Me.Panel38.Controls.Add(Me.Panel27)
        Me.Panel38.Controls.Add(Me.Panel25)
        Me.Panel38.Controls.Add(Me.txtPackqnt)
        Me.Panel38.Controls.Add(Me.txtCustomer)
        Me.Panel38.Controls.Add(Me.txtSprice)
        Me.Panel38.Controls.Add(Me.txtBprice)
        Me.Panel38.Controls.Add(Me.txtPnorm)
        Me.Panel38.Controls.Add(Me.txtPname)
        Me.Panel38.Location = New System.Drawing.Point(4, 29)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(232, 240)
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.Black
        Me.Panel39.Controls.Add(Me.Panel40)
        Me.Panel39.Location = New System.Drawing.Point(3, 157)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(72, 21)
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel40.Controls.Add(Me.Label20)
        Me.Panel40.Location = New System.Drawing.Point(1, 1)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(70, 19)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(2, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 14)
        Me.Label20.Text = "박스바코드"
        '
        'TxtBoxBar
        '
        Me.TxtBoxBar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBoxBar.Location = New System.Drawing.Point(77, 157)
        Me.TxtBoxBar.Name = "TxtBoxBar"
        Me.TxtBoxBar.Size = New System.Drawing.Size(152, 21)
        Me.TxtBoxBar.TabIndex = 22
        Me.TxtBoxBar.Text = "8"
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Black
        Me.Panel35.Controls.Add(Me.Panel36)
        Me.Panel35.Location = New System.Drawing.Point(3, 135)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(72, 21)
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel36.Controls.Add(Me.Label17)
        Me.Panel36.Location = New System.Drawing.Point(1, 1)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(70, 19)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(2, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(67, 14)
        Me.Label17.Text = "낱개바코드"
        '
        'TxtPiceBar
        '
        Me.TxtPiceBar.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtPiceBar.Location = New System.Drawing.Point(77, 135)
        Me.TxtPiceBar.Name = "TxtPiceBar"
        Me.TxtPiceBar.Size = New System.Drawing.Size(152, 21)
        Me.TxtPiceBar.TabIndex = 19
        Me.TxtPiceBar.Text = "7"
        '
        'DGStorage
        '
        Me.DGStorage.BackgroundColor = System.Drawing.Color.White
        Me.DGStorage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGStorage.Location = New System.Drawing.Point(3, 179)
        Me.DGStorage.Name = "DGStorage"
        Me.DGStorage.Size = New System.Drawing.Size(226, 59)
        Me.DGStorage.TabIndex = 17
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.Panel34)
        Me.Panel6.Location = New System.Drawing.Point(3, 113)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(72, 21)
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel34.Controls.Add(Me.Label4)
        Me.Panel34.Location = New System.Drawing.Point(1, 1)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(70, 19)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(2, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 14)
        Me.Label4.Text = "내품수량"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Black
        Me.Panel5.Controls.Add(Me.Panel33)
        Me.Panel5.Location = New System.Drawing.Point(3, 91)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(72, 21)
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel33.Controls.Add(Me.Label1)
        Me.Panel33.Location = New System.Drawing.Point(1, 1)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(70, 19)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 14)
        Me.Label1.Text = "주매입처"
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Black
        Me.Panel31.Controls.Add(Me.Panel32)
        Me.Panel31.Location = New System.Drawing.Point(3, 69)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(72, 21)
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel32.Controls.Add(Me.Label16)
        Me.Panel32.Location = New System.Drawing.Point(1, 1)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(70, 19)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(2, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 14)
        Me.Label16.Text = "매출금액"
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Black
        Me.Panel29.Controls.Add(Me.Panel30)
        Me.Panel29.Location = New System.Drawing.Point(3, 47)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(72, 21)
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel30.Controls.Add(Me.Label15)
        Me.Panel30.Location = New System.Drawing.Point(1, 1)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(70, 19)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(2, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 14)
        Me.Label15.Text = "매입금액"
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Black
        Me.Panel27.Controls.Add(Me.Panel28)
        Me.Panel27.Location = New System.Drawing.Point(3, 25)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(72, 21)
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel28.Controls.Add(Me.Label14)
        Me.Panel28.Location = New System.Drawing.Point(1, 1)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(70, 19)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(2, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 14)
        Me.Label14.Text = "규격"
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.Black
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Location = New System.Drawing.Point(3, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(72, 21)
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel26.Controls.Add(Me.Label13)
        Me.Panel26.Location = New System.Drawing.Point(1, 1)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(70, 19)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(2, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 14)
        Me.Label13.Text = "상품명"
        '
        'txtPackqnt
        '
        Me.txtPackqnt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtPackqnt.Location = New System.Drawing.Point(77, 113)
        Me.txtPackqnt.Name = "txtPackqnt"
        Me.txtPackqnt.Size = New System.Drawing.Size(152, 21)
        Me.txtPackqnt.TabIndex = 8
        Me.txtPackqnt.Text = "6"
        '
        'txtCustomer
        '
        Me.txtCustomer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtCustomer.Location = New System.Drawing.Point(77, 91)
        Me.txtCustomer.Name = "txtCustomer"
        Me.txtCustomer.Size = New System.Drawing.Size(152, 21)
        Me.txtCustomer.TabIndex = 9
        Me.txtCustomer.Text = "5"
        '
        'txtSprice
        '
        Me.txtSprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSprice.Location = New System.Drawing.Point(77, 69)
        Me.txtSprice.Name = "txtSprice"
        Me.txtSprice.Size = New System.Drawing.Size(152, 21)
        Me.txtSprice.TabIndex = 10
        Me.txtSprice.Text = "4"
        '
        'txtBprice
        '
        Me.txtBprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtBprice.Location = New System.Drawing.Point(77, 47)
        Me.txtBprice.Name = "txtBprice"
        Me.txtBprice.Size = New System.Drawing.Size(152, 21)
        Me.txtBprice.TabIndex = 11
        Me.txtBprice.Text = "3"
        '
        'txtPnorm
        '
        Me.txtPnorm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtPnorm.Location = New System.Drawing.Point(77, 25)
        Me.txtPnorm.Name = "txtPnorm"
        Me.txtPnorm.Size = New System.Drawing.Size(152, 21)
        Me.txtPnorm.TabIndex = 12
        Me.txtPnorm.Text = "2"
        '
        'txtPname
        '
        Me.txtPname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtPname.Location = New System.Drawing.Point(77, 3)
        Me.txtPname.Name = "txtPname"
        Me.txtPname.Size = New System.Drawing.Size(152, 21)
        Me.txtPname.TabIndex = 13
        Me.txtPname.Text = "1"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(138, Byte), Integer), CType(CType(194, Byte), Integer), CType(CType(124, Byte), Integer))
        Me.Panel3.Controls.Add(Me.btnBPclose2)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Location = New System.Drawing.Point(4, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(232, 23)
        '
        'btnBPclose2
        '
        Me.btnBPclose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnBPclose2.Location = New System.Drawing.Point(177, 1)
        Me.btnBPclose2.Name = "btnBPclose2"
        Me.btnBPclose2.Size = New System.Drawing.Size(54, 21)
        Me.btnBPclose2.TabIndex = 1
        Me.btnBPclose2.Text = "닫기"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(41, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 17)
        Me.Label18.Text = "상품 상세 정보"
        '
        'btnPcode
        '
        Me.btnPcode.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnPcode.Location = New System.Drawing.Point(181, 271)
        Me.btnPcode.Name = "btnPcode"
        Me.btnPcode.Size = New System.Drawing.Size(54, 21)
        Me.btnPcode.TabIndex = 0
        Me.btnPcode.Text = "닫기"
        '
        'PnlSelect
        '
        Me.PnlSelect.BackColor = System.Drawing.Color.White
        Me.PnlSelect.Controls.Add(Me.PicSelect)
        Me.PnlSelect.Location = New System.Drawing.Point(521, 446)
        Me.PnlSelect.Name = "PnlSelect"
        Me.PnlSelect.Size = New System.Drawing.Size(150, 42)
        Me.PnlSelect.Visible = False
        '
        'PicSelect
        '
        Me.PicSelect.Image = CType(resources.GetObject("PicSelect.Image"), System.Drawing.Image)
        Me.PicSelect.Location = New System.Drawing.Point(0, 0)
        Me.PicSelect.Name = "PicSelect"
        Me.PicSelect.Size = New System.Drawing.Size(150, 42)
        '
        'PnlNewComp
        '
        Me.PnlNewComp.BackColor = System.Drawing.Color.White
        Me.PnlNewComp.Controls.Add(Me.Label21)
        Me.PnlNewComp.Controls.Add(Me.BtnSave)
        Me.PnlNewComp.Controls.Add(Me.Panel41)
        Me.PnlNewComp.Controls.Add(Me.Panel57)
        Me.PnlNewComp.Controls.Add(Me.BtnNewClose)
        Me.PnlNewComp.Location = New System.Drawing.Point(492, 0)
        Me.PnlNewComp.Name = "PnlNewComp"
        Me.PnlNewComp.Size = New System.Drawing.Size(240, 297)
        Me.PnlNewComp.Visible = False
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(13, 275)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(106, 16)
        Me.Label21.Text = """ * "" 필수입력"
        '
        'BtnSave
        '
        Me.BtnSave.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave.Location = New System.Drawing.Point(125, 272)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave.TabIndex = 2
        Me.BtnSave.Text = "저장"
        '
        'Panel41
        '
        Me.Panel41.AutoScroll = True
        Me.Panel41.BackColor = System.Drawing.Color.LightSalmon
        Me.Panel41.Controls.Add(Me.Panel96)
        Me.Panel41.Controls.Add(Me.TxtCusCode)
        Me.Panel41.Controls.Add(Me.Panel70)
        Me.Panel41.Controls.Add(Me.Panel68)
        Me.Panel41.Controls.Add(Me.Panel66)
        Me.Panel41.Controls.Add(Me.Panel64)
        Me.Panel41.Controls.Add(Me.Panel62)
        Me.Panel41.Controls.Add(Me.Panel60)
        Me.Panel41.Controls.Add(Me.Panel56)
        Me.Panel41.Controls.Add(Me.Panel54)
        Me.Panel41.Controls.Add(Me.Panel52)
        Me.Panel41.Controls.Add(Me.Panel49)
        Me.Panel41.Controls.Add(Me.Panel47)
        Me.Panel41.Controls.Add(Me.Panel45)
        Me.Panel41.Controls.Add(Me.Panel42)
        Me.Panel41.Controls.Add(Me.Panel43)
        Me.Panel41.Controls.Add(Me.Label22)
        Me.Panel41.Controls.Add(Me.CmbTax)
        Me.Panel41.Controls.Add(Me.CmbGubun)
        Me.Panel41.Controls.Add(Me.TxtMemo)
        Me.Panel41.Controls.Add(Me.TxtEmail)
        Me.Panel41.Controls.Add(Me.TxtUpjong)
        Me.Panel41.Controls.Add(Me.TxtUpte)
        Me.Panel41.Controls.Add(Me.TxtAddr2)
        Me.Panel41.Controls.Add(Me.TxtAddr1)
        Me.Panel41.Controls.Add(Me.TxtZipCode)
        Me.Panel41.Controls.Add(Me.TxtHP)
        Me.Panel41.Controls.Add(Me.TxtFaxNum)
        Me.Panel41.Controls.Add(Me.TxtTele)
        Me.Panel41.Controls.Add(Me.TxtOffNum)
        Me.Panel41.Controls.Add(Me.TxtCeoName)
        Me.Panel41.Controls.Add(Me.TxtCompName)
        Me.Panel41.Location = New System.Drawing.Point(4, 29)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(232, 240)
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.Black
        Me.Panel96.Controls.Add(Me.Panel97)
        Me.Panel96.Location = New System.Drawing.Point(3, 50)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(72, 21)
        '
        'Panel97
        '
        Me.Panel97.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel97.Controls.Add(Me.Label52)
        Me.Panel97.Location = New System.Drawing.Point(1, 1)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(70, 19)
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(3, 2)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(57, 14)
        Me.Label52.Text = "코드*"
        '
        'TxtCusCode
        '
        Me.TxtCusCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCusCode.Location = New System.Drawing.Point(77, 50)
        Me.TxtCusCode.MaxLength = 6
        Me.TxtCusCode.Name = "TxtCusCode"
        Me.TxtCusCode.Size = New System.Drawing.Size(138, 21)
        Me.TxtCusCode.TabIndex = 111
        Me.TxtCusCode.Text = "0"
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.Black
        Me.Panel70.Controls.Add(Me.Panel71)
        Me.Panel70.Location = New System.Drawing.Point(3, 349)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(72, 21)
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel71.Controls.Add(Me.Label36)
        Me.Panel71.Location = New System.Drawing.Point(1, 1)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(70, 19)
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(3, 2)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 14)
        Me.Label36.Text = "메모"
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.Black
        Me.Panel68.Controls.Add(Me.Panel69)
        Me.Panel68.Location = New System.Drawing.Point(3, 326)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(72, 21)
        '
        'Panel69
        '
        Me.Panel69.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel69.Controls.Add(Me.Label35)
        Me.Panel69.Location = New System.Drawing.Point(1, 1)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(70, 19)
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(3, 2)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 14)
        Me.Label35.Text = "E-Mail"
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.Black
        Me.Panel66.Controls.Add(Me.Panel67)
        Me.Panel66.Location = New System.Drawing.Point(3, 303)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(72, 21)
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel67.Controls.Add(Me.Label34)
        Me.Panel67.Location = New System.Drawing.Point(1, 1)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(70, 19)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(3, 2)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 14)
        Me.Label34.Text = "업종"
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.Black
        Me.Panel64.Controls.Add(Me.Panel65)
        Me.Panel64.Location = New System.Drawing.Point(3, 280)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(72, 21)
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel65.Controls.Add(Me.Label33)
        Me.Panel65.Location = New System.Drawing.Point(1, 1)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(70, 19)
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(3, 2)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(60, 14)
        Me.Label33.Text = "업태"
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.Black
        Me.Panel62.Controls.Add(Me.Panel63)
        Me.Panel62.Location = New System.Drawing.Point(3, 234)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(72, 21)
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel63.Controls.Add(Me.Label32)
        Me.Panel63.Location = New System.Drawing.Point(1, 1)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(70, 19)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(3, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(60, 14)
        Me.Label32.Text = "주소"
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.Black
        Me.Panel60.Controls.Add(Me.Panel61)
        Me.Panel60.Location = New System.Drawing.Point(3, 211)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(72, 21)
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel61.Controls.Add(Me.Label31)
        Me.Panel61.Location = New System.Drawing.Point(1, 1)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(70, 19)
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(3, 2)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(60, 14)
        Me.Label31.Text = "우편번호"
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.Black
        Me.Panel56.Controls.Add(Me.Panel59)
        Me.Panel56.Location = New System.Drawing.Point(3, 188)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(72, 21)
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel59.Controls.Add(Me.Label30)
        Me.Panel59.Location = New System.Drawing.Point(1, 1)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(70, 19)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(3, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 14)
        Me.Label30.Text = "핸드폰"
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.Black
        Me.Panel54.Controls.Add(Me.Panel55)
        Me.Panel54.Location = New System.Drawing.Point(3, 165)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(72, 21)
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel55.Controls.Add(Me.Label29)
        Me.Panel55.Location = New System.Drawing.Point(1, 1)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(70, 19)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(3, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 14)
        Me.Label29.Text = "팩스번호"
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.Black
        Me.Panel52.Controls.Add(Me.Panel53)
        Me.Panel52.Location = New System.Drawing.Point(3, 142)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(72, 21)
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel53.Controls.Add(Me.Label28)
        Me.Panel53.Location = New System.Drawing.Point(1, 1)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(70, 19)
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(3, 2)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(60, 14)
        Me.Label28.Text = "전화번호"
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.Black
        Me.Panel49.Controls.Add(Me.Panel50)
        Me.Panel49.Location = New System.Drawing.Point(3, 119)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(72, 21)
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel50.Controls.Add(Me.Label27)
        Me.Panel50.Location = New System.Drawing.Point(1, 1)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(70, 19)
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(3, 2)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(60, 14)
        Me.Label27.Text = "사업자NO"
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.Black
        Me.Panel47.Controls.Add(Me.Panel48)
        Me.Panel47.Location = New System.Drawing.Point(3, 96)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(72, 21)
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel48.Controls.Add(Me.Label26)
        Me.Panel48.Location = New System.Drawing.Point(1, 1)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(70, 19)
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(3, 2)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 14)
        Me.Label26.Text = "대표자명"
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.Black
        Me.Panel45.Controls.Add(Me.Panel46)
        Me.Panel45.Location = New System.Drawing.Point(3, 73)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(72, 21)
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel46.Controls.Add(Me.Label25)
        Me.Panel46.Location = New System.Drawing.Point(1, 1)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(70, 19)
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(3, 2)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 14)
        Me.Label25.Text = "상호명*"
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.Black
        Me.Panel42.Controls.Add(Me.Panel44)
        Me.Panel42.Location = New System.Drawing.Point(3, 26)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(72, 21)
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel44.Controls.Add(Me.Label23)
        Me.Panel44.Location = New System.Drawing.Point(1, 1)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(70, 19)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 14)
        Me.Label23.Text = "부가세"
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.Black
        Me.Panel43.Controls.Add(Me.Panel58)
        Me.Panel43.Location = New System.Drawing.Point(3, 3)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(72, 21)
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel58.Controls.Add(Me.Label24)
        Me.Panel58.Location = New System.Drawing.Point(1, 1)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(70, 19)
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(3, 2)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(57, 14)
        Me.Label24.Text = "구분"
        '
        'Label22
        '
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(3, 438)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(211, 16)
        Me.Label22.Text = "www.posvendor.example"
        '
        'CmbTax
        '
        Me.CmbTax.Items.Add("계산안함")
        Me.CmbTax.Items.Add("부가세포함")
        Me.CmbTax.Items.Add("부가세별도")
        Me.CmbTax.Location = New System.Drawing.Point(77, 26)
        Me.CmbTax.Name = "CmbTax"
        Me.CmbTax.Size = New System.Drawing.Size(138, 22)
        Me.CmbTax.TabIndex = 109
        '
        'CmbGubun
        '
        Me.CmbGubun.Items.Add("매입처")
        Me.CmbGubun.Items.Add("매출처")
        Me.CmbGubun.Items.Add("매입매출처")
        Me.CmbGubun.Location = New System.Drawing.Point(77, 3)
        Me.CmbGubun.Name = "CmbGubun"
        Me.CmbGubun.Size = New System.Drawing.Size(138, 22)
        Me.CmbGubun.TabIndex = 94
        '
        'TxtMemo
        '
        Me.TxtMemo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtMemo.Location = New System.Drawing.Point(77, 349)
        Me.TxtMemo.MaxLength = 50
        Me.TxtMemo.Name = "TxtMemo"
        Me.TxtMemo.Size = New System.Drawing.Size(138, 21)
        Me.TxtMemo.TabIndex = 90
        Me.TxtMemo.Text = "13"
        '
        'TxtEmail
        '
        Me.TxtEmail.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtEmail.Location = New System.Drawing.Point(77, 326)
        Me.TxtEmail.MaxLength = 40
        Me.TxtEmail.Name = "TxtEmail"
        Me.TxtEmail.Size = New System.Drawing.Size(138, 21)
        Me.TxtEmail.TabIndex = 87
        Me.TxtEmail.Text = "12"
        '
        'TxtUpjong
        '
        Me.TxtUpjong.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtUpjong.Location = New System.Drawing.Point(77, 303)
        Me.TxtUpjong.MaxLength = 40
        Me.TxtUpjong.Name = "TxtUpjong"
        Me.TxtUpjong.Size = New System.Drawing.Size(138, 21)
        Me.TxtUpjong.TabIndex = 84
        Me.TxtUpjong.Text = "11"
        '
        'TxtUpte
        '
        Me.TxtUpte.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtUpte.Location = New System.Drawing.Point(77, 280)
        Me.TxtUpte.MaxLength = 40
        Me.TxtUpte.Name = "TxtUpte"
        Me.TxtUpte.Size = New System.Drawing.Size(138, 21)
        Me.TxtUpte.TabIndex = 73
        Me.TxtUpte.Text = "10"
        '
        'TxtAddr2
        '
        Me.TxtAddr2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr2.Location = New System.Drawing.Point(3, 257)
        Me.TxtAddr2.MaxLength = 40
        Me.TxtAddr2.Name = "TxtAddr2"
        Me.TxtAddr2.Size = New System.Drawing.Size(212, 21)
        Me.TxtAddr2.TabIndex = 45
        Me.TxtAddr2.Text = "9"
        '
        'TxtAddr1
        '
        Me.TxtAddr1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAddr1.Location = New System.Drawing.Point(77, 234)
        Me.TxtAddr1.MaxLength = 60
        Me.TxtAddr1.Name = "TxtAddr1"
        Me.TxtAddr1.Size = New System.Drawing.Size(138, 21)
        Me.TxtAddr1.TabIndex = 29
        Me.TxtAddr1.Text = "8"
        '
        'TxtZipCode
        '
        Me.TxtZipCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtZipCode.Location = New System.Drawing.Point(77, 211)
        Me.TxtZipCode.MaxLength = 7
        Me.TxtZipCode.Name = "TxtZipCode"
        Me.TxtZipCode.Size = New System.Drawing.Size(138, 21)
        Me.TxtZipCode.TabIndex = 30
        Me.TxtZipCode.Text = "7"
        '
        'TxtHP
        '
        Me.TxtHP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtHP.Location = New System.Drawing.Point(77, 188)
        Me.TxtHP.MaxLength = 20
        Me.TxtHP.Name = "TxtHP"
        Me.TxtHP.Size = New System.Drawing.Size(138, 21)
        Me.TxtHP.TabIndex = 31
        Me.TxtHP.Text = "6"
        '
        'TxtFaxNum
        '
        Me.TxtFaxNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtFaxNum.Location = New System.Drawing.Point(77, 165)
        Me.TxtFaxNum.MaxLength = 20
        Me.TxtFaxNum.Name = "TxtFaxNum"
        Me.TxtFaxNum.Size = New System.Drawing.Size(138, 21)
        Me.TxtFaxNum.TabIndex = 32
        Me.TxtFaxNum.Text = "5"
        '
        'TxtTele
        '
        Me.TxtTele.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtTele.Location = New System.Drawing.Point(77, 142)
        Me.TxtTele.MaxLength = 20
        Me.TxtTele.Name = "TxtTele"
        Me.TxtTele.Size = New System.Drawing.Size(138, 21)
        Me.TxtTele.TabIndex = 33
        Me.TxtTele.Text = "4"
        '
        'TxtOffNum
        '
        Me.TxtOffNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtOffNum.Location = New System.Drawing.Point(77, 119)
        Me.TxtOffNum.MaxLength = 15
        Me.TxtOffNum.Name = "TxtOffNum"
        Me.TxtOffNum.Size = New System.Drawing.Size(138, 21)
        Me.TxtOffNum.TabIndex = 34
        Me.TxtOffNum.Text = "3"
        '
        'TxtCeoName
        '
        Me.TxtCeoName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCeoName.Location = New System.Drawing.Point(77, 96)
        Me.TxtCeoName.MaxLength = 20
        Me.TxtCeoName.Name = "TxtCeoName"
        Me.TxtCeoName.Size = New System.Drawing.Size(138, 21)
        Me.TxtCeoName.TabIndex = 35
        Me.TxtCeoName.Text = "2"
        '
        'TxtCompName
        '
        Me.TxtCompName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtCompName.Location = New System.Drawing.Point(77, 73)
        Me.TxtCompName.MaxLength = 40
        Me.TxtCompName.Name = "TxtCompName"
        Me.TxtCompName.Size = New System.Drawing.Size(138, 21)
        Me.TxtCompName.TabIndex = 36
        Me.TxtCompName.Text = "1"
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.LightSalmon
        Me.Panel57.Controls.Add(Me.BtnSave2)
        Me.Panel57.Controls.Add(Me.BtnNewClose2)
        Me.Panel57.Controls.Add(Me.LabTitle)
        Me.Panel57.Location = New System.Drawing.Point(4, 3)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(232, 23)
        '
        'BtnSave2
        '
        Me.BtnSave2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave2.Location = New System.Drawing.Point(122, 1)
        Me.BtnSave2.Name = "BtnSave2"
        Me.BtnSave2.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave2.TabIndex = 3
        Me.BtnSave2.Text = "저장"
        '
        'BtnNewClose2
        '
        Me.BtnNewClose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnNewClose2.Location = New System.Drawing.Point(177, 1)
        Me.BtnNewClose2.Name = "BtnNewClose2"
        Me.BtnNewClose2.Size = New System.Drawing.Size(54, 21)
        Me.BtnNewClose2.TabIndex = 1
        Me.BtnNewClose2.Text = "닫기"
        '
        'LabTitle
        '
        Me.LabTitle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabTitle.ForeColor = System.Drawing.Color.White
        Me.LabTitle.Location = New System.Drawing.Point(31, 4)
        Me.LabTitle.Name = "LabTitle"
        Me.LabTitle.Size = New System.Drawing.Size(87, 16)
        Me.LabTitle.Text = "거래처 신규"
        '
        'BtnNewClose
        '
        Me.BtnNewClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnNewClose.Location = New System.Drawing.Point(181, 272)
        Me.BtnNewClose.Name = "BtnNewClose"
        Me.BtnNewClose.Size = New System.Drawing.Size(54, 21)
        Me.BtnNewClose.TabIndex = 0
        Me.BtnNewClose.Text = "닫기"
        '
        'PnlNewProd
        '
        Me.PnlNewProd.BackColor = System.Drawing.Color.White
        Me.PnlNewProd.Controls.Add(Me.Label37)
        Me.PnlNewProd.Controls.Add(Me.BtnSave3)
        Me.PnlNewProd.Controls.Add(Me.Panel72)
        Me.PnlNewProd.Controls.Add(Me.Panel84)
        Me.PnlNewProd.Controls.Add(Me.BtnClosePro)
        Me.PnlNewProd.Location = New System.Drawing.Point(738, 0)
        Me.PnlNewProd.Name = "PnlNewProd"
        Me.PnlNewProd.Size = New System.Drawing.Size(240, 297)
        Me.PnlNewProd.Visible = False
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(13, 275)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(106, 16)
        Me.Label37.Text = """ * "" 필수입력"
        '
        'BtnSave3
        '
        Me.BtnSave3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave3.Location = New System.Drawing.Point(125, 272)
        Me.BtnSave3.Name = "BtnSave3"
        Me.BtnSave3.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave3.TabIndex = 2
        Me.BtnSave3.Text = "저장"
        '
        'Panel72
        '
        Me.Panel72.AutoScroll = True
        Me.Panel72.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel72.Controls.Add(Me.Panel94)
        Me.Panel72.Controls.Add(Me.Panel83)
        Me.Panel72.Controls.Add(Me.Panel86)
        Me.Panel72.Controls.Add(Me.Panel88)
        Me.Panel72.Controls.Add(Me.Panel90)
        Me.Panel72.Controls.Add(Me.Panel92)
        Me.Panel72.Controls.Add(Me.Panel81)
        Me.Panel72.Controls.Add(Me.Panel79)
        Me.Panel72.Controls.Add(Me.Panel77)
        Me.Panel72.Controls.Add(Me.Panel75)
        Me.Panel72.Controls.Add(Me.Panel73)
        Me.Panel72.Controls.Add(Me.TxtBarcode)
        Me.Panel72.Controls.Add(Me.TxtBigo)
        Me.Panel72.Controls.Add(Me.Label40)
        Me.Panel72.Controls.Add(Me.CmbPTax)
        Me.Panel72.Controls.Add(Me.CmbPGubun)
        Me.Panel72.Controls.Add(Me.TxtAdminCode)
        Me.Panel72.Controls.Add(Me.TxtQnt)
        Me.Panel72.Controls.Add(Me.TxtBuyP)
        Me.Panel72.Controls.Add(Me.TxtSaleP)
        Me.Panel72.Controls.Add(Me.TxtDan)
        Me.Panel72.Controls.Add(Me.TxtGu)
        Me.Panel72.Controls.Add(Me.TxtProName)
        Me.Panel72.Location = New System.Drawing.Point(4, 29)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(232, 240)
        '
        'Panel94
        '
        Me.Panel94.BackColor = System.Drawing.Color.Black
        Me.Panel94.Controls.Add(Me.Panel95)
        Me.Panel94.Location = New System.Drawing.Point(3, 235)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(72, 21)
        '
        'Panel95
        '
        Me.Panel95.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel95.Controls.Add(Me.Label51)
        Me.Panel95.Location = New System.Drawing.Point(1, 1)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(70, 19)
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(3, 2)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(60, 14)
        Me.Label51.Text = "메모"
        '
        'Panel83
        '
        Me.Panel83.BackColor = System.Drawing.Color.Black
        Me.Panel83.Controls.Add(Me.Panel85)
        Me.Panel83.Location = New System.Drawing.Point(3, 212)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(72, 21)
        '
        'Panel85
        '
        Me.Panel85.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel85.Controls.Add(Me.Label45)
        Me.Panel85.Location = New System.Drawing.Point(1, 1)
        Me.Panel85.Name = "Panel85"
        Me.Panel85.Size = New System.Drawing.Size(70, 19)
        '
        'Label45
        '
        Me.Label45.Location = New System.Drawing.Point(3, 2)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 14)
        Me.Label45.Text = "내품수량"
        '
        'Panel86
        '
        Me.Panel86.BackColor = System.Drawing.Color.Black
        Me.Panel86.Controls.Add(Me.Panel87)
        Me.Panel86.Location = New System.Drawing.Point(3, 189)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(72, 21)
        '
        'Panel87
        '
        Me.Panel87.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel87.Controls.Add(Me.Label46)
        Me.Panel87.Location = New System.Drawing.Point(1, 1)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(70, 19)
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(3, 2)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(60, 14)
        Me.Label46.Text = "매입가"
        '
        'Panel88
        '
        Me.Panel88.BackColor = System.Drawing.Color.Black
        Me.Panel88.Controls.Add(Me.Panel89)
        Me.Panel88.Location = New System.Drawing.Point(3, 166)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(72, 21)
        '
        'Panel89
        '
        Me.Panel89.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel89.Controls.Add(Me.Label48)
        Me.Panel89.Location = New System.Drawing.Point(1, 1)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(70, 19)
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(3, 2)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(60, 14)
        Me.Label48.Text = "매출가"
        '
        'Panel90
        '
        Me.Panel90.BackColor = System.Drawing.Color.Black
        Me.Panel90.Controls.Add(Me.Panel91)
        Me.Panel90.Location = New System.Drawing.Point(3, 143)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(72, 21)
        '
        'Panel91
        '
        Me.Panel91.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel91.Controls.Add(Me.Label49)
        Me.Panel91.Location = New System.Drawing.Point(1, 1)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(70, 19)
        '
        'Label49
        '
        Me.Label49.Location = New System.Drawing.Point(3, 2)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(60, 14)
        Me.Label49.Text = "단위"
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.Black
        Me.Panel92.Controls.Add(Me.Panel93)
        Me.Panel92.Location = New System.Drawing.Point(3, 120)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(72, 21)
        '
        'Panel93
        '
        Me.Panel93.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel93.Controls.Add(Me.Label50)
        Me.Panel93.Location = New System.Drawing.Point(1, 1)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(70, 19)
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(3, 2)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(60, 14)
        Me.Label50.Text = "규격"
        '
        'Panel81
        '
        Me.Panel81.BackColor = System.Drawing.Color.Black
        Me.Panel81.Controls.Add(Me.Panel82)
        Me.Panel81.Location = New System.Drawing.Point(3, 97)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(72, 21)
        '
        'Panel82
        '
        Me.Panel82.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel82.Controls.Add(Me.Label44)
        Me.Panel82.Location = New System.Drawing.Point(1, 1)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(70, 19)
        '
        'Label44
        '
        Me.Label44.Location = New System.Drawing.Point(3, 2)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(60, 14)
        Me.Label44.Text = "관리코드"
        '
        'Panel79
        '
        Me.Panel79.BackColor = System.Drawing.Color.Black
        Me.Panel79.Controls.Add(Me.Panel80)
        Me.Panel79.Location = New System.Drawing.Point(3, 74)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(72, 21)
        '
        'Panel80
        '
        Me.Panel80.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel80.Controls.Add(Me.Label42)
        Me.Panel80.Location = New System.Drawing.Point(1, 1)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(70, 19)
        '
        'Label42
        '
        Me.Label42.Location = New System.Drawing.Point(3, 2)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 14)
        Me.Label42.Text = "바코드"
        '
        'Panel77
        '
        Me.Panel77.BackColor = System.Drawing.Color.Black
        Me.Panel77.Controls.Add(Me.Panel78)
        Me.Panel77.Location = New System.Drawing.Point(3, 51)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(72, 21)
        '
        'Panel78
        '
        Me.Panel78.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel78.Controls.Add(Me.Label41)
        Me.Panel78.Location = New System.Drawing.Point(1, 1)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(70, 19)
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(3, 2)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 14)
        Me.Label41.Text = "상품명"
        '
        'Panel75
        '
        Me.Panel75.BackColor = System.Drawing.Color.Black
        Me.Panel75.Controls.Add(Me.Panel76)
        Me.Panel75.Location = New System.Drawing.Point(3, 27)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(72, 21)
        '
        'Panel76
        '
        Me.Panel76.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel76.Controls.Add(Me.Label39)
        Me.Panel76.Location = New System.Drawing.Point(1, 1)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(70, 19)
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(3, 2)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 14)
        Me.Label39.Text = "부가세"
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.Color.Black
        Me.Panel73.Controls.Add(Me.Panel74)
        Me.Panel73.Location = New System.Drawing.Point(3, 4)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(72, 21)
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel74.Controls.Add(Me.Label38)
        Me.Panel74.Location = New System.Drawing.Point(1, 1)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(70, 19)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(3, 2)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 14)
        Me.Label38.Text = "상품분류"
        '
        'TxtBarcode
        '
        Me.TxtBarcode.Enabled = False
        Me.TxtBarcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBarcode.Location = New System.Drawing.Point(77, 74)
        Me.TxtBarcode.MaxLength = 20
        Me.TxtBarcode.Name = "TxtBarcode"
        Me.TxtBarcode.Size = New System.Drawing.Size(138, 21)
        Me.TxtBarcode.TabIndex = 138
        Me.TxtBarcode.Text = "9"
        '
        'TxtBigo
        '
        Me.TxtBigo.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBigo.Location = New System.Drawing.Point(77, 235)
        Me.TxtBigo.MaxLength = 100
        Me.TxtBigo.Name = "TxtBigo"
        Me.TxtBigo.Size = New System.Drawing.Size(138, 21)
        Me.TxtBigo.TabIndex = 125
        Me.TxtBigo.Text = "8"
        '
        'Label40
        '
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(3, 345)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(211, 16)
        Me.Label40.Text = "www.posvendor.example"
        '
        'CmbPTax
        '
        Me.CmbPTax.Items.Add("면세")
        Me.CmbPTax.Items.Add("과세")
        Me.CmbPTax.Location = New System.Drawing.Point(77, 27)
        Me.CmbPTax.Name = "CmbPTax"
        Me.CmbPTax.Size = New System.Drawing.Size(138, 22)
        Me.CmbPTax.TabIndex = 109
        '
        'CmbPGubun
        '
        Me.CmbPGubun.Location = New System.Drawing.Point(77, 4)
        Me.CmbPGubun.Name = "CmbPGubun"
        Me.CmbPGubun.Size = New System.Drawing.Size(138, 22)
        Me.CmbPGubun.TabIndex = 94
        '
        'TxtAdminCode
        '
        Me.TxtAdminCode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtAdminCode.Location = New System.Drawing.Point(77, 97)
        Me.TxtAdminCode.MaxLength = 10
        Me.TxtAdminCode.Name = "TxtAdminCode"
        Me.TxtAdminCode.Size = New System.Drawing.Size(138, 21)
        Me.TxtAdminCode.TabIndex = 30
        Me.TxtAdminCode.Text = "2"
        '
        'TxtQnt
        '
        Me.TxtQnt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtQnt.Location = New System.Drawing.Point(77, 212)
        Me.TxtQnt.Name = "TxtQnt"
        Me.TxtQnt.Size = New System.Drawing.Size(138, 21)
        Me.TxtQnt.TabIndex = 31
        Me.TxtQnt.Text = "7"
        '
        'TxtBuyP
        '
        Me.TxtBuyP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtBuyP.Location = New System.Drawing.Point(77, 189)
        Me.TxtBuyP.Name = "TxtBuyP"
        Me.TxtBuyP.Size = New System.Drawing.Size(138, 21)
        Me.TxtBuyP.TabIndex = 32
        Me.TxtBuyP.Text = "6"
        '
        'TxtSaleP
        '
        Me.TxtSaleP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtSaleP.Location = New System.Drawing.Point(77, 166)
        Me.TxtSaleP.Name = "TxtSaleP"
        Me.TxtSaleP.Size = New System.Drawing.Size(138, 21)
        Me.TxtSaleP.TabIndex = 33
        Me.TxtSaleP.Text = "5"
        '
        'TxtDan
        '
        Me.TxtDan.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtDan.Location = New System.Drawing.Point(77, 143)
        Me.TxtDan.MaxLength = 10
        Me.TxtDan.Name = "TxtDan"
        Me.TxtDan.Size = New System.Drawing.Size(138, 21)
        Me.TxtDan.TabIndex = 34
        Me.TxtDan.Text = "4"
        '
        'TxtGu
        '
        Me.TxtGu.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtGu.Location = New System.Drawing.Point(77, 120)
        Me.TxtGu.MaxLength = 40
        Me.TxtGu.Name = "TxtGu"
        Me.TxtGu.Size = New System.Drawing.Size(138, 21)
        Me.TxtGu.TabIndex = 35
        Me.TxtGu.Text = "3"
        '
        'TxtProName
        '
        Me.TxtProName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.TxtProName.Location = New System.Drawing.Point(77, 51)
        Me.TxtProName.MaxLength = 40
        Me.TxtProName.Name = "TxtProName"
        Me.TxtProName.Size = New System.Drawing.Size(138, 21)
        Me.TxtProName.TabIndex = 36
        Me.TxtProName.Text = "1"
        '
        'Panel84
        '
        Me.Panel84.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel84.Controls.Add(Me.BtnSave32)
        Me.Panel84.Controls.Add(Me.BtnClosePro2)
        Me.Panel84.Controls.Add(Me.Label43)
        Me.Panel84.Location = New System.Drawing.Point(4, 3)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(232, 23)
        '
        'BtnSave32
        '
        Me.BtnSave32.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSave32.Location = New System.Drawing.Point(122, 1)
        Me.BtnSave32.Name = "BtnSave32"
        Me.BtnSave32.Size = New System.Drawing.Size(54, 21)
        Me.BtnSave32.TabIndex = 3
        Me.BtnSave32.Text = "저장"
        '
        'BtnClosePro2
        '
        Me.BtnClosePro2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClosePro2.Location = New System.Drawing.Point(177, 1)
        Me.BtnClosePro2.Name = "BtnClosePro2"
        Me.BtnClosePro2.Size = New System.Drawing.Size(54, 21)
        Me.BtnClosePro2.TabIndex = 1
        Me.BtnClosePro2.Text = "닫기"
        '
        'Label43
        '
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(31, 4)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(87, 16)
        Me.Label43.Text = "상품 신규"
        '
        'BtnClosePro
        '
        Me.BtnClosePro.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClosePro.Location = New System.Drawing.Point(181, 272)
        Me.BtnClosePro.Name = "BtnClosePro"
        Me.BtnClosePro.Size = New System.Drawing.Size(54, 21)
        Me.BtnClosePro.TabIndex = 0
        Me.BtnClosePro.Text = "닫기"
        '
        'PnlSave
        '
        Me.PnlSave.BackColor = System.Drawing.Color.White
        Me.PnlSave.Controls.Add(Me.PicSave)
        Me.PnlSave.Location = New System.Drawing.Point(522, 398)
        Me.PnlSave.Name = "PnlSave"
        Me.PnlSave.Size = New System.Drawing.Size(150, 42)
        Me.PnlSave.Visible = False
        '
        'PicSave
        '
        Me.PicSave.Image = CType(resources.GetObject("PicSave.Image"), System.Drawing.Image)
        Me.PicSave.Location = New System.Drawing.Point(0, 0)
        Me.PicSave.Name = "PicSave"
        Me.PicSave.Size = New System.Drawing.Size(150, 42)
        '
        'FrmInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1147, 534)
        Me.Controls.Add(Me.PnlSave)
        Me.Controls.Add(Me.PnlNewProd)
        Me.Controls.Add(Me.PnlNewComp)
        Me.Controls.Add(Me.PnlSelect)
        Me.Controls.Add(Me.pnlProduct)
        Me.Controls.Add(Me.pnlCustomer)
        Me.Controls.Add(Me.pnlMain)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "FrmInfo"
        Me.Text = "기초정보"
        Me.pnlMain.ResumeLayout(False)
        Me.PnlDGBProduct.ResumeLayout(False)
        Me.PnlDGBCustomer.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.pnlCustomer.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.pnlProduct.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.PnlSelect.ResumeLayout(False)
        Me.PnlNewComp.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel96.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel70.ResumeLayout(False)
        Me.Panel71.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel69.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel63.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel61.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel45.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel43.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.PnlNewProd.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel94.ResumeLayout(False)
        Me.Panel95.ResumeLayout(False)
        Me.Panel83.ResumeLayout(False)
        Me.Panel85.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel87.ResumeLayout(False)
        Me.Panel88.ResumeLayout(False)
        Me.Panel89.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel93.ResumeLayout(False)
        Me.Panel81.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.Panel79.ResumeLayout(False)
        Me.Panel80.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.Panel78.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.Panel76.ResumeLayout(False)
        Me.Panel73.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.PnlSave.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
