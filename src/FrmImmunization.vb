' Windows form that gathers immunization records and saves them as one new row. On load it centres
' itself inside its parent container. Clicking Button2 builds a single SQL insert into the Immuni
' table and hands it to the shared pconn instance. Button2 takes 29 date pickers for columns dt1
' to dt29 and 58 text boxes for rem1 to rem29 and n1 to n29. Button3 disposes the form without
' saving anything.
Partial Public Class FrmImmunization
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are declared WithEvents so handlers can attach with Handles clauses. The numbers in
    ''' the names do not follow column order, so Button2_Click is the only reliable map from a
    ''' control to its column.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker5 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker6 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker7 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker8 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker34 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker35 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker36 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Created once per form instance, and every save made through this form goes through this same
    ''' object.
    ''' </summary>
    Dim myconn As New pconn

    ''' <summary>
    ''' This assumes Parent is set when the form is shown; if the form is larger than its parent,
    ''' the offsets come out negative and the form extends past the parent's top or left edge.
    ''' </summary>
    Private Sub FrmImmunization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The "/" operator gives a Double, which is rounded to an Integer when assigned to Top.
        ' For example, a parent 600 high and a form 401 high gives 199 / 2 = 99.5, which rounds to
        ' even and becomes 100.
        Me.Top = (Me.Parent.Height - Me.Height) / 2
        Me.Left = (Me.Parent.Width - Me.Width) / 2
    End Sub

    ''' <summary>
    ''' Doubles each single quote so typed text cannot end the quoted SQL literal early, for example
    ''' it's becomes it''s. Empty input comes back empty and produces an empty literal.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Each click inserts one more row, since nothing here clears the controls or checks for an
    ''' earlier save.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim sqlstr As String
        ' Columns and values pair up only by position, so adding, removing or reordering an entry
        ' on one side shifts every later value into the wrong column. Date values are turned into
        ' text by VB's implicit string conversion, which uses the current culture's date format,
        ' and they skip SqlText. Only the text box values are quote-escaped.
        sqlstr = "insert into Immuni(dt1,dt2,dt3,dt4,dt5,dt6,dt7,dt8,dt9,dt10,dt11,dt12,dt13,dt14,dt15,dt16,dt17,dt18,dt19,dt20,dt21,dt22,dt23,dt24,dt25,dt26,dt27,dt28,dt29,rem1,rem2,rem3,rem4,rem5,rem6,rem7,rem8,rem9,rem10,rem11,rem12,rem13,rem14,rem15,rem16,rem17,rem18,rem19,rem20,rem21,rem22,rem23,rem24,rem25,rem26,rem27,rem28,rem29,n1,n2,n3,n4,n5,n6,n7,n8,n9,n10,n11,n12,n13,n14,n15,n16,n17,n18,n19,n20,n21,n22,n23,n24,n25,n26,n27,n28,n29) values('" & DateTimePicker2.Value & "','" & DateTimePicker3.Value & "','" & DateTimePicker1.Value & "','" & DateTimePicker34.Value & "','" & DateTimePicker5.Value & "','" & DateTimePicker6.Value & "','" & DateTimePicker4.Value & "','" & DateTimePicker35.Value & "','" & DateTimePicker8.Value & "','" & DateTimePicker9.Value & "','" & DateTimePicker7.Value & "','" & DateTimePicker11.Value & "','" & DateTimePicker12.Value & "','" & DateTimePicker10.Value & "','" & DateTimePicker14.Value & "','" & DateTimePicker15.Value & "','" & DateTimePicker13.Value & "','" & DateTimePicker17.Value & "','" & DateTimePicker18.Value & "','" & DateTimePicker16.Value & "','" & DateTimePicker36.Value & "','" & DateTimePicker20.Value & "','" & DateTimePicker21.Value & "','" & DateTimePicker19.Value & "','" & DateTimePicker32.Value & "','" & DateTimePicker33.Value & "','" & DateTimePicker31.Value & "','" & DateTimePicker26.Value & "','" & DateTimePicker27.Value & "','" & SqlText(TextBox4.Text) & "','" & SqlText(TextBox5.Text) & "','" & SqlText(TextBox1.Text) & "','" & SqlText(TextBox68.Text) & "','" & SqlText(TextBox10.Text) & "','" & SqlText(TextBox11.Text) & "','" & SqlText(TextBox7.Text) & "','" & SqlText(TextBox70.Text) & "','" & SqlText(TextBox16.Text) & "','" & SqlText(TextBox17.Text) & "','" & SqlText(TextBox13.Text) & "','" & SqlText(TextBox22.Text) & "','" & SqlText(TextBox23.Text) & "','" & SqlText(TextBox19.Text) & "','" & SqlText(TextBox28.Text) & "','" & SqlText(TextBox29.Text) & "','" & SqlText(TextBox25.Text) & "','" & SqlText(TextBox34.Text) & "','" & SqlText(TextBox35.Text) & "','" & SqlText(TextBox31.Text) & "','" & SqlText(TextBox72.Text) & "','" & SqlText(TextBox40.Text) & "','" & SqlText(TextBox41.Text) & "','" & SqlText(TextBox37.Text) & "','" & SqlText(TextBox64.Text) & "','" & SqlText(TextBox65.Text) & "','" & SqlText(TextBox61.Text) & "','" & SqlText(TextBox52.Text) & "','" & SqlText(TextBox53.Text) & "','" & SqlText(TextBox2.Text) & "','" & SqlText(TextBox6.Text) & "','" & SqlText(TextBox3.Text) & "','" & SqlText(TextBox67.Text) & "','" & SqlText(TextBox8.Text) & "','" & SqlText(TextBox12.Text) & "','" & SqlText(TextBox9.Text) & "','" & SqlText(TextBox69.Text) & "','" & SqlText(TextBox14.Text) & "','" & SqlText(TextBox18.Text) & "','" & SqlText(TextBox15.Text) & "','" & SqlText(TextBox20.Text) & "','" & SqlText(TextBox24.Text) & "','" & SqlText(TextBox21.Text) & "','" & SqlText(TextBox26.Text) & "','" & SqlText(TextBox30.Text) & "','" & SqlText(TextBox27.Text) & "','" & SqlText(TextBox32.Text) & "','" & SqlText(TextBox36.Text) & "','" & SqlText(TextBox33.Text) & "','" & SqlText(TextBox71.Text) & "','" & SqlText(TextBox38.Text) & "','" & SqlText(TextBox42.Text) & "','" & SqlText(TextBox39.Text) & "','" & SqlText(TextBox62.Text) & "','" & SqlText(TextBox66.Text) & "','" & SqlText(TextBox63.Text) & "','" & SqlText(TextBox50.Text) & "','" & SqlText(TextBox54.Text) & "')"
        ' Runs the finished statement as one command; this handler gives no success feedback and
        ' does not catch errors.
        myconn.MyDataCmd(sqlstr)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Releases the form and its controls at once, so any unsaved entries are discarded.
        Me.Dispose()
    End Sub

End Class
