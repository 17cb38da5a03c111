' Declares the column-index constants and the control fields of a Windows Form that also
' references the Windows CE soft input panel; no methods or event handlers are declared here.
' Because the class is Partial, these declarations merge at compile time with any other Partial
' declaration of FrmInfo into one type. Every control field is Friend WithEvents, so each starts
' as Nothing until an instance is assigned. Any method with a Handles clause on a field is
' attached when a new instance is assigned and detached from the old one, so code reading these
' fields must run only after the controls exist.
Partial Public Class FrmInfo
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성한 코드 "

#Region " 열거형 변수 "

    ''' <summary>
    ''' Constants declared without an access modifier are Private to FrmInfo, so these indices are
    ''' visible only inside the class, across all of its Partial declarations. The values run from 0
    ''' through 4 with no gaps, matching zero-based column ordinals: using COL_매출단가 addresses the
    ''' fifth column. If the column order changes wherever these are applied, renumber them
    ''' together, because two constants with the same value would address the same column.
    ''' </summary>
    Const COL_코드 As Integer = 0
    Const COL_상품명 As Integer = 1
    Const COL_규격 As Integer = 2
    Const COL_매입단가 As Integer = 3
    ''' <summary>
    ''' The highest index is 4, so anything these constants index must expose at least five columns
    ''' for COL_매출단가 to stay in range.
    ''' </summary>
    Const COL_매출단가 As Integer = 4

#End Region

#Region " DB 변수 "

    ''' <summary>
    ''' A DataGridTextBoxColumn is a column style that shows cell values in a text box. It takes
    ''' effect only after it is added to a DataGridTableStyle's GridColumnStyles and that table
    ''' style is added to a DataGrid's TableStyles with a MappingName matching the bound table.
    ''' </summary>
    Friend WithEvents DGTextBoxCol1 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGTextBoxCol2 As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents DGTextBoxCol3 As System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' These fields are Friend, so any code in the same assembly can read or replace them.
    ''' Replacing one assigns a new WithEvents target, which moves its Handles-clause handlers to
    ''' the new control.
    ''' </summary>
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents cboGu As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A MainMenu takes effect only after it is assigned to the form's Menu property.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents BtnCloseCus As System.Windows.Forms.Button
    Friend WithEvents btnPcode As System.Windows.Forms.Button
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents pnlProduct As System.Windows.Forms.Panel
    ''' <summary>
    ''' InputPanel drives the Windows CE soft input panel. Setting Enabled shows or hides the
    ''' on-screen keyboard, and Bounds and VisibleDesktop report the area it covers and the area
    ''' left free. Because the field is WithEvents, a handler for its EnabledChanged event can be
    ''' bound with a Handles clause to adjust the layout when the keyboard appears.
    ''' </summary>
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents BtnTxtClear1 As System.Windows.Forms.Button
    Friend WithEvents Panel51 As System.Windows.Forms.Panel
    Friend WithEvents BtnClose2 As System.Windows.Forms.Button
    Friend WithEvents BtnDetail2 As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents BtnDetail As System.Windows.Forms.Button
    Friend WithEvents PnlDGBCustomer As System.Windows.Forms.Panel
    ''' <summary>
    ''' A DataGrid shows rows from its DataSource, and CurrentRowIndex gives the selected row. A
    ''' cell is read through the Item property with a row index and a zero-based column index, which
    ''' is the kind of value the constants above hold.
    ''' </summary>
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents PnlDGBProduct As System.Windows.Forms.Panel
    ''' <summary>
    ''' DGCustomer and DGProduct are each declared after a Panel field. If a grid sits inside such a
    ''' Panel, setting the Panel's Visible to False hides the grid as well.
    ''' </summary>
    Friend WithEvents DGProduct As System.Windows.Forms.DataGrid
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnBCclose2 As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' Text boxes hold strings only. Any number read from Text has to be converted, and an empty or
    ''' non-numeric string makes a conversion such as CInt or Decimal.Parse throw an exception.
    ''' </summary>
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtZip As System.Windows.Forms.TextBox
    Friend WithEvents txtSale As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtDep As System.Windows.Forms.TextBox
    Friend WithEvents txtBnum As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtTel As System.Windows.Forms.TextBox
    Friend WithEvents txtBname As System.Windows.Forms.TextBox
    Friend WithEvents txtCname As System.Windows.Forms.TextBox
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnBPclose2 As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPackqnt As System.Windows.Forms.TextBox
    Friend WithEvents txtCustomer As System.Windows.Forms.TextBox
    ''' <summary>
    ''' txtSprice and txtBprice are separate controls from TxtSaleP and TxtBuyP declared further
    ''' down. Writing to one pair does not update the other.
    ''' </summary>
    Friend WithEvents txtSprice As System.Windows.Forms.TextBox
    Friend WithEvents txtBprice As System.Windows.Forms.TextBox
    Friend WithEvents txtPnorm As System.Windows.Forms.TextBox

    Friend WithEvents txtPname As System.Windows.Forms.TextBox
    ''' <summary>
    ''' MenuItem1 through MenuItem5 appear on screen only after they are added to a menu's MenuItems
    ''' collection. Their declaration order fixes neither their nesting nor their position.
    ''' </summary>
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' PnlSelect with PicSelect, like PnlSave with PicSave, pairs a Panel with a PictureBox. A
    ''' PictureBox draws nothing until its Image property is assigned.
    ''' </summary>
    Friend WithEvents PnlSelect As System.Windows.Forms.Panel
    Friend WithEvents PicSelect As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler can touch these
    ''' controls directly. It does nothing until Enabled is True. Interval is in milliseconds, so an
    ''' Interval of 500 raises Tick about twice a second.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel23 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel31 As System.Windows.Forms.Panel
    Friend WithEvents Panel32 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel29 As System.Windows.Forms.Panel
    Friend WithEvents Panel30 As System.Windows.Forms.Panel
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel27 As System.Windows.Forms.Panel
    Friend WithEvents Panel28 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel25 As System.Windows.Forms.Panel
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel33 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel34 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel39 As System.Windows.Forms.Panel
    Friend WithEvents Panel40 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' TxtBoxBar and TxtPiceBar are distinct from TxtBarcode declared further down. Text assigned
    ''' to one is not mirrored in the others.
    ''' </summary>
    Friend WithEvents TxtBoxBar As System.Windows.Forms.TextBox
    Friend WithEvents Panel35 As System.Windows.Forms.Panel
    Friend WithEvents Panel36 As System.Windows.Forms.Panel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TxtPiceBar As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Unlike DGCustomer and DGProduct, DGStorage has no Panel field declared next to it. Showing
    ''' or hiding it is done on the grid itself or on whatever control contains it.
    ''' </summary>
    Friend WithEvents DGStorage As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' PnlNewComp, PnlNewProd and PnlSave are plain Panels. When panels overlap, the one on top
    ''' follows the order the controls were added unless BringToFront or Visible changes it.
    ''' </summary>
    Friend WithEvents PnlNewComp As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents Panel41 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox's SelectedIndex is -1 when nothing is selected, and SelectedItem is then Nothing.
    ''' Code reading CmbTax or CmbGubun must handle that case before using the value.
    ''' </summary>
    Friend WithEvents CmbTax As System.Windows.Forms.ComboBox
    Friend WithEvents CmbGubun As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMemo As System.Windows.Forms.TextBox
    Friend WithEvents TxtEmail As System.Windows.Forms.TextBox
    Friend WithEvents TxtUpjong As System.Windows.Forms.TextBox
    Friend WithEvents TxtUpte As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddr2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtAddr1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtHP As System.Windows.Forms.TextBox
    Friend WithEvents TxtFaxNum As System.Windows.Forms.TextBox
    Friend WithEvents TxtTele As System.Windows.Forms.TextBox
    Friend WithEvents TxtOffNum As System.Windows.Forms.TextBox
    Friend WithEvents TxtCeoName As System.Windows.Forms.TextBox
    Friend WithEvents TxtCompName As System.Windows.Forms.TextBox
    Friend WithEvents Panel57 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave2 As System.Windows.Forms.Button
    Friend WithEvents BtnNewClose2 As System.Windows.Forms.Button
    Friend WithEvents LabTitle As System.Windows.Forms.Label
    Friend WithEvents BtnNewClose As System.Windows.Forms.Button
    Friend WithEvents Panel43 As System.Windows.Forms.Panel
    Friend WithEvents Panel58 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel60 As System.Windows.Forms.Panel
    Friend WithEvents Panel61 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Panel56 As System.Windows.Forms.Panel
    Friend WithEvents Panel59 As System.Windows.Forms.Panel
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Panel54 As System.Windows.Forms.Panel
    Friend WithEvents Panel55 As System.Windows.Forms.Panel
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel52 As System.Windows.Forms.Panel
    Friend WithEvents Panel53 As System.Windows.Forms.Panel
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Panel49 As System.Windows.Forms.Panel
    Friend WithEvents Panel50 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel47 As System.Windows.Forms.Panel
    Friend WithEvents Panel48 As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Panel45 As System.Windows.Forms.Panel
    Friend WithEvents Panel46 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel42 As System.Windows.Forms.Panel
    Friend WithEvents Panel44 As System.Windows.Forms.Panel
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel70 As System.Windows.Forms.Panel
    Friend WithEvents Panel71 As System.Windows.Forms.Panel
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel68 As System.Windows.Forms.Panel
    Friend WithEvents Panel69 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Panel66 As System.Windows.Forms.Panel
    Friend WithEvents Panel67 As System.Windows.Forms.Panel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel64 As System.Windows.Forms.Panel
    Friend WithEvents Panel65 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Panel62 As System.Windows.Forms.Panel
    Friend WithEvents Panel63 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    ''' <summary>
    ''' PnlNewProd is declared alongside its own save and close buttons, BtnSave3, BtnSave32,
    ''' BtnClosePro and BtnClosePro2. Each button is a separate WithEvents field, so each needs its
    ''' own Handles entry or a shared handler listing them all.
    ''' </summary>
    Friend WithEvents PnlNewProd As System.Windows.Forms.Panel
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents BtnSave3 As System.Windows.Forms.Button
    Friend WithEvents Panel72 As System.Windows.Forms.Panel
    Friend WithEvents TxtBarcode As System.Windows.Forms.TextBox
    Friend WithEvents TxtBigo As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' CmbPTax and CmbPGubun are separate instances from CmbTax and CmbGubun. Filling one with
    ''' items does not fill the other, and their selections are independent.
    ''' </summary>
    Friend WithEvents CmbPTax As System.Windows.Forms.ComboBox
    Friend WithEvents CmbPGubun As System.Windows.Forms.ComboBox
    Friend WithEvents TxtAdminCode As System.Windows.Forms.TextBox
    Friend WithEvents TxtQnt As System.Windows.Forms.TextBox
    Friend WithEvents TxtBuyP As System.Windows.Forms.TextBox
    Friend WithEvents TxtSaleP As System.Windows.Forms.TextBox
    Friend WithEvents TxtDan As System.Windows.Forms.TextBox
    Friend WithEvents TxtGu As System.Windows.Forms.TextBox
    Friend WithEvents TxtProName As System.Windows.Forms.TextBox
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents BtnSave32 As System.Windows.Forms.Button
    Friend WithEvents BtnClosePro2 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents BtnClosePro As System.Windows.Forms.Button
    Friend WithEvents Panel73 As System.Windows.Forms.Panel
    Friend WithEvents Panel74 As System.Windows.Forms.Panel
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Panel77 As System.Windows.Forms.Panel
    Friend WithEvents Panel78 As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Panel75 As System.Windows.Forms.Panel
    Friend WithEvents Panel76 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Panel86 As System.Windows.Forms.Panel
    Friend WithEvents Panel87 As System.Windows.Forms.Panel
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Panel88 As System.Windows.Forms.Panel
    Friend WithEvents Panel89 As System.Windows.Forms.Panel
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Panel90 As System.Windows.Forms.Panel
    Friend WithEvents Panel91 As System.Windows.Forms.Panel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Panel92 As System.Windows.Forms.Panel
    Friend WithEvents Panel93 As System.Windows.Forms.Panel
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Panel94 As System.Windows.Forms.Panel
    Friend WithEvents Panel95 As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    ''' <summary>
    ''' PnlSave and PicSave follow the same Panel and PictureBox pairing as PnlSelect and PicSelect,
    ''' so the same rule applies: the picture shows only once an Image is assigned.
    ''' </summary>
    Friend WithEvents PnlSave As System.Windows.Forms.Panel
    Friend WithEvents PicSave As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' BtnNew is a Button, and its Click event can be handled through a Handles clause because the
    ''' field is WithEvents.
    ''' </summary>
    Friend WithEvents BtnNew As System.Windows.Forms.Button
    Friend WithEvents Panel96 As System.Windows.Forms.Panel
    Friend WithEvents Panel97 As System.Windows.Forms.Panel
    Friend WithEvents Label52 As System.Windows.Forms.Label
    ''' <summary>
    ''' A new control field follows the same pattern as these: Friend WithEvents with its full type,
    ''' so Handles clauses can bind to it.
    ''' </summary>
    Friend WithEvents TxtCusCode As System.Windows.Forms.TextBox
#End Region

#End Region


End Class
