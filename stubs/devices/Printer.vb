' Stand-in for the handheld's slip printer (Bluebird.BIP.Printer.Printer), which is not to be had
' off the device. What would be printed is appended as plain text to OutputFile, so that what a
' print produced can be read; font, density and spacing settings are accepted and not drawn.
Namespace Global.Bluebird.BIP.Printer

    Public Class Printer

        Public Enum PrinterType
            Thermal = 0
        End Enum

        ''' <summary>The text file that stands for the paper.</summary>
        Public Shared Property OutputFile As String = IO.Path.Combine(IO.Path.GetTempPath(), "synovo-printer.txt")

        Private m_Writer As IO.StreamWriter

        Public Function Open(ByVal port As Integer) As Boolean
            m_Writer = New IO.StreamWriter(OutputFile, True, Text.Encoding.UTF8)
            Return True
        End Function

        Public Sub SetDensity(ByVal density As Integer)
        End Sub

        Public Sub SetLineSpacing(ByVal spacing As Integer)
        End Sub

        Public Sub RegisterFontType(ByVal fontType As Integer)
        End Sub

        Public Sub PrintText(ByVal text As String, Optional ByVal font As Integer = 0)
            m_Writer.Write(text)
        End Sub

        Public Sub WaitUntilPrintEnd()
            If m_Writer IsNot Nothing Then m_Writer.Flush()
        End Sub

        Public Sub Close()
            If m_Writer IsNot Nothing Then m_Writer.Close()
            m_Writer = Nothing
        End Sub

    End Class

End Namespace
