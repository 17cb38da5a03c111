Partial Public Class FrmTradeInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCCode As System.Windows.Forms.TextBox
    Friend WithEvents btnCSearch As System.Windows.Forms.Button
    Friend WithEvents txtCName As System.Windows.Forms.TextBox
    Friend WithEvents cboWhere As System.Windows.Forms.ComboBox
    Friend WithEvents txtDate As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch_Detail As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents BtnCls2 As System.Windows.Forms.Button
    Friend WithEvents btnSSearch_Detail2 As System.Windows.Forms.Button
    Friend WithEvents btnSSearch2 As System.Windows.Forms.Button
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents BtnCls As System.Windows.Forms.Button
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents DGTradeSearch As System.Windows.Forms.DataGrid
    Friend WithEvents BtnTxtClear2 As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents btnCclose2 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents btnClose2 As System.Windows.Forms.Button
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents txtStotal As System.Windows.Forms.TextBox
    Friend WithEvents txtSvprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSgprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSprice As System.Windows.Forms.TextBox
    Friend WithEvents txtSqty As System.Windows.Forms.TextBox
    Friend WithEvents txtSpnorm As System.Windows.Forms.TextBox
    Friend WithEvents txtSpname As System.Windows.Forms.TextBox
    Friend WithEvents txtSstorage As System.Windows.Forms.TextBox
    Friend WithEvents txtScname As System.Windows.Forms.TextBox
    Friend WithEvents txtScode As System.Windows.Forms.TextBox
    Friend WithEvents btnDel2 As System.Windows.Forms.Button
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOdel2 As System.Windows.Forms.Button
    Friend WithEvents btnOClose2 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DGOrder As System.Windows.Forms.DataGrid
    Friend WithEvents PnlSelect As System.Windows.Forms.Panel
    Friend WithEvents PicSelect As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btnDelete2 As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents pnlTrade As System.Windows.Forms.Panel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents btnCclose As System.Windows.Forms.Button
    Friend WithEvents txtOcode As System.Windows.Forms.TextBox
    Friend WithEvents btnOClose As System.Windows.Forms.Button
    Friend WithEvents btnOdel As System.Windows.Forms.Button
    Friend WithEvents txtOpdate As System.Windows.Forms.TextBox
    Friend WithEvents txtOodate As System.Windows.Forms.TextBox
    Friend WithEvents txtOcname As System.Windows.Forms.TextBox
    Friend WithEvents pnlOrder As System.Windows.Forms.Panel

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTradeInfo))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.pnlTrade = New System.Windows.Forms.Panel()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.btnDel2 = New System.Windows.Forms.Button()
        Me.btnClose2 = New System.Windows.Forms.Button()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.txtStotal = New System.Windows.Forms.TextBox()
        Me.txtSvprice = New System.Windows.Forms.TextBox()
        Me.txtSgprice = New System.Windows.Forms.TextBox()
        Me.txtSprice = New System.Windows.Forms.TextBox()
        Me.txtSqty = New System.Windows.Forms.TextBox()
        Me.txtSpnorm = New System.Windows.Forms.TextBox()
        Me.txtSpname = New System.Windows.Forms.TextBox()
        Me.txtSstorage = New System.Windows.Forms.TextBox()
        Me.txtScname = New System.Windows.Forms.TextBox()
        Me.txtScode = New System.Windows.Forms.TextBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.pnlCustomer = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.DGCustomer = New System.Windows.Forms.DataGrid()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.btnCclose2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnCclose = New System.Windows.Forms.Button()
        Me.pnlOrder = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.DGOrder = New System.Windows.Forms.DataGrid()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOdel2 = New System.Windows.Forms.Button()
        Me.btnOClose2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnOClose = New System.Windows.Forms.Button()
        Me.btnOdel = New System.Windows.Forms.Button()
        Me.txtOpdate = New System.Windows.Forms.TextBox()
        Me.txtOodate = New System.Windows.Forms.TextBox()
        Me.txtOcname = New System.Windows.Forms.TextBox()
        Me.txtOcode = New System.Windows.Forms.TextBox()
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnCls = New System.Windows.Forms.Button()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.DGTradeSearch = New System.Windows.Forms.DataGrid()
        Me.BtnTxtClear2 = New System.Windows.Forms.Button()
        Me.txtCCode = New System.Windows.Forms.TextBox()
        Me.btnCSearch = New System.Windows.Forms.Button()
        Me.txtCName = New System.Windows.Forms.TextBox()
        Me.cboWhere = New System.Windows.Forms.ComboBox()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.btnSearch_Detail = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.btnDelete2 = New System.Windows.Forms.Button()
        Me.BtnCls2 = New System.Windows.Forms.Button()
        Me.btnSSearch_Detail2 = New System.Windows.Forms.Button()
        Me.btnSSearch2 = New System.Windows.Forms.Button()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.PnlSelect = New System.Windows.Forms.Panel()
        Me.PicSelect = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.pnlTrade.SuspendLayout()
        Me.Panel67.SuspendLayout()
        Me.Panel66.SuspendLayout()
        Me.pnlCustomer.SuspendLayout()
        Me.Panel65.SuspendLayout()
        Me.Panel64.SuspendLayout()
        Me.pnlOrder.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel63.SuspendLayout()
        Me.Panel59.SuspendLayout()
        Me.PnlSelect.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel33.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel28.SuspendLayout()
        Me.Panel29.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.Panel27.SuspendLayout()
        Me.Panel23.SuspendLayout()
        Me.Panel25.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel24.SuspendLayout()
        Me.Panel34.SuspendLayout()
        Me.Panel35.SuspendLayout()
        Me.Panel36.SuspendLayout()
        Me.Panel37.SuspendLayout()
        Me.Panel38.SuspendLayout()
        Me.Panel39.SuspendLayout()
        Me.Panel40.SuspendLayout()
        Me.Panel41.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.MainMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'MenuItem1
        '
        Me.MenuItem1.MenuItems.Add(Me.MenuItem4)
        Me.MenuItem1.MenuItems.Add(Me.MenuItem5)
        Me.MenuItem1.Text = "처리내역"
        '
        'MenuItem4
        '
        Me.MenuItem4.Text = "기초관리"
        '
        'MenuItem5
        '
        Me.MenuItem5.Text = "등록관리"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "키보드"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "닫기"
        '
        'pnlTrade
        '
        Me.pnlTrade.BackColor = System.Drawing.Color.White
        Me.pnlTrade.Controls.Add(Me.Panel67)
        Me.pnlTrade.Controls.Add(Me.Panel66)
        Me.pnlTrade.Controls.Add(Me.btnClose)
        Me.pnlTrade.Controls.Add(Me.btnDel)
        Me.pnlTrade.Location = New System.Drawing.Point(247, 0)
        Me.pnlTrade.Name = "pnlTrade"
        Me.pnlTrade.Size = New System.Drawing.Size(240, 311)
        Me.pnlTrade.Visible = False
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.Gray
        Me.Panel67.Controls.Add(Me.btnDel2)
        Me.Panel67.Controls.Add(Me.btnClose2)
        Me.Panel67.Controls.Add(Me.Label62)
        Me.Panel67.Location = New System.Drawing.Point(4, 3)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(232, 23)
        '
        'btnDel2
        '
        Me.btnDel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDel2.Location = New System.Drawing.Point(122, 1)
        Me.btnDel2.Name = "btnDel2"
        Me.btnDel2.Size = New System.Drawing.Size(54, 21)
        Me.btnDel2.TabIndex = 3
        Me.btnDel2.Text = "삭제"
        '
        'btnClose2
        '
        Me.btnClose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose2.Location = New System.Drawing.Point(177, 1)
        Me.btnClose2.Name = "btnClose2"
        Me.btnClose2.Size = New System.Drawing.Size(54, 21)
        Me.btnClose2.TabIndex = 1
        Me.btnClose2.Text = "닫기"
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label62.ForeColor = System.Drawing.Color.White
        Me.Label62.Location = New System.Drawing.Point(38, 4)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(78, 16)
        Me.Label62.Text = "상 세 내 역"
        '
        'Panel66
        '
        Me.Panel66.AutoScroll = True
        Me.Panel66.BackColor = System.Drawing.Color.Gray
        Me.Panel66.Controls.Add(Me.Panel32)
        Me.Panel66.Controls.Add(Me.Panel30)
        Me.Panel66.Controls.Add(Me.Panel28)
        Me.Panel66.Controls.Add(Me.Panel26)
        Me.Panel66.Controls.Add(Me.Panel23)
        Me.Panel66.Controls.Add(Me.Panel21)
        Me.Panel66.Controls.Add(Me.Panel19)
        Me.Panel66.Controls.Add(Me.Panel17)
        Me.Panel66.Controls.Add(Me.Panel15)
        Me.Panel66.Controls.Add(Me.Panel14)
        Me.Panel66.Controls.Add(Me.txtStotal)
        Me.Panel66.Controls.Add(Me.txtSvprice)
        Me.Panel66.Controls.Add(Me.txtSgprice)
        Me.Panel66.Controls.Add(Me.txtSprice)
        Me.Panel66.Controls.Add(Me.txtSqty)
        Me.Panel66.Controls.Add(Me.txtSpnorm)
        Me.Panel66.Controls.Add(Me.txtSpname)
        Me.Panel66.Controls.Add(Me.txtSstorage)
        Me.Panel66.Controls.Add(Me.txtScname)
        Me.Panel66.Controls.Add(Me.txtScode)
        Me.Panel66.Location = New System.Drawing.Point(4, 29)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(232, 241)
        '
        'txtStotal
        '
        Me.txtStotal.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStotal.Location = New System.Drawing.Point(76, 210)
        Me.txtStotal.Name = "txtStotal"
        Me.txtStotal.Size = New System.Drawing.Size(154, 21)
        Me.txtStotal.TabIndex = 16
        Me.txtStotal.Text = "10"
        '
        'txtSvprice
        '
        Me.txtSvprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSvprice.Location = New System.Drawing.Point(76, 187)
        Me.txtSvprice.Name = "txtSvprice"
        Me.txtSvprice.Size = New System.Drawing.Size(154, 21)
        Me.txtSvprice.TabIndex = 17
        Me.txtSvprice.Text = "9"
        '
        'txtSgprice
        '
        Me.txtSgprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSgprice.Location = New System.Drawing.Point(76, 164)
        Me.txtSgprice.Name = "txtSgprice"
        Me.txtSgprice.Size = New System.Drawing.Size(154, 21)
        Me.txtSgprice.TabIndex = 18
        Me.txtSgprice.Text = "8"
        '
        'txtSprice
        '
        Me.txtSprice.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSprice.Location = New System.Drawing.Point(76, 141)
        Me.txtSprice.Name = "txtSprice"
        Me.txtSprice.Size = New System.Drawing.Size(154, 21)
        Me.txtSprice.TabIndex = 19
        Me.txtSprice.Text = "7"
        '
        'txtSqty
        '
        Me.txtSqty.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSqty.Location = New System.Drawing.Point(76, 118)
        Me.txtSqty.Name = "txtSqty"
        Me.txtSqty.Size = New System.Drawing.Size(154, 21)
        Me.txtSqty.TabIndex = 20
        Me.txtSqty.Text = "6"
        '
        'txtSpnorm
        '
        Me.txtSpnorm.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSpnorm.Location = New System.Drawing.Point(76, 95)
        Me.txtSpnorm.Name = "txtSpnorm"
        Me.txtSpnorm.Size = New System.Drawing.Size(154, 21)
        Me.txtSpnorm.TabIndex = 21
        Me.txtSpnorm.Text = "5"
        '
        'txtSpname
        '
        Me.txtSpname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSpname.Location = New System.Drawing.Point(76, 72)
        Me.txtSpname.Name = "txtSpname"
        Me.txtSpname.Size = New System.Drawing.Size(154, 21)
        Me.txtSpname.TabIndex = 22
        Me.txtSpname.Text = "4"
        '
        'txtSstorage
        '
        Me.txtSstorage.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtSstorage.Location = New System.Drawing.Point(76, 49)
        Me.txtSstorage.Name = "txtSstorage"
        Me.txtSstorage.Size = New System.Drawing.Size(154, 21)
        Me.txtSstorage.TabIndex = 23
        Me.txtSstorage.Text = "3"
        '
        'txtScname
        '
        Me.txtScname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtScname.Location = New System.Drawing.Point(76, 26)
        Me.txtScname.Name = "txtScname"
        Me.txtScname.Size = New System.Drawing.Size(154, 21)
        Me.txtScname.TabIndex = 24
        Me.txtScname.Text = "2"
        '
        'txtScode
        '
        Me.txtScode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtScode.Location = New System.Drawing.Point(76, 3)
        Me.txtScode.Name = "txtScode"
        Me.txtScode.Size = New System.Drawing.Size(154, 21)
        Me.txtScode.TabIndex = 25
        Me.txtScode.Text = "1"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnClose.Location = New System.Drawing.Point(181, 272)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(54, 21)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "닫기"
        '
        'btnDel
        '
        Me.btnDel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDel.Location = New System.Drawing.Point(125, 272)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(54, 21)
        Me.btnDel.TabIndex = 1
        Me.btnDel.Text = "삭제"
        '
        'pnlCustomer
        '
        Me.pnlCustomer.BackColor = System.Drawing.Color.White
        Me.pnlCustomer.Controls.Add(Me.Label60)
        Me.pnlCustomer.Controls.Add(Me.Panel65)
        Me.pnlCustomer.Controls.Add(Me.Panel64)
        Me.pnlCustomer.Controls.Add(Me.btnCclose)
        Me.pnlCustomer.Location = New System.Drawing.Point(739, 0)
        Me.pnlCustomer.Name = "pnlCustomer"
        Me.pnlCustomer.Size = New System.Drawing.Size(240, 311)
        Me.pnlCustomer.Visible = False
        '
        'Label60
        '
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Label60.Location = New System.Drawing.Point(6, 272)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(168, 18)
        Me.Label60.Text = "※거래처를 선택하세요(클릭)"
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.Gray
        Me.Panel65.Controls.Add(Me.DGCustomer)
        Me.Panel65.Location = New System.Drawing.Point(4, 29)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(232, 241)
        '
        'DGCustomer
        '
        Me.DGCustomer.BackgroundColor = System.Drawing.Color.White
        Me.DGCustomer.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGCustomer.Location = New System.Drawing.Point(2, 2)
        Me.DGCustomer.Name = "DGCustomer"
        Me.DGCustomer.Size = New System.Drawing.Size(228, 237)
        Me.DGCustomer.TabIndex = 1
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.Gray
        Me.Panel64.Controls.Add(Me.btnCclose2)
        Me.Panel64.Controls.Add(Me.Label6)
        Me.Panel64.Location = New System.Drawing.Point(4, 3)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(232, 23)
        '
        'btnCclose2
        '
        Me.btnCclose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCclose2.Location = New System.Drawing.Point(177, 1)
        Me.btnCclose2.Name = "btnCclose2"
        Me.btnCclose2.Size = New System.Drawing.Size(54, 21)
        Me.btnCclose2.TabIndex = 2
        Me.btnCclose2.Text = "닫기"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(44, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 16)
        Me.Label6.Text = "거 래 처 검 색"
        '
        'btnCclose
        '
        Me.btnCclose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnCclose.Location = New System.Drawing.Point(181, 272)
        Me.btnCclose.Name = "btnCclose"
        Me.btnCclose.Size = New System.Drawing.Size(54, 21)
        Me.btnCclose.TabIndex = 1
        Me.btnCclose.Text = "닫기"
        '
        'pnlOrder
        '
        Me.pnlOrder.BackColor = System.Drawing.Color.White
        Me.pnlOrder.Controls.Add(Me.Panel34)
        Me.pnlOrder.Controls.Add(Me.Panel36)
        Me.pnlOrder.Controls.Add(Me.Panel38)
        Me.pnlOrder.Controls.Add(Me.Panel40)
        Me.pnlOrder.Controls.Add(Me.Panel7)
        Me.pnlOrder.Controls.Add(Me.Panel2)
        Me.pnlOrder.Controls.Add(Me.btnOClose)
        Me.pnlOrder.Controls.Add(Me.btnOdel)
        Me.pnlOrder.Controls.Add(Me.txtOpdate)
        Me.pnlOrder.Controls.Add(Me.txtOodate)
        Me.pnlOrder.Controls.Add(Me.txtOcname)
        Me.pnlOrder.Controls.Add(Me.txtOcode)
        Me.pnlOrder.Location = New System.Drawing.Point(493, 0)
        Me.pnlOrder.Name = "pnlOrder"
        Me.pnlOrder.Size = New System.Drawing.Size(240, 311)
        Me.pnlOrder.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Gray
        Me.Panel7.Controls.Add(Me.DGOrder)
        Me.Panel7.Location = New System.Drawing.Point(4, 122)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(232, 148)
        '
        'DGOrder
        '
        Me.DGOrder.BackgroundColor = System.Drawing.Color.White
        Me.DGOrder.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGOrder.Location = New System.Drawing.Point(2, 1)
        Me.DGOrder.Name = "DGOrder"
        Me.DGOrder.Size = New System.Drawing.Size(228, 145)
        Me.DGOrder.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gray
        Me.Panel2.Controls.Add(Me.btnOdel2)
        Me.Panel2.Controls.Add(Me.btnOClose2)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(4, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(232, 23)
        '
        'btnOdel2
        '
        Me.btnOdel2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnOdel2.Location = New System.Drawing.Point(122, 1)
        Me.btnOdel2.Name = "btnOdel2"
        Me.btnOdel2.Size = New System.Drawing.Size(54, 21)
        Me.btnOdel2.TabIndex = 3
        Me.btnOdel2.Text = "삭제"
        '
        'btnOClose2
        '
        Me.btnOClose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnOClose2.Location = New System.Drawing.Point(177, 1)
        Me.btnOClose2.Name = "btnOClose2"
        Me.btnOClose2.Size = New System.Drawing.Size(54, 21)
        Me.btnOClose2.TabIndex = 1
        Me.btnOClose2.Text = "닫기"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(38, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 16)
        Me.Label1.Text = "상 세 내 역"
        '
        'btnOClose
        '
        Me.btnOClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnOClose.Location = New System.Drawing.Point(181, 272)
        Me.btnOClose.Name = "btnOClose"
        Me.btnOClose.Size = New System.Drawing.Size(54, 21)
        Me.btnOClose.TabIndex = 1
        Me.btnOClose.Text = "닫기"
        '
        'btnOdel
        '
        Me.btnOdel.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnOdel.Location = New System.Drawing.Point(125, 272)
        Me.btnOdel.Name = "btnOdel"
        Me.btnOdel.Size = New System.Drawing.Size(54, 21)
        Me.btnOdel.TabIndex = 2
        Me.btnOdel.Text = "삭제"
        '
        'txtOpdate
        '
        Me.txtOpdate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtOpdate.Location = New System.Drawing.Point(78, 100)
        Me.txtOpdate.Name = "txtOpdate"
        Me.txtOpdate.Size = New System.Drawing.Size(158, 21)
        Me.txtOpdate.TabIndex = 3
        Me.txtOpdate.Text = "4"
        '
        'txtOodate
        '
        Me.txtOodate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtOodate.Location = New System.Drawing.Point(78, 77)
        Me.txtOodate.Name = "txtOodate"
        Me.txtOodate.Size = New System.Drawing.Size(158, 21)
        Me.txtOodate.TabIndex = 4
        Me.txtOodate.Text = "3"
        '
        'txtOcname
        '
        Me.txtOcname.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtOcname.Location = New System.Drawing.Point(78, 54)
        Me.txtOcname.Name = "txtOcname"
        Me.txtOcname.Size = New System.Drawing.Size(158, 21)
        Me.txtOcname.TabIndex = 5
        Me.txtOcname.Text = "2"
        '
        'txtOcode
        '
        Me.txtOcode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtOcode.Location = New System.Drawing.Point(78, 30)
        Me.txtOcode.Name = "txtOcode"
        Me.txtOcode.Size = New System.Drawing.Size(158, 21)
        Me.txtOcode.TabIndex = 6
        Me.txtOcode.Text = "1"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Controls.Add(Me.Panel10)
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.BtnCls)
        Me.Panel1.Controls.Add(Me.Panel63)
        Me.Panel1.Controls.Add(Me.BtnTxtClear2)
        Me.Panel1.Controls.Add(Me.txtCCode)
        Me.Panel1.Controls.Add(Me.btnCSearch)
        Me.Panel1.Controls.Add(Me.txtCName)
        Me.Panel1.Controls.Add(Me.cboWhere)
        Me.Panel1.Controls.Add(Me.txtDate)
        Me.Panel1.Controls.Add(Me.btnSearch_Detail)
        Me.Panel1.Controls.Add(Me.btnSearch)
        Me.Panel1.Controls.Add(Me.btnDelete)
        Me.Panel1.Controls.Add(Me.Panel59)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(240, 311)
        '
        'BtnCls
        '
        Me.BtnCls.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnCls.Location = New System.Drawing.Point(181, 272)
        Me.BtnCls.Name = "BtnCls"
        Me.BtnCls.Size = New System.Drawing.Size(54, 21)
        Me.BtnCls.TabIndex = 81
        Me.BtnCls.Text = "닫기"
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.Gray
        Me.Panel63.Controls.Add(Me.DGTradeSearch)
        Me.Panel63.Location = New System.Drawing.Point(4, 98)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(232, 172)
        '
        'DGTradeSearch
        '
        Me.DGTradeSearch.BackgroundColor = System.Drawing.Color.White
        Me.DGTradeSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGTradeSearch.Location = New System.Drawing.Point(2, 2)
        Me.DGTradeSearch.Name = "DGTradeSearch"
        Me.DGTradeSearch.Size = New System.Drawing.Size(228, 168)
        Me.DGTradeSearch.TabIndex = 28
        '
        'BtnTxtClear2
        '
        Me.BtnTxtClear2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnTxtClear2.ForeColor = System.Drawing.Color.Red
        Me.BtnTxtClear2.Location = New System.Drawing.Point(184, 75)
        Me.BtnTxtClear2.Name = "BtnTxtClear2"
        Me.BtnTxtClear2.Size = New System.Drawing.Size(15, 21)
        Me.BtnTxtClear2.TabIndex = 78
        Me.BtnTxtClear2.Text = "C"
        '
        'txtCCode
        '
        Me.txtCCode.Location = New System.Drawing.Point(145, 75)
        Me.txtCCode.Name = "txtCCode"
        Me.txtCCode.Size = New System.Drawing.Size(37, 21)
        Me.txtCCode.TabIndex = 16
        Me.txtCCode.Visible = False
        '
        'btnCSearch
        '
        Me.btnCSearch.BackColor = System.Drawing.Color.SkyBlue
        Me.btnCSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.btnCSearch.Location = New System.Drawing.Point(201, 75)
        Me.btnCSearch.Name = "btnCSearch"
        Me.btnCSearch.Size = New System.Drawing.Size(36, 21)
        Me.btnCSearch.TabIndex = 17
        Me.btnCSearch.Text = "검색"
        '
        'txtCName
        '
        Me.txtCName.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtCName.Location = New System.Drawing.Point(44, 75)
        Me.txtCName.Name = "txtCName"
        Me.txtCName.Size = New System.Drawing.Size(138, 21)
        Me.txtCName.TabIndex = 18
        '
        'cboWhere
        '
        Me.cboWhere.Items.Add("주문일자 기준 주문조회")
        Me.cboWhere.Items.Add("납품일자 기준 주문조회")
        Me.cboWhere.Items.Add("매입일자 기준 매입조회")
        Me.cboWhere.Items.Add("매출일자 기준 매출조회")
        Me.cboWhere.Location = New System.Drawing.Point(44, 29)
        Me.cboWhere.Name = "cboWhere"
        Me.cboWhere.Size = New System.Drawing.Size(193, 22)
        Me.cboWhere.TabIndex = 20
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtDate.Location = New System.Drawing.Point(44, 52)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(193, 21)
        Me.txtDate.TabIndex = 22
        '
        'btnSearch_Detail
        '
        Me.btnSearch_Detail.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSearch_Detail.Location = New System.Drawing.Point(69, 272)
        Me.btnSearch_Detail.Name = "btnSearch_Detail"
        Me.btnSearch_Detail.Size = New System.Drawing.Size(54, 21)
        Me.btnSearch_Detail.TabIndex = 24
        Me.btnSearch_Detail.Text = "상세"
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSearch.Location = New System.Drawing.Point(13, 272)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(54, 21)
        Me.btnSearch.TabIndex = 25
        Me.btnSearch.Text = "조회"
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDelete.Location = New System.Drawing.Point(125, 272)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(54, 21)
        Me.btnDelete.TabIndex = 26
        Me.btnDelete.Text = "삭제"
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.Gray
        Me.Panel59.Controls.Add(Me.btnDelete2)
        Me.Panel59.Controls.Add(Me.BtnCls2)
        Me.Panel59.Controls.Add(Me.btnSSearch_Detail2)
        Me.Panel59.Controls.Add(Me.btnSSearch2)
        Me.Panel59.Controls.Add(Me.Label58)
        Me.Panel59.Location = New System.Drawing.Point(4, 3)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(232, 23)
        '
        'btnDelete2
        '
        Me.btnDelete2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDelete2.ForeColor = System.Drawing.Color.Black
        Me.btnDelete2.Location = New System.Drawing.Point(149, 1)
        Me.btnDelete2.Name = "btnDelete2"
        Me.btnDelete2.Size = New System.Drawing.Size(41, 21)
        Me.btnDelete2.TabIndex = 88
        Me.btnDelete2.Text = "삭제"
        '
        'BtnCls2
        '
        Me.BtnCls2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnCls2.Location = New System.Drawing.Point(190, 1)
        Me.BtnCls2.Name = "BtnCls2"
        Me.BtnCls2.Size = New System.Drawing.Size(41, 21)
        Me.BtnCls2.TabIndex = 86
        Me.BtnCls2.Text = "닫기"
        '
        'btnSSearch_Detail2
        '
        Me.btnSSearch_Detail2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSSearch_Detail2.ForeColor = System.Drawing.Color.Black
        Me.btnSSearch_Detail2.Location = New System.Drawing.Point(108, 1)
        Me.btnSSearch_Detail2.Name = "btnSSearch_Detail2"
        Me.btnSSearch_Detail2.Size = New System.Drawing.Size(41, 21)
        Me.btnSSearch_Detail2.TabIndex = 84
        Me.btnSSearch_Detail2.Text = "상세"
        '
        'btnSSearch2
        '
        Me.btnSSearch2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnSSearch2.ForeColor = System.Drawing.Color.Black
        Me.btnSSearch2.Location = New System.Drawing.Point(67, 1)
        Me.btnSSearch2.Name = "btnSSearch2"
        Me.btnSSearch2.Size = New System.Drawing.Size(41, 21)
        Me.btnSSearch2.TabIndex = 85
        Me.btnSSearch2.Text = "조회"
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.White
        Me.Label58.Location = New System.Drawing.Point(2, 4)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(68, 16)
        Me.Label58.Text = "거래내역"
        '
        'PnlSelect
        '
        Me.PnlSelect.BackColor = System.Drawing.Color.White
        Me.PnlSelect.Controls.Add(Me.PicSelect)
        Me.PnlSelect.Location = New System.Drawing.Point(13, 438)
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
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Black
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Location = New System.Drawing.Point(4, 29)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(38, 21)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Location = New System.Drawing.Point(1, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(36, 19)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(3, 2)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 14)
        Me.Label7.Text = "구분"
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Black
        Me.Panel10.Controls.Add(Me.Panel11)
        Me.Panel10.Location = New System.Drawing.Point(4, 52)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(38, 21)
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel11.Controls.Add(Me.Label8)
        Me.Panel11.Location = New System.Drawing.Point(1, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(36, 19)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(3, 2)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 14)
        Me.Label8.Text = "일자"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Black
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Location = New System.Drawing.Point(4, 75)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(38, 21)
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel13.Controls.Add(Me.Label9)
        Me.Panel13.Location = New System.Drawing.Point(1, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(36, 19)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(3, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(30, 14)
        Me.Label9.Text = "상호"
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Black
        Me.Panel32.Controls.Add(Me.Panel33)
        Me.Panel32.Location = New System.Drawing.Point(2, 210)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(72, 21)
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel33.Controls.Add(Me.Label19)
        Me.Panel33.Location = New System.Drawing.Point(1, 1)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(70, 19)
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(3, 2)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 14)
        Me.Label19.Text = "총금액"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Black
        Me.Panel30.Controls.Add(Me.Panel31)
        Me.Panel30.Location = New System.Drawing.Point(2, 187)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(72, 21)
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel31.Controls.Add(Me.Label18)
        Me.Panel31.Location = New System.Drawing.Point(1, 1)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(70, 19)
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(3, 2)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 14)
        Me.Label18.Text = "부가세"
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Black
        Me.Panel28.Controls.Add(Me.Panel29)
        Me.Panel28.Location = New System.Drawing.Point(2, 164)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(72, 21)
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel29.Controls.Add(Me.Label17)
        Me.Panel29.Location = New System.Drawing.Point(1, 1)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(70, 19)
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(3, 2)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 14)
        Me.Label17.Text = "공급가액"
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Black
        Me.Panel26.Controls.Add(Me.Panel27)
        Me.Panel26.Location = New System.Drawing.Point(2, 141)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(72, 21)
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel27.Controls.Add(Me.Label16)
        Me.Panel27.Location = New System.Drawing.Point(1, 1)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(70, 19)
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(3, 2)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 14)
        Me.Label16.Text = "상품단가"
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.Black
        Me.Panel23.Controls.Add(Me.Panel25)
        Me.Panel23.Location = New System.Drawing.Point(2, 118)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(72, 21)
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel25.Controls.Add(Me.Label15)
        Me.Panel25.Location = New System.Drawing.Point(1, 1)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(70, 19)
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(3, 2)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 14)
        Me.Label15.Text = "상품수량"
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Black
        Me.Panel21.Controls.Add(Me.Panel22)
        Me.Panel21.Location = New System.Drawing.Point(2, 95)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(72, 21)
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel22.Controls.Add(Me.Label14)
        Me.Panel22.Location = New System.Drawing.Point(1, 1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(70, 19)
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(3, 2)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 14)
        Me.Label14.Text = "상품규격"
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Black
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Location = New System.Drawing.Point(2, 72)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(72, 21)
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel20.Controls.Add(Me.Label13)
        Me.Panel20.Location = New System.Drawing.Point(1, 1)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(70, 19)
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(3, 2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(57, 14)
        Me.Label13.Text = "상품명"
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Black
        Me.Panel17.Controls.Add(Me.Panel18)
        Me.Panel17.Location = New System.Drawing.Point(2, 49)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(72, 21)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel18.Controls.Add(Me.Label12)
        Me.Panel18.Location = New System.Drawing.Point(1, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(70, 19)
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(3, 2)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 14)
        Me.Label12.Text = "창고명"
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Black
        Me.Panel15.Controls.Add(Me.Panel16)
        Me.Panel15.Location = New System.Drawing.Point(2, 26)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(72, 21)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel16.Controls.Add(Me.Label11)
        Me.Panel16.Location = New System.Drawing.Point(1, 1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(70, 19)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(3, 2)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 14)
        Me.Label11.Text = "거래처명"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Black
        Me.Panel14.Controls.Add(Me.Panel24)
        Me.Panel14.Location = New System.Drawing.Point(2, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(72, 21)
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel24.Controls.Add(Me.Label10)
        Me.Panel24.Location = New System.Drawing.Point(1, 1)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(70, 19)
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(3, 2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 14)
        Me.Label10.Text = "거래코드"
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Black
        Me.Panel34.Controls.Add(Me.Panel35)
        Me.Panel34.Location = New System.Drawing.Point(4, 99)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(72, 21)
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel35.Controls.Add(Me.Label20)
        Me.Panel35.Location = New System.Drawing.Point(1, 1)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(70, 19)
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(3, 2)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(57, 14)
        Me.Label20.Text = "납품예정"
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.Black
        Me.Panel36.Controls.Add(Me.Panel37)
        Me.Panel36.Location = New System.Drawing.Point(4, 76)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(72, 21)
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel37.Controls.Add(Me.Label21)
        Me.Panel37.Location = New System.Drawing.Point(1, 1)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(70, 19)
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(3, 2)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(57, 14)
        Me.Label21.Text = "주문일자"
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.Black
        Me.Panel38.Controls.Add(Me.Panel39)
        Me.Panel38.Location = New System.Drawing.Point(4, 53)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(72, 21)
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel39.Controls.Add(Me.Label22)
        Me.Panel39.Location = New System.Drawing.Point(1, 1)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(70, 19)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(3, 2)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 14)
        Me.Label22.Text = "거래처명"
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.Black
        Me.Panel40.Controls.Add(Me.Panel41)
        Me.Panel40.Location = New System.Drawing.Point(4, 30)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(72, 21)
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel41.Controls.Add(Me.Label23)
        Me.Panel41.Location = New System.Drawing.Point(1, 1)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(70, 19)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(3, 2)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 14)
        Me.Label23.Text = "주문코드"
        '
        'FrmTradeInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(1125, 566)
        Me.Controls.Add(Me.PnlSelect)
        Me.Controls.Add(Me.pnlOrder)
        Me.Controls.Add(Me.pnlCustomer)
        Me.Controls.Add(Me.pnlTrade)
        Me.Controls.Add(Me.Panel1)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "FrmTradeInfo"
        Me.Text = "닫기"
        Me.pnlTrade.ResumeLayout(False)
        Me.Panel67.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.pnlCustomer.ResumeLayout(False)
        Me.Panel65.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.pnlOrder.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel63.ResumeLayout(False)
        Me.Panel59.ResumeLayout(False)
        Me.PnlSelect.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.Panel26.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel24.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
