''' <summary>
''' The main menu: one button for each screen and one to end. The screens close themselves and
''' open one another, so the menu stays open beneath them.
''' </summary>
Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents BtnInput As New Button
    Friend WithEvents BtnInfo As New Button
    Friend WithEvents BtnTradeInfo As New Button
    Friend WithEvents BtnMove As New Button
    Friend WithEvents BtnEnd As New Button

    Public Sub New()
        Me.Text = "synovo"
        Me.ClientSize = New Size(240, 270)
        ' Buttons and captions pair by index, so a new screen needs an entry at the same place in
        ' both arrays; each step of i moves a button 50 pixels down, so the fifth (i = 4) spans y
        ' 210 to 252 within the 270 height.
        Dim btn() As Button = {BtnInput, BtnInfo, BtnTradeInfo, BtnMove, BtnEnd}
        Dim sText() As String = {"등록관리", "기초자료", "처리내역", "재고이동", "종료"}
        For i As Integer = 0 To btn.Length - 1
            btn(i).Text = sText(i)
            btn(i).Location = New Point(20, 10 + i * 50)
            btn(i).Size = New Size(200, 42)
            Me.Controls.Add(btn(i))
        Next
    End Sub

    Private Sub BtnInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnInput.Click
        ' Each click makes a new form and shows it without waiting, so two taps open two copies.
        Dim frm As New FrmInput
        frm.Show()
    End Sub

    Private Sub BtnInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnInfo.Click
        Dim frm As New FrmInfo
        frm.Show()
    End Sub

    Private Sub BtnTradeInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTradeInfo.Click
        Dim frm As New FrmTradeInfo
        frm.Show()
    End Sub

    Private Sub BtnMove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnMove.Click
        Dim frm As New FrmMove
        frm.Show()
    End Sub

    Private Sub BtnEnd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnEnd.Click
        ' Closing this form ends the Application.Run call in Main, which ends the program.
        Me.Close()
    End Sub

End Class
