<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Each test drives the forms as the program joins them: My.Forms' default instances, shown, and
' clicked. They need MariaDB with src/schema.sql loaded and an X display (bash .ci/run).
Public Class JobTests
    Implements IDisposable

    ''' <summary>
    ''' Runs twenty passes of the message loop so that queued shows, clicks and timer ticks are
    ''' handled before the caller reads form state. It is a fixed count and does not wait for any
    ''' condition.
    ''' </summary>
    Private Shared Sub Pump()
        For i As Integer = 1 To 20
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Fills and submits the default login form and returns True only when a visible FrmMain exists
    ''' afterwards.
    ''' </summary>
    Private Shared Function LogIn(ByVal user As String, ByVal password As String) As Boolean
        Dim form As FrmLogin = My.MyProject.Forms.FrmLogin
        form.Show()
        Pump()
        form.TextBox1.Text = user
        form.TextBox2.Text = password
        ' A refusal is a modal message box: the timer answers it.
        Dim answered As Boolean
        ' The tick runs on this same UI thread, so it can still fire while PerformClick is blocked
        ' under a modal window.
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   ' Each tick closes every open form whose Modal is True and
                                   ' records that one was answered.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       answered = True
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        form.Button1.PerformClick()
        Pump()
        ' Stops further ticks so that a later test's modal windows are left alone.
        timer.Dispose()
        Dim opened As Boolean = Application.OpenForms.OfType(Of FrmMain)().Any(Function(f) f.Visible)
        ' Requires exactly one outcome: either the main window opened or a modal window was
        ' answered, never both and never neither.
        Assert.NotEqual(opened, answered)
        Return opened
    End Function

    Private Shared Function OpenImmunization() As FrmImmunization
        Dim main As FrmMain = My.MyProject.Forms.FrmMain
        main.Show()
        main.ImmunizationToolStripMenuItem.PerformClick()
        Pump()
        Return main.MdiChildren.OfType(Of FrmImmunization)().Single()
    End Function

    ''' <summary>
    ''' Disposing every open form means My.Forms builds a new default instance on its next use, so
    ''' each test starts with blank forms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub StartShowsLoginAndClosingTheMainWindowEndsTheProgram()
        ' Run starts the message loop with the startup form and returns only once the program
        ' ends. The single tick below does all the work from inside that loop.
        Dim app As New My.MyApplication
        Dim started, loggedIn, ended As Boolean
        Dim shown As FrmLogin = Nothing
        Dim timer As New Timer With {.Interval = 500}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   Try
                                       shown = app.OpenForms.OfType(Of FrmLogin)().Single()
                                       started = shown.Visible
                                       loggedIn = LogIn("admin", "admin")
                                       app.OpenForms.OfType(Of FrmMain)().Single().Close()
                                       ' Closing FrmMain makes its FormClosed handler close
                                       ' FrmLogin, so the login form should be disposed by now.
                                       ended = shown.IsDisposed
                                   Finally
                                       ' Closes the login form if an earlier step threw, so that
                                       ' Run can still return.
                                       If shown IsNot Nothing AndAlso Not shown.IsDisposed Then shown.Close()
                                   End Try
                               End Sub
        timer.Start()
        app.Run(New String() {})
        Assert.True(started)
        Assert.True(loggedIn)
        Assert.True(ended)
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPair()
        Assert.False(LogIn("admin", "Admin"))
        Assert.True(LogIn("admin", "admin"))
    End Sub

    <Fact>
    Public Sub MenuEntryOpensImmunizationCentredInTheMainWindow()
        Dim f As FrmImmunization = OpenImmunization()
        Assert.True(f.IsMdiChild)
        ' Allows half a pixel for an odd size difference. For example, parent 601 and form 300
        ' give 150.5, so a Top of 150 or 151 both pass.
        Assert.InRange(f.Top, (f.Parent.Height - f.Height) / 2 - 0.5, (f.Parent.Height - f.Height) / 2 + 0.5)
        Assert.InRange(f.Left, (f.Parent.Width - f.Width) / 2 - 0.5, (f.Parent.Width - f.Width) / 2 + 0.5)
    End Sub

    <Fact>
    Public Sub SaveStoresEachRowInItsImmuniColumns()
        Dim f As FrmImmunization = OpenImmunization()
        ' The designer adds each row's date, remark and note in the order of the Immuni columns.
        Dim boxes As List(Of Control) = f.Controls.Cast(Of Control)().Take(87).ToList()
        ' There are 29 rows. Row i uses boxes 3i, 3i+1 and 3i+2 and maps to columns dt, rem and n
        ' numbered i+1.
        For i As Integer = 0 To 28
            CType(boxes(3 * i), DateTimePicker).Value = #1/1/2020#.AddDays(i)
            boxes(3 * i + 1).Text = "remark " & i
            boxes(3 * i + 2).Text = "note " & i
        Next
        ' An apostrophe in the first remark and an empty first note check that both are stored
        ' unchanged.
        boxes(1).Text = "can't"
        boxes(2).Text = ""
        Using conn As New MySqlConnection(ConfigurationManager.ConnectionStrings("MedicalPersonalDiary").ConnectionString)
            conn.Open()
            ' Empties the table so that the save must leave exactly one row, which the last Read
            ' confirms.
            Call New MySqlCommand("delete from Immuni", conn).ExecuteNonQuery()
            f.Button2.PerformClick()
            Using row As MySqlDataReader = New MySqlCommand("select * from Immuni", conn).ExecuteReader()
                Assert.True(row.Read())
                For i As Integer = 0 To 28
                    Assert.Equal(CStr(#1/1/2020#.AddDays(i)), row("dt" & i + 1))
                    Assert.Equal(boxes(3 * i + 1).Text, row("rem" & i + 1))
                    Assert.Equal(boxes(3 * i + 2).Text, row("n" & i + 1))
                Next
                Assert.False(row.Read())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CloseDropsWhatWasNotSaved()
        Dim f As FrmImmunization = OpenImmunization()
        ' Types into a field and then closes the form without saving. The reopened form must be a
        ' new, empty instance.
        f.TextBox4.Text = "not saved"
        f.Button3.PerformClick()
        Assert.True(f.IsDisposed)
        Dim again As FrmImmunization = OpenImmunization()
        Assert.NotSame(f, again)
        Assert.Equal("", again.TextBox4.Text)
    End Sub

End Class
