''' <summary>
''' The start, the user and the options every screen reads.
''' </summary>
Public Module modMain

#Region " 사용자 "
    Public g_sLogginID As String = ""
    Public g_sUsercode As String = ""
    Public g_sUsernm As String = ""
    Public g_sUserhp As String = ""
#End Region

#Region " 화면 공용 변수 "
    ''' <summary>How long a notice (저장, 삭제, 조회) stays, in milliseconds.</summary>
    Public g_nTimerTime As Integer = 1000
    ''' <summary>The number the pad (FrmNum) edits, and whether a GotFocus may open the pad.</summary>
    Public g_sNum As String = ""
    Public g_bNumView As Boolean = True
    ''' <summary>The customer of the payment panel, and its points.</summary>
    Public g_sCusTomCode As String = ""
    Public g_dSavePoint As Double
    Public g_dUsePoint As Double
    Public g_dCurnpoint As Double
    Public g_dPointPecent As Double
    Public g_dRecepMoney As Double
    ''' <summary>How a multi-price is rounded (0 none, 1 round, 2 up, 3 down), and at which digit.</summary>
    Public g_iTypeWon As Integer
    Public g_iTypeWonRnd As Integer
#End Region

#Region " 옵션 "
    Public PrintTitle_Opt As String = ""
    Public PrintMemo_Opt As String = ""
    Public PrintBlank_Opt As String = "0"
    Public PrintPageNum_Opt As String = "1"
    Public PrintFont_Opt As String = "False"
    Public PrintPreviewUse_Opt As String = "False"
    Public PrtTitleVeiw_Opt As String = "False"
    Public PrtDateVeiw_Opt As String = "False"
    Public PrtGongVeiw_Opt As String = "False"
    Public PrtBatVeiw_Opt As String = "False"
    Public PrtTotalCnt_Opt As String = "False"
    Public PrtTotalVeiw_Opt As String = "False"
    Public PrtToipVeiw_Opt As String = "False"
    Public PrtOldMisuVeiw_Opt As String = "False"
    Public PrtNowMisuVeiw_Opt As String = "False"
    Public PrtPointVeiw_Opt As String = "False"
    Public PrtSainVeiw_Opt As String = "False"
    Public KeyBoardView_Opt As String = "False"
    Public KeyNumView_Opt As String = "False"
    Public SelectMyStore_Opt As Integer = 0
    Public SelectDCKind_Opt As Integer = 0
    Public SelectJuBuy_Opt As String = "False"
    Public SelectBoxUse_Opt As String = "False"
    Public SelectStartSave_Opt As String = "False"
    Public SelectStockMsg_Opt As String = "False"
    Public SelectSPPrice_Opt As String = "False"
    Public SelectInJego_Opt As String = "False"
    Public SpecialPriceUse_Opt As String = "0"
    Public UseMultyPrice_Opt As String = "False"
    Public PointUse_opt As String = "False"
    Public BUYPRICEHIDE_Opt As String = "False"
    ''' <summary>The base of a multi-price: "0" buy price, "1" sale price, "2" base price.</summary>
    Public DanBase As String = "1"
