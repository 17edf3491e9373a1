<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SETPASSWORD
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
        Me.BTSAVE = New System.Windows.Forms.Button()
        Me.TPASSWORD = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'BTSAVE
        '
        Me.BTSAVE.Location = New System.Drawing.Point(100, 28)
        Me.BTSAVE.Name = "BTSAVE"
        Me.BTSAVE.Size = New System.Drawing.Size(75, 23)
        Me.BTSAVE.TabIndex = 3
        Me.BTSAVE.Text = "Save"
        Me.BTSAVE.UseVisualStyleBackColor = True
        '
        'TPASSWORD
        '
        Me.TPASSWORD.BackColor = System.Drawing.Color.White
        Me.TPASSWORD.Location = New System.Drawing.Point(8, 6)
        Me.TPASSWORD.Name = "TPASSWORD"
        Me.TPASSWORD.Size = New System.Drawing.Size(268, 20)
        Me.TPASSWORD.TabIndex = 2
        Me.TPASSWORD.UseSystemPasswordChar = True
        '
        'SETPASSWORD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 56)
        Me.Controls.Add(Me.BTSAVE)
        Me.Controls.Add(Me.TPASSWORD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "SETPASSWORD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "New Password . . ."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BTSAVE As System.Windows.Forms.Button
    Friend WithEvents TPASSWORD As System.Windows.Forms.TextBox
End Class
