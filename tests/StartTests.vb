''' <summary>Job 1: the start reads the settings and the user's row, and the menu opens each screen.</summary>
Public Class StartTests
    Inherits ServerTest

    <Fact>
    Public Sub Start_ReadsSettingsAndUser_AndMenuOpensEachScreen()
        ' The constructor already loaded defaults; setting these two and calling LoadSettings
        ' again shows they are copied into the _Opt values, while KeyNumView, left unset, keeps
        ' "False".
        modMain.g_Settings("PrintTitle") = "거래명세표"
        modMain.g_Settings("SelectMyStore") = "2"
        modMain.LoadSettings()
        Assert.Equal("거래명세표", modMain.PrintTitle_Opt)
        Assert.Equal(2, modMain.SelectMyStore_Opt)
        Assert.Equal("False", modMain.KeyNumView_Opt)

        ' These come from LoadUser, which the ServerTest constructor ran against the seed
        ' database.
        Assert.Equal("김영업", modMain.g_sUsernm)
        Assert.Equal("010-1234-5678", modMain.g_sUserhp)
        Assert.Equal(1, modTransServer.g_nOcode)

        Dim menu As FrmMain = Shown(New FrmMain)
        ' DoEvents after each click lets the opened form show before the next click.
        For Each btn As Button In New Button() {menu.BtnInput, menu.BtnInfo, menu.BtnTradeInfo, menu.BtnMove}
            Click(btn)
            Application.DoEvents()
        Next
        Dim names As New List(Of String)
        For Each f As Form In Application.OpenForms
            names.Add(f.Name & f.GetType().Name)
        Next
        ' Each entry ends with the form's type name, so these checks hold whatever the form's Name
        ' is.
        Assert.Contains(names, Function(n) n.EndsWith("FrmInput"))
        Assert.Contains(names, Function(n) n.EndsWith("FrmInfo"))
        Assert.Contains(names, Function(n) n.EndsWith("FrmTradeInfo"))
        Assert.Contains(names, Function(n) n.EndsWith("FrmMove"))
        Assert.Empty(Boxes.Messages)
    End Sub

    <Fact>
    Public Sub Start_WithoutServer_UserIsNotRead()
        modTransServer.g_nServerPort = 1
        Assert.False(modMain.LoadUser())
        Assert.Equal("e", modTransServer.GetSQLResult("x"))
    End Sub

End Class
