' Registers a new customer from the new-customer panel. Save_Comp checks the required code and
' name and rejects a code the customer table already holds. It then builds a tab-separated request
' with a header line and one record line and sends it through GetSQLResult. A successful reply
' shows the save panel and starts Timer1. Both save buttons and both close buttons share one
' handler each.
Partial Public Class FrmInfo
    Inherits System.Windows.Forms.Form


    Private Sub Save_Comp()

        Dim ssact As String = ""
        ' A failed check exits with focus on the offending box and leaves the panel open for
        ' correction.
        If TxtCusCode.Text = "" Then
            MsgBox("거래처 코드는 필수 입력 자료입니다.")
            TxtCusCode.Focus()
            Exit Sub
        End If

        If TxtCompName.Text = "" Then
            MsgBox("상호명은 필수 입력 자료입니다.")
            TxtCompName.Focus()
            Exit Sub
        End If

        ' Single quotes are doubled so that a code containing an apostrophe still forms a valid
        ' condition in the count query.
        If GetSQLCountSVR("customer", "code = '" & Replace(Trim(TxtCusCode.Text), "'", "''") & "' ") <> 0 Then
            MsgBox(Trim(TxtCusCode.Text) & " 는 이미 등록된 코드 입니다.")
            TxtCusCode.Focus()
            Exit Sub
        End If

        ssact = "020"
        Dim sResult As String
        Dim strsend As String = ""

        ' The header carries login, user, action "020" and the value 17, which equals the number
        ' of record fields that follow.
        strsend = strsend & g_sLogginID & vbTab & g_sUsercode & vbTab & ssact & vbTab & "17" & vbCr

        ' Combo boxes are sent as their index, so reordering their items changes what is stored;
        ' no selection sends -1.
        strsend = strsend & Me.CmbGubun.SelectedIndex & vbTab
        strsend = strsend & Me.CmbTax.SelectedIndex & vbTab
        ' The server reads fields by position, so their order must not change, and typed text
        ' goes through FieldText so that a TAB or line break in it cannot shift them.
        strsend = strsend & FieldText(Me.TxtCusCode.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtCompName.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtCeoName.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtOffNum.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtTele.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtFaxNum.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtHP.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtZipCode.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtAddr1.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtAddr2.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtUpte.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtUpjong.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtEmail.Text) & vbTab
        strsend = strsend & FieldText(Me.TxtMemo.Text) & vbTab
        ' The final vbCr ends the record after the seventeenth field.
        strsend = strsend & g_nOcode & vbCr

        sResult = GetSQLResult(strsend)

        ' A reply starting with "e" is a failure. Any other reply is treated as saved.
        If sResult.Substring(0, 1) <> "e" Then
            MessageSave()
        Else
            MessageBox.Show("신규 거래처 등록 오류")
        End If

        ' Reached on success or error, so the panel closes either way.
        PnlNewComp.Visible = False

    End Sub


    Private Sub MessageSave()

        Try

            ' Timer1 runs on the shared g_nTimerTime interval once the confirmation is shown.
            PnlSave.Location = New Drawing.Point(50, 114)
            PnlSave.Visible = True
            Timer1.Interval = g_nTimerTime
            Timer1.Enabled = True

        Catch myException As Exception
            MsgBox(myException.Message)
        End Try

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Save_Comp()
    End Sub

    Private Sub BtnNewClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewClose.Click
        PnlNewComp.Visible = False
    End Sub

    Private Sub BtnNewClose2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewClose2.Click
        ' Delegates so both close buttons behave identically.
        BtnNewClose_Click(sender, e)
    End Sub

    Private Sub BtnSave2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave2.Click
        BtnSave_Click(sender, e)
    End Sub

End Class
