' Stand-in for the handheld's soft keyboard (Microsoft.WindowsCE.Forms.InputPanel), which is not to
' be had off the device. It only keeps the Enabled flag that the screens set and read.
Namespace Global.Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Inherits System.ComponentModel.Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Property Enabled As Boolean

    End Class

End Namespace
