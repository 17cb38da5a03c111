<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMove
    Inherits System.Windows.Forms.Form
#Region "Windows Form 디자이너에서 생성한 코드 "

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'Windows Form 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    Private mainMenu1 As System.Windows.Forms.MainMenu

    'Windows Form 디자이너를 사용하여 수정할 수 있습니다.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMove))
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.PnlSilsaMain = New System.Windows.Forms.Panel
        Me.BtnPrint = New System.Windows.Forms.Button
        Me.BtnSelect = New System.Windows.Forms.Button
        Me.ChkAll = New System.Windows.Forms.CheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.Label33 = New System.Windows.Forms.Label
        Me.CmbIpStore = New System.Windows.Forms.ComboBox
        Me.CmbIpOffice = New System.Windows.Forms.ComboBox
        Me.CmbCulStore = New System.Windows.Forms.ComboBox
        Me.BtnClose = New System.Windows.Forms.Button
        Me.Panel30 = New System.Windows.Forms.Panel
        Me.DGStore = New System.Windows.Forms.DataGrid
        Me.ChkStoreAutSave = New System.Windows.Forms.CheckBox
        Me.btnStoreSave = New System.Windows.Forms.Button
        Me.btnStoreMinus = New System.Windows.Forms.Button
        Me.btnStorePlus = New System.Windows.Forms.Button
        Me.txtStoreNum = New System.Windows.Forms.TextBox
        Me.txtStoreProCode = New System.Windows.Forms.TextBox
        Me.btnStoreProSel = New System.Windows.Forms.Button
        Me.txtStorePro = New System.Windows.Forms.TextBox
        Me.CmbCulOffice = New System.Windows.Forms.ComboBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.BtnClose2 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.BtnTxtClear3 = New System.Windows.Forms.Button
        Me.LabStoreAutSave = New System.Windows.Forms.Label
        Me.pnlProductStore = New System.Windows.Forms.Panel
        Me.Panel57 = New System.Windows.Forms.Panel
        Me.DGProductStore = New System.Windows.Forms.DataGrid
        Me.Panel56 = New System.Windows.Forms.Panel
        Me.btnPcloseStore2 = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.btnPcloseStore = New System.Windows.Forms.Button
        Me.PnlSave = New System.Windows.Forms.Panel
        Me.PicSave = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer
        Me.InputPanel1 = New Microsoft.WindowsCE.Forms.InputPanel
        Me.PnlSelect = New System.Windows.Forms.Panel
        Me.PicSelect = New System.Windows.Forms.PictureBox
        Me.PnlSilsaMain.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlProductStore.SuspendLayout()
        Me.Panel57.SuspendLayout()
        Me.Panel56.SuspendLayout()
        Me.PnlSave.SuspendLayout()
        Me.PnlSelect.SuspendLayout()
        Me.SuspendLayout()
        '
        'mainMenu1
        '
        Me.mainMenu1.MenuItems.Add(Me.MenuItem1)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem2)
        Me.mainMenu1.MenuItems.Add(Me.MenuItem3)
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "재고이동"
        '
        'MenuItem2
        '
        Me.MenuItem2.Text = "키보드"
        '
        'MenuItem3
        '
        Me.MenuItem3.Text = "닫기"
        '
        'PnlSilsaMain
        '
        Me.PnlSilsaMain.BackColor = System.Drawing.Color.White
        Me.PnlSilsaMain.Controls.Add(Me.BtnPrint)
        Me.PnlSilsaMain.Controls.Add(Me.BtnSelect)
        Me.PnlSilsaMain.Controls.Add(Me.ChkAll)
        Me.PnlSilsaMain.Controls.Add(Me.Panel6)
        Me.PnlSilsaMain.Controls.Add(Me.Panel4)
        Me.PnlSilsaMain.Controls.Add(Me.Panel2)
        Me.PnlSilsaMain.Controls.Add(Me.Panel1)
        Me.PnlSilsaMain.Controls.Add(Me.CmbIpStore)
        Me.PnlSilsaMain.Controls.Add(Me.CmbIpOffice)
        Me.PnlSilsaMain.Controls.Add(Me.CmbCulStore)
        Me.PnlSilsaMain.Controls.Add(Me.BtnClose)
        Me.PnlSilsaMain.Controls.Add(Me.Panel30)
        Me.PnlSilsaMain.Controls.Add(Me.ChkStoreAutSave)
        Me.PnlSilsaMain.Controls.Add(Me.btnStoreSave)
        Me.PnlSilsaMain.Controls.Add(Me.btnStoreMinus)
        Me.PnlSilsaMain.Controls.Add(Me.btnStorePlus)
        Me.PnlSilsaMain.Controls.Add(Me.txtStoreNum)
        Me.PnlSilsaMain.Controls.Add(Me.txtStoreProCode)
        Me.PnlSilsaMain.Controls.Add(Me.btnStoreProSel)
        Me.PnlSilsaMain.Controls.Add(Me.txtStorePro)
        Me.PnlSilsaMain.Controls.Add(Me.CmbCulOffice)
        Me.PnlSilsaMain.Controls.Add(Me.Panel9)
        Me.PnlSilsaMain.Controls.Add(Me.BtnTxtClear3)
        Me.PnlSilsaMain.Controls.Add(Me.LabStoreAutSave)
        Me.PnlSilsaMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlSilsaMain.Name = "PnlSilsaMain"
        Me.PnlSilsaMain.Size = New System.Drawing.Size(240, 311)
        '
        'BtnPrint
        '
        Me.BtnPrint.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnPrint.Location = New System.Drawing.Point(139, 272)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.Size = New System.Drawing.Size(47, 21)
        Me.BtnPrint.TabIndex = 117
        Me.BtnPrint.Text = "출력"
        '
        'BtnSelect
        '
        Me.BtnSelect.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnSelect.Location = New System.Drawing.Point(90, 272)
        Me.BtnSelect.Name = "BtnSelect"
        Me.BtnSelect.Size = New System.Drawing.Size(47, 21)
        Me.BtnSelect.TabIndex = 115
        Me.BtnSelect.Text = "조회"
        '
        'ChkAll
        '
        Me.ChkAll.Location = New System.Drawing.Point(11, 274)
        Me.ChkAll.Name = "ChkAll"
        Me.ChkAll.Size = New System.Drawing.Size(82, 20)
        Me.ChkAll.TabIndex = 116
        Me.ChkAll.Text = "전체상품"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Black
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Location = New System.Drawing.Point(4, 97)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(52, 21)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(50, 19)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 14)
        Me.Label3.Text = "수 량"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Location = New System.Drawing.Point(4, 74)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(52, 21)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.Controls.Add(Me.Label2)
        Me.Panel5.Location = New System.Drawing.Point(1, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(50, 19)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 14)
        Me.Label2.Text = "상 품"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Location = New System.Drawing.Point(4, 51)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(20, 21)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(18, 19)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(1, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 14)
        Me.Label1.Text = "入"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.Panel12)
        Me.Panel1.Location = New System.Drawing.Point(4, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(20, 21)
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel12.Controls.Add(Me.Label33)
        Me.Panel12.Location = New System.Drawing.Point(1, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(18, 19)
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(1, 1)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 14)
        Me.Label33.Text = "出"
        '
        'CmbIpStore
        '
        Me.CmbIpStore.Location = New System.Drawing.Point(132, 51)
        Me.CmbIpStore.Name = "CmbIpStore"
        Me.CmbIpStore.Size = New System.Drawing.Size(104, 22)
        Me.CmbIpStore.TabIndex = 111
        '
        'CmbIpOffice
        '
        Me.CmbIpOffice.Location = New System.Drawing.Point(26, 51)
        Me.CmbIpOffice.Name = "CmbIpOffice"
        Me.CmbIpOffice.Size = New System.Drawing.Size(104, 22)
        Me.CmbIpOffice.TabIndex = 110
        '
        'CmbCulStore
        '
        Me.CmbCulStore.Location = New System.Drawing.Point(132, 28)
        Me.CmbCulStore.Name = "CmbCulStore"
        Me.CmbCulStore.Size = New System.Drawing.Size(104, 22)
        Me.CmbCulStore.TabIndex = 109
        '
        'BtnClose
        '
        Me.BtnClose.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClose.Location = New System.Drawing.Point(188, 272)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.Size = New System.Drawing.Size(47, 21)
        Me.BtnClose.TabIndex = 101
        Me.BtnClose.Text = "닫기"
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Panel30.Controls.Add(Me.DGStore)
        Me.Panel30.Location = New System.Drawing.Point(4, 120)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(232, 150)
        '
        'DGStore
        '
        Me.DGStore.BackgroundColor = System.Drawing.Color.White
        Me.DGStore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGStore.Location = New System.Drawing.Point(2, 2)
        Me.DGStore.Name = "DGStore"
        Me.DGStore.SelectionForeColor = System.Drawing.Color.Black
        Me.DGStore.Size = New System.Drawing.Size(228, 146)
        Me.DGStore.TabIndex = 72
        '
        'ChkStoreAutSave
        '
        Me.ChkStoreAutSave.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Regular)
        Me.ChkStoreAutSave.Location = New System.Drawing.Point(146, 97)
        Me.ChkStoreAutSave.Name = "ChkStoreAutSave"
        Me.ChkStoreAutSave.Size = New System.Drawing.Size(19, 21)
        Me.ChkStoreAutSave.TabIndex = 87
        '
        'btnStoreSave
        '
        Me.btnStoreSave.BackColor = System.Drawing.Color.SkyBlue
        Me.btnStoreSave.Location = New System.Drawing.Point(197, 97)
        Me.btnStoreSave.Name = "btnStoreSave"
        Me.btnStoreSave.Size = New System.Drawing.Size(39, 21)
        Me.btnStoreSave.TabIndex = 86
        Me.btnStoreSave.Text = "저장"
        '
        'btnStoreMinus
        '
        Me.btnStoreMinus.BackColor = System.Drawing.Color.LightSalmon
        Me.btnStoreMinus.Location = New System.Drawing.Point(119, 97)
        Me.btnStoreMinus.Name = "btnStoreMinus"
        Me.btnStoreMinus.Size = New System.Drawing.Size(22, 21)
        Me.btnStoreMinus.TabIndex = 85
        Me.btnStoreMinus.Text = "━"
        '
        'btnStorePlus
        '
        Me.btnStorePlus.BackColor = System.Drawing.Color.LightSalmon
        Me.btnStorePlus.Location = New System.Drawing.Point(96, 97)
        Me.btnStorePlus.Name = "btnStorePlus"
        Me.btnStorePlus.Size = New System.Drawing.Size(22, 21)
        Me.btnStorePlus.TabIndex = 84
        Me.btnStorePlus.Text = "╋"
        '
        'txtStoreNum
        '
        Me.txtStoreNum.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStoreNum.Location = New System.Drawing.Point(58, 97)
        Me.txtStoreNum.Name = "txtStoreNum"
        Me.txtStoreNum.Size = New System.Drawing.Size(36, 21)
        Me.txtStoreNum.TabIndex = 83
        Me.txtStoreNum.Text = "1"
        '
        'txtStoreProCode
        '
        Me.txtStoreProCode.Location = New System.Drawing.Point(158, 74)
        Me.txtStoreProCode.Name = "txtStoreProCode"
        Me.txtStoreProCode.Size = New System.Drawing.Size(20, 21)
        Me.txtStoreProCode.TabIndex = 82
        Me.txtStoreProCode.Visible = False
        '
        'btnStoreProSel
        '
        Me.btnStoreProSel.BackColor = System.Drawing.Color.SkyBlue
        Me.btnStoreProSel.Location = New System.Drawing.Point(197, 74)
        Me.btnStoreProSel.Name = "btnStoreProSel"
        Me.btnStoreProSel.Size = New System.Drawing.Size(39, 21)
        Me.btnStoreProSel.TabIndex = 81
        Me.btnStoreProSel.Text = "검색"
        '
        'txtStorePro
        '
        Me.txtStorePro.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.txtStorePro.Location = New System.Drawing.Point(58, 74)
        Me.txtStorePro.Name = "txtStorePro"
        Me.txtStorePro.Size = New System.Drawing.Size(120, 21)
        Me.txtStorePro.TabIndex = 80
        '
        'CmbCulOffice
        '
        Me.CmbCulOffice.Location = New System.Drawing.Point(26, 28)
        Me.CmbCulOffice.Name = "CmbCulOffice"
        Me.CmbCulOffice.Size = New System.Drawing.Size(104, 22)
        Me.CmbCulOffice.TabIndex = 78
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Panel9.Controls.Add(Me.BtnClose2)
        Me.Panel9.Controls.Add(Me.Label31)
        Me.Panel9.Location = New System.Drawing.Point(4, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(232, 23)
        '
        'BtnClose2
        '
        Me.BtnClose2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BtnClose2.Location = New System.Drawing.Point(177, 1)
        Me.BtnClose2.Name = "BtnClose2"
        Me.BtnClose2.Size = New System.Drawing.Size(54, 21)
        Me.BtnClose2.TabIndex = 102
        Me.BtnClose2.Text = "닫기"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(47, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(104, 17)
        Me.Label31.Text = "재   고   이   동"
        '
        'BtnTxtClear3
        '
        Me.BtnTxtClear3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtnTxtClear3.ForeColor = System.Drawing.Color.Red
        Me.BtnTxtClear3.Location = New System.Drawing.Point(180, 74)
        Me.BtnTxtClear3.Name = "BtnTxtClear3"
        Me.BtnTxtClear3.Size = New System.Drawing.Size(15, 21)
        Me.BtnTxtClear3.TabIndex = 93
        Me.BtnTxtClear3.Text = "C"
        '
        'LabStoreAutSave
        '
        Me.LabStoreAutSave.Location = New System.Drawing.Point(164, 100)
        Me.LabStoreAutSave.Name = "LabStoreAutSave"
        Me.LabStoreAutSave.Size = New System.Drawing.Size(32, 16)
        Me.LabStoreAutSave.Text = "자동"
        '
        'pnlProductStore
        '
        Me.pnlProductStore.BackColor = System.Drawing.Color.White
        Me.pnlProductStore.Controls.Add(Me.Panel57)
        Me.pnlProductStore.Controls.Add(Me.Panel56)
        Me.pnlProductStore.Controls.Add(Me.Label37)
        Me.pnlProductStore.Controls.Add(Me.btnPcloseStore)
        Me.pnlProductStore.Location = New System.Drawing.Point(266, 0)
        Me.pnlProductStore.Name = "pnlProductStore"
        Me.pnlProductStore.Size = New System.Drawing.Size(240, 311)
        Me.pnlProductStore.Visible = False
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Panel57.Controls.Add(Me.DGProductStore)
        Me.Panel57.Location = New System.Drawing.Point(4, 28)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(232, 242)
        '
        'DGProductStore
        '
        Me.DGProductStore.BackgroundColor = System.Drawing.Color.White
        Me.DGProductStore.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular)
        Me.DGProductStore.Location = New System.Drawing.Point(2, 2)
        Me.DGProductStore.Name = "DGProductStore"
        Me.DGProductStore.Size = New System.Drawing.Size(228, 238)
        Me.DGProductStore.TabIndex = 1
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Panel56.Controls.Add(Me.btnPcloseStore2)
        Me.Panel56.Controls.Add(Me.Label36)
        Me.Panel56.Location = New System.Drawing.Point(4, 3)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(232, 23)
        '
        'btnPcloseStore2
        '
        Me.btnPcloseStore2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPcloseStore2.Location = New System.Drawing.Point(177, 1)
        Me.btnPcloseStore2.Name = "btnPcloseStore2"
        Me.btnPcloseStore2.Size = New System.Drawing.Size(54, 21)
        Me.btnPcloseStore2.TabIndex = 2
        Me.btnPcloseStore2.Text = "닫기"
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(48, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(103, 17)
        Me.Label36.Text = "상   품   검   색"
        '
        'Label37
        '
        Me.Label37.ForeColor = System.Drawing.Color.Blue
        Me.Label37.Location = New System.Drawing.Point(8, 274)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(168, 18)
        Me.Label37.Text = "※상품을 선택하세요(클릭)"
        '
        'btnPcloseStore
        '
        Me.btnPcloseStore.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnPcloseStore.Location = New System.Drawing.Point(181, 272)
        Me.btnPcloseStore.Name = "btnPcloseStore"
        Me.btnPcloseStore.Size = New System.Drawing.Size(54, 21)
        Me.btnPcloseStore.TabIndex = 1
        Me.btnPcloseStore.Text = "닫기"
        '
        'PnlSave
        '
        Me.PnlSave.BackColor = System.Drawing.Color.White
        Me.PnlSave.Controls.Add(Me.PicSave)
        Me.PnlSave.Location = New System.Drawing.Point(28, 353)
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
        'Timer1
        '
        '
        'InputPanel1
        '
        '
        'PnlSelect
        '
        Me.PnlSelect.BackColor = System.Drawing.Color.White
        Me.PnlSelect.Controls.Add(Me.PicSelect)
        Me.PnlSelect.Location = New System.Drawing.Point(245, 353)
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
        'FrmMove
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(773, 457)
        Me.Controls.Add(Me.PnlSelect)
        Me.Controls.Add(Me.PnlSave)
        Me.Controls.Add(Me.pnlProductStore)
        Me.Controls.Add(Me.PnlSilsaMain)
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "FrmMove"
        Me.Text = "재고이동"
        Me.PnlSilsaMain.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.pnlProductStore.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.PnlSave.ResumeLayout(False)
        Me.PnlSelect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents PnlSilsaMain As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents DGStore As System.Windows.Forms.DataGrid
    Friend WithEvents ChkStoreAutSave As System.Windows.Forms.CheckBox
    Friend WithEvents btnStoreSave As System.Windows.Forms.Button
    Friend WithEvents btnStoreMinus As System.Windows.Forms.Button
    Friend WithEvents btnStorePlus As System.Windows.Forms.Button
    Friend WithEvents txtStoreNum As System.Windows.Forms.TextBox
    Friend WithEvents txtStoreProCode As System.Windows.Forms.TextBox
    Friend WithEvents btnStoreProSel As System.Windows.Forms.Button
    Friend WithEvents txtStorePro As System.Windows.Forms.TextBox
    Friend WithEvents CmbCulOffice As System.Windows.Forms.ComboBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose2 As System.Windows.Forms.Button
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnTxtClear3 As System.Windows.Forms.Button
    Friend WithEvents LabStoreAutSave As System.Windows.Forms.Label
    Friend WithEvents CmbIpStore As System.Windows.Forms.ComboBox
    Friend WithEvents CmbIpOffice As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCulStore As System.Windows.Forms.ComboBox
    Friend WithEvents pnlProductStore As System.Windows.Forms.Panel
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents DGProductStore As System.Windows.Forms.DataGrid
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents btnPcloseStore2 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnPcloseStore As System.Windows.Forms.Button
    Friend WithEvents PnlSave As System.Windows.Forms.Panel
    Friend WithEvents PicSave As System.Windows.Forms.PictureBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents BtnSelect As System.Windows.Forms.Button
    Friend WithEvents ChkAll As System.Windows.Forms.CheckBox
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents PnlSelect As System.Windows.Forms.Panel
    Friend WithEvents PicSelect As System.Windows.Forms.PictureBox
End Class
