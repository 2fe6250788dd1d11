<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImmunization
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker9 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker11 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker12 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker13 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker14 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox29 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox30 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker15 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker16 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker17 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker18 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker19 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker20 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker21 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker31 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker32 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker33 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker26 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker27 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button

    ' Each row holds the date, remark and note of one vaccination, the rows in the order of the
    ' Immuni columns that Button2_Click fills; the rows stand in two columns, five under each panel.
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Row(0, DateTimePicker2, TextBox4, TextBox2)
        Row(1, DateTimePicker3, TextBox5, TextBox6)
        Row(2, DateTimePicker1, TextBox1, TextBox3)
        Row(3, DateTimePicker34, TextBox68, TextBox67)
        Row(4, DateTimePicker5, TextBox10, TextBox8)
        Row(5, DateTimePicker6, TextBox11, TextBox12)
        Row(6, DateTimePicker4, TextBox7, TextBox9)
        Row(7, DateTimePicker35, TextBox70, TextBox69)
        Row(8, DateTimePicker8, TextBox16, TextBox14)
        Row(9, DateTimePicker9, TextBox17, TextBox18)
        Row(10, DateTimePicker7, TextBox13, TextBox15)
        Row(11, DateTimePicker11, TextBox22, TextBox20)
        Row(12, DateTimePicker12, TextBox23, TextBox24)
        Row(13, DateTimePicker10, TextBox19, TextBox21)
        Row(14, DateTimePicker14, TextBox28, TextBox26)
        Row(15, DateTimePicker15, TextBox29, TextBox30)
        Row(16, DateTimePicker13, TextBox25, TextBox27)
        Row(17, DateTimePicker17, TextBox34, TextBox32)
        Row(18, DateTimePicker18, TextBox35, TextBox36)
        Row(19, DateTimePicker16, TextBox31, TextBox33)
        Row(20, DateTimePicker36, TextBox72, TextBox71)
        Row(21, DateTimePicker20, TextBox40, TextBox38)
        Row(22, DateTimePicker21, TextBox41, TextBox42)
        Row(23, DateTimePicker19, TextBox37, TextBox39)
        Row(24, DateTimePicker32, TextBox64, TextBox62)
        Row(25, DateTimePicker33, TextBox65, TextBox66)
        Row(26, DateTimePicker31, TextBox61, TextBox63)
        Row(27, DateTimePicker26, TextBox52, TextBox50)
        Row(28, DateTimePicker27, TextBox53, TextBox54)
        Head(0, Panel6, Label8, Label30, Label31)
        Head(1, Panel7, Label9, Label28, Label29)
        Head(2, Panel8, Label10, Label26, Label27)
        Head(3, Panel9, Label11, Label24, Label25)
        Head(4, Panel13, Label21, Label22, Label23)
        Head(5, Panel11, Label16, Label17, Label18)
        Me.Button2 = New System.Windows.Forms.Button With {.Text = "Save", .Location = New System.Drawing.Point(890, 440)}
        Me.Button3 = New System.Windows.Forms.Button With {.Text = "Close", .Location = New System.Drawing.Point(980, 440)}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Button2, Me.Button3})
        Me.ClientSize = New System.Drawing.Size(1080, 475)
        Me.Name = "FrmImmunization"
        Me.Text = "Immunization"
        Me.ResumeLayout(False)
    End Sub

    Private Sub Row(ByVal i As Integer, ByRef dt As System.Windows.Forms.DateTimePicker, ByRef remark As System.Windows.Forms.TextBox, ByRef note As System.Windows.Forms.TextBox)
        Dim x As Integer = (i \ 15) * 540
        Dim y As Integer = 8 + ((i Mod 15) \ 5 + 1) * 24 + (i Mod 15) * 24
        dt = New System.Windows.Forms.DateTimePicker With {.Format = System.Windows.Forms.DateTimePickerFormat.Short, .Location = New System.Drawing.Point(x + 8, y), .Width = 150}
        remark = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(x + 164, y), .Width = 180}
        note = New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(x + 350, y), .Width = 180}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {dt, remark, note})
    End Sub

    Private Sub Head(ByVal k As Integer, ByRef panel As System.Windows.Forms.Panel, ByRef dateLabel As System.Windows.Forms.Label, ByRef remarkLabel As System.Windows.Forms.Label, ByRef noteLabel As System.Windows.Forms.Label)
        panel = New System.Windows.Forms.Panel With {.Location = New System.Drawing.Point((k \ 3) * 540 + 8, 8 + (k Mod 3) * 144), .Size = New System.Drawing.Size(522, 22)}
        dateLabel = New System.Windows.Forms.Label With {.Text = "Date", .Location = New System.Drawing.Point(0, 4), .Width = 150}
        remarkLabel = New System.Windows.Forms.Label With {.Text = "Remark", .Location = New System.Drawing.Point(156, 4), .Width = 180}
        noteLabel = New System.Windows.Forms.Label With {.Text = "Note", .Location = New System.Drawing.Point(342, 4), .Width = 180}
        panel.Controls.AddRange(New System.Windows.Forms.Control() {dateLabel, remarkLabel, noteLabel})
        Me.Controls.Add(panel)
    End Sub
End Class
