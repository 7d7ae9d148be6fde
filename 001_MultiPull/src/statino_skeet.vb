''' <summary>
''' Fills one detail band of a report from shared state. If dt_appoggio_report has rows and appo1
''' equals nome_disciplina(1), the non-null, non-"-" values of columns piattello1 to piattello80 in
''' the first row are joined, and the first 25 characters go one each into Label2 to Label26. Each
''' Format call then reads the giudici text for competition appo_num, shows Shape72 when its
''' character at position contatore_statino is 1, and advances that counter.
''' </summary>
Public Class statino_skeet

    Private Sub Statino_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart

    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

        If dt_appoggio_report.Rows.Count > 0 And appo1 = nome_disciplina(1) Then
            Dim qqq As String = ""
            Dim xxxx As String = ""
            For i = 1 To 80
                xxxx = "piattello" & i
                If IsDBNull(dt_appoggio_report.Rows(0)(xxxx)) = False Then
                    If dt_appoggio_report.Rows(0)(xxxx) <> "-" Then qqq = qqq & dt_appoggio_report.Rows(0)(xxxx)
                End If
            Next

            ' Mid returns an empty string past the end, so with qqq "1101" Label2 to Label5 get 1,
            ' 1, 0 and 1, and Label6 onward are blanked.
            Label2.Text = Mid(qqq, 1, 1)
            Label3.Text = Mid(qqq, 2, 1)
            Label4.Text = Mid(qqq, 3, 1)
            Label5.Text = Mid(qqq, 4, 1)
            Label6.Text = Mid(qqq, 5, 1)
            Label7.Text = Mid(qqq, 6, 1)
            Label8.Text = Mid(qqq, 7, 1)
            Label9.Text = Mid(qqq, 8, 1)
            Label10.Text = Mid(qqq, 9, 1)
            Label11.Text = Mid(qqq, 10, 1)
            Label12.Text = Mid(qqq, 11, 1)
            Label13.Text = Mid(qqq, 12, 1)
            Label14.Text = Mid(qqq, 13, 1)
            Label15.Text = Mid(qqq, 14, 1)
            Label16.Text = Mid(qqq, 15, 1)
            Label17.Text = Mid(qqq, 16, 1)
            Label18.Text = Mid(qqq, 17, 1)
            Label19.Text = Mid(qqq, 18, 1)
            Label20.Text = Mid(qqq, 19, 1)
            Label21.Text = Mid(qqq, 20, 1)
            Label22.Text = Mid(qqq, 21, 1)
            Label23.Text = Mid(qqq, 22, 1)
            Label24.Text = Mid(qqq, 23, 1)
            Label25.Text = Mid(qqq, 24, 1)
            Label26.Text = Mid(qqq, 25, 1)
        End If

        'gestiso riga di giudizio
        Shape72.Visible = False
        Dim tab_gare_result As DataTable = U_OpenDB.GetTable("SELECT giudici FROM tab_gare WHERE ID=" & appo_num)
        ' Only counter values below 7 are checked, matching the six characters of the default
        ' x_riga.
        If tab_gare_result.Rows.Count > 0 And contatore_statino < 7 Then
            Dim x_riga As String = "000000"
            If IsDBNull(tab_gare_result.Rows(0)("giudici")) = False Then x_riga = tab_gare_result.Rows(0)("giudici")
            ' With giudici "001000" and contatore_statino 3, Mid gives "1" and the shape is shown.
            If Mid(x_riga, contatore_statino, 1) = 1 Then Shape72.Visible = True

        End If
        ' The counter goes up on every call, even when no row is found.
        contatore_statino = contatore_statino + 1

    End Sub
End Class
