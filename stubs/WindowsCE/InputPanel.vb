' Stand-in for Microsoft.WindowsCE.Forms.InputPanel, the Windows CE device's soft keyboard. There is
' none here: the component only joins its container, as the designer creates it.
Imports System.ComponentModel

Namespace Global.Microsoft.WindowsCE.Forms

    Public Class InputPanel
        Inherits Component

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
    End Class

End Namespace
