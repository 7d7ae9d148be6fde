' Fills the semifinal shooter block of the Medals section report, choosing one of six slots by
' finishing position. Each slot has five labels, a DataTable held in Module1 and a subreport.
' Position 1 uses dt_medals_piattelli5 and SubReport5, and each later position moves up by one,
' ending with position 6 on dt_medals_piattelli10 and SubReport10. Each slot's subreport is
' created and bound on its first call only, so later calls for the same position add rows to the
' table it already reads. This method never removes rows, so every call appends one more row to
' that slot's table.
Partial Public Class Medals
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Writes one shooter into the slot for pos; a pos outside 1 to 6 matches no Case, so nothing
    ''' is shown, added or bound.
    ''' </summary>
    Private Sub estraggo_tir_semifinale(pos As Integer, bib_finale As Integer, piattelli As String, tot_finale As Integer, cognome As String, nome As String, naz As String, sh As String)
        Select Case pos
            Case 1
                Label108.Text = CStr(bib_finale)
                Label109.Text = cognome
                Label111.Text = nome
                Label110.Text = naz
                ' The total and sh are joined with no separator, so with tot_finale 23 the label
                ' reads "23" followed directly by the text of sh.
                Label112.Text = CStr(tot_finale) & sh

                ' NewRow gives a detached row with the table's columns; setting "piattelli" throws
                ' if the table has no such column.
                Dim new_row As DataRow = Module1.dt_medals_piattelli5.NewRow()
                new_row("piattelli") = piattelli
                Module1.dt_medals_piattelli5.Rows.Add(new_row)
                ' Adding the row puts it in the Added state, and AcceptChanges then marks it
                ' Unchanged.
                Module1.dt_medals_piattelli5.AcceptChanges()

                ' The Is Nothing check keeps one subreport instance per slot, so it is created and
                ' bound only once. Because DataSource holds the table itself, rows added on later
                ' calls still reach it.
                If _StatinoSubReport255 Is Nothing Then
                    _StatinoSubReport255 = New Medals_16
                    SubReport5.Report = _StatinoSubReport255
                    SubReport5.Report.DataSource = Module1.dt_medals_piattelli5
                End If

            ' Positions 2 to 6 repeat the steps of position 1, each with its own labels, table,
            ' subreport field and subreport control.
            Case 2
                Label114.Text = CStr(bib_finale)
                Label115.Text = cognome
                Label116.Text = nome
                Label117.Text = naz
                Label118.Text = CStr(tot_finale) & sh

                Dim new_row As DataRow = Module1.dt_medals_piattelli6.NewRow()
                new_row("piattelli") = piattelli
                Module1.dt_medals_piattelli6.Rows.Add(new_row)
                Module1.dt_medals_piattelli6.AcceptChanges()

                If _StatinoSubReport256 Is Nothing Then
                    _StatinoSubReport256 = New Medals_16
                    SubReport6.Report = _StatinoSubReport256
                    SubReport6.Report.DataSource = Module1.dt_medals_piattelli6
                End If

            Case 3
                Label121.Text = CStr(bib_finale)
                Label122.Text = cognome
                Label123.Text = nome
                Label124.Text = naz
                Label125.Text = CStr(tot_finale) & sh

                Dim new_row As DataRow = Module1.dt_medals_piattelli7.NewRow()
                new_row("piattelli") = piattelli
                Module1.dt_medals_piattelli7.Rows.Add(new_row)
                Module1.dt_medals_piattelli7.AcceptChanges()

                If _StatinoSubReport257 Is Nothing Then
                    _StatinoSubReport257 = New Medals_16
                    SubReport7.Report = _StatinoSubReport257
                    SubReport7.Report.DataSource = Module1.dt_medals_piattelli7
                End If

            Case 4
                Label128.Text = CStr(bib_finale)
                Label129.Text = cognome
                Label130.Text = nome
                Label131.Text = naz
                Label132.Text = CStr(tot_finale) & sh

                Dim new_row As DataRow = Module1.dt_medals_piattelli8.NewRow()
                new_row("piattelli") = piattelli
                Module1.dt_medals_piattelli8.Rows.Add(new_row)
                Module1.dt_medals_piattelli8.AcceptChanges()

                If _StatinoSubReport258 Is Nothing Then
                    _StatinoSubReport258 = New Medals_16
                    SubReport8.Report = _StatinoSubReport258
                    SubReport8.Report.DataSource = Module1.dt_medals_piattelli8
                End If

            Case 5
                Label135.Text = CStr(bib_finale)
                Label136.Text = cognome
                Label137.Text = nome
                Label138.Text = naz
                Label139.Text = CStr(tot_finale) & sh

                Dim new_row As DataRow = Module1.dt_medals_piattelli9.NewRow()
                new_row("piattelli") = piattelli
                Module1.dt_medals_piattelli9.Rows.Add(new_row)
                Module1.dt_medals_piattelli9.AcceptChanges()

                If _StatinoSubReport259 Is Nothing Then
                    _StatinoSubReport259 = New Medals_16
                    SubReport9.Report = _StatinoSubReport259
                    SubReport9.Report.DataSource = Module1.dt_medals_piattelli9
                End If

            ' Position 6 is the last handled slot; it fills Label142 to Label146 and uses
            ' dt_medals_piattelli10.
            Case 6
                Label142.Text = CStr(bib_finale)
                Label143.Text = cognome
                Label144.Text = nome
                Label145.Text = naz
                Label146.Text = CStr(tot_finale) & sh

                Dim new_row As DataRow = Module1.dt_medals_piattelli10.NewRow()
                new_row("piattelli") = piattelli
                Module1.dt_medals_piattelli10.Rows.Add(new_row)
                Module1.dt_medals_piattelli10.AcceptChanges()

                ' Like the other cases, this binds SubReport10 only on the first call for position
                ' 6.
                If _StatinoSubReport2510 Is Nothing Then
                    _StatinoSubReport2510 = New Medals_16
                    SubReport10.Report = _StatinoSubReport2510
                    SubReport10.Report.DataSource = Module1.dt_medals_piattelli10
                End If

        End Select
    End Sub

End Class
