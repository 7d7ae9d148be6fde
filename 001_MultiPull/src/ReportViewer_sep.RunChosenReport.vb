Imports System.IO
Imports System.Windows.Forms.DataVisualization
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class ReportViewer_sep
    Inherits Form


    ''' <summary>
    ''' Builds the report named by _report_da_vedere from the day or bib in C_Mask1 and the field or
    ''' text in TextBox2, then shows it in Viewer1. Dialog answers are read back from the shared
    ''' appo_num, and several branches store values in appo_num1, appo_num2 and appo_num3 before
    ''' Run(), so the order of those assignments matters.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' The wait cursor stays until the reset after the Select. Branches that reject their input
        ' also set Arrow at once. The Exit Sub paths taken when calcolo_campi_usati returns 0 and
        ' when dt_odt_appo has no rows reset it before leaving, because they skip that final
        ' reset.
        Me.Cursor = Cursors.WaitCursor

        ' Each Case builds one kind of report. A value of _report_da_vedere that matches no Case
        ' builds nothing, and the handler only resets the cursor.
        Select Case _report_da_vedere
            Case "Dorsale"
                ' Text is a String, so IsDBNull on it is False and the empty-string test is what
                ' rejects a missing bib. Or evaluates both operands, and each of them only reads
                ' the text.
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg4, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    ' Builds the paper-size question from the title, the integer 1, the question
                    ' text, an empty string and then the literal captions A4 and A5 held in ad and
                    ' ae.
                    Dim aaa As String = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
                    Dim aa As Integer = 1
                    Dim ab As String = Resources.Master.Resources.stringhe.F_Report_vert_orizz
                    Dim ac As String = ""
                    Dim ad As String = "A4"
                    Dim ae As String = "A5"
                    Dim MsgBo_sino As New U_MsgBox_sino(aaa, aa, ab, ac, ad, ae)
                    '.............
                    MsgBo_sino.ShowDialog()
                    ' Bib and BibA52 are both created before the answer is inspected, and only one
                    ' of them is run below.
                    Dim Bib As New Bib
                    Dim BibA5 As New BibA5
                    Dim BibA52 As New BibA52
                    Dim dt As New DataTable
                    ' Takes the competitors of the selected competition from the in-memory
                    ' ds_tiratori. vg_gara_sel is concatenated unquoted, so it must be numeric. An
                    ' empty result skips the report, and the branch only disposes dt.
                    Dim dr As Data.DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel)
                    ' CopyToDataTable throws on an empty array, which is why the length is checked
                    ' first.
                    If dr.Length > 0 Then
                        ' The copy gives a standalone table, so the bib filter below runs on this
                        ' competition's rows only, and the rows it returns belong to dt rather
                        ' than to ds_tiratori.
                        dt = dr.CopyToDataTable
                        ' The bib goes into the filter unquoted, so the entry must be numeric.
                        Dim dr2() As DataRow = dt.Select("bib=" & C_Mask1.MaskedTextBox1.Text)

                        ' 0 selects the A4 Bib report bound to the matching rows. Any other answer
                        ' runs BibA52 with no data source, with the bib and the next one stored in
                        ' appo_num1 and appo_num2.
                        If appo_num = 0 Then
                            ' The report is bound to the array of matching rows. A bib with no row
                            ' in this competition gives an empty array, so the report runs with no
                            ' data instead of showing a message.
                            Bib.DataSource = dr2
                            ' The viewer is given the report's document before Run, so the pages
                            ' that Run generates appear in Viewer1. Every report in this handler
                            ' follows the same order.
                            Viewer1.Document = Bib.Document
                            Bib.Document.Printer.PrinterName = ""
                            Bib.Run()
                        Else
                            ' appo_num1 receives the bib as typed and appo_num2 below receives the
                            ' sum. Both are set before BibA52 runs.
                            appo_num1 = C_Mask1.MaskedTextBox1.Text
                            ' The text is converted to a number for the addition, so an entry of
                            ' 12 gives 12 and 13.
                            appo_num2 = C_Mask1.MaskedTextBox1.Text + 1
                            ' BibA52 gets no DataSource, so dr2 is not used on this path. The two
                            ' stored bib values are the only input this handler gives it.
                            Viewer1.Document = BibA52.Document
                            BibA52.Document.Printer.PrinterName = ""
                            BibA52.Run()
                        End If

                    End If
                    ' dt is either the copy of the competition rows or, when none matched, the
                    ' empty table created above, so Dispose never meets Nothing here.
                    dt.Dispose()
                    dt = Nothing

                End If

            ' Only TextBox2 is checked. C_Mask2 may be left empty, because an empty box is
            ' replaced with 1 before printing.
            Case "Menu_Campo"
                ' This rejection path leaves the cursor to the reset after the Select.
                If TextBox2.Text = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg5, MsgBoxStyle.Information, "Multi-Pull")
                Else
                    ' An Integer local starts at 0, so any entry not matched below reaches
                    ' stampa_campo as field 0.
                    Dim campo_selezionato_append As Integer

                    ' When vg_lett_num = 0, the field is read with Val, so text that is not a
                    ' number gives 0. Otherwise it is read as a letter.
                    If vg_lett_num = 0 Then
                        ' Val reads leading digits and stops at the first other character. For
                        ' example, "3" and "3b" both give 3, and "b3" gives 0.
                        campo_selezionato_append = Val(TextBox2.Text)
                    Else
                        ' The letters A to L map to 1 to 12. This branch does not uppercase the
                        ' input, so lowercase or unlisted letters leave 0.
                        Select Case TextBox2.Text
                            Case "A"
                                campo_selezionato_append = 1
                            Case "B"
                                campo_selezionato_append = 2
                            Case "C"
                                campo_selezionato_append = 3
                            Case "D"
                                campo_selezionato_append = 4
                            Case "E"
                                campo_selezionato_append = 5
                            Case "F"
                                campo_selezionato_append = 6
                            Case "G"
                                campo_selezionato_append = 7
                            Case "H"
                                campo_selezionato_append = 8
                            Case "I"
                                campo_selezionato_append = 9
                            Case "J"
                                campo_selezionato_append = 10
                            Case "K"
                                campo_selezionato_append = 11
                            Case "L"
                                campo_selezionato_append = 12
                        End Select
                    End If

                    ' OrElse keeps "" out of the numeric comparison. The value is held between 1
                    ' and 4 and written back to the box, for example 7 becomes 4 and 0 becomes 1.
                    If C_Mask2.MaskedTextBox1.Text = "" OrElse C_Mask2.MaskedTextBox1.Text < 1 Then C_Mask2.MaskedTextBox1.Text = 1
                    ' This runs after the lower bound, so the box is never empty when it is
                    ' compared here. 1 and 4 are the only values this pair of tests writes.
                    If C_Mask2.MaskedTextBox1.Text > 4 Then C_Mask2.MaskedTextBox1.Text = 4

                    ' Nothing rejects a field of 0 here, so an unmatched letter or a non-numeric
                    ' entry is passed on as 0 together with the clamped count.
                    stampa_campo(campo_selezionato_append, C_Mask2.MaskedTextBox1.Text)

                End If

            ' Prints a single certificate for the bib in C_Mask1, built into one row from resource
            ' texts and the competitor's name, bib and category.
            Case "Diploma_Tiratore"
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg6, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else

                    ' rep is created up front. When the bib is not found, the information dialog
                    ' is shown instead and rep is never run.
                    Dim rep As New Diploma_Generico
                    ' If a bib appears more than once in the competition, only the first matching
                    ' row is printed.
                    Dim dr As Data.DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel & " AND bib=" & C_Mask1.MaskedTextBox1.Text)
                    ' An empty result, such as a bib not registered for this competition, leads to
                    ' the information dialog instead of a report.
                    If dr.Length > 0 Then
                        ' dr2 becomes a new row of dt_appoggio_report and is filled with the five
                        ' text columns before it is added.
                        Dim dr2 As DataRow
                        ' dt_appoggio_report is not local and is reused across clicks. It is
                        ' emptied here so only this competitor is printed.
                        dt_appoggio_report.Clear()
                        '---------------
                        If Not dt_appoggio_report.Columns.Contains("attestato") Then
                            ' Columns.Add throws when the name already exists, so each column is
                            ' added only if it is missing. The first certificate creates all five
                            ' columns, and later ones reuse them.
                            dt_appoggio_report.Columns.Add("attestato")
                        End If
                        If Not dt_appoggio_report.Columns.Contains("premessa") Then
                            dt_appoggio_report.Columns.Add("premessa")
                        End If
                        If Not dt_appoggio_report.Columns.Contains("nome") Then
                            dt_appoggio_report.Columns.Add("nome")
                        End If
                        If Not dt_appoggio_report.Columns.Contains("che_fa") Then
                            dt_appoggio_report.Columns.Add("che_fa")
                        End If
                        If Not dt_appoggio_report.Columns.Contains("presidente") Then
                            dt_appoggio_report.Columns.Add("presidente")
                        End If
                        ' NewRow takes the table's current schema, so it must come after the
                        ' columns are ensured. Otherwise the assignments below would name unknown
                        ' columns.
                        dr2 = dt_appoggio_report.NewRow
                        ' Every "?" in the stored name is printed as an apostrophe.
                        dr2("nome") = Replace(dr(0).Item("nome"), "?", "'")
                        ' The other columns hold fixed resource texts, except che_fa, which also
                        ' carries the competitor's bib and category.
                        dr2("attestato") = Resources.Master.Resources.stringhe.Generic_ATTESTATO
                        dr2("premessa") = Resources.Master.Resources.stringhe.F_C_Report18 & ": "
                        ' For bib 12 this reads a space, intest_dor, ": 12 ", intest_cat, ": ",
                        ' the cat value, a space and then F_C_Report19.
                        dr2("che_fa") = " " & Resources.Master.Resources.stringhe.intest_dor & ": " & dr(0).Item("bib") & " " & Resources.Master.Resources.stringhe.intest_cat & ": " & dr(0).Item("cat") & " " & Resources.Master.Resources.stringhe.F_C_Report19
                        dr2("presidente") = Resources.Master.Resources.stringhe.Generic_Presidente
                        '---------------
                        dt_appoggio_report.Rows.Add(dr2)
                        ' Commits the added row, so the table handed to the report holds exactly
                        ' one row in the Unchanged state.
                        dt_appoggio_report.AcceptChanges()

                        ' The whole reused table is bound. The Clear above is what keeps earlier
                        ' competitors out of it.
                        rep.DataSource = dt_appoggio_report
                        Viewer1.Document = rep.Document
                        rep.Document.Printer.PrinterName = ""
                        rep.Run()
                    Else
                        ' Uses the same dialog form with four arguments: the title, 1, the
                        ' not-found text F_C_Report69 and an empty string.
                        Dim aaa As String = Resources.Master.Resources.stringhe.epmenu_msginformazione
                        Dim aa As Integer = 1
                        Dim ab As String = Resources.Master.Resources.stringhe.F_C_Report69
                        Dim ac As String = ""
                        Dim MsgB_ok As New U_MsgBox_ok(aaa, aa, ab, ac)
                        MsgB_ok.ShowDialog()
                    End If
                End If

            ' Both reports share the same input parsing. They differ only in the printing routine
            ' and in whether _stringa_aggiuntiva is passed.
            Case "Statino_bianco", "Statino_medals"
                ' Only the field is required here. C_Mask1 is not read by these two reports.
                If TextBox2.Text = "" Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg5, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    ' Uppercasing lets typed lowercase letters match. Only A to H are mapped here,
                    ' so any other letter leaves 0.
                    TextBox2.Text = StrConv(TextBox2.Text, VbStrConv.Uppercase)
                    ' Starts at 0, so a letter beyond H or a non-numeric entry is passed to the
                    ' printing routine as field 0.
                    Dim campo_selezionato_append As Integer

                    If vg_lett_num = 0 Then
                        ' Uppercasing leaves digits unchanged, so numeric entry behaves as it does
                        ' in the other branches.
                        campo_selezionato_append = Val(TextBox2.Text)
                    Else
                        Select Case TextBox2.Text
                            Case "A"
                                campo_selezionato_append = 1
                            Case "B"
                                campo_selezionato_append = 2
                            Case "C"
                                campo_selezionato_append = 3
                            Case "D"
                                campo_selezionato_append = 4
                            Case "E"
                                campo_selezionato_append = 5
                            Case "F"
                                campo_selezionato_append = 6
                            Case "G"
                                campo_selezionato_append = 7
                            Case "H"
                                campo_selezionato_append = 8
                        End Select
                    End If


                    ' _stringa_aggiuntiva is passed only to the blank score sheet.
                    Select Case _report_da_vedere
                        ' The inner Select repeats the outer test, because both report names reach
                        ' this branch.
                        Case "Statino_bianco"
                            stampa_statino_bianco(campo_selezionato_append, _stringa_aggiuntiva)
                        Case "Statino_medals"
                            stampa_statino_medals(campo_selezionato_append)
                    End Select

                End If

            ' Two paths follow. One is the 2013 summary, whose lines are assembled here into
            ' dt_att and shown in a vertical or horizontal layout. The other is Riassunto_Campi,
            ' run on the in-memory timetable.
            Case "riassunto_per_campi"
                ' Both the day in C_Mask1 and the field in TextBox2 are required.
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Or
                        TextBox2.Text = "" Then
                    ' Reuses the field message F_C_Report_msg5 even when it is the day that is
                    ' missing.
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg5, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    ' Starts at 0, so an unmatched letter or a non-number filters the timetable on
                    ' field 0 below.
                    Dim campo_selezionato As Integer

                    If vg_lett_num = 0 Then
                        ' As in the other branches, Val takes the leading digits and gives 0 for
                        ' text.
                        campo_selezionato = Val(TextBox2.Text)
                    Else
                        ' Here the letters A to L map to 1 to 12 consecutively, including J and K.
                        Select Case TextBox2.Text
                            Case "A"
                                campo_selezionato = 1
                            Case "B"
                                campo_selezionato = 2
                            Case "C"
                                campo_selezionato = 3
                            Case "D"
                                campo_selezionato = 4
                            Case "E"
                                campo_selezionato = 5
                            Case "F"
                                campo_selezionato = 6
                            Case "G"
                                campo_selezionato = 7
                            Case "H"
                                campo_selezionato = 8
                            Case "I"
                                campo_selezionato = 9
                            Case "J"
                                campo_selezionato = 10
                            Case "K"
                                campo_selezionato = 11
                            Case "L"
                                campo_selezionato = 12
                        End Select
                    End If

                    ' appo_num1 holds the day for the rest of this branch.
                    appo_num1 = Val(C_Mask1.MaskedTextBox1.Text)
                    ' dtr starts as an empty table, so the Rows.Count tests below work even when
                    ' nothing is copied into it on the ds_odt path.
                    Dim dtr As New DataTable
                    dtr = New DataTable
                    ' Disciplines 9 and 15 read the timetable from tab_odt in the database. All
                    ' others use the in-memory ds_odt.
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then

                        ' Day and field go into the SQL unquoted. appo_num1 came through Val, so a
                        ' non-numeric day reaches the query as 0.
                        dtr = U_OpenDB.GetTable("SELECT * FROM tab_odt WHERE gara = " & vg_gara_sel & " AND campo=" & campo_selezionato & " AND giorno=" & appo_num1)
                        ' Uses the same dialog form to ask for vertical or horizontal. The answer
                        ' stays in appo_num until it is tested after dt_att is built.
                        Dim MsgBo_sino As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.F_Report_vert_orizz, "", Resources.Master.Resources.stringhe.F_Report_vert, Resources.Master.Resources.stringhe.F_Report_oriz)
                        '.............
                        MsgBo_sino.ShowDialog()
                        ' Both layouts are created before the data is known, and only one is run.
                        ' dt_att starts with no columns, which the loop below uses to detect the
                        ' first heat that has squad rows.
                        Dim rpport As New RiassuntoCampi2013
                        Dim rpport2 As New RiassuntoCampi2013orizz
                        Dim dt_att As New DataTable
                        ' If the day and field have no timetable rows, no report is shown.
                        If dtr.Rows.Count > 0 Then


                            ' Sorting through the default view and copying with ToTable gives dtrr
                            ' in ascending batteria order, and that fixes the heat order of the
                            ' final report.
                            Dim dv As DataView = dtr.DefaultView
                            dv.Sort = "batteria ASC"
                            Dim dtrr As New DataTable
                            dtrr = dv.ToTable()
                            ' dtrr has the same rows as dtr, which is already known to be
                            ' non-empty, so this test holds.
                            If dtrr.Rows.Count > 0 Then
                                ' For each timetable row, in heat order, the matching sub-squad
                                ' rows of the competition are looked up and appended to dt_att.
                                For i = 0 To dtrr.Rows.Count - 1
                                    ' squadra goes into the filter unquoted and serie goes in
                                    ' quoted, so squadra must be numeric and serie must not
                                    ' contain a single quote.
                                    Dim drr() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND sottosquadra=" & dtrr.Rows(i).Item("squadra") & " AND serie='" & dtrr.Rows(i).Item("serie") & "'")
                                    ' A timetable row whose squad and series match nothing in
                                    ' ds_squadre adds no lines.
                                    If drr.Length > 0 Then
                                        ' Only the first heat with squad rows creates dt_att and
                                        ' adds the four lookup columns. Later heats are appended
                                        ' into that schema with ImportRow, so dt_att ends up
                                        ' ordered by heat and, within each heat, by pedana.
                                        If dt_att.Columns.Count = 0 Then
                                            dt_att = drr.CopyToDataTable
                                            Dim dv1 As DataView = dt_att.DefaultView
                                            dv1.Sort = "pedana ASC"
                                            dt_att = dv1.ToTable()
                                            ' The four added columns start as DBNull. Rows
                                            ' imported later from tables without these columns
                                            ' also start with them empty until the next loop fills
                                            ' them.
                                            dt_att.Columns.Add("nome")
                                            dt_att.Columns.Add("bib")
                                            dt_att.Columns.Add("criterio1")
                                            dt_att.Columns.Add("criterio2")
                                        Else
                                            ' Each later heat is copied and sorted on its own, so
                                            ' the pedana sort stays within that heat and does not
                                            ' reorder earlier heats.
                                            Dim dtsel As DataTable = drr.CopyToDataTable
                                            Dim dv1 As DataView = dtsel.DefaultView
                                            dv1.Sort = "pedana ASC"
                                            dtsel = dv1.ToTable()
                                            ' drr was non-empty, so dtsel has rows here.
                                            If dtsel.Rows.Count > 0 Then
                                                For Each row As DataRow In dtsel.Rows
                                                    ' ImportRow copies the row's values into dt_att and
                                                    ' keeps dt_att's own schema.
                                                    dt_att.ImportRow(row)
                                                Next
                                            End If
                                        End If
                                    End If
                                Next
                                ' This second pass gives each line of dt_att its competitor's
                                ' name, bib and two grouping values, looked up by pettorale.
                                For i = 0 To dt_att.Rows.Count - 1
                                    ' A pettorale with no competitor still gets a line, filled
                                    ' with "---", bib 0 and "-".
                                    Dim drr() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & dt_att.Rows(i).Item("pettorale"))
                                    If drr.Length > 0 Then
                                        ' A "?" in the stored name is shown as an apostrophe, as
                                        ' on the certificate.
                                        dt_att.Rows(i).Item("nome") = Replace(drr(0).Item("nome"), "?", "'")
                                        dt_att.Rows(i).Item("bib") = drr(0).Item("bib")
                                        ' Any vg_flag_vis value not listed leaves criterio1 and
                                        ' criterio2 empty.
                                        Select Case vg_flag_vis
                                            Case 0, 1, 2, 10, 11, 12 '' individuali
                                                dt_att.Rows(i).Item("criterio1") = drr(0).Item("cat")
                                                dt_att.Rows(i).Item("criterio2") = drr(0).Item("qua")
                                            Case 3, 13 '' Nazionale
                                                dt_att.Rows(i).Item("criterio1") = drr(0).Item("naz")
                                                dt_att.Rows(i).Item("criterio2") = drr(0).Item("cat")
                                        End Select
                                    Else
                                        dt_att.Rows(i).Item("nome") = "---"
                                        dt_att.Rows(i).Item("bib") = 0
                                        dt_att.Rows(i).Item("criterio1") = "-"
                                        dt_att.Rows(i).Item("criterio2") = "-"
                                    End If
                                Next
                            End If
                            ' The orientation answer must be tested before appo_num is overwritten
                            ' with the field number. 0 selects the vertical layout, any other
                            ' value selects the horizontal one.
                            If appo_num = 0 Then
                                appo_num = campo_selezionato
                                ' If no heat matched any squad, dt_att is still the empty table
                                ' without columns, and the report runs with no rows.
                                rpport.DataSource = dt_att
                                Viewer1.Document = rpport.Document
                                rpport.Run()
                            Else
                                ' The horizontal layout gets the same table and the same field
                                ' number in appo_num.
                                appo_num = campo_selezionato

                                rpport2.DataSource = dt_att
                                Viewer1.Document = rpport2.Document
                                rpport2.Run()
                            End If
                        End If
                    Else
                        ' No orientation dialog is shown on this path, so appo_num carries only
                        ' the field number.
                        appo_num = campo_selezionato
                        ' appo_num (field) and appo_num1 (day) are set before this report runs.
                        ' Riassunto_Campi gets no DataSource here and runs only when matching rows
                        ' exist.
                        Dim dr() As Data.DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND campo=" & campo_selezionato & " AND giorno=" & appo_num1)
                        ' Without matching rows, dtr stays the empty table created above, and the
                        ' test below shows nothing.
                        If dr.Length > 0 Then
                            dtr = dr.CopyToDataTable()
                        End If
                        Dim rpport As New Riassunto_Campi
                        If dtr.Rows.Count > 0 Then
                            Viewer1.Document = rpport.Document
                            rpport.Run(True)

                        End If
                    End If
                End If

            ' Builds the day's timetable. Disciplines 9 and 15 use TimeTable2013 in a vertical or
            ' horizontal form. The others use TimeTable, with optional filtering by competition
            ' and optional squad labels.
            Case "time_table"
                ' The day must be non-empty and not above vg_giorni. Val gives 0 for non-numeric
                ' text, which passes this check, so the CInt conversions below need a numeric
                ' entry.
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Or Val(C_Mask1.MaskedTextBox1.Text) > vg_giorni Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg7, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    ' scelta_note keeps the notes answer. Its initial 0 is overwritten right after
                    ' the dialog.
                    Dim scelta_note As Integer = 0
                    Dim MsgBo_sino As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.F_Report_nota, "", Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                    '.............
                    MsgBo_sino.ShowDialog()
                    ' The answer is copied at once because the next dialogs reuse appo_num.
                    ' scelta_note = 0 shows the F_C_Report71 note, and any other value leaves it
                    ' blank.
                    scelta_note = appo_num
                    ' appo_num1 holds the day as an Integer for the rest of this branch.
                    appo_num1 = CInt(C_Mask1.MaskedTextBox1.Text)
                    If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                        ' rpport runs either alone or as the first half of a split, rpport3 runs
                        ' as the second half, and rpport2 only collects pages. The _hor instances
                        ' play the same roles.
                        Dim rpport As New TimeTable2013
                        Dim rpport_hor As New TimeTable2013_Hor
                        Dim rpport2 As New TimeTable2013
                        Dim rpport2_hor As New TimeTable2013_Hor
                        Dim rpport3 As New TimeTable2013
                        Dim rpport3_hor As New TimeTable2013_Hor
                        ' The same variable is reused for the orientation question. Its answer
                        ' replaces the notes answer in appo_num, which is why scelta_note copied
                        ' that answer first.
                        MsgBo_sino = New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.F_Report_vert_orizz, "", Resources.Master.Resources.stringhe.F_Report_vert, Resources.Master.Resources.stringhe.F_Report_oriz)
                        '.............
                        MsgBo_sino.ShowDialog()

                        ' Called with the day before any report is bound. Every report in this
                        ' branch is bound to dt_odt_appo_2013.
                        F_G_ODT_Fitasc.estraggo_odt_2013(CInt(C_Mask1.MaskedTextBox1.Text))
                        ' These New instances are discarded. Each variable is reassigned below to
                        ' the report's own control, so setting Text changes the report itself.
                        Dim lab4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab4_hor As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab_hor As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab4b As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim labb As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab4b_hor As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim labb_hor As New GrapeCity.ActiveReports.SectionReportModel.Label

                        ' Texts are set on the four instances that actually run. rpport2 and
                        ' rpport2_hor only collect the pages of the others.
                        lab = rpport.Sections("PageHeader1").Controls("Label3")
                        lab_hor = rpport_hor.Sections("PageHeader1").Controls("Label3")
                        labb = rpport3.Sections("PageHeader1").Controls("Label3")
                        labb_hor = rpport3_hor.Sections("PageHeader1").Controls("Label3")

                        ' Label13 in GroupFooter1 receives the optional note on each of the four
                        ' instances that run.
                        lab4 = rpport.Sections("GroupFooter1").Controls("Label13")
                        lab4_hor = rpport_hor.Sections("GroupFooter1").Controls("Label13")
                        lab4b = rpport3.Sections("GroupFooter1").Controls("Label13")
                        lab4b_hor = rpport3_hor.Sections("GroupFooter1").Controls("Label13")

                        ' The date for the chosen day comes from tab_gare_giorni. If there is no
                        ' row, datan stays empty.
                        Dim dt As DataTable = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)))
                        Dim datan As String = ""
                        If dt.Rows.Count > 0 Then
                            ' data_num must be exactly 8 characters. Characters 1-2, 3-4 and 5-8
                            ' are joined with "/". Any other length leaves datan empty, so the
                            ' header shows the caption with nothing after the colon.
                            If Len(dt(0).Item("data_num")) = 8 Then
                                ' For example, a data_num of 12345678 gives 12/34/5678.
                                datan = Mid(dt(0).Item("data_num"), 1, 2) & "/" & Mid(dt(0).Item("data_num"), 3, 2) & "/" & Mid(dt(0).Item("data_num"), 5, 4)
                                ' appo1 is only updated when the date is well formed. Otherwise it
                                ' keeps its previous value.
                                appo1 = dt(0).Item("data_num")
                            End If
                        End If
                        ' All four headers carry the same caption and date, so both layouts and
                        ' both halves of a split run look alike.
                        lab.Text = Resources.Master.Resources.stringhe.F_C_Report70 & ": " & datan
                        lab_hor.Text = Resources.Master.Resources.stringhe.F_C_Report70 & ": " & datan
                        labb.Text = Resources.Master.Resources.stringhe.F_C_Report70 & ": " & datan
                        labb_hor.Text = Resources.Master.Resources.stringhe.F_C_Report70 & ": " & datan
                        ' scelta_note holds the first dialog's answer, not the current appo_num.
                        If scelta_note = 0 Then
                            lab4.Text = Resources.Master.Resources.stringhe.F_C_Report71
                            lab4_hor.Text = Resources.Master.Resources.stringhe.F_C_Report71
                            lab4b.Text = Resources.Master.Resources.stringhe.F_C_Report71
                            lab4b_hor.Text = Resources.Master.Resources.stringhe.F_C_Report71
                        Else
                            lab4.Text = ""
                            lab4_hor.Text = ""
                            lab4b.Text = ""
                            lab4b_hor.Text = ""
                        End If
                        ' The field count is rounded up to 4, 6, 8 or 12. For example, 5 fields
                        ' give 6 and 9 fields give 12. A count of 0 leaves without showing
                        ' anything.
                        Select Case calcolo_campi_usati()
                            Case Is = 0
                                Me.Cursor = Cursors.Arrow
                                Exit Sub
                            Case 1, 2, 3, 4
                                appo_num2 = 4
                            Case 5, 6
                                appo_num2 = 6
                            Case 7, 8
                                appo_num2 = 8
                            Case Else
                                appo_num2 = 12
                        End Select
                        ' Up to 8 fields fit in one run of the chosen layout.
                        If appo_num2 <= 8 Then
                            ' appo_num3 = 1 marks a single run. The split below sets it to 1 and
                            ' then to 2.
                            appo_num3 = 1
                            ' appo_num now holds the orientation answer. 0 selects the vertical
                            ' layout, and any other value selects the horizontal one.
                            If appo_num = 0 Then
                                rpport.DataSource = dt_odt_appo_2013
                                Viewer1.Document = rpport.Document
                                rpport.Document.Printer.PrinterName = ""
                                rpport.Run()
                                ' The report and the date table are disposed after Run has
                                ' produced the pages shown in Viewer1.
                                rpport.Dispose()
                                rpport = Nothing
                                dt.Dispose()
                                dt = Nothing
                            Else 'horizontal
                                rpport_hor.DataSource = dt_odt_appo_2013
                                Viewer1.Document = rpport_hor.Document
                                rpport_hor.Document.Printer.PrinterName = ""
                                rpport_hor.Run()
                                rpport_hor.Dispose()
                                rpport_hor = Nothing
                                dt.Dispose()
                                dt = Nothing
                            End If
                        Else
                            ' With 12 the timetable is produced in two runs with appo_num2 = 6 and
                            ' appo_num3 set to 1 and then 2. Both runs use the same table, and
                            ' only appo_num3 differs between them.
                            appo_num2 = 6
                            ' In the vertical split, rpport and rpport3 each run once and rpport2
                            ' only collects their pages.
                            If appo_num = 0 Then
                                appo_num3 = 1
                                rpport.DataSource = dt_odt_appo_2013
                                rpport.Document.Printer.PrinterName = ""
                                rpport.Run()
                                ' Pages are appended in run order, so the pages for appo_num3 = 1
                                ' come first in the combined document.
                                For i = 0 To rpport.Document.Pages.Count - 1
                                    rpport2.Document.Pages.Add(rpport.Document.Pages(i))
                                Next
                                appo_num3 = 2
                                rpport3.DataSource = dt_odt_appo_2013
                                rpport3.Document.Printer.PrinterName = ""
                                rpport3.Run()
                                For i = 0 To rpport3.Document.Pages.Count - 1
                                    rpport2.Document.Pages.Add(rpport3.Document.Pages(i))
                                Next
                                ' Viewer1 gets the combined document only after both runs have
                                ' added their pages.
                                Viewer1.Document = rpport2.Document

                                ' All three instances and the date table are disposed once the
                                ' combined document has been assigned to the viewer.
                                rpport.Dispose()
                                rpport = Nothing
                                rpport3.Dispose()
                                rpport3 = Nothing
                                rpport2.Dispose()
                                rpport2 = Nothing
                                dt.Dispose()
                                dt = Nothing
                            Else 'horizontal
                                ' The horizontal split follows the same sequence with the _hor
                                ' instances.
                                appo_num3 = 1
                                rpport_hor.DataSource = dt_odt_appo_2013
                                rpport_hor.Document.Printer.PrinterName = ""
                                rpport_hor.Run()
                                For i = 0 To rpport_hor.Document.Pages.Count - 1
                                    rpport2_hor.Document.Pages.Add(rpport_hor.Document.Pages(i))
                                Next
                                appo_num3 = 2
                                rpport3_hor.DataSource = dt_odt_appo_2013
                                rpport3_hor.Document.Printer.PrinterName = ""
                                rpport3_hor.Run()
                                For i = 0 To rpport3_hor.Document.Pages.Count - 1
                                    rpport2_hor.Document.Pages.Add(rpport3_hor.Document.Pages(i))
                                Next
                                ' Shows the horizontal combined document.
                                Viewer1.Document = rpport2_hor.Document

                                rpport_hor.Dispose()
                                rpport_hor = Nothing
                                rpport3_hor.Dispose()
                                rpport3_hor = Nothing
                                rpport2_hor.Dispose()
                                rpport2_hor = Nothing
                                dt.Dispose()
                                dt = Nothing
                            End If
                        End If
                    Else
                        ' This path is bound to dt_odt_appo instead of dt_odt_appo_2013.
                        Dim rpport As New TimeTable
                        ' Called with the day before any step below reads dt_odt_appo. This path
                        ' scans, filters and labels that table before binding it.
                        F_G_ODT_Fitasc.estraggo_odt(CInt(C_Mask1.MaskedTextBox1.Text), 0, 1)
                        Dim lab4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab As New GrapeCity.ActiveReports.SectionReportModel.Label

                        ' Label3 gets the date caption, Label4 gets the time caption and Label13
                        ' gets the optional note.
                        lab4 = rpport.Sections("PageHeader1").Controls("Label3")
                        lab5 = rpport.Sections("PageHeader1").Controls("Label4")
                        lab = rpport.Sections("GroupFooter1").Controls("Label13")
                        lab.Text = ""
                        ' Uses the same date lookup and formatting as the 2013 path, and appo1 is
                        ' again updated only for an 8-character data_num.
                        Dim dt As DataTable = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)))
                        Dim datan As String = ""
                        If dt.Rows.Count > 0 Then
                            If Len(dt(0).Item("data_num")) = 8 Then
                                datan = Mid(dt(0).Item("data_num"), 1, 2) & "/" & Mid(dt(0).Item("data_num"), 3, 2) & "/" & Mid(dt(0).Item("data_num"), 5, 4)
                                appo1 = dt(0).Item("data_num")
                            End If
                        End If

                        Dim NUM_ANTE As String = 0
                        If dt_odt_appo.Rows.Count > 0 Then
                            NUM_ANTE = dt_odt_appo.Rows(0).Item("time")

                            Dim sp() As String = Split(dt_odt_appo.Rows(dt_odt_appo.Rows.Count - 1).Item("time"), ":")
                            Dim ore As Integer = sp(0)
                            Dim minuti As Integer = sp(1)
                            minuti = minuti + vg_durata_batteria_m
                            While minuti >= 60
                                minuti = minuti - 60
                                ore += 1
                            End While
                        End If


                        ' lab4 may later be prefixed with the chosen competition's discipline, so
                        ' this text must be set first.
                        lab4.Text = Resources.Master.Resources.stringhe.F_C_Report70 & ": " & datan
                        lab5.Text = Resources.Master.Resources.stringhe.Generic_Orario

                        ' The note follows the first dialog's answer, which was saved in
                        ' scelta_note before appo_num was reused.
                        If scelta_note = 0 Then
                            lab.Text = Resources.Master.Resources.stringhe.F_C_Report71
                        Else
                            lab.Text = ""
                        End If

                        ' Label22 and Label23 in GroupFooter1 are cleared first, so they stay
                        ' empty unless the rotation block below fills them.
                        Dim lab4b As New GrapeCity.ActiveReports.SectionReportModel.Label
                        Dim lab5b As New GrapeCity.ActiveReports.SectionReportModel.Label
                        lab4b = rpport.Sections("GroupFooter1").Controls("Label22")
                        lab5b = rpport.Sections("GroupFooter1").Controls("Label23")
                        lab4b.Text = ""
                        lab5b.Text = ""
                        ' Rotation lines for day 1 and for the chosen day are shown only after day
                        ' 1 and only for disciplines 3, 5, 6 and 7. If either day has no
                        ' tab_gare_giorni row, the labels stay visible but empty.
                        If CDbl(C_Mask1.MaskedTextBox1.Text) > 1 And (vg_discipline_atene = nome_disciplina(3) Or vg_discipline_atene = nome_disciplina(5) Or vg_discipline_atene = nome_disciplina(6) Or vg_discipline_atene = nome_disciplina(7)) Then
                            ' The rows for day 1 and for the chosen day are read separately. For
                            ' day 1 itself, the day test above skips this block.
                            Dim dt2 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & 1)
                            Dim dt3 As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)))
                            ' Both tables must have a row. Otherwise the labels keep the empty
                            ' text set above.
                            If dt2.Rows.Count > 0 And dt3.Rows.Count > 0 Then
                                ' Joins rot1 to rot6 with "  -  " after the rotation and day
                                ' captions. For example, values a to f read "a  -  b  -  c  -  d
                                ' -  e  -  f".
                                lab4b.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " " & Resources.Master.Resources.stringhe.Generic_Giorno & " 1:        " & dt2.Rows(0).Item("rot1") & "  -  " & dt2.Rows(0).Item("rot2") & "  -  " & dt2.Rows(0).Item("rot3") & "  -  " & dt2.Rows(0).Item("rot4") & "  -  " & dt2.Rows(0).Item("rot5") & "  -  " & dt2.Rows(0).Item("rot6")
                                lab5b.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_load9 & " " & Resources.Master.Resources.stringhe.Generic_Giorno & " " & C_Mask1.MaskedTextBox1.Text & ":        " & dt3.Rows(0).Item("rot1") & "  -  " & dt3.Rows(0).Item("rot2") & "  -  " & dt3.Rows(0).Item("rot3") & "  -  " & dt3.Rows(0).Item("rot4") & "  -  " & dt3.Rows(0).Item("rot5") & "  -  " & dt3.Rows(0).Item("rot6")
                            End If
                        Else
                            ' For day 1, or for any other discipline, the rotation labels are
                            ' hidden instead of only emptied.
                            lab4b.Visible = False
                            lab5b.Visible = False
                            ' The footer is shortened only when the two rotation labels are
                            ' hidden.
                            rpport.Sections("GroupFooter1").Height = 1.783
                        End If
                        ' Collects the distinct non-empty values of gara_1 to gara_8 over all rows
                        ' of dt_odt_appo. A slot holding 0 counts as unused, so 0 can never be
                        ' recorded as a competition.
                        Dim campi_usati(1) As Integer
                        ' campi_usati starts with two zero slots, indexes 0 and 1.
                        If dt_odt_appo.Rows.Count > 0 Then
                            campi_usati(0) = 0
                            For i = 0 To dt_odt_appo.Rows.Count - 1
                                For x = 1 To 8
                                    Dim campostr As String = "gara_" & x
                                    ' DBNull and empty slots are skipped. A filled slot must hold
                                    ' numeric text, because its value is stored in an Integer
                                    ' array.
                                    If Not IsDBNull(dt_odt_appo.Rows(i).Item(campostr)) Then
                                        If dt_odt_appo.Rows(i).Item(campostr) <> "" Then
                                            ' The first value found goes straight into slot 0
                                            ' without a duplicate check.
                                            If campi_usati(0) = 0 Then
                                                campi_usati(0) = dt_odt_appo.Rows(i).Item(campostr)
                                            Else
                                                Dim giaaa As Integer = 0
                                                ' A match on any slot marks the value as already
                                                ' known, so it is not added again.
                                                For y = 0 To campi_usati.Length - 1
                                                    If campi_usati(y) = dt_odt_appo.Rows(i).Item(campostr) Then
                                                        giaaa = 1
                                                        Exit For
                                                    End If
                                                Next
                                                If giaaa = 0 Then
                                                    ' The array grows by two zero slots for each new
                                                    ' value, and the value goes into the first zero
                                                    ' slot. Values therefore always fill the leading
                                                    ' slots and zeros only trail. For example, values 5
                                                    ' then 7 give [5,0], then [5,0,0,0], then [5,7,0,0].
                                                    ReDim Preserve campi_usati(campi_usati.Length + 1)
                                                    For y = 0 To campi_usati.Length - 1
                                                        If campi_usati(y) = 0 Then
                                                            campi_usati(y) = dt_odt_appo.Rows(i).Item(campostr)
                                                            Exit For
                                                        End If
                                                    Next
                                                End If
                                            End If
                                        End If
                                    End If
                                Next
                            Next
                        Else
                            ' With no timetable rows nothing is shown.
                            Me.Cursor = Cursors.Arrow
                            Exit Sub
                        End If
                        ' Values fill the leading slots and zeros only trail, so ncam is the
                        ' number of distinct competitions found. For example, [5,7,0,0] gives 2.
                        Dim ncam As Integer = 0
                        For i = 0 To campi_usati.Length - 1
                            If campi_usati(i) <> 0 Then
                                ncam += 1
                            End If
                        Next

                        ' appo_num is preset to 1. With a single competition no dialog runs, and
                        ' the value stays 1 until the notes dialog below asks again.
                        appo_num = 1 'orizzontale generale
                        ' The choice is offered only when the timetable holds more than one
                        ' competition.
                        If ncam > 1 Then
                            MsgBo_sino = New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.F_Report_vert_orizz, "", Resources.Master.Resources.stringhe.Generic_combinato, Resources.Master.Resources.stringhe.F_Setup_load25)
                            '.............
                            MsgBo_sino.ShowDialog()
                            '----------------------
                            If appo_num = 1 Then
                                ' Joins the non-zero values with ";", for example [5,7,0,0]
                                ' becomes "5;7". Slot 0 is always filled when ncam > 1, so the
                                ' list never starts with ";".
                                Dim campi_usati_string As String = ""
                                For i = 0 To campi_usati.Length - 1
                                    If campi_usati(i) <> 0 Then
                                        If i = 0 Then
                                            campi_usati_string &= campi_usati(i)
                                        Else
                                            campi_usati_string += ";" & campi_usati(i)
                                        End If
                                    End If
                                Next
                                ' ReportSelect_gara gets the joined list, such as "5;7", and is
                                ' shown modally. The code after it reads appo_num as the chosen
                                ' competition.
                                Dim REP As New ReportSelect_gara(campi_usati_string)
                                REP.ShowDialog()

                                ' This first pass blanks each gara_ slot that differs from the
                                ' chosen competition, together with its campo_, serie_, batteria
                                ' and vista_ slots.
                                For i = 0 To dt_odt_appo.Rows.Count - 1
                                    For x = 1 To 8
                                        Dim campostr As String = "gara_" & x
                                        Dim campostr1 As String = "campo_" & x
                                        Dim campostr2 As String = "serie_" & x
                                        ' The heat column is named batteria1 to batteria8, without
                                        ' the underscore that the other column names use. It is
                                        ' reset to 0, not "".
                                        Dim campostr3 As String = "batteria" & x
                                        Dim campostr4 As String = "vista_" & x
                                        If Not IsDBNull(dt_odt_appo.Rows(i).Item(campostr)) Then
                                            If dt_odt_appo.Rows(i).Item(campostr) <> "" Then
                                                ' After ReportSelect_gara, appo_num is compared with
                                                ' the gara_ values and used as a tab_gare ID below,
                                                ' so at this point it must hold the chosen
                                                ' competition. Slots belonging to other competitions
                                                ' are blanked.
                                                If appo_num <> dt_odt_appo.Rows(i).Item(campostr) Then
                                                    dt_odt_appo.Rows(i).Item(campostr) = ""
                                                    dt_odt_appo.Rows(i).Item(campostr1) = ""
                                                    dt_odt_appo.Rows(i).Item(campostr2) = ""
                                                    dt_odt_appo.Rows(i).Item(campostr3) = 0
                                                    dt_odt_appo.Rows(i).Item(campostr4) = ""
                                                End If
                                            End If
                                        End If
                                    Next
                                Next

                                '' elimino le righe vuote di odt_appo
                                If dt_odt_appo.Rows.Count > 0 Then
                                    ' Rows are walked backwards because Delete followed by
                                    ' AcceptChanges removes a row at once, and that would shift
                                    ' the indexes still to be visited.
                                    For i = dt_odt_appo.Rows.Count - 1 To 0 Step -1
                                        ' In this second pass a row is kept if any gara_ slot is
                                        ' still filled, and deleted otherwise.
                                        Dim controllo_rigavuota = 0
                                        For x = 1 To 8
                                            Dim campostr As String = "gara_" & x
                                            If Not IsDBNull(dt_odt_appo.Rows(i).Item(campostr)) Then
                                                If dt_odt_appo.Rows(i).Item(campostr) <> "" Then
                                                    controllo_rigavuota = 1
                                                    Exit For
                                                End If
                                            End If
                                        Next
                                        If controllo_rigavuota = 0 Then
                                            dt_odt_appo.Rows(i).Delete()
                                            dt_odt_appo.AcceptChanges()
                                        End If
                                    Next
                                End If

                                Dim adp As New DataTable
                                ' appo_num, the chosen competition, is concatenated unquoted as
                                ' the tab_gare ID.
                                adp = U_OpenDB.GetTable("SELECT discipline_atene FROM tab_gare WHERE ID=" & appo_num)
                                If adp.Rows.Count > 0 Then
                                    ' Puts the chosen competition's discipline in front of the
                                    ' date in the header.
                                    lab4.Text = adp.Rows(0).Item("discipline_atene") & " - " & lab4.Text
                                End If
                            End If
                        End If



                        ' tot_campi becomes the highest field number in use and decides appo_num2
                        ' below.
                        Dim tot_campi As Integer = 1
                        ' appo_appo is not local, so it is reset before being rebuilt.
                        appo_appo = ""
                        ' If no rows remain, appo_appo stays empty and Split below returns one
                        ' empty element. The loop then does not run and tot_campi stays 1.
                        If dt_odt_appo.Rows.Count > 0 Then
                            ' For each of campo_1 to campo_12, records its number if any row has a
                            ' positive value there, otherwise 0. The result is always 12 entries
                            ' joined by ";".
                            For i = 1 To 12
                                ' campou ends as i if any row has a positive campo_i, and as 0
                                ' otherwise. Val gives 0 for non-numeric text, so such a slot does
                                ' not count. For example, a row with campo_2 = 3 makes entry 2.
                                Dim campou As Integer = 0
                                For ii = 0 To dt_odt_appo.Rows.Count - 1
                                    If Not IsDBNull(dt_odt_appo.Rows(ii).Item("campo_" & i)) Then
                                        If Val(dt_odt_appo.Rows(ii).Item("campo_" & i)) > 0 Then
                                            campou = i
                                            Exit For
                                        End If
                                    End If

                                Next
                                appo_appo &= campou
                                If i < 12 Then appo_appo &= ";"
                            Next

                        End If
                        ' When rows exist this gives 12 entries. Entry 0 stands for campo_1, which
                        ' the loop below skips.
                        Dim appo_campi_e() As String = Split(appo_appo, ";")
                        Dim cont As Integer = 0
                        ' Slot 0 is skipped and tot_campi starts at 1. Each used slot adds itself
                        ' plus the unused slots before it, so the result is the highest used field
                        ' number, or 1 if none is used. For example, "0;2;0;0;5;0;0;0;0;0;0;0"
                        ' gives 1, then 2, then 5.
                        For r = 1 To appo_campi_e.Length - 1
                            If CDbl(appo_campi_e(r)) > 0 Then
                                tot_campi = tot_campi + (1 + cont)
                                cont = 0
                            Else
                                cont += 1
                            End If
                        Next
                        ' Uses the same rounding as the 2013 path, applied here to tot_campi. For
                        ' example, 5 gives appo_num2 = 6 and 9 gives 12.
                        Select Case tot_campi
                            Case 0
                                Exit Sub
                            Case 1, 2, 3, 4
                                appo_num2 = 4
                            Case 5, 6
                                appo_num2 = 6
                            Case 7, 8
                                appo_num2 = 8
                            Case Else
                                appo_num2 = 12
                        End Select
                        ' Only an answer that leaves appo_num at 0 runs the squad-label step
                        ' below.
                        MsgBo_sino = New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, Resources.Master.Resources.stringhe.Generic_note & "?", "", Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                        '.............
                        MsgBo_sino.ShowDialog()
                        ' Squad labels are asked for only on this answer. Otherwise the campo_
                        ' values keep their plain numbers.
                        If appo_num = 0 Then
                            ' Clears all 12 x 4 label slots so ranges from an earlier run cannot
                            ' carry over into this one.
                            For i = 0 To 3
                                ' The first index is the competition's position in campi_usati,
                                ' and the second is the label number from 0 to 3.
                                For i1 = 0 To 11
                                    label_squadra(i1, i) = ""
                                    label_squadra_da(i1, i) = ""
                                    label_squadra_a(i1, i) = ""
                                Next
                            Next
                            ' The dialog receives the competition count and the list. After it
                            ' closes, the label arrays decide the suffixes added below.
                            Dim v_squad As New SquadraSuTimeTable(ncam, campi_usati)
                            v_squad.ShowDialog()
                            ' Values fill the leading slots of campi_usati, so its first ncam
                            ' entries are exactly the competitions that were found.
                            For n = 0 To ncam - 1
                                ' For each competition n and label i, every gara_ slot in every
                                ' row holding that competition is tested against the label's
                                ' range.
                                For i = 0 To 3
                                    ' Columns gara_1 to gara_12 and campo_1 to campo_12 are read
                                    ' here, although only gara_1 to gara_8 were scanned above.
                                    For ii = 1 To 12
                                        For y = 0 To dt_odt_appo.Rows.Count - 1
                                            If Not IsDBNull(dt_odt_appo.Rows(y).Item("gara_" & ii)) Then
                                                ' Val compares the slot's numeric value with the
                                                ' competition at position n.
                                                If Val(dt_odt_appo.Rows(y).Item("gara_" & ii)) = campi_usati(n) Then
                                                    ' An empty label is skipped, whatever its range.
                                                    If label_squadra(n, i) <> "" Then
                                                        ' Val reads only the leading digits, so a campo that
                                                        ' already has a suffix, such as "2A", still gives 2
                                                        ' and can take another label, becoming "2AB".
                                                        Dim appo_campo As Integer = Val(dt_odt_appo.Rows(y).Item("campo_" & ii))
                                                        ' The range is inclusive at both ends. With label
                                                        ' "A" from 1 to 3, a campo value of 2 becomes "2A".
                                                        ' Overlapping ranges append every matching label, in
                                                        ' label order 0 to 3.
                                                        If appo_campo >= Val(label_squadra_da(n, i)) And appo_campo <= Val(label_squadra_a(n, i)) Then
                                                            dt_odt_appo.Rows(y).Item("campo_" & ii) = dt_odt_appo.Rows(y).Item("campo_" & ii) & "" & label_squadra(n, i)
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        Next
                                    Next
                                Next
                            Next
                        End If
                        ' Up to 8 fields run once with appo_num3 = 1. With 12, the timetable is
                        ' split into two runs of 6.
                        If appo_num2 <= 8 Then
                            appo_num3 = 1
                            ' Bound to dt_odt_appo after the competition filter and the squad
                            ' suffixes, so both of those show in the report.
                            rpport.DataSource = dt_odt_appo
                            Viewer1.Document = rpport.Document
                            rpport.Document.Printer.PrinterName = ""
                            rpport.Run()
                            rpport.Dispose()
                            rpport = Nothing
                            dt.Dispose()
                            dt = Nothing
                        Else
                            ' Same two-run split as above. The second run needs its own TimeTable
                            ' instance.
                            appo_num2 = 6
                            ' rpport2 only collects pages and is never run.
                            Dim rpport2 As New TimeTable
                            appo_num3 = 1

                            rpport.DataSource = dt_odt_appo
                            rpport.Document.Printer.PrinterName = ""
                            ' The first half runs with the labels already set on rpport.
                            rpport.Run()
                            For i = 0 To rpport.Document.Pages.Count - 1
                                rpport2.Document.Pages.Add(rpport.Document.Pages(i))
                            Next
                            appo_num3 = 2
                            '--------
                            Dim rpport23t As New TimeTable
                            ' rpport23t is a separate instance whose controls were not touched
                            ' above. The texts and visibility set on rpport are copied so both
                            ' halves carry the same header and footer.
                            Dim lab4t As New GrapeCity.ActiveReports.SectionReportModel.Label
                            Dim lab5t As New GrapeCity.ActiveReports.SectionReportModel.Label
                            Dim labt As New GrapeCity.ActiveReports.SectionReportModel.Label

                            ' The same section and control names used on rpport locate the
                            ' matching labels on the new instance.
                            lab4t = rpport23t.Sections("PageHeader1").Controls("Label3")
                            lab5t = rpport23t.Sections("PageHeader1").Controls("Label4")
                            labt = rpport23t.Sections("GroupFooter1").Controls("Label13")

                            lab4t.Text = lab4.Text
                            lab5t.Text = lab5.Text
                            labt.Text = lab.Text

                            Dim lab4bt As New GrapeCity.ActiveReports.SectionReportModel.Label
                            Dim lab5bt As New GrapeCity.ActiveReports.SectionReportModel.Label

                            lab4bt = rpport23t.Sections("GroupFooter1").Controls("Label22")
                            lab5bt = rpport23t.Sections("GroupFooter1").Controls("Label23")

                            lab4bt.Text = lab4b.Text
                            lab5bt.Text = lab5b.Text

                            If lab4b.Visible = True Then
                                lab4bt.Visible = True
                            Else
                                lab4bt.Visible = False
                            End If
                            If lab5b.Visible = True Then
                                lab5bt.Visible = True
                            Else
                                lab5bt.Visible = False
                            End If
                            '----------------
                            rpport23t.DataSource = dt_odt_appo
                            rpport23t.Document.Printer.PrinterName = ""
                            ' The second half runs with appo_num3 = 2, and its pages follow those
                            ' of the first half.
                            rpport23t.Run()
                            For i = 0 To rpport23t.Document.Pages.Count - 1
                                rpport2.Document.Pages.Add(rpport23t.Document.Pages(i))
                            Next
                            ' Shows the combined document of both halves.
                            Viewer1.Document = rpport2.Document

                            rpport.Dispose()
                            rpport = Nothing
                            dt.Dispose()
                            dt = Nothing
                        End If


                    End If
                End If

            ' Builds one cover page per nation present in the competition, showing the nation's
            ' name and flag, with a date line taken from the chosen day.
            Case "frontespizio_nazioni"
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Or Val(C_Mask1.MaskedTextBox1.Text) > vg_giorni Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg7, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    Dim Frontespizio_Reports_FRO As New Frontespizio_Reports
                    Dim lab As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim lab2 As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim pic As New GrapeCity.ActiveReports.SectionReportModel.Picture
                    ' dt_appoggio and dt_appo are declared without New, so they stay Nothing when
                    ' the competition has no competitors. The disposal at the end tests for that
                    ' case.
                    Dim dt_appoggio As DataTable
                    Dim dt_appo As DataTable

                    lab = Frontespizio_Reports_FRO.Sections("Detail1").Controls("Label3")
                    lab2 = Frontespizio_Reports_FRO.Sections("Detail1").Controls("Label4")
                    pic = Frontespizio_Reports_FRO.Sections("Detail1").Controls("Picture8")

                    '*******1*******
                    Dim dt As DataTable = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)))
                    ' Uses the same 8-character date formatting as the time table, but this branch
                    ' does not update appo1.
                    Dim datan As String = ""
                    If dt.Rows.Count > 0 Then
                        If Len(dt(0).Item("data_num")) = 8 Then
                            datan = Mid(dt(0).Item("data_num"), 1, 2) & "/" & Mid(dt(0).Item("data_num"), 3, 2) & "/" & Mid(dt(0).Item("data_num"), 5, 4)
                        End If
                    End If

                    lab.Text = Resources.Master.Resources.stringhe.F_C_Report72
                    ' For example, with day 2 and a data_num of 12345678, the line reads the
                    ' Generic_Giorno text followed by ": 2 -- 12/34/5678".
                    lab2.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & C_Mask1.MaskedTextBox1.Text & " -- " & datan
                    ' The nation cover hides Label1, Label2 and Picture1.
                    Frontespizio_Reports_FRO.Sections("Detail1").Controls("Label1").Visible = False
                    Frontespizio_Reports_FRO.Sections("Detail1").Controls("Label2").Visible = False
                    Frontespizio_Reports_FRO.Sections("Detail1").Controls("Picture1").Visible = False
                    ' dt_naz is not local, and each run replaces it with the list for the current
                    ' language.
                    Select Case vg_lingua
                        Case 1
                            ' Language 1, 3 and 4 pick the Italian, French and Spanish nation
                            ' lists. Every other value, including 2, uses English.
                            dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags" + "/Flags_ita.csv"))
                        Case 3
                            dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags" + "/Flags_fra.csv"))
                        Case 4
                            dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags" + "/Flags_esp.csv"))
                        Case Else
                            dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "/Flags" + "/Flags_eng.csv"))
                    End Select

                    ' Only competitors of the selected competition are read, and the nations come
                    ' from their naz column.
                    Dim dr As Data.DataRow() = ds_tiratori.Select("gara=" & vg_gara_sel)
                    If dr.Length > 0 Then
                        dt_appoggio = dr.CopyToDataTable
                        ' One row per distinct nation code among the competition's competitors.
                        Dim dtselnaz As DataTable = dt_appoggio.DefaultView.ToTable(True, "naz")
                        ' dtselnaz is a new table that holds only naz, so both of these columns
                        ' are added here.
                        If Not dtselnaz.Columns.Contains("nome") Then
                            dtselnaz.Columns.Add("nome")
                        End If
                        If Not dtselnaz.Columns.Contains("bandiera") Then
                            ' bandiera is typed Byte() so that it can hold the flag file's bytes
                            ' read below.
                            dtselnaz.Columns.Add("bandiera", GetType(Byte()))
                        End If
                        '*******
                        If dtselnaz.Rows.Count > 0 Then
                            ' The trailing slash lets a code be appended directly, so code X
                            ' becomes Flags/X.jpg under the base directory.
                            Dim imagePath As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                            Dim imagePath_blank As String = imagePath & "blank.jpg"
                            For ix = 0 To dtselnaz.Rows.Count - 1
                                ' The code goes into the filter in single quotes, so it must not
                                ' contain a quote.
                                Dim drr() As DataRow = dt_naz.Select("codice='" & dtselnaz.Rows(ix).Item("naz") & "'")
                                If drr.Length > 0 Then
                                    ' A code missing from the nation list leaves nome empty on its
                                    ' cover.
                                    dtselnaz.Rows(ix).Item("nome") = drr(0).Item("codice") & " - " & drr(0).Item("descrizione")
                                End If
                                ' Flags are read from Flags\<code>.jpg. If that file is missing,
                                ' Flags\blank.jpg is read instead, and that file must exist.
                                Dim mysfile = imagePath & dtselnaz.Rows(ix).Item("naz") & ".jpg"
                                If File.Exists(mysfile) Then
                                    dtselnaz.Rows(ix).Item("bandiera") = System.IO.File.ReadAllBytes(mysfile)
                                Else
                                    dtselnaz.Rows(ix).Item("bandiera") = System.IO.File.ReadAllBytes(imagePath_blank)
                                End If

                            Next
                        End If
                        Dim dv As DataView = dtselnaz.DefaultView
                        ' One cover per nation, in code order. With no competitors nothing is
                        ' shown.
                        dv.Sort = "naz ASC"
                        dt_appo = dv.ToTable
                        ' The cover report is bound to one row per nation, each carrying naz, nome
                        ' and bandiera.
                        Frontespizio_Reports_FRO.DataSource = dt_appo
                        Viewer1.Document = Frontespizio_Reports_FRO.Document
                        Frontespizio_Reports_FRO.Document.Printer.PrinterName = ""
                        Frontespizio_Reports_FRO.Run()

                        ' dtselnaz is disposed after Run. The sorted copy dt_appo is disposed with
                        ' the other tables below.
                        dtselnaz.Dispose()
                        dtselnaz = Nothing
                        '*******
                    End If
                    ' These Nothing tests cover the case where no competitors were found and
                    ' neither table was assigned.
                    If dt_appoggio IsNot Nothing Then dt_appoggio.Dispose()
                    dt_appoggio = Nothing
                    If dt_appo IsNot Nothing Then dt_appo.Dispose()
                    dt_appo = Nothing
                    dt.Dispose()
                    dt = Nothing
                End If

            ' Builds a single cover for the president. It uses the same layout and date line as
            ' the nation covers, with Label1 set to the president caption and no data source.
            Case "presidente"
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Or Val(C_Mask1.MaskedTextBox1.Text) > vg_giorni Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg7, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    Dim Frontespizio_Reports_presi As New Frontespizio_Reports
                    Dim lab As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim lab2 As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim pic As New GrapeCity.ActiveReports.SectionReportModel.Picture
                    Dim lab1p As New GrapeCity.ActiveReports.SectionReportModel.Label

                    ' Label1 is located so that it can carry the president caption. Label2 and
                    ' Picture1 are not touched in this branch.
                    lab = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label3")
                    lab2 = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label4")
                    pic = Frontespizio_Reports_presi.Sections("Detail1").Controls("Picture8")
                    lab1p = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label1")
                    '*******1*******
                    Dim dt As DataTable = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)))
                    Dim datan As String = ""
                    If dt.Rows.Count > 0 Then
                        If Len(dt(0).Item("data_num")) = 8 Then
                            datan = Mid(dt(0).Item("data_num"), 1, 2) & "/" & Mid(dt(0).Item("data_num"), 3, 2) & "/" & Mid(dt(0).Item("data_num"), 5, 4)
                        End If
                    End If

                    lab.Text = Resources.Master.Resources.stringhe.F_C_Report72
                    lab2.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & C_Mask1.MaskedTextBox1.Text & " -- " & datan
                    lab1p.Text = Resources.Master.Resources.stringhe.Generic_Presidente
                    ' The president cover has no data source and hides the nation field and
                    ' Picture8.
                    Frontespizio_Reports_presi.txtnaz1.Visible = False
                    pic.Visible = False

                    Viewer1.Document = Frontespizio_Reports_presi.Document
                    Frontespizio_Reports_presi.Document.Printer.PrinterName = ""
                    Frontespizio_Reports_presi.Run()
                    dt.Dispose()
                    dt = Nothing
                End If

            ' Builds the same cover as the president's, with Label1 set to the judge caption and
            ' Label2 set to the text in TextBox2.
            Case "jury"
                If IsDBNull(C_Mask1.MaskedTextBox1.Text) Or C_Mask1.MaskedTextBox1.Text = "" Or Val(C_Mask1.MaskedTextBox1.Text) > vg_giorni Then
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report_msg7, MsgBoxStyle.Information, "Multi-Pull")
                    Me.Cursor = Cursors.Arrow
                Else
                    Dim Frontespizio_Reports_presi As New Frontespizio_Reports
                    Dim lab As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim lab2 As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim pic As New GrapeCity.ActiveReports.SectionReportModel.Picture
                    Dim lab1p As New GrapeCity.ActiveReports.SectionReportModel.Label
                    Dim lab2p As New GrapeCity.ActiveReports.SectionReportModel.Label

                    lab = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label3")
                    lab2 = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label4")
                    pic = Frontespizio_Reports_presi.Sections("Detail1").Controls("Picture8")
                    lab1p = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label1")
                    lab2p = Frontespizio_Reports_presi.Sections("Detail1").Controls("Label2")
                    '*******1*******
                    Dim dt As DataTable = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & CInt(Val(C_Mask1.MaskedTextBox1.Text)))
                    Dim datan As String = ""
                    If dt.Rows.Count > 0 Then
                        If Len(dt(0).Item("data_num")) = 8 Then
                            datan = Mid(dt(0).Item("data_num"), 1, 2) & "/" & Mid(dt(0).Item("data_num"), 3, 2) & "/" & Mid(dt(0).Item("data_num"), 5, 4)
                        End If
                    End If

                    lab.Text = Resources.Master.Resources.stringhe.F_C_Report72
                    lab2.Text = Resources.Master.Resources.stringhe.Generic_Giorno & ": " & C_Mask1.MaskedTextBox1.Text & " -- " & datan
                    lab1p.Text = Resources.Master.Resources.stringhe.Generic_Giudice
                    ' As on the president cover, the nation field and Picture8 are hidden.
                    Frontespizio_Reports_presi.txtnaz1.Visible = False
                    pic.Visible = False
                    ' Label2 shows TextBox2 as typed. It is not validated, so empty input gives an
                    ' empty line.
                    lab2p.Text = TextBox2.Text
                    Viewer1.Document = Frontespizio_Reports_presi.Document
                    Frontespizio_Reports_presi.Document.Printer.PrinterName = ""
                    Frontespizio_Reports_presi.Run()
                    dt.Dispose()
                    dt = Nothing
                End If
        End Select
        ' Reached by every branch that does not leave through Exit Sub, including the rejection
        ' paths that already set Arrow.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
