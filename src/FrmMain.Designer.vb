<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ImmunizationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.ImmunizationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem With {.Text = "&Immunization"}
        Me.MenuStrip1.Items.Add(Me.ImmunizationToolStripMenuItem)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.IsMdiContainer = True
        Me.ClientSize = New System.Drawing.Size(1120, 620)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Name = "FrmMain"
        Me.Text = "Medical Personal Diary"
    End Sub
End Class
