''' <summary>
''' One mode in the capture button's list.
''' </summary>
Public Class SolleReltripMenuItem
    Inherits ToolStripMenuItem

    Public Sub New(container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>What a capture in this mode takes.</summary>
    Public Property Mode As Enums.ScreenMode

    ''' <summary>The hint Label1 shows while a capture in this mode runs.</summary>
    Public Property Info As String
End Class