#End Region

    ''' <summary>The program's settings, read from its config file.</summary>
    Public g_Settings As New Specialized.NameValueCollection(Configuration.ConfigurationManager.AppSettings)

    ''' <summary>The setting under sKey, or sDefault when the config file has none.</summary>
    Public Function GetOptionValue(ByVal sKey As String, ByVal sDefault As String) As String
        Dim sValue As String = g_Settings(sKey)
        If sValue Is Nothing Then Return sDefault
        Return sValue
    End Function

    Public Sub Main()
        LoadSettings()
        If Not LoadUser() Then
            MessageBox.Show("서버에 연결할 수 없습니다." & vbCrLf & "사용자 정보를 읽지 못했습니다.")
        End If
        Application.Run(New FrmMain)
    End Sub

    Public Sub LoadSettings()
        g_sServerIP = GetOptionValue("ServerIP", g_sServerIP)
        g_nServerPort = Val(GetOptionValue("ServerPort", g_nServerPort))
        g_sLogginID = GetOptionValue("LogginID", g_sLogginID)
        g_sUsercode = GetOptionValue("Usercode", g_sUsercode)
        g_nTimerTime = Val(GetOptionValue("TimerTime", g_nTimerTime))
        g_dPointPecent = Val(GetOptionValue("PointPecent", g_dPointPecent))
        g_iTypeWon = Val(GetOptionValue("TypeWon", g_iTypeWon))
        g_iTypeWonRnd = Val(GetOptionValue("TypeWonRnd", g_iTypeWonRnd))
        DanBase = GetOptionValue("DanBase", DanBase)

        PrintTitle_Opt = GetOptionValue("PrintTitle", PrintTitle_Opt)
        PrintMemo_Opt = GetOptionValue("PrintMemo", PrintMemo_Opt)
        PrintBlank_Opt = GetOptionValue("PrintBlank", PrintBlank_Opt)
        PrintPageNum_Opt = GetOptionValue("PrintPageNum", PrintPageNum_Opt)
        PrintFont_Opt = GetOptionValue("PrintFont", PrintFont_Opt)
        PrintPreviewUse_Opt = GetOptionValue("PrintPreviewUse", PrintPreviewUse_Opt)
        PrtTitleVeiw_Opt = GetOptionValue("PrtTitleVeiw", PrtTitleVeiw_Opt)
        PrtDateVeiw_Opt = GetOptionValue("PrtDateVeiw", PrtDateVeiw_Opt)
        PrtGongVeiw_Opt = GetOptionValue("PrtGongVeiw", PrtGongVeiw_Opt)
        PrtBatVeiw_Opt = GetOptionValue("PrtBatVeiw", PrtBatVeiw_Opt)
        PrtTotalCnt_Opt = GetOptionValue("PrtTotalCnt", PrtTotalCnt_Opt)
        PrtTotalVeiw_Opt = GetOptionValue("PrtTotalVeiw", PrtTotalVeiw_Opt)
        PrtToipVeiw_Opt = GetOptionValue("PrtToipVeiw", PrtToipVeiw_Opt)
        PrtOldMisuVeiw_Opt = GetOptionValue("PrtOldMisuVeiw", PrtOldMisuVeiw_Opt)
        PrtNowMisuVeiw_Opt = GetOptionValue("PrtNowMisuVeiw", PrtNowMisuVeiw_Opt)
        PrtPointVeiw_Opt = GetOptionValue("PrtPointVeiw", PrtPointVeiw_Opt)
        PrtSainVeiw_Opt = GetOptionValue("PrtSainVeiw", PrtSainVeiw_Opt)
        KeyBoardView_Opt = GetOptionValue("KeyBoardView", KeyBoardView_Opt)
        KeyNumView_Opt = GetOptionValue("KeyNumView", KeyNumView_Opt)
        SelectMyStore_Opt = Val(GetOptionValue("SelectMyStore", SelectMyStore_Opt))
        SelectDCKind_Opt = Val(GetOptionValue("SelectDCKind", SelectDCKind_Opt))
        SelectJuBuy_Opt = GetOptionValue("SelectJuBuy", SelectJuBuy_Opt)
        SelectBoxUse_Opt = GetOptionValue("SelectBoxUse", SelectBoxUse_Opt)
        SelectStartSave_Opt = GetOptionValue("SelectStartSave", SelectStartSave_Opt)
        SelectStockMsg_Opt = GetOptionValue("SelectStockMsg", SelectStockMsg_Opt)
        SelectSPPrice_Opt = GetOptionValue("SelectSPPrice", SelectSPPrice_Opt)
        SelectInJego_Opt = GetOptionValue("SelectInJego", SelectInJego_Opt)
        SpecialPriceUse_Opt = GetOptionValue("SpecialPriceUse", SpecialPriceUse_Opt)
        UseMultyPrice_Opt = GetOptionValue("UseMultyPrice", UseMultyPrice_Opt)
        PointUse_opt = GetOptionValue("PointUse", PointUse_opt)
        BUYPRICEHIDE_Opt = GetOptionValue("BUYPRICEHIDE", BUYPRICEHIDE_Opt)
    End Sub

    ''' <summary>
    ''' Reads the user's name, phone and office from the user's local_user row; False when the
    ''' server does not answer or has no such user.
    ''' </summary>
    Public Function LoadUser() As Boolean
        Dim sSQL As String = g_sLogginID & vbTab & g_sUsercode & vbTab & "002" & vbTab & "3" & vbCr
        sSQL = sSQL & "SELECT name, hp, ocode FROM local_user WHERE code = '" & Replace(g_sUsercode, "'", "''") & "'"
        Dim sResult As String = GetSQLResult(sSQL)
        If sResult.Substring(0, 1) = "e" OrElse sResult = "s" Then Return False
        Dim sReturn() As String = sResult.Substring(1).Split(vbCr)(0).Split(vbTab)
        g_sUsernm = sReturn(0)
        g_sUserhp = sReturn(1)
        g_nOcode = Val(sReturn(2))
        Return True
    End Function

    ''' <summary>The value rounded half away from zero at nDigit places (a negative place rounds to tens).</summary>
    Public Function RoundArith(ByVal dValue As Double, ByVal nDigit As Integer) As Double
        Dim dScale As Double = 10 ^ nDigit
        Return Math.Round(dValue * dScale, MidpointRounding.AwayFromZero) / dScale
    End Function

    ''' <summary>The value rounded up at nDigit places.</summary>
    Public Function RoundRaiseArith(ByVal dValue As Double, ByVal nDigit As Integer) As Double
        Dim dScale As Double = 10 ^ nDigit
        Return Math.Ceiling(dValue * dScale) / dScale
    End Function

    ''' <summary>The value rounded down at nDigit places.</summary>
    Public Function RoundDownArith(ByVal dValue As Double, ByVal nDigit As Integer) As Double
        Dim dScale As Double = 10 ^ nDigit
        Return Math.Floor(dValue * dScale) / dScale
    End Function

End Module
