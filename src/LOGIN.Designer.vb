<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LOGIN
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
        Me.LBPASSWORD = New System.Windows.Forms.Label()
        Me.TPASSWORD = New System.Windows.Forms.TextBox()
        Me.BTLOGIN = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LBPASSWORD
        '
        Me.LBPASSWORD.AutoSize = True
        Me.LBPASSWORD.Location = New System.Drawing.Point(8, 6)
        Me.LBPASSWORD.Name = "LBPASSWORD"
        Me.LBPASSWORD.Size = New System.Drawing.Size(53, 13)
        Me.LBPASSWORD.TabIndex = 0
        Me.LBPASSWORD.Text = "PASSWORD"
        '
        'TPASSWORD
        '
        Me.TPASSWORD.BackColor = System.Drawing.Color.White
        Me.TPASSWORD.Location = New System.Drawing.Point(8, 34)
        Me.TPASSWORD.Name = "TPASSWORD"
        Me.TPASSWORD.Size = New System.Drawing.Size(268, 20)
        Me.TPASSWORD.TabIndex = 1
        Me.TPASSWORD.UseSystemPasswordChar = True
        '
        'BTLOGIN
        '
        Me.BTLOGIN.Location = New System.Drawing.Point(100, 58)
        Me.BTLOGIN.Name = "BTLOGIN"
        Me.BTLOGIN.Size = New System.Drawing.Size(75, 23)
        Me.BTLOGIN.TabIndex = 2
        Me.BTLOGIN.Text = "Login"
        Me.BTLOGIN.UseVisualStyleBackColor = True
        '
        'LOGIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 86)
        Me.Controls.Add(Me.LBPASSWORD)
        Me.Controls.Add(Me.TPASSWORD)
        Me.Controls.Add(Me.BTLOGIN)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "LOGIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login . . ."
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LBPASSWORD As System.Windows.Forms.Label
    Friend WithEvents TPASSWORD As System.Windows.Forms.TextBox
    Friend WithEvents BTLOGIN As System.Windows.Forms.Button
End Class
