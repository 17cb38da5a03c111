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
    Public g_nTimerTime As Integer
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
    Public PrintTitle_Opt As String
    Public PrintMemo_Opt As String
    Public PrintBlank_Opt As String
    Public PrintPageNum_Opt As String
    Public PrintFont_Opt As String
    Public PrintPreviewUse_Opt As String
    Public PrtTitleVeiw_Opt As String
    Public PrtDateVeiw_Opt As String
    Public PrtGongVeiw_Opt As String
    Public PrtBatVeiw_Opt As String
    Public PrtTotalCnt_Opt As String
    Public PrtTotalVeiw_Opt As String
    Public PrtToipVeiw_Opt As String
    Public PrtOldMisuVeiw_Opt As String
    Public PrtNowMisuVeiw_Opt As String
    Public PrtPointVeiw_Opt As String
    Public PrtSainVeiw_Opt As String
    Public KeyBoardView_Opt As String
    Public KeyNumView_Opt As String
    Public SelectMyStore_Opt As Integer
    Public SelectDCKind_Opt As Integer
    Public SelectJuBuy_Opt As String
    Public SelectBoxUse_Opt As String
    Public SelectStartSave_Opt As String
    Public SelectStockMsg_Opt As String
    Public SelectSPPrice_Opt As String
    Public SelectInJego_Opt As String
    Public SpecialPriceUse_Opt As String
    Public UseMultyPrice_Opt As String
    Public PointUse_opt As String
    Public BUYPRICEHIDE_Opt As String
    ''' <summary>The base of a multi-price: "0" buy price, "1" sale price, "2" base price.</summary>
    Public DanBase As String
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

    ''' <summary>Reads the server, the user and every option from the settings, each with its default.</summary>
    Public Sub LoadSettings()
        g_sServerIP = GetOptionValue("ServerIP", "127.0.0.1")
        g_nServerPort = Val(GetOptionValue("ServerPort", 9100))
        g_sLogginID = GetOptionValue("LogginID", "")
        g_sUsercode = GetOptionValue("Usercode", "")
        g_nTimerTime = Val(GetOptionValue("TimerTime", 1000))
        g_dPointPecent = Val(GetOptionValue("PointPecent", 0))
        g_iTypeWon = Val(GetOptionValue("TypeWon", 0))
        g_iTypeWonRnd = Val(GetOptionValue("TypeWonRnd", 0))
        DanBase = GetOptionValue("DanBase", "1")

        PrintTitle_Opt = GetOptionValue("PrintTitle", "")
        PrintMemo_Opt = GetOptionValue("PrintMemo", "")
        PrintBlank_Opt = GetOptionValue("PrintBlank", "0")
        PrintPageNum_Opt = GetOptionValue("PrintPageNum", "1")
        PrintFont_Opt = GetOptionValue("PrintFont", "False")
        PrintPreviewUse_Opt = GetOptionValue("PrintPreviewUse", "False")
        PrtTitleVeiw_Opt = GetOptionValue("PrtTitleVeiw", "False")
        PrtDateVeiw_Opt = GetOptionValue("PrtDateVeiw", "False")
        PrtGongVeiw_Opt = GetOptionValue("PrtGongVeiw", "False")
        PrtBatVeiw_Opt = GetOptionValue("PrtBatVeiw", "False")
        PrtTotalCnt_Opt = GetOptionValue("PrtTotalCnt", "False")
        PrtTotalVeiw_Opt = GetOptionValue("PrtTotalVeiw", "False")
        PrtToipVeiw_Opt = GetOptionValue("PrtToipVeiw", "False")
        PrtOldMisuVeiw_Opt = GetOptionValue("PrtOldMisuVeiw", "False")
        PrtNowMisuVeiw_Opt = GetOptionValue("PrtNowMisuVeiw", "False")
        PrtPointVeiw_Opt = GetOptionValue("PrtPointVeiw", "False")
        PrtSainVeiw_Opt = GetOptionValue("PrtSainVeiw", "False")
        KeyBoardView_Opt = GetOptionValue("KeyBoardView", "False")
        KeyNumView_Opt = GetOptionValue("KeyNumView", "False")
        SelectMyStore_Opt = Val(GetOptionValue("SelectMyStore", 0))
        SelectDCKind_Opt = Val(GetOptionValue("SelectDCKind", 0))
        SelectJuBuy_Opt = GetOptionValue("SelectJuBuy", "False")
        SelectBoxUse_Opt = GetOptionValue("SelectBoxUse", "False")
        SelectStartSave_Opt = GetOptionValue("SelectStartSave", "False")
        SelectStockMsg_Opt = GetOptionValue("SelectStockMsg", "False")
        SelectSPPrice_Opt = GetOptionValue("SelectSPPrice", "False")
        SelectInJego_Opt = GetOptionValue("SelectInJego", "False")
        SpecialPriceUse_Opt = GetOptionValue("SpecialPriceUse", "0")
        UseMultyPrice_Opt = GetOptionValue("UseMultyPrice", "False")
        PointUse_opt = GetOptionValue("PointUse", "False")
        BUYPRICEHIDE_Opt = GetOptionValue("BUYPRICEHIDE", "False")
    End Sub

    ''' <summary>
    ''' Reads the user's name, phone and office from the user's local_user row; False when the
    ''' server does not answer or has no such user.
    ''' </summary>
    Public Function LoadUser() As Boolean
        Dim sResult As String = SendSQL("SELECT name, hp, ocode FROM local_user WHERE code = '" & Replace(g_sUsercode, "'", "''") & "'", 3)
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
