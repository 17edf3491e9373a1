<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLOG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLOG))
        Me.LISTLOG = New System.Windows.Forms.ListBox()
        Me.CMLOG = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMLOG.SuspendLayout()
        Me.SuspendLayout()
        '
        'LISTLOG
        '
        Me.LISTLOG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.LISTLOG.ContextMenuStrip = Me.CMLOG
        Me.LISTLOG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LISTLOG.FormattingEnabled = True
        Me.LISTLOG.Location = New System.Drawing.Point(0, 0)
        Me.LISTLOG.Name = "LISTLOG"
        Me.LISTLOG.Size = New System.Drawing.Size(862, 499)
        Me.LISTLOG.TabIndex = 0
        '
        'CMLOG
        '
        Me.CMLOG.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearLogToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.CMLOG.Name = "CMLOG"
        Me.CMLOG.Size = New System.Drawing.Size(166, 48)
        '
        'ClearLogToolStripMenuItem
        '
        Me.ClearLogToolStripMenuItem.Name = "ClearLogToolStripMenuItem"
        Me.ClearLogToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ClearLogToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ClearLogToolStripMenuItem.Text = "Clear &Log"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'FLOG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(862, 499)
        Me.Controls.Add(Me.LISTLOG)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FLOG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "[ FILE LOG ]"
        Me.CMLOG.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LISTLOG As System.Windows.Forms.ListBox
    Friend WithEvents CMLOG As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClearLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
