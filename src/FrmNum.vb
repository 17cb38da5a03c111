''' <summary>
''' The number pad. It shows and edits g_sNum; 확인 keeps the number, 취소 leaves g_sNum as it was.
''' As it closes it sets g_bNumView to False, so that the GotFocus raised when focus comes back
''' takes g_sNum without opening the pad again. Under Mono a tap that opens the pad gives the box
''' its focus once more, and the mouse, only after ShowDialog has returned: until that tap has been
''' handled ShowDialog does not open the pad again, and then no control keeps the mouse.
''' </summary>
Public Class FrmNum
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtNum As New TextBox
    Private m_bClosing As Boolean

    Public Sub New()
        Me.Text = "숫자"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(184, 226)
        TxtNum.Location = New Point(4, 4)
        TxtNum.Size = New Size(176, 24)
        TxtNum.TextAlign = HorizontalAlignment.Right
        Me.Controls.Add(TxtNum)
        Dim sKey() As String = {"7", "8", "9", "4", "5", "6", "1", "2", "3", "0", "-", ".", "C", "←", "확인", "취소"}
        For i As Integer = 0 To sKey.Length - 1
            Dim btn As New Button
            btn.Text = sKey(i)
            btn.Location = New Point(4 + (i Mod 3) * 60, 32 + (i \ 3) * 32)
            btn.Size = New Size(56, 28)
            If i >= 12 Then btn.Location = New Point(4 + (i - 12) * 45, 192) : btn.Size = New Size(42, 28)
            AddHandler btn.Click, AddressOf Key_Click
            Me.Controls.Add(btn)
        Next
    End Sub

    Public Shadows Function ShowDialog() As DialogResult
        If m_bClosing Then Return DialogResult.Cancel
        ShowDialog = MyBase.ShowDialog()
        m_bClosing = True
        Application.OpenForms(0).BeginInvoke(New MethodInvoker(AddressOf TapDone))
    End Function

    Private Sub TapDone()
        m_bClosing = False
        For Each frm As Form In Application.OpenForms
            ReleaseMouse(frm)
        Next
    End Sub

    Private Shared Sub ReleaseMouse(ByVal ctl As Control)
        ctl.Capture = False
        For Each child As Control In ctl.Controls
            ReleaseMouse(child)
        Next
    End Sub

    Private Sub FrmNum_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TxtNum.Text = g_sNum
    End Sub

    Private Sub Key_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Select Case CType(sender, Button).Text
            Case "C"
                TxtNum.Text = ""
            Case "←"
                If TxtNum.Text <> "" Then TxtNum.Text = TxtNum.Text.Substring(0, TxtNum.Text.Length - 1)
            Case "확인"
                g_sNum = TxtNum.Text
                Me.Close()
            Case "취소"
                Me.Close()
            Case Else
                TxtNum.Text = TxtNum.Text & CType(sender, Button).Text
        End Select
    End Sub

    Private Sub FrmNum_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        g_bNumView = False
    End Sub

End Class
