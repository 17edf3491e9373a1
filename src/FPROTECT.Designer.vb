<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FPROTECT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FPROTECT))
        Me.TPATH = New System.Windows.Forms.TextBox()
        Me.CMENU = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetPasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PBAR = New System.Windows.Forms.ProgressBar()
        Me.FDIRBROW = New System.Windows.Forms.FolderBrowserDialog()
        Me.PSTATUS = New System.Windows.Forms.PictureBox()
        Me.BTUNLOCK = New System.Windows.Forms.Button()
        Me.BTLOCK = New System.Windows.Forms.Button()
        Me.VSKIN = New SkinSoft.VisualStyler.VisualStyler(Me.components)
        Me.CKSHOWLAST = New System.Windows.Forms.CheckBox()
        Me.CKSHOWLOG = New System.Windows.Forms.CheckBox()
        Me.CMENU.SuspendLayout()
        CType(Me.PSTATUS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSKIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TPATH
        '
        Me.TPATH.BackColor = System.Drawing.Color.White
        Me.TPATH.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TPATH.ContextMenuStrip = Me.CMENU
        Me.TPATH.Enabled = False
        Me.TPATH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TPATH.ForeColor = System.Drawing.Color.Black
        Me.TPATH.Location = New System.Drawing.Point(2, 8)
        Me.TPATH.Name = "TPATH"
        Me.TPATH.Size = New System.Drawing.Size(347, 20)
        Me.TPATH.TabIndex = 2
        '
        'CMENU
        '
        Me.CMENU.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LockToolStripMenuItem, Me.UnlockToolStripMenuItem, Me.ToolStripSeparator1, Me.SetPasswordToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.CMENU.Name = "CMENU"
        Me.CMENU.Size = New System.Drawing.Size(181, 98)
        '
        'LockToolStripMenuItem
        '
        Me.LockToolStripMenuItem.Image = My.Resources.upload
        Me.LockToolStripMenuItem.Name = "LockToolStripMenuItem"
        Me.LockToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.LockToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LockToolStripMenuItem.Text = "L&ock"
        '
        'UnlockToolStripMenuItem
        '
        Me.UnlockToolStripMenuItem.Image = My.Resources.download
        Me.UnlockToolStripMenuItem.Name = "UnlockToolStripMenuItem"
        Me.UnlockToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.UnlockToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UnlockToolStripMenuItem.Text = "Un&lock"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'SetPasswordToolStripMenuItem
        '
        Me.SetPasswordToolStripMenuItem.Name = "SetPasswordToolStripMenuItem"
        Me.SetPasswordToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.SetPasswordToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.SetPasswordToolStripMenuItem.Text = "Set &Password"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Image = My.Resources.tools
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'PBAR
        '
        Me.PBAR.Location = New System.Drawing.Point(2, 30)
        Me.PBAR.Name = "PBAR"
        Me.PBAR.Size = New System.Drawing.Size(347, 23)
        Me.PBAR.Step = 1
        Me.PBAR.TabIndex = 1
        '
        'PSTATUS
        '
        Me.PSTATUS.BackColor = System.Drawing.Color.Transparent
        Me.PSTATUS.Location = New System.Drawing.Point(326, 87)
        Me.PSTATUS.Name = "PSTATUS"
        Me.PSTATUS.Size = New System.Drawing.Size(25, 23)
        Me.PSTATUS.TabIndex = 4
        Me.PSTATUS.TabStop = False
        '
        'BTUNLOCK
        '
        Me.BTUNLOCK.Image = My.Resources.download
        Me.BTUNLOCK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTUNLOCK.Location = New System.Drawing.Point(178, 72)
        Me.BTUNLOCK.Name = "BTUNLOCK"
        Me.BTUNLOCK.Size = New System.Drawing.Size(75, 23)
        Me.BTUNLOCK.TabIndex = 1
        Me.BTUNLOCK.Text = "Unlock"
        Me.BTUNLOCK.UseVisualStyleBackColor = True
        '
        'BTLOCK
        '
        Me.BTLOCK.Image = My.Resources.upload
        Me.BTLOCK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BTLOCK.Location = New System.Drawing.Point(102, 72)
        Me.BTLOCK.Name = "BTLOCK"
        Me.BTLOCK.Size = New System.Drawing.Size(75, 23)
        Me.BTLOCK.TabIndex = 0
        Me.BTLOCK.Text = "Lock"
        Me.BTLOCK.UseVisualStyleBackColor = True
        '
        'VSKIN
        '
        Me.VSKIN.HostForm = Me
        Me.VSKIN.License = CType(resources.GetObject("VSKIN.License"), SkinSoft.VisualStyler.Licensing.VisualStylerLicense)
        Me.VSKIN.LoadVisualStyle(Nothing, "Orbe (soft).vssf")
        '
        'CKSHOWLAST
        '
        Me.CKSHOWLAST.AutoSize = True
        Me.CKSHOWLAST.Location = New System.Drawing.Point(12, 63)
        Me.CKSHOWLAST.Name = "CKSHOWLAST"
        Me.CKSHOWLAST.Size = New System.Drawing.Size(76, 17)
        Me.CKSHOWLAST.TabIndex = 5
        Me.CKSHOWLAST.Text = "Show &Last"
        Me.CKSHOWLAST.UseVisualStyleBackColor = True
        '
        'CKSHOWLOG
        '
        Me.CKSHOWLOG.AutoSize = True
        Me.CKSHOWLOG.Location = New System.Drawing.Point(12, 86)
        Me.CKSHOWLOG.Name = "CKSHOWLOG"
        Me.CKSHOWLOG.Size = New System.Drawing.Size(74, 17)
        Me.CKSHOWLOG.TabIndex = 6
        Me.CKSHOWLOG.Text = "Sho&w Log"
        Me.CKSHOWLOG.UseVisualStyleBackColor = True
        '
        'FPROTECT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(352, 111)
        Me.ContextMenuStrip = Me.CMENU
        Me.Controls.Add(Me.CKSHOWLOG)
        Me.Controls.Add(Me.CKSHOWLAST)
        Me.Controls.Add(Me.PSTATUS)
        Me.Controls.Add(Me.PBAR)
        Me.Controls.Add(Me.TPATH)
        Me.Controls.Add(Me.BTUNLOCK)
        Me.Controls.Add(Me.BTLOCK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FPROTECT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elnetro Folder Protector"
        Me.CMENU.ResumeLayout(False)
        CType(Me.PSTATUS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VSKIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTLOCK As System.Windows.Forms.Button
    Friend WithEvents BTUNLOCK As System.Windows.Forms.Button
    Friend WithEvents TPATH As System.Windows.Forms.TextBox
    Friend WithEvents PBAR As System.Windows.Forms.ProgressBar
    Friend WithEvents FDIRBROW As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents PSTATUS As System.Windows.Forms.PictureBox
    Friend WithEvents CMENU As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnlockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VSKIN As SkinSoft.VisualStyler.VisualStyler
    Friend WithEvents CKSHOWLOG As System.Windows.Forms.CheckBox
    Friend WithEvents CKSHOWLAST As System.Windows.Forms.CheckBox

End Class
