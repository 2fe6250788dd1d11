<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label With {.Text = "User name", .Location = New System.Drawing.Point(12, 15), .AutoSize = True}
        Me.Label2 = New System.Windows.Forms.Label With {.Text = "Password", .Location = New System.Drawing.Point(12, 45), .AutoSize = True}
        Me.TextBox1 = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(100, 12), .Width = 160}
        Me.TextBox2 = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(100, 42), .Width = 160, .PasswordChar = "*"c}
        Me.Button1 = New System.Windows.Forms.Button With {.Text = "Log in", .Location = New System.Drawing.Point(185, 75)}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.TextBox1, Me.TextBox2, Me.Button1})
        Me.AcceptButton = Me.Button1
        Me.ClientSize = New System.Drawing.Size(275, 110)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FrmLogin"
        Me.Text = "Medical Personal Diary"
    End Sub
End Class
