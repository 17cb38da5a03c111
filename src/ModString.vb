''' <summary>
''' Text helpers for money, dates and the fixed-width slip layouts.
''' </summary>
Public Module ModString

    ''' <summary>A number, given as a number or as numeric text, shown as "#,##0".</summary>
    Public Function MFormat(ByVal value As Object) As String
        Return Format(Val(value), "#,##0")
    End Function

    ''' <summary>Money text such as "1,500" back to a number's text ("1500").</summary>
    Public Function CurrenceNum(ByVal sMoney As String) As String
        Return Replace(sMoney, ",", "")
    End Function

    ''' <summary>
    ''' The text padded with spaces, or cut, to a print width in columns; a character beyond ASCII
    ''' (Hangul) takes two columns on the slip printer.
    ''' </summary>
    Public Function RPad(ByVal sText As String, ByVal nWidth As Integer) As String
        Dim sResult As New Text.StringBuilder
        Dim nUsed As Integer = 0
        For Each ch As Char In sText
            Dim nChar As Integer = IIf(AscW(ch) > 127, 2, 1)
            If nUsed + nChar > nWidth Then Exit For
            sResult.Append(ch)
            nUsed += nChar
        Next
        Return sResult.Append(" "c, nWidth - nUsed).ToString()
    End Function

    ''' <summary>
    ''' Typed text as one field of a request: a TAB, CR or LF in it would end the field or the
    ''' record, so each becomes a space.
    ''' </summary>
    Public Function FieldText(ByVal sText As String) As String
        Return Replace(Replace(Replace(sText, vbTab, " "), vbCr, " "), vbLf, " ")
    End Function

    ''' <summary>A date's text, in the program's short date form, as the server's "yyyy-MM-dd".</summary>
    Public Function DataFormatChange(ByVal sDate As String) As String
        Return Format(CDate(sDate), "yyyy-MM-dd")
    End Function

End Module
