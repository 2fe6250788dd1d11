Public Class FrmMain

    Private Sub ImmunizationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImmunizationToolStripMenuItem.Click
        FrmImmunization.MdiParent = Me
        FrmImmunization.Show()
    End Sub

    Private Sub FrmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' FrmLogin is the main form: closing it ends the program.
        FrmLogin.Close()
    End Sub

End Class
