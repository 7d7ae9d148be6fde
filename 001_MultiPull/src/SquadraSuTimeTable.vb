''' <summary>
''' Squad labels for the timetable: for each competition of the print (campi_usati(0..ncam-1)) up to
''' four labels, each put after the field numbers da..a (e.g. "A" on fields 1-3 prints 2 as "2A").
''' Confirming fills label_squadra, label_squadra_da and label_squadra_a (competition n, label 0..3).
''' </summary>
Public Class SquadraSuTimeTable
    Private _ncam As Integer
    Private _campi_usati() As Integer

    Public Sub New(ByVal ncam As Integer, ByVal campi_usati() As Integer)
        InitializeComponent()
        _ncam = ncam
        _campi_usati = campi_usati
    End Sub

    Private Sub SquadraSuTimeTable_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Resources.Master.Resources.stringhe.Generic_note
        Me.Icon = My.Resources.cerchi_new
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Conferma
        DataGridView1.Columns.Add("gara", Resources.Master.Resources.stringhe.Generic_Gara)
        DataGridView1.Columns.Add("etichetta", Resources.Master.Resources.stringhe.Generic_note)
        DataGridView1.Columns.Add("da", Resources.Master.Resources.stringhe.Generic_Campo & " " & Resources.Master.Resources.stringhe.Generic_da)
        DataGridView1.Columns.Add("a", Resources.Master.Resources.stringhe.Generic_Campo & " " & Resources.Master.Resources.stringhe.Generic_a)
        DataGridView1.Columns(0).ReadOnly = True
        For n As Integer = 0 To _ncam - 1
            For i As Integer = 0 To 3
                DataGridView1.Rows.Add(_campi_usati(n), label_squadra(n, i), label_squadra_da(n, i), label_squadra_a(n, i))
            Next
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For n As Integer = 0 To _ncam - 1
            For i As Integer = 0 To 3
                Dim r As DataGridViewRow = DataGridView1.Rows(n * 4 + i)
                label_squadra(n, i) = Trim(CStr(If(r.Cells(1).Value, "")))
                label_squadra_da(n, i) = Trim(CStr(If(r.Cells(2).Value, "")))
                label_squadra_a(n, i) = Trim(CStr(If(r.Cells(3).Value, "")))
            Next
        Next
        Me.Close()
    End Sub
End Class
