<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nb_settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkAutostart = New System.Windows.Forms.CheckBox()
        Me.chkVisi = New System.Windows.Forms.CheckBox()
        Me.chkCtrlC = New System.Windows.Forms.CheckBox()
        Me.chkCtrlV = New System.Windows.Forms.CheckBox()
        Me.chkPrintScreen = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'chkAutostart
        '
        Me.chkAutostart.AutoSize = True
        Me.chkAutostart.Location = New System.Drawing.Point(12, 12)
        Me.chkAutostart.Name = "chkAutostart"
        Me.chkAutostart.TabIndex = 0
        Me.chkAutostart.Text = "Start with the system"
        Me.chkAutostart.UseVisualStyleBackColor = True
        '
        'chkVisi
        '
        Me.chkVisi.AutoSize = True
        Me.chkVisi.Location = New System.Drawing.Point(12, 37)
        Me.chkVisi.Name = "chkVisi"
        Me.chkVisi.TabIndex = 1
        Me.chkVisi.Text = "Show the bar when the program starts"
        Me.chkVisi.UseVisualStyleBackColor = True
        '
        'chkCtrlC
        '
        Me.chkCtrlC.AutoSize = True
        Me.chkCtrlC.Location = New System.Drawing.Point(12, 62)
        Me.chkCtrlC.Name = "chkCtrlC"
        Me.chkCtrlC.TabIndex = 2
        Me.chkCtrlC.Text = "Capture a rectangle region with Ctrl + Shift + C"
        Me.chkCtrlC.UseVisualStyleBackColor = True
        '
        'chkCtrlV
        '
        Me.chkCtrlV.AutoSize = True
        Me.chkCtrlV.Location = New System.Drawing.Point(12, 87)
        Me.chkCtrlV.Name = "chkCtrlV"
        Me.chkCtrlV.TabIndex = 3
        Me.chkCtrlV.Text = "Capture a free style region with Ctrl + Shift + V"
        Me.chkCtrlV.UseVisualStyleBackColor = True
        '
        'chkPrintScreen
        '
        Me.chkPrintScreen.AutoSize = True
        Me.chkPrintScreen.Location = New System.Drawing.Point(12, 112)
        Me.chkPrintScreen.Name = "chkPrintScreen"
        Me.chkPrintScreen.TabIndex = 4
        Me.chkPrintScreen.Text = "Take a screen shot with Print Screen"
        Me.chkPrintScreen.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(132, 142)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(213, 142)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'nb_settings
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(300, 177)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.chkPrintScreen)
        Me.Controls.Add(Me.chkCtrlV)
        Me.Controls.Add(Me.chkCtrlC)
        Me.Controls.Add(Me.chkVisi)
        Me.Controls.Add(Me.chkAutostart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "nb_settings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkAutostart As System.Windows.Forms.CheckBox
    Friend WithEvents chkVisi As System.Windows.Forms.CheckBox
    Friend WithEvents chkCtrlC As System.Windows.Forms.CheckBox
    Friend WithEvents chkCtrlV As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrintScreen As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
