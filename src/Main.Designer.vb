Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.ToolStripButton()
        Me.btnSettings = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.slideUp = New System.Windows.Forms.Timer(Me.components)
        Me.slideDown = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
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
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.act = New System.Windows.Forms.Timer(Me.components)
        Me.tray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.tick = New System.Windows.Forms.Timer(Me.components)
        Me.chk = New System.ComponentModel.BackgroundWorker()
        Me.btnNew = New SolleReltripSplitButton(Me.components)
        Me.btnCustomForm = New SolleReltripMenuItem(Me.components)
        Me.btnRectangle = New SolleReltripMenuItem(Me.components)
        Me.btnWindow = New SolleReltripMenuItem(Me.components)
        Me.btnFullScreen = New SolleReltripMenuItem(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rc.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        resources.ApplyResources(Me.Button2, "Button2")
        Me.Button2.Name = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        resources.ApplyResources(Me.Button3, "Button3")
        Me.Button3.Name = "Button3"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Image = My.Resources.Resources.cancel24px
        Me.btnCancel.Name = "btnCancel"
        '
        'btnSettings
        '
        Me.btnSettings.Image = My.Resources.Resources.settings24px
        resources.ApplyResources(Me.btnSettings, "btnSettings")
        Me.btnSettings.Name = "btnSettings"
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnCancel, Me.btnSettings})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.ShowItemToolTips = False
        '
        'slideUp
        '
        Me.slideUp.Interval = 1
        '
        'slideDown
        '
        Me.slideDown.Interval = 1
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.ContextMenuStrip = Me.rc
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.full_0
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'rc
        '
        Me.rc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TakeAScreenShotToolStripMenuItem, Me.ToolStripMenuItem3, Me.CaptureFreeRectangleRegionToolStripMenuItem, Me.CaptureFreeStyleRegionToolStripMenuItem, Me.ToolStripMenuItem1, Me.SettingsToolStripMenuItem, Me.VisitZalvavexcomToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.rc.Name = "ContextMenuStrip1"
        resources.ApplyResources(Me.rc, "rc")
        '
        'TakeAScreenShotToolStripMenuItem
        '
        Me.TakeAScreenShotToolStripMenuItem.Image = My.Resources.Resources.Clipping_Pictures_icon
        Me.TakeAScreenShotToolStripMenuItem.Name = "TakeAScreenShotToolStripMenuItem"
        resources.ApplyResources(Me.TakeAScreenShotToolStripMenuItem, "TakeAScreenShotToolStripMenuItem")
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'CaptureFreeRectangleRegionToolStripMenuItem
        '
        Me.CaptureFreeRectangleRegionToolStripMenuItem.Image = My.Resources.Resources.Cursor_Select_icon
        Me.CaptureFreeRectangleRegionToolStripMenuItem.Name = "CaptureFreeRectangleRegionToolStripMenuItem"
        resources.ApplyResources(Me.CaptureFreeRectangleRegionToolStripMenuItem, "CaptureFreeRectangleRegionToolStripMenuItem")
        '
        'CaptureFreeStyleRegionToolStripMenuItem
        '
        Me.CaptureFreeStyleRegionToolStripMenuItem.Image = My.Resources.Resources.Actions_draw_calligraphic_icon
        Me.CaptureFreeStyleRegionToolStripMenuItem.Name = "CaptureFreeStyleRegionToolStripMenuItem"
        resources.ApplyResources(Me.CaptureFreeStyleRegionToolStripMenuItem, "CaptureFreeStyleRegionToolStripMenuItem")
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = My.Resources.Resources.Actions_configure_toolbars_icon
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        resources.ApplyResources(Me.SettingsToolStripMenuItem, "SettingsToolStripMenuItem")
        '
        'VisitZalvavexcomToolStripMenuItem
        '
        Me.VisitZalvavexcomToolStripMenuItem.Image = My.Resources.Resources.Folder_Black_Web_icon
        Me.VisitZalvavexcomToolStripMenuItem.Name = "VisitZalvavexcomToolStripMenuItem"
        resources.ApplyResources(Me.VisitZalvavexcomToolStripMenuItem, "VisitZalvavexcomToolStripMenuItem")
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.Actions_window_close_icon
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.ContextMenuStrip = Me.rc
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.sq_2
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.ContextMenuStrip = Me.rc
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.nb_0
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.ContextMenuStrip = Me.rc
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.pen_0
        resources.ApplyResources(Me.PictureBox4, "PictureBox4")
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.ContextMenuStrip = Me.rc
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = My.Resources.Resources.ST_0
        resources.ApplyResources(Me.PictureBox5, "PictureBox5")
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.TabStop = False
        '
        'Button4
        '
        resources.ApplyResources(Me.Button4, "Button4")
        Me.Button4.Name = "Button4"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'act
        '
        Me.act.Enabled = True
        '
        'tray
        '
        Me.tray.ContextMenuStrip = Me.rc
        resources.ApplyResources(Me.tray, "tray")
        '
        'tick
        '
        Me.tick.Interval = 500
        '
        'btnNew
        '
        Me.btnNew.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCustomForm, Me.btnRectangle, Me.btnWindow, Me.btnFullScreen})
        Me.btnNew.Image = My.Resources.Resources.shooter24px
        resources.ApplyResources(Me.btnNew, "btnNew")
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Pushed = False
        '
        'btnCustomForm
        '
        resources.ApplyResources(Me.btnCustomForm, "btnCustomForm")
        Me.btnCustomForm.Mode = Enums.ScreenMode.Custom
        Me.btnCustomForm.Name = "btnCustomForm"
        Me.btnCustomForm.Tag = ""
        '
        'btnRectangle
        '
        resources.ApplyResources(Me.btnRectangle, "btnRectangle")
        Me.btnRectangle.Mode = Enums.ScreenMode.Rectangle
        Me.btnRectangle.Name = "btnRectangle"
        Me.btnRectangle.Tag = ""
        '
        'btnWindow
        '
        resources.ApplyResources(Me.btnWindow, "btnWindow")
        Me.btnWindow.Mode = Enums.ScreenMode.Window
        Me.btnWindow.Name = "btnWindow"
        Me.btnWindow.Tag = ""
        '
        'btnFullScreen
        '
        resources.ApplyResources(Me.btnFullScreen, "btnFullScreen")
        Me.btnFullScreen.Mode = Enums.ScreenMode.Full
        Me.btnFullScreen.Name = "btnFullScreen"
        Me.btnFullScreen.Tag = ""
        '
        'Main
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImage = My.Resources.Resources._00
        Me.ContextMenuStrip = Me.rc
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.rc.ResumeLayout(false)
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox5,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents btnNew As SolleReltripSplitButton
    Friend WithEvents btnCustomForm As SolleReltripMenuItem
    Friend WithEvents btnRectangle As SolleReltripMenuItem
    Friend WithEvents btnWindow As SolleReltripMenuItem
    Friend WithEvents btnFullScreen As SolleReltripMenuItem
    Friend WithEvents btnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents slideUp As System.Windows.Forms.Timer
    Friend WithEvents slideDown As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents act As System.Windows.Forms.Timer
    Friend WithEvents rc As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tray As System.Windows.Forms.NotifyIcon
    Friend WithEvents CaptureFreeRectangleRegionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptureFreeStyleRegionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TakeAScreenShotToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitZalvavexcomToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tick As System.Windows.Forms.Timer
    Friend WithEvents chk As System.ComponentModel.BackgroundWorker

End Class
