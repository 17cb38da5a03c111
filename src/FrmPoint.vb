''' <summary>
''' The points of the payment panel's customer: the rate, the points held, the points this payment
''' saves, the points to use (typed by the user, kept in g_dUsePoint) and the total that follows.
''' </summary>
Public Class FrmPoint
    Inherits System.Windows.Forms.Form

    Friend WithEvents TxtPointPecent As New TextBox
    Friend WithEvents TxtOldPnt As New TextBox
    Friend WithEvents TxtSavePnt As New TextBox
    Friend WithEvents TxtUsePnt As New TextBox
    Friend WithEvents TxtTotalPnt As New TextBox
    Friend WithEvents BtnOk As New Button

    Public Sub New()
        Me.Text = "포인트"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.ClientSize = New Size(200, 196)
        Dim sLabel() As String = {"적립율(%)", "현 포인트", "적립 포인트", "사용 포인트", "누적 포인트"}
        Dim txt() As TextBox = {TxtPointPecent, TxtOldPnt, TxtSavePnt, TxtUsePnt, TxtTotalPnt}
        For i As Integer = 0 To txt.Length - 1
            Dim lbl As New Label
            lbl.Text = sLabel(i)
            ' Labels sit 4 pixels lower than their boxes so the text lines up; rows are 30 apart,
            ' so the last box (i = 4) ends at y 148, above the button at 160.
            lbl.Location = New Point(4, 8 + i * 30)
            lbl.Size = New Size(80, 20)
            txt(i).Location = New Point(88, 4 + i * 30)
            txt(i).Size = New Size(106, 24)
            txt(i).TextAlign = HorizontalAlignment.Right
            ' Only the points-to-use box takes typing.
            txt(i).ReadOnly = txt(i) IsNot TxtUsePnt
            Me.Controls.Add(lbl)
            Me.Controls.Add(txt(i))
        Next
        BtnOk.Text = "확인"
        BtnOk.Location = New Point(120, 160)
        BtnOk.Size = New Size(74, 28)
        Me.Controls.Add(BtnOk)
    End Sub

    Private Sub TxtUsePnt_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtUsePnt.TextChanged
        ' Val reads an empty or non-numeric text as 0. With 1000 held, 50 saved and "300" typed,
        ' g_dUsePoint becomes 300 and the total 750, recomputed on every keystroke.
        g_dUsePoint = Val(TxtUsePnt.Text)
        TxtTotalPnt.Text = Val(TxtOldPnt.Text) + Val(TxtSavePnt.Text) - g_dUsePoint
    End Sub

    Private Sub BtnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' g_dUsePoint is already current from TextChanged, so closing needs to write nothing back.
        Me.Close()
    End Sub

End Class
