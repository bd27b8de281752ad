''' <summary>
''' The bar's capture button: its button part repeats the checked mode, its drop-down lists the
''' modes.
''' </summary>
Public Class SolleReltripSplitButton
    Inherits ToolStripSplitButton

    Public Sub New(container As System.ComponentModel.IContainer)
        container.Add(Me)
    End Sub

    ''' <summary>True while a capture is running.</summary>
    Public Property Pushed As Boolean

    ''' <summary>The hint Label1 shows when nothing runs.</summary>
    Public Property Info As String
End Class
