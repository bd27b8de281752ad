<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class systray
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(systray))
        Me.rc = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TakeAScreenShotToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CaptureFreeRectangleRegionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CaptureFreeStyleRegionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitZalvavexcomToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.rc.SuspendLayout()
        Me.SuspendLayout()
        '
        'rc
        '
        Me.rc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TakeAScreenShotToolStripMenuItem, Me.ToolStripMenuItem3, Me.CaptureFreeRectangleRegionToolStripMenuItem, Me.CaptureFreeStyleRegionToolStripMenuItem, Me.ToolStripMenuItem1, Me.SettingsToolStripMenuItem, Me.VisitZalvavexcomToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.rc.Name = "ContextMenuStrip1"
        Me.rc.Size = New System.Drawing.Size(308, 154)
        '
        'TakeAScreenShotToolStripMenuItem
        '
        Me.TakeAScreenShotToolStripMenuItem.Image = My.Resources.Resources.Clipping_Pictures_icon
        Me.TakeAScreenShotToolStripMenuItem.Name = "TakeAScreenShotToolStripMenuItem"
        Me.TakeAScreenShotToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.TakeAScreenShotToolStripMenuItem.Text = "Take a Screen Shot"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(304, 6)
        '
        'CaptureFreeRectangleRegionToolStripMenuItem
        '
        Me.CaptureFreeRectangleRegionToolStripMenuItem.Image = My.Resources.Resources.Cursor_Select_icon
        Me.CaptureFreeRectangleRegionToolStripMenuItem.Name = "CaptureFreeRectangleRegionToolStripMenuItem"
        Me.CaptureFreeRectangleRegionToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.CaptureFreeRectangleRegionToolStripMenuItem.Text = "Capture Rectangle Region ( Ctrl + Shift + C )"
        '
        'CaptureFreeStyleRegionToolStripMenuItem
        '
        Me.CaptureFreeStyleRegionToolStripMenuItem.Image = My.Resources.Resources.Actions_draw_calligraphic_icon
        Me.CaptureFreeStyleRegionToolStripMenuItem.Name = "CaptureFreeStyleRegionToolStripMenuItem"
        Me.CaptureFreeStyleRegionToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.CaptureFreeStyleRegionToolStripMenuItem.Text = "Capture Free Style Region ( Ctrl + Shift + V )"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(304, 6)
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = My.Resources.Resources.Actions_configure_toolbars_icon
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'VisitZalvavexcomToolStripMenuItem
        '
        Me.VisitZalvavexcomToolStripMenuItem.Image = My.Resources.Resources.Folder_Black_Web_icon
        Me.VisitZalvavexcomToolStripMenuItem.Name = "VisitZalvavexcomToolStripMenuItem"
        Me.VisitZalvavexcomToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.VisitZalvavexcomToolStripMenuItem.Text = "Visit Zalvavex.com"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(304, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.Actions_window_close_icon
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(307, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'tray
        '
        Me.tray.ContextMenuStrip = Me.rc
        Me.tray.Icon = CType(resources.GetObject("tray.Icon"), System.Drawing.Icon)
        Me.tray.Text = "Belvitia Snap"
        Me.tray.Visible = True
        '
        'systray
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 30)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5000, 5000)
        Me.Name = "systray"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "systray"
        Me.rc.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rc As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TakeAScreenShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CaptureFreeRectangleRegionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptureFreeStyleRegionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitZalvavexcomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tray As System.Windows.Forms.NotifyIcon
End Class
