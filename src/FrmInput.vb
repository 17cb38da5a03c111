' Holds the per-instance state, grid column index constants, designer controls and native printer
' bindings for a Windows CE entry form. Three independent sets of column constants each restart at
' 0, so an index means something only together with the grid layout it was written for. The
' controls are WithEvents fields, so handlers can attach to them with Handles clauses. The printer
' and card functions are Shared entry points into one native DLL, so any method of the form can
' call them without an instance.
Imports System.Data
Imports System.Data.Common
Imports System.Runtime.InteropServices

Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Defaults to 0 before any assignment, so code that reads it early gets index 0 rather than an
    ''' error.
    ''' </summary>
    Private m_iPricenm As Integer '가격 인덱스  b가격#s가격
    ''' <summary>
    ''' Starts as Nothing, so any string operation on it before assignment must allow for a null
    ''' reference.
    ''' </summary>
    Private m_sTblnm As String
    ''' <summary>
    ''' Starts at 0 for each new form instance and is kept only in memory, never read back from a
    ''' grid.
    ''' </summary>
    Private m_RowCount As Integer
    ''' <summary>
    ''' These pickers are plain fields, not WithEvents, so their events cannot be bound with Handles
    ''' and need AddHandler. They stay Nothing until created, unlike the designer picker dtPDate,
    ''' which exists once the form is built.
    ''' </summary>
    Private m_picker1 As DateTimePicker
    Private m_picker2 As DateTimePicker
    ''' <summary>
    ''' Both enum fields start at the enum's zero value until explicitly set, and that value need
    ''' not be one of its named members.
    ''' </summary>
    Private m_eBSG As enmBuySellGubun
    Private m_eOrder As enmSuBalGubun
    ''' <summary>
    ''' Column indexes 0 to 4 for one five-column layout. The product set below reuses the same
    ''' numbers, so using a constant from the wrong set compiles fine but silently addresses a
    ''' different column.
    ''' </summary>
    Private Const COL_입금일자 As Integer = 0
    Private Const COL_거래처코드 As Integer = 1
    Private Const COL_입금액 As Integer = 2
    Private Const COL_할인액 As Integer = 3
    Private Const COL_결제방법 As Integer = 4

    ''' <summary>
    ''' Five product columns in order, 0 to 4. A grid using them must have at least five columns, or
    ''' index 4 is out of range.
    ''' </summary>
    Private Const COL_Pcode As Integer = 0 '제품코드
    Private Const COL_Pname As Integer = 1 '제품명
    Private Const COL_Pnorm As Integer = 2 '규격
    Private Const COL_Pprice As Integer = 3 '단가
    Private Const COL_PQnt As Integer = 4 '수량

    ''' <summary>
    ''' Fourteen contiguous indexes, 0 to 13, for the widest layout. A grid read with these needs at
    ''' least 14 columns, or COL_E특별단가적용 is out of range.
    ''' </summary>
    Private Const COL_E거래처명 As Integer = 0
    Private Const COL_E상품명 As Integer = 1
    Private Const COL_E규격 As Integer = 2
    Private Const COL_E박스수량 As Integer = 3
    Private Const COL_E낱개수량 As Integer = 4
    Private Const COL_E총수량 As Integer = 5
    Private Const COL_E단가 As Integer = 6
    ''' <summary>
    ''' Each underscore-joined name from here through index 11 gives two fields the same column
    ''' index. One cell position therefore carries both named values, and which one is stored
    ''' depends on the code that fills the row.
    ''' </summary>
    Private Const COL_E창고코드_주문일자 As Integer = 7
    Private Const COL_E처리일자_납품예정일자 As Integer = 8
    Private Const COL_E거래처코드 As Integer = 9
    Private Const COL_E상품코드 As Integer = 10
    Private Const COL_E할인액_수발주구분 As Integer = 11
    Private Const COL_E바코드 As Integer = 12
    Private Const COL_E특별단가적용 As Integer = 13

#Region " Windows Form 디자이너에서 생성한 코드 "

    ''' <summary>
    ''' Friend WithEvents lets event handlers attach through Handles clauses and keeps these
    ''' controls reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' The Windows CE soft input panel; setting its Enabled property shows or hides the on-screen
    ''' keyboard.
    ''' </summary>
    Friend WithEvents InputPanel1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents pnlCustomer As System.Windows.Forms.Panel
    Friend WithEvents pnlProduct As System.Windows.Forms.Panel
    Friend WithEvents btnPclose As System.Windows.Forms.Button
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents PnlTrade As System.Windows.Forms.Panel
    Friend WithEvents btnCclose As System.Windows.Forms.Button
    Friend WithEvents BtnPoint As System.Windows.Forms.Button
    Friend WithEvents TxtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents BtnReceipt As System.Windows.Forms.Button
    Friend WithEvents CmbCashType2 As System.Windows.Forms.ComboBox
    Friend WithEvents CmbCard2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel38 As System.Windows.Forms.Panel
    Friend WithEvents Panel37 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel24 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TxtBoxQnt As System.Windows.Forms.TextBox
    Friend WithEvents LabDC As System.Windows.Forms.Label
    Friend WithEvents TxtDC As System.Windows.Forms.TextBox
    Friend WithEvents LabRecept As System.Windows.Forms.Label
    Friend WithEvents TxtIpDC As System.Windows.Forms.TextBox
    Friend WithEvents TxtIpMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtInprice As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalm As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Panel85 As System.Windows.Forms.Panel
    Friend WithEvents BtnipClose2 As System.Windows.Forms.Button
    Friend WithEvents BtnipClose As System.Windows.Forms.Button
    Friend WithEvents BtnipSave As System.Windows.Forms.Button
    ''' <summary>
    ''' DataGrid controls address cells by numeric column position, which is why the COL_ constants
    ''' above exist as plain integers.
    ''' </summary>
    Friend WithEvents DGReceive As System.Windows.Forms.DataGrid
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TxtCusName As System.Windows.Forms.TextBox
    Friend WithEvents pnlReceive As System.Windows.Forms.Panel
    Friend WithEvents btnPrice As System.Windows.Forms.Button
    Friend WithEvents TxtPrice As System.Windows.Forms.TextBox
    Friend WithEvents BtnBig As System.Windows.Forms.Button
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can touch these controls
    ''' directly without marshaling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PnlSave As System.Windows.Forms.Panel
    Friend WithEvents PicSave As System.Windows.Forms.PictureBox
    Friend WithEvents PnlDel As System.Windows.Forms.Panel
    Friend WithEvents PicDel As System.Windows.Forms.PictureBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Panel84 As System.Windows.Forms.Panel
    Friend WithEvents txtPreview As System.Windows.Forms.TextBox
    Friend WithEvents Panel83 As System.Windows.Forms.Panel
    Friend WithEvents btnPrints2 As System.Windows.Forms.Button
    Friend WithEvents btnPreClose2 As System.Windows.Forms.Button
    Friend WithEvents DGProduct As System.Windows.Forms.DataGrid
    Friend WithEvents Panel81 As System.Windows.Forms.Panel
    Friend WithEvents Panel82 As System.Windows.Forms.Panel
    Friend WithEvents btnPclose2 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DGCustomer As System.Windows.Forms.DataGrid
    Friend WithEvents Panel80 As System.Windows.Forms.Panel
    Friend WithEvents btnCclose2 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel79 As System.Windows.Forms.Panel
    Friend WithEvents dtPDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnCustom As System.Windows.Forms.Button
    Friend WithEvents BtnProduct As System.Windows.Forms.Button
    Friend WithEvents BtnTxtClear4 As System.Windows.Forms.Button
    Friend WithEvents BtnTxtClear5 As System.Windows.Forms.Button
    Friend WithEvents BtnCls As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents BtnPnt As System.Windows.Forms.Button
    Friend WithEvents BtnSend As System.Windows.Forms.Button
    Friend WithEvents BtnPlus As System.Windows.Forms.Button
    Friend WithEvents BtnMinus As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents BtnCls2 As System.Windows.Forms.Button
    Friend WithEvents BtnSave2 As System.Windows.Forms.Button
    Friend WithEvents BtnDel2 As System.Windows.Forms.Button
    Friend WithEvents BtnPnt2 As System.Windows.Forms.Button
    Friend WithEvents BtnSend2 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LabDan As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPNorm As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCname As System.Windows.Forms.Label
    Friend WithEvents txtCName As System.Windows.Forms.TextBox
    Friend WithEvents txtCcode As System.Windows.Forms.TextBox
    Friend WithEvents cbStorage As System.Windows.Forms.ComboBox
    Friend WithEvents DGTrade As System.Windows.Forms.DataGrid
    Friend WithEvents lblWhere As System.Windows.Forms.Label
    Friend WithEvents cbDate As System.Windows.Forms.ComboBox
    Friend WithEvents txtODate As System.Windows.Forms.TextBox
    Friend WithEvents txtPDate As System.Windows.Forms.TextBox
    Friend WithEvents i_cbWhere As System.Windows.Forms.ComboBox
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents btnPreClose1 As System.Windows.Forms.Button
    Friend WithEvents btnPrints As System.Windows.Forms.Button
    Friend WithEvents pnlPreveiw As System.Windows.Forms.Panel

    ''' <summary>
    ''' Each import maps to the export of the same name in Porti_IrDA.dll. The DLL must be deployed
    ''' with the application or on the device search path, or the first call throws
    ''' DllNotFoundException. Integer results come back unchanged, so callers must interpret the
    ''' status codes themselves.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="Init_Printer")> _
    Public Shared Function Init_Printer(ByVal sPortName As String, ByVal BaudRate As Integer, ByVal Protocol As Boolean) As Integer
    End Function
    ''' <summary>
    ''' The marshaler passes only a pointer to the array data, so Length is the only bound the
    ''' native function receives. Keep Length no larger than Cmd.Length.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="Control_Command")> _
    Public Shared Function Control_Command(ByVal Cmd() As Byte, ByVal Length As Integer) As Integer
    End Function
    ''' <summary>
    ''' The text, font value and emphasis flag are marshaled fresh on every call, with no managed
    ''' state kept between calls.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="Save_Spool")> _
    Public Shared Function Save_Spool(ByVal strData As String, ByVal FontValue As Integer, ByVal Emphasis As Boolean) As Integer
    End Function
    ''' <summary>
    ''' Takes a single Boolean and returns an Integer status, like the other imports.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="Print_Spool")> _
    Public Shared Function Print_Spool(ByVal Delete_Spool As Boolean) As Integer
    End Function
    ''' <summary>
    ''' These two are Subs, so unlike the functions above they return no status to managed code, and
    ''' a failure cannot be detected from the call itself.
    ''' </summary>
    <DllImport("Porti_IrDA.dll", EntryPoint:="CardRead")> _
    Public Shared Sub CardRead(ByVal Track2 As Boolean)
    End Sub
    <DllImport("Porti_IrDA.dll", EntryPoint:="CardCancel")> _
    Public Shared Sub CardCancel()
    End Sub
    ''' <summary>
    ''' Declared with the VB Declare statement rather than DllImport, but it still binds to the same
    ''' DLL. It returns a Boolean instead of an Integer code, so its result is checked differently
    ''' from the others.
    ''' </summary>
    Declare Function Close_Printer Lib "Porti_IrDA.dll" Alias "Close_Printer" () As Boolean
#End Region


End Class
