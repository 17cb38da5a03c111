Partial Public Class FrmInput
    Inherits System.Windows.Forms.Form

#Region " Windows Form 디자이너에서 생성된 코드 "
    Private dataset As New DataSet
    Private Traderdt As New DataTable("Trader")

    Public Sub New()
        MyBase.New()

        'Windows Form 디자이너에서 필요합니다.
        InitializeComponent()

        'InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        m_picker1 = New DateTimePicker
        ' Built after InitializeComponent because the pickers copy the Location and Size it gives
        ' the text boxes; before that call txtODate and txtPDate are Nothing.
        m_picker1.Location = Me.txtODate.Location
        m_picker1.Size = Me.txtODate.Size
        Me.txtODate.Parent.Controls.Add(m_picker1)
        ' Add must come before Remove: once txtODate is removed its Parent is Nothing, so Add
        ' through txtODate.Parent would fail. The picker keeps the box's old slot because Location
        ' and Size were copied first.
        Me.txtODate.Parent.Controls.Remove(Me.txtODate) '-- picker 생성을 위해서 textbox를 위치시키고, 삭제

        m_picker2 = New DateTimePicker
        m_picker2.Location = Me.txtPDate.Location
        m_picker2.Size = Me.txtPDate.Size
        ' The picker goes into the same parent at the same bounds as txtPDate; txtPDate itself is
        ' left in that parent's Controls here.
        Me.txtPDate.Parent.Controls.Add(m_picker2)
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub

    'Windows Form 디자이너에서 요구합니다.

#End Region
End Class
