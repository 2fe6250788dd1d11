Public Class FrmLogin

    Dim myconn As New pconn

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty box matches no user and is refused like a wrong pair.
        If myconn.MyDataCmd("select count(*) from users where username = @p0 and password = @p1", TextBox1.Text, TextBox2.Text) > 0 Then
            ' The login form stays the main form, hidden, so the program ends when it is closed.
            Me.Hide()
            FrmMain.Show()
        Else
            MsgBox("Wrong user name or password.", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
