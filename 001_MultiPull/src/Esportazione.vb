' Fills the column headings of an ActiveReports section report and computes two derived values for
' each detail row. ReportStart sets the heading labels, mostly from localized resource strings.
' Detail1_Format then works out a Beretta percentage from the row's total. It also takes an FFWR
' value from a CSV table chosen by appo_num. The field max_punteggio carries the rank-1 total from
' one detail row to the rows after it.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Public Class Esportazione
    ''' <summary>
    ''' Kept between Format calls, so the total read from the rank-1 row is reused as the divisor
    ''' for every later row.
    ''' </summary>
    Dim max_punteggio As Integer
    Private Sub Esportazione_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Me.Label1.Text = "ID"
        Me.Label2.Text = Global.Resources.Master.Resources.stringhe.Generic_Cognome
        Me.Label17.Text = Global.Resources.Master.Resources.stringhe.Generic_Nome
        Me.Label12.Text = Global.Resources.Master.Resources.stringhe.intest_naz
        Me.Label3.Text = Global.Resources.Master.Resources.stringhe.intest_serie1
        Me.Label4.Text = Global.Resources.Master.Resources.stringhe.intest_serie2
        Me.Label5.Text = Global.Resources.Master.Resources.stringhe.intest_serie3
        Me.Label6.Text = Global.Resources.Master.Resources.stringhe.intest_serie4
        Me.Label7.Text = Global.Resources.Master.Resources.stringhe.intest_serie5
        Me.Label8.Text = Global.Resources.Master.Resources.stringhe.intest_serie6
        Me.Label9.Text = Global.Resources.Master.Resources.stringhe.intest_serie7
        Me.Label10.Text = Global.Resources.Master.Resources.stringhe.intest_serie8
        Me.Label11.Text = Global.Resources.Master.Resources.stringhe.Generic_Tot
        Me.Label14.Text = Global.Resources.Master.Resources.stringhe.intest_pos
        Me.Label15.Text = "FFWR"
        Me.Label16.Text = "Beretta"
    End Sub
    ''' <summary>
    ''' Called once per detail row. At an appo_num of 100 or above it hides the derived fields
    ''' instead of filling them.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

        If appo_num < 100 Then
            ' The maximum is only set when the rank-1 row is formatted, so rows must arrive with
            ' rank 1 before the others. Until then max_punteggio is 0 and the percentage falls
            ' back to 0.
            If txtrank1.Text = 1 Then max_punteggio = txttotale1.Text

            If max_punteggio > 0 Then
                ' For example, a rank-1 total of 150 and a row total of 120 give 120 / 150 * 100 =
                ' 80.
                txtBERETTA1.Text = Math.Round(Val(txttotale1.Text) / max_punteggio * 100, 2)
            Else
                txtBERETTA1.Text = 0
            End If

            Dim colonna As String = ""
            Dim dt As New DataTable

            ' Values 0 to 2 read the localized Open column, and 3 to 5 read the "cat" column, from
            ' the same three files. Any other value below 100 leaves dt empty, so FFWR becomes 0.
            Select Case appo_num
                Case 0
                    dt = CsvUtil.GetTableFromCSV(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/FFWR/grandprix.csv"))
                    colonna = Global.Resources.Master.Resources.stringhe.Generic_Open
                Case 1
                    dt = CsvUtil.GetTableFromCSV(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/FFWR/continental.csv"))
                    colonna = Global.Resources.Master.Resources.stringhe.Generic_Open
                Case 2
                    dt = CsvUtil.GetTableFromCSV(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/FFWR/world.csv"))
                    colonna = Global.Resources.Master.Resources.stringhe.Generic_Open
                Case 3
                    dt = CsvUtil.GetTableFromCSV(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/FFWR/grandprix.csv"))
                    colonna = "cat"
                Case 4
                    dt = CsvUtil.GetTableFromCSV(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/FFWR/continental.csv"))
                    colonna = "cat"
                Case 5
                    dt = CsvUtil.GetTableFromCSV(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/FFWR/world.csv"))
                    colonna = "cat"
            End Select
            ' The rank is used as a 1-based row index, so rank 3 reads table row 2. An empty table
            ' or a rank beyond the row count gives 0.
            If dt.Rows.Count > 0 And Val(txtrank1.Text) <= dt.Rows.Count Then
                If Not IsDBNull(dt.Rows(txtrank1.Text - 1)(colonna)) Then
                    txtFFWR1.Text = dt.Rows(txtrank1.Text - 1)(colonna)
                Else
                    txtFFWR1.Text = 0
                End If
            Else
                txtFFWR1.Text = 0
            End If
        Else
            txtFFWR1.Visible = False
            txtBERETTA1.Visible = False
            txtshoot_off_fin1.Visible = False
        End If

    End Sub
End Class
