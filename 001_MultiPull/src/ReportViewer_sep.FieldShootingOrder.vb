Partial Public Class ReportViewer_sep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The highest slot (1 to 10) of the station row that holds a target, or 0. A "-" slot below
    ''' it gets "-" and throw type 0 back, as the compak branch copies it, since the layout reads
    ''' the throw type of every slot it prints as a number.
    ''' </summary>
    Private Shared Function ultimo_piattello(ByVal dt_appoggio As DataTable) As Integer
        ' The scan starts at slot 10 and walks down, so the first slot it meets that is not DBNull
        ' is the highest filled one, and the method returns there. Worked example: a station row
        ' with slots 1, 2, 3 and 6 filled and the rest DBNull is checked at 10, 9, 8 and 7, all
        ' DBNull, and the scan stops at 6. The inner loop then fills slots 4 and 5, and 6 is
        ' returned.
        For k As Integer = 10 To 1 Step -1
            ' Only DBNull counts as empty here. A slot that already holds text, even "-" or an
            ' empty string, counts as filled and can be returned as the highest slot. Only row 0
            ' is read, so the table passed in needs at least one row. Every caller in this file
            ' passes the sporting station table right after adding its single row, so row 0 is
            ' always the station being printed.
            If Not IsDBNull(dt_appoggio.Rows(0).Item("piattello" & k)) Then
                ' The inner loop visits only the slots below k. Slots above k were all found
                ' DBNull by the outer scan and stay DBNull. When k is 1 the range 1 To 0 is empty,
                ' so nothing is written and 1 is returned. When k is 10, up to nine gaps can be
                ' filled in one call.
                For v As Integer = 1 To k - 1
                    If IsDBNull(dt_appoggio.Rows(0).Item("piattello" & v)) Then
                        ' The gap value is written into the same table whose DefaultView the
                        ' caller binds to the station layout after this call, so the layout
                        ' receives "-" in the gap. The caller's dash formatting has already run by
                        ' this point, and a one-character "-" would not be changed by it anyway.
                        dt_appoggio.Rows(0).Item("piattello" & v) = "-"
                        ' Both columns of a gap slot are written together, so a "-" target always
                        ' travels with throw type 0 rather than with DBNull. Slots that already
                        ' held a target keep their own throw type untouched, so only the gaps
                        ' below the highest slot are changed.
                        dt_appoggio.Rows(0).Item("tipo_lancio" & v) = 0
                    End If
                Next
                ' The caller uses this number to pick a layout with that many columns. A layout
                ' exists there only for 3 to 10, so a return of 1 or 2 makes the caller add no
                ' pages for that station. The gap filling above has still happened in that case,
                ' but nothing reads the row afterwards.
                Return k
            End If
        Next
        ' This is reached only when all ten slots are DBNull. In the sporting branch, that happens
        ' when every one of the station's ten scheme targets is "-". The row is left unchanged,
        ' and 0 matches no layout case in the caller, so that station gets no pages.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the shooting-order report for field n_campo and puts it in Viewer1. giorno is used
    ''' only to look up the field's name. The compak-style disciplines get a cover page plus station
    ''' pages built from five station rows. Sporting gets a cover page plus pages for up to eight
    ''' stations. Any other discipline leaves the viewer as it was.
    ''' </summary>
    Private Sub stampa_campo(ByVal n_campo As Integer, ByVal giorno As Integer)
        ' Columns as well as rows are cleared because this shared table is filled from two
        ' different scheme tables. No column from an earlier query is left over.
        dt_appoggio_report.Columns.Clear()
        ' Any rows left by an earlier call, for another field or discipline, are dropped here. So
        ' row 0, which is read later in either branch, always comes from the query run in this
        ' call, or does not exist at all.
        dt_appoggio_report.Clear()
        ' The compak branch puts this text inside the Label3 header line, together with the field
        ' and the scheme. The sporting branch puts it alone in the cover's Label2 and then copies
        ' it from there into the header of every station page.
        Dim nome_gara As String
        ' The name is read before the discipline check, so both branches can use it as cover and
        ' header text.
        nome_gara = nome_campo(n_campo, giorno)

        ' Indexes 0, 9 and 15 share the five-station, five-target layout. Index 1 uses the
        ' sporting layout.
        Select Case vg_discipline_atene
            ' The three listed values are compared in turn, and the Case matches if any of them
            ' equals the current discipline. Only the first matching Case runs. Both branches
            ' start from the same cleared dt_appoggio_report and the same nome_gara. Each branch
            ' declares its own MenuCampo, dt_appoggio and myRow, so a change to one branch's
            ' locals does not reach the other.
            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15)
                ' MenuCampo is the cover report. Its page-header Label3 carries the field, the
                ' competition name and the scheme description.
                Dim MenuCampo As New MenuCampo
                ' The next line replaces this new Label with the report's own Label3. So text set
                ' through myLabel lands on the header that MenuCampo prints, and the same text is
                ' later read back from it for the station pages.
                Dim myLabel As New GrapeCity.ActiveReports.SectionReportModel.Label
                ' Sections and Controls are looked up by name, so the designer names PageHeader1
                ' and Label3 must stay as they are for this line to reach the header label. The
                ' same pair of names is used for every station layout further down, in both
                ' branches.
                myLabel = MenuCampo.Sections("PageHeader1").Controls("Label3")
                ' Only n_campo chooses which campo column of tab_gare_schemi is joined.
                ' vg_gara_sel selects the competition row and is joined into the query text as it
                ' stands. For example, n_campo 7 joins tab_schemi_compak.codice to
                ' tab_gare_schemi.campo7, and the scheme linked there is the one printed.
                Select Case n_campo
                    Case 1
                        ' The field number picks the scheme linked through column campoN of the
                        ' competition's scheme row. Only row 0 of the result is read below.
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo1=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 2
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 3
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo3=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 4
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo4=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 5
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo5=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 6
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo6=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 7
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo7=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 8
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo8=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 9
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo9=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 10
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo10=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 11
                        ' Cases 11 and 12 exist only in this branch, while the sporting branch
                        ' below stops at field 8. The twelve cases here line up with the twelve
                        ' letters used later when vg_lett_num asks for the letter form of the
                        ' field.
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo11=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 12
                        GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo12=tab_schemi_compak.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                End Select
                ' This is also reached when n_campo is outside 1 to 12. No query runs in that
                ' case, and the table stays empty from the clear at the top. The method stops here
                ' before row 0 is read or Mid is called with that number.
                If dt_appoggio_report.Rows.Count = 0 Then
                    ' MsgBox is modal. It shows the F_C_Report75 text with an information icon and
                    ' the title Multi-Pull, and the method goes on to the Exit only after the user
                    ' closes the box.
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report75, MsgBoxStyle.Information, "Multi-Pull")
                    ' Returning here leaves Viewer1.Document as it was. The MenuCampo created
                    ' above is never run, and its header label has not yet been given any text.
                    Exit Sub
                End If

                ' This typed table is the data behind every report in this branch. It first holds
                ' the cover rows, is then cleared to hold the five station rows, and is disposed
                ' at the end. Both uses go through its DefaultView, so the cover and the station
                ' layout read the same table at different moments.
                Dim dt_appoggio As New DataSet_mp.tab_menu_campoDataTable
                ' myRow is reused for every row in this branch. Each NewRow gives a row with this
                ' table's columns, but the row belongs to the table only once Rows.Add is called,
                ' so its values do not appear in the view before that.
                Dim myRow As DataRow

                ' Cover rows: one row per station-1 target slot that is not "-", each carrying
                ' only its slot number in tiro. For example, if slots 4 and 5 are "-", rows 1, 2
                ' and 3 are added.
                If dt_appoggio_report.Rows(0).Item("piattello1") <> "-" Then
                    ' Only station 1's five slots are tested for the cover. Stations 2 to 5 may
                    ' hold a different number of targets, but the number of cover rows comes from
                    ' station 1 alone.
                    myRow = dt_appoggio.NewRow
                    ' Only tiro is set, so every other column of a cover row stays DBNull. The
                    ' cover report therefore gets nothing but the slot number from these rows.
                    myRow.Item("tiro") = 1
                    dt_appoggio.Rows.Add(myRow)
                    ' AcceptChanges commits the added row, so the table has no pending changes.
                    ' The same call follows every Rows.Add in this method, so the rows are always
                    ' committed before any report runs.
                    dt_appoggio.AcceptChanges()
                End If
                ' The five tests are independent, so a "-" inside the slot range leaves a gap
                ' rather than shifting the numbers. For example, slot 2 "-" with slots 1, 3, 4 and
                ' 5 filled adds rows with tiro 1, 3, 4 and 5.
                If dt_appoggio_report.Rows(0).Item("piattello2") <> "-" Then
                    myRow = dt_appoggio.NewRow
                    myRow.Item("tiro") = 2
                    dt_appoggio.Rows.Add(myRow)
                    dt_appoggio.AcceptChanges()
                End If
                If dt_appoggio_report.Rows(0).Item("piattello3") <> "-" Then
                    myRow = dt_appoggio.NewRow
                    myRow.Item("tiro") = 3
                    dt_appoggio.Rows.Add(myRow)
                    dt_appoggio.AcceptChanges()
                End If
                If dt_appoggio_report.Rows(0).Item("piattello4") <> "-" Then
                    myRow = dt_appoggio.NewRow
                    myRow.Item("tiro") = 4
                    dt_appoggio.Rows.Add(myRow)
                    dt_appoggio.AcceptChanges()
                End If
                ' Slot 5 is the last one tested, so the cover never has more than five rows. If
                ' all five of station 1's slots are "-", it has no rows at all, and MenuCampo runs
                ' with an empty view.
                If dt_appoggio_report.Rows(0).Item("piattello5") <> "-" Then
                    myRow = dt_appoggio.NewRow
                    myRow.Item("tiro") = 5
                    dt_appoggio.Rows.Add(myRow)
                    dt_appoggio.AcceptChanges()
                End If

                ' num_campo is a String, so it can hold either the field number as text or a
                ' single letter, whichever vg_lett_num selects.
                Dim num_campo As String
                Dim alfabeto_campo As String
                ' Twelve letters, one per field the query above accepts. Field 3 prints as "C"
                ' when vg_lett_num is not 0.
                alfabeto_campo = "ABCDEFGHIJKL"
                ' Any value of vg_lett_num other than 0 selects the letter form. For example,
                ' field 12 prints as "12" when vg_lett_num is 0, and as "L" otherwise.
                If vg_lett_num = 0 Then
                    ' Assigning the Integer to a String stores its decimal text, so field 10
                    ' becomes "10" and takes two characters in the header.
                    num_campo = n_campo
                Else
                    ' Mid counts from 1, so position n_campo gives the n-th letter. Field 1 is
                    ' "A", field 5 is "E" and field 12 is "L".
                    num_campo = Mid(alfabeto_campo, n_campo, 1)
                End If

                ' This same text is later copied into every station page header, so the cover and
                ' the station pages carry one title.
                myLabel.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & num_campo & " - " & nome_gara & " - " & Resources.Master.Resources.stringhe.Generic_Schema & ": " & dt_appoggio_report.Rows(0).Item("descrizione")

                ' DefaultView returns the same DataView object on every call. So dv_ here and dv
                ' below are one view over dt_appoggio.
                Dim dv_ As System.Data.DataView = dt_appoggio.DefaultView
                ' The rows were added in rising slot order, so sorting by tiro ascending keeps
                ' that order. The sort only matters if the order of the adds above changes.
                dv_.Sort = "tiro ASC"

                ' MenuCampo reads the cover rows through this view when it runs, so the rows must
                ' be in place and sorted before the Run call below.
                MenuCampo.DataSource = dv_
                ' An empty printer name lets ActiveReports lay out the pages on its virtual
                ' printer, so the result does not depend on which printers are installed. Every
                ' report in this method is set this way before Run.
                MenuCampo.Document.Printer.PrinterName = ""
                ' MenuCampo runs first, so its pages come first, and station pages are appended to
                ' its document afterwards. Clearing and refilling dt_appoggio below does not
                ' change the pages this run has already produced.
                MenuCampo.Run()

                ' The cover rows are discarded, and the same table is refilled with one row per
                ' station.
                dt_appoggio.Clear()

                ' Station k takes scheme targets 5k-4 to 5k into slots 1 to 5, with launch types
                ' mapped the same way. For example, station 3 uses piattello11 to piattello15.
                ' Here a "-" target is copied as it is, unlike in the sporting branch.
                myRow = dt_appoggio.NewRow
                ' Each station row gets a tiro equal to its station number, 1 to 5. That is the
                ' value the view sorts on before the station layout runs.
                myRow.Item("tiro") = 1
                ' The copies are made without any test, so whatever a scheme column holds, "-" or
                ' DBNull included, reaches the station row as it is.
                myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello1")
                myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello2")
                myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello3")
                myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello4")
                myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello5")
                ' Each throw type is copied into the same slot as its target, so slot n of the
                ' station row pairs piattello n with tipo_lancio n.
                myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio1")
                myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio2")
                myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio3")
                myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio4")
                myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio5")
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()

                ' Station 2 reads scheme columns 6 to 10. For example, piattello8 lands in slot 3,
                ' since 8 minus 5 is 3, and tipo_lancio8 lands in tipo_lancio3.
                myRow = dt_appoggio.NewRow
                myRow.Item("tiro") = 2
                myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello6")
                myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello7")
                myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello8")
                myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello9")
                myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello10")
                myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio6")
                myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio7")
                myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio8")
                myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio9")
                myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio10")
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()

                ' Station 3 reuses myRow for a fresh row. The row added for station 2 is already
                ' in the table, and this new NewRow does not change it.
                myRow = dt_appoggio.NewRow
                myRow.Item("tiro") = 3
                myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello11")
                myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello12")
                myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello13")
                myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello14")
                myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello15")
                myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio11")
                myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio12")
                myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio13")
                myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio14")
                myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio15")
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()

                ' Station 4 reads scheme columns 16 to 20. For example, piattello18 lands in slot
                ' 3, since 18 minus 15 is 3, and its throw type tipo_lancio18 goes to
                ' tipo_lancio3.
                myRow = dt_appoggio.NewRow
                myRow.Item("tiro") = 4
                myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello16")
                myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello17")
                myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello18")
                myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello19")
                myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello20")
                myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio16")
                myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio17")
                myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio18")
                myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio19")
                myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio20")
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()

                ' Station 5 reads scheme columns 21 to 25, the last ones this branch uses. Scheme
                ' columns past 25, if the result has any, are not read in the compak branch.
                myRow = dt_appoggio.NewRow
                myRow.Item("tiro") = 5
                myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello21")
                myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello22")
                myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello23")
                myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello24")
                myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello25")
                myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio21")
                myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio22")
                myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio23")
                myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio24")
                myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio25")
                dt_appoggio.Rows.Add(myRow)
                ' After this commit the table holds exactly five rows, tiro 1 to 5, whatever their
                ' slots contain. So every station gets a row, even if all its targets are "-".
                dt_appoggio.AcceptChanges()

                ' Two-character target values are shown with a dash between the characters, so
                ' "12" becomes "1-2". DBNull, empty and other lengths are left unchanged.
                If dt_appoggio.Rows.Count > 0 Then

                    ' This loop covers all five station rows.
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        ' The three nested tests run in this order so that the length test and the
                        ' rewrite are reached only for a value that is neither DBNull nor empty.
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                ' Only a length of exactly 2 is rewritten. For example, "7" and
                                ' "-" stay as they are, "34" becomes "3-4", and a three-character
                                ' value is left untouched.
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    ' The value is rebuilt from its first and second characters
                                    ' with a dash between them, and written back into the same
                                    ' cell, so the layout prints the dashed form. The
                                    ' two-character value is not kept anywhere else in the table.
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    ' Slot 5 is the last one formatted, which matches the five
                                    ' slots each compak station row fills. Slots 6 to 10 of these
                                    ' rows were never set.
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                    Next

                End If

                ' MenuCampo has already run, so setting the sort on this shared view now affects
                ' only the station layout that runs next.
                Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                dv.Sort = "tiro ASC"
                ' All three layouts are created, but only the one chosen by np below gets data and
                ' is run. Its pages are the only station pages added.
                Dim MenuPiazzola3 As New MenuPiazzola3
                Dim MenuPiazzola4 As New MenuPiazzola4
                Dim MenuPiazzola5 As New MenuPiazzola5


                ' The layout width is chosen from station 1 alone. It is five columns if slot 5 is
                ' not "-", four if slot 5 is "-" but slot 4 is not, and three otherwise. All five
                ' stations print in that one layout. A "-" is one character long, so the dash
                ' formatting above leaves it as it is for this test.
                Dim np As Integer = 3
                ' Row 0 of the station table is station 1, added first with tiro 1. So the layout
                ' test below looks at station 1's slots after the dash formatting.
                If dt_appoggio.Rows.Count > 0 Then
                    ' For example, station 1 slots "12", "3", "4", "-", "-" become "1-2", "3",
                    ' "4", "-", "-". Slots 4 and 5 are both "-", so np stays 3, and MenuPiazzola3
                    ' prints all five stations.
                    If dt_appoggio.Rows(0).Item("piattello5") <> "-" Then
                        np = 5
                    Else
                        If dt_appoggio.Rows(0).Item("piattello4") <> "-" Then
                            np = 4
                        End If
                    End If
                End If
                ' np can only be 3, 4 or 5 at this point, so one of the three cases always runs
                ' and adds pages after the cover.
                Select Case np
                    ' Each layout takes the cover's header text and the station rows sorted by
                    ' tiro. Its pages are then added to MenuCampo's document so the viewer shows a
                    ' single document.
                    Case 3
                        Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                        myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                        myLabel3.Text = myLabel.Text
                        ' The layout binds to the same view the cover used, which now holds the
                        ' five station rows sorted by tiro.
                        MenuPiazzola3.DataSource = dv
                        MenuPiazzola3.Document.Printer.PrinterName = ""
                        ' Run lays out this layout's pages in its own document, separate from
                        ' MenuCampo's document. The pages are added to the cover's document below.
                        MenuPiazzola3.Run()
                        ' Pages are added by index, keeping their order, after the cover page.
                        For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                            ' Each page is added to MenuCampo's page collection in index order,
                            ' after the cover pages that are already there.
                            MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                        Next
                    Case 4
                        Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                        myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                        myLabel4.Text = myLabel.Text
                        ' The four-column case differs from the three-column one only in the
                        ' report class. The header text, data source, printer name and page copy
                        ' are the same.
                        MenuPiazzola4.DataSource = dv
                        MenuPiazzola4.Document.Printer.PrinterName = ""
                        MenuPiazzola4.Run()
                        For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                            MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                        Next
                    Case 5
                        Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                        myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                        myLabel5.Text = myLabel.Text
                        MenuPiazzola5.DataSource = dv
                        MenuPiazzola5.Document.Printer.PrinterName = ""
                        ' The five-column case follows the same steps as the other two: header
                        ' text, data source, printer name, Run, and then the page copy into the
                        ' cover's document.
                        MenuPiazzola5.Run()
                        For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                            MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                        Next
                End Select

                ' The viewer gets the combined document, with the cover page first and then the
                ' station pages.
                Viewer1.Document = MenuCampo.Document

                ' This is released only after every Run call has finished and the pages are in
                ' MenuCampo's document.
                dt_appoggio.Dispose()
                ' Clearing the local reference after Dispose ends this branch's use of the table.
                ' Nothing after this line in the Case reads it.
                dt_appoggio = Nothing

            ' Sporting schemes allow up to eight fields, with eight stations of up to ten targets
            ' each.
            Case nome_disciplina(1)
                ' The sporting queries cover fields 1 to 8 only, four fewer than the compak
                ' branch. Any other n_campo runs no query.
                Select Case n_campo
                    Case 1
                        ' Same linkage as the compak queries, on the sporting scheme table. Only
                        ' row 0 is read below.
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo1=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 2
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 3
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo3=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 4
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo4=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 5
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo5=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 6
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo6=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 7
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo7=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                    Case 8
                        ' Field 8 is the last one with a query. n_campo 9 or more runs nothing and
                        ' goes on to the empty-table test.
                        GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo8=tab_schemi_sporting.codice WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                End Select
                ' This is also reached when n_campo is outside 1 to 8. No query runs, the table
                ' stays empty, and the method stops before row 0 is read.
                If dt_appoggio_report.Rows.Count = 0 Then
                    ' This shows the same F_C_Report75 message as the compak branch, so the user
                    ' sees the same text whichever discipline found no scheme.
                    MsgBox(Resources.Master.Resources.stringhe.F_C_Report75, MsgBoxStyle.Information, "Multi-Pull")
                    Exit Sub
                End If

                ' The sporting cover takes its text through three Detail1 labels rather than a
                ' page-header label. The field is always printed as a number here, and vg_lett_num
                ' is not consulted.
                Dim MenuCampo As New MenuCampoSporting
                Dim myLabelDet As New GrapeCity.ActiveReports.SectionReportModel.Label
                ' As with the compak label, each New Label here is replaced at once by the control
                ' found by name in Detail1. So Label3, Label1 and Label2 must keep those names in
                ' the MenuCampoSporting designer.
                myLabelDet = MenuCampo.Sections("Detail1").Controls("Label3")
                Dim myLabelDet1 As New GrapeCity.ActiveReports.SectionReportModel.Label
                myLabelDet1 = MenuCampo.Sections("Detail1").Controls("Label1")
                Dim myLabelDet2 As New GrapeCity.ActiveReports.SectionReportModel.Label
                myLabelDet2 = MenuCampo.Sections("Detail1").Controls("Label2")
                ' Label2's text is read back below as the header of every station page, so it has
                ' to be set before the first station layout runs.
                myLabelDet2.Text = nome_gara
                ' Label3 gets the F_C_Report77 resource text, which depends neither on the field
                ' nor on the competition.
                myLabelDet.Text = Resources.Master.Resources.stringhe.F_C_Report77
                ' The Integer n_campo is joined in as its decimal text, so field 4 gives the
                ' Generic_Campo text followed by ": 4".
                myLabelDet1.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": " & n_campo
                MenuCampo.Document.Printer.PrinterName = ""
                ' This runs before any station page is added, so the cover comes first in the
                ' combined document.
                MenuCampo.Run()

                ' cont_piattelli counts the targets of station 1 that are not "-", and is then set to
                ' the highest filled slot. That value picks which of the eight layouts, from three to
                ' ten columns, prints the station.
                Dim cont_piattelli As Integer = 0
                ' Unlike the compak cover, MenuCampoSporting gets no DataSource, so this table
                ' feeds only the station layouts. It holds one station row at a time and is
                ' cleared before each next station.
                Dim dt_appoggio As New DataSet_mp.tab_menu_campoDataTable
                Dim myRow As DataRow
                ' One row holds a whole station. Scheme targets 1 to 10 go into slots 1 to 10
                ' along with their launch types.
                myRow = dt_appoggio.NewRow

                ' tiro is set only inside the first-target test. If the station's first target is
                ' "-", the row carries no station number.
                If dt_appoggio_report.Rows(0).Item("piattello1") <> "-" Then
                    ' The tiro value is the station number. Station 1 gets 1 here, and station k
                    ' gets k in the matching block below.
                    myRow.Item("tiro") = 1
                    ' A target goes into the slot with its own number in the scheme, so piattello1
                    ' stays in slot 1. Nothing is set for a "-" target, which leaves that slot
                    ' DBNull for ultimo_piattello to find.
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello1")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio1")
                    cont_piattelli = cont_piattelli + 1
                End If
                ' A "-" target leaves its slot DBNull, and later targets keep their own slot
                ' numbers rather than moving up. So the count alone is not always the highest filled
                ' slot. For example, slots 1, 2, 3 and 5 filled give a count of 4, which is raised to
                ' 5 before the layout is chosen.
                If dt_appoggio_report.Rows(0).Item("piattello2") <> "-" Then
                    ' From slot 2 on, tiro is not touched, so whether the row has a station number
                    ' depends only on slot 1.
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello2")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio2")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello3") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello3")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio3")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello4") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello4")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio4")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello5") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello5")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio5")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello6") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello6")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio6")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello7") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello7")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio7")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello8") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello8")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio8")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello9") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello9")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio9")
                    cont_piattelli = cont_piattelli + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello10") <> "-" Then
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello10")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio10")
                    ' Slot 10 is the last one a sporting station can hold. piattello11 already
                    ' belongs to station 2.
                    cont_piattelli = cont_piattelli + 1
                End If
                ' Exactly one row is in the table from here until the next Clear. This is the row
                ' that ultimo_piattello reads as row 0.
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()
                ' By this point dt_appoggio_report has at least one row, since an empty result
                ' already returned above. So the block that formats and prints station 1 is
                ' entered.
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' This is the same dash formatting as in the compak branch, over ten slots.
                    ' Only slots that received a target can change.
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        ' This loop runs once, over the single station row, so t1 is 0 throughout.
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' DefaultView is the same object for every station, so each station's dv is
                    ' one view over whatever row the table holds at that moment.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    ' With a single row in the table, this sort does not change the order.
                    dv.Sort = "tiro ASC"
                    ' Each station gets new report instances, so its pages come from its own run.
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    ' Eight layouts are created for the station, but only the one matching the
                    ' highest filled slot gets data and is run. The others receive nothing.
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example: station 1 has targets in scheme slots 1, 2, 4 and 7, with 3,
                    ' 5 and 6 set to "-". The row has DBNull in slots 3, 5, 6 and 8 to 10.
                    ' ultimo_piattello returns 7 and writes "-" with throw type 0 into slots 3, 5
                    ' and 6, so MenuPiazzola7 prints seven columns.
                    cont_piattelli = ultimo_piattello(dt_appoggio)

                    ' A count below 3 matches no case, so that station adds no page. Ten is the
                    ' most a station can hold, so every count from 3 to 10 has a layout.
                    Select Case cont_piattelli
                        ' Each case number equals the column count of the layout class it runs,
                        ' from MenuPiazzola3 for 3 up to MenuPiazzola10 for 10.
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            ' Station pages carry only the competition name taken from the cover's
                            ' Label2, not the field number.
                            myLabel3.Text = myLabelDet2.Text
                            ' The layout reads the single station row through the shared view. The
                            ' gap values written by ultimo_piattello are already in that row.
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            ' Run produces the station's pages in the layout's own document. It
                            ' has to finish before the loop below reads that document's Pages.
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' Pages are added after the cover and after every earlier station,
                                ' so they follow station order.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        ' Case 4 differs from case 3 only in the layout class. The header text,
                        ' data source, printer name and page copy are the same.
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        ' Ten is the highest value ultimo_piattello can return, so this is the
                        ' widest layout. A station with its tenth slot filled prints here.
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If

                ' Station 2 takes targets 11 to 20 into slots 1 to 10, with tiro 2. In general,
                ' station k takes piattello 10k-9 to 10k. Station 1's pages are already in
                ' MenuCampo's document, so its row can be cleared.
                Dim cont_piattelli1 As Integer = 0
                'SECONDO
                dt_appoggio.Clear()
                ' A new row is taken after the Clear, so station 2 starts with every slot DBNull,
                ' and none of station 1's values can carry over.
                myRow = dt_appoggio.NewRow

                ' Station 2's tiro is 2 only when piattello11 is not "-". Otherwise the row has no
                ' tiro value at all for the layout to read.
                If dt_appoggio_report.Rows(0).Item("piattello11") <> "-" Then
                    myRow.Item("tiro") = 2
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello11")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio11")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello12") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello12")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio12")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello13") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello13")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio13")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello14") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello14")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio14")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello15") <> "-" Then
                    ' Station 2 offsets by 10, so scheme target n goes to slot n minus 10. For
                    ' example, piattello15 lands in slot 5, and tipo_lancio15 in tipo_lancio5.
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello15")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio15")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello16") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello16")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio16")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello17") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello17")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio17")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello18") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello18")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio18")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello19") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello19")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio19")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello20") <> "-" Then
                    ' piattello20 is the last target of station 2, so it lands in slot 10.
                    ' piattello21 starts station 3.
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello20")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio20")
                    cont_piattelli1 = cont_piattelli1 + 1
                End If
                ' Only station 2's row is in the table now, so the view the layout binds to shows
                ' this station alone.
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()

                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 2, a scheme value "45" in piattello14 arrives in slot 4 and is
                    ' rewritten to "4-5". A "-" target never reached the row, so it is not
                    ' touched.
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' This is the same view object station 1 used, now showing station 2's row in
                    ' place of the cleared one.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    ' New layout instances are made for station 2, so it does not run a report
                    ' object that station 1 has already run.
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 2: targets in piattello11 to piattello16 and "-"
                    ' in 17 to 20 fill slots 1 to 6. The call returns 6, and MenuPiazzola6 runs.
                    cont_piattelli1 = ultimo_piattello(dt_appoggio)
                    ' The case list here is the same as station 1's, so the same mapping from
                    ' highest slot to layout holds for every sporting station.
                    Select Case cont_piattelli1
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If

                ' Station 3 takes targets 21 to 30 into slots 1 to 10, with tiro 3.
                Dim cont_piattelli2 As Integer = 0

                'TERZO
                dt_appoggio.Clear()
                ' From station 3 on, each block follows station 2 step for step. Only the scheme
                ' offset, the tiro value and the counter variable change.
                myRow = dt_appoggio.NewRow

                ' piattello21 decides station 3's tiro. A "-" here leaves tiro 3 unset, even when
                ' later targets of station 3 are filled.
                If dt_appoggio_report.Rows(0).Item("piattello21") <> "-" Then
                    myRow.Item("tiro") = 3
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello21")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio21")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello22") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello22")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio22")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello23") <> "-" Then
                    ' piattello23 lands in slot 3, since station 3 subtracts 20 from each scheme
                    ' number.
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello23")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio23")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello24") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello24")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio24")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello25") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello25")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio25")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello26") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello26")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio26")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello27") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello27")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio27")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello28") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello28")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio28")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello29") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello29")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio29")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello30") <> "-" Then
                    ' piattello30 lands in slot 10, which closes station 3.
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello30")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio30")
                    cont_piattelli2 = cont_piattelli2 + 1
                End If
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()

                ' dt_appoggio_report still has the row read for station 1, because nothing in this
                ' branch clears it.
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 3, a scheme value "12" in piattello26 arrives in slot 6 and
                    ' prints as "1-2".
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' The view now shows only station 3's row. Stations 1 and 2 are already pages
                    ' in MenuCampo's document.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 3: only piattello21, piattello22 and piattello25
                    ' are filled, giving slots 1, 2 and 5. The call returns 5, fills slots 3 and 4
                    ' with "-" and throw type 0, and MenuPiazzola5 runs.
                    cont_piattelli2 = ultimo_piattello(dt_appoggio)
                    Select Case cont_piattelli2
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' Station 3's pages are added after station 2's pages, which were
                                ' already in the collection before this loop began.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If
                ' Station 4 takes targets 31 to 40 into slots 1 to 10, with tiro 4.
                Dim cont_piattelli3 As Integer = 0
                'QUARTO
                dt_appoggio.Clear()
                ' Station 4 takes a new row after the Clear. Its tiro, targets and throw types
                ' come from scheme columns 31 to 40.
                myRow = dt_appoggio.NewRow

                ' piattello31 decides whether station 4's row carries tiro 4.
                If dt_appoggio_report.Rows(0).Item("piattello31") <> "-" Then
                    myRow.Item("tiro") = 4
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello31")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio31")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello32") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello32")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio32")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello33") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello33")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio33")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello34") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello34")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio34")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello35") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello35")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio35")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                ' piattello36 lands in slot 6, since station 4 subtracts 30.
                If dt_appoggio_report.Rows(0).Item("piattello36") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello36")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio36")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello37") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello37")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio37")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello38") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello38")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio38")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello39") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello39")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio39")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello40") <> "-" Then
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello40")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio40")
                    cont_piattelli3 = cont_piattelli3 + 1
                End If
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()
                ' This block formats, picks a layout for and prints station 4 only. The next Clear
                ' discards the row once its pages are added.
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 4, a scheme value "78" in piattello39 arrives in slot 9 and is
                    ' rewritten to "7-8".
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' The same view now shows station 4's row.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 4: piattello31 and piattello32 are filled and 33
                    ' to 40 are "-", giving slots 1 and 2. The call returns 2, no case matches,
                    ' and station 4 adds no page to the document.
                    cont_piattelli3 = ultimo_piattello(dt_appoggio)
                    Select Case cont_piattelli3
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' Station 4's pages follow those of stations 1 to 3, in the order
                                ' the loop reads them.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If
                ' Station 5 takes targets 41 to 50 into slots 1 to 10, with tiro 5.
                Dim cont_piattelli4 As Integer = 0
                'QUINTO CAMPO
                dt_appoggio.Clear()
                ' Station 5 starts from a fresh row, so its slots hold only what columns 41 to 50
                ' supply.
                myRow = dt_appoggio.NewRow

                ' tiro 5 is set only when piattello41 is not "-".
                If dt_appoggio_report.Rows(0).Item("piattello41") <> "-" Then
                    myRow.Item("tiro") = 5
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello41")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio41")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello42") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello42")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio42")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello43") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello43")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio43")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello44") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello44")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio44")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello45") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello45")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio45")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello46") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello46")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio46")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello47") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello47")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio47")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                ' piattello48 lands in slot 8, since station 5 subtracts 40.
                If dt_appoggio_report.Rows(0).Item("piattello48") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello48")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio48")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello49") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello49")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio49")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello50") <> "-" Then
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello50")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio50")
                    cont_piattelli4 = cont_piattelli4 + 1
                End If
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 5, a scheme value "9" in piattello42 has length 1 and stays "9"
                    ' in slot 2.
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' The same view now shows station 5's row.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 5: all of piattello41 to piattello50 are filled,
                    ' so the call returns 10, the inner loop writes nothing, and MenuPiazzola10
                    ' runs.
                    cont_piattelli4 = ultimo_piattello(dt_appoggio)
                    Select Case cont_piattelli4
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' Station 5's pages follow those of stations 1 to 4 in MenuCampo's
                                ' document.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If


                'SESTO
                Dim cont_piattelli5 As Integer = 0
                ' Station 6 takes targets 51 to 60 into slots 1 to 10, with tiro 6.
                dt_appoggio.Clear()
                ' Station 6 takes a new row, filled from scheme columns 51 to 60.
                myRow = dt_appoggio.NewRow

                ' piattello51 decides whether station 6's row carries tiro 6.
                If dt_appoggio_report.Rows(0).Item("piattello51") <> "-" Then
                    myRow.Item("tiro") = 6
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello51")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio51")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello52") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello52")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio52")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello53") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello53")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio53")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello54") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello54")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio54")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello55") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello55")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio55")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello56") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello56")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio56")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello57") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello57")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio57")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                ' piattello58 lands in slot 8, since 58 minus 50 is 8.
                If dt_appoggio_report.Rows(0).Item("piattello58") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello58")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio58")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello59") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello59")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio59")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello60") <> "-" Then
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello60")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio60")
                    cont_piattelli5 = cont_piattelli5 + 1
                End If
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 6, a scheme value "56" in piattello53 arrives in slot 3 and
                    ' prints as "5-6".
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' The same view now shows station 6's row.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 6: if all ten scheme targets are "-", all slots
                    ' stay DBNull. The call returns 0, no case matches and no page is added, and
                    ' the method goes on to station 7.
                    cont_piattelli5 = ultimo_piattello(dt_appoggio)
                    Select Case cont_piattelli5
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' Station 6's pages follow those of stations 1 to 5.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If

                'SETTIMO
                Dim cont_piattelli6 As Integer = 0
                ' Station 7 takes targets 61 to 70 into slots 1 to 10, with tiro 7.
                dt_appoggio.Clear()
                ' Station 7 takes a new row, filled from scheme columns 61 to 70.
                myRow = dt_appoggio.NewRow

                ' piattello61 decides whether station 7's row carries tiro 7.
                If dt_appoggio_report.Rows(0).Item("piattello61") <> "-" Then
                    myRow.Item("tiro") = 7
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello61")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio61")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello62") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello62")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio62")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello63") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello63")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio63")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello64") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello64")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio64")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello65") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello65")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio65")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello66") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello66")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio66")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello67") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello67")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio67")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                ' piattello68 lands in slot 8, since station 7 subtracts 60.
                If dt_appoggio_report.Rows(0).Item("piattello68") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello68")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio68")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello69") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello69")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio69")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello70") <> "-" Then
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello70")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio70")
                    cont_piattelli6 = cont_piattelli6 + 1
                End If
                dt_appoggio.Rows.Add(myRow)
                dt_appoggio.AcceptChanges()
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 7, a scheme value "23" in piattello70 arrives in slot 10 and is
                    ' rewritten to "2-3".
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' The same view now shows station 7's row.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 7: piattello61 to piattello63 and piattello70 are
                    ' filled. The call returns 10, writes "-" and throw type 0 into slots 4 to 9,
                    ' and MenuPiazzola10 runs.
                    cont_piattelli6 = ultimo_piattello(dt_appoggio)
                    Select Case cont_piattelli6
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' Station 7's pages follow those of stations 1 to 6.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If
                ' Station 8 takes targets 71 to 80 into slots 1 to 10, with tiro 8.
                Dim cont_piattelli7 As Integer = 0
                'OTTAVO CAMPO
                dt_appoggio.Clear()
                ' Station 8 is the last one. Its row is filled from scheme columns 71 to 80.
                myRow = dt_appoggio.NewRow
                ' piattello71 decides whether station 8's row carries tiro 8.
                If dt_appoggio_report.Rows(0).Item("piattello71") <> "-" Then
                    myRow.Item("tiro") = 8
                    myRow.Item("piattello1") = dt_appoggio_report.Rows(0).Item("piattello71")
                    myRow.Item("tipo_lancio1") = dt_appoggio_report.Rows(0).Item("tipo_lancio71")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello72") <> "-" Then
                    myRow.Item("piattello2") = dt_appoggio_report.Rows(0).Item("piattello72")
                    myRow.Item("tipo_lancio2") = dt_appoggio_report.Rows(0).Item("tipo_lancio72")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello73") <> "-" Then
                    myRow.Item("piattello3") = dt_appoggio_report.Rows(0).Item("piattello73")
                    myRow.Item("tipo_lancio3") = dt_appoggio_report.Rows(0).Item("tipo_lancio73")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello74") <> "-" Then
                    myRow.Item("piattello4") = dt_appoggio_report.Rows(0).Item("piattello74")
                    myRow.Item("tipo_lancio4") = dt_appoggio_report.Rows(0).Item("tipo_lancio74")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello75") <> "-" Then
                    myRow.Item("piattello5") = dt_appoggio_report.Rows(0).Item("piattello75")
                    myRow.Item("tipo_lancio5") = dt_appoggio_report.Rows(0).Item("tipo_lancio75")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello76") <> "-" Then
                    myRow.Item("piattello6") = dt_appoggio_report.Rows(0).Item("piattello76")
                    myRow.Item("tipo_lancio6") = dt_appoggio_report.Rows(0).Item("tipo_lancio76")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello77") <> "-" Then
                    myRow.Item("piattello7") = dt_appoggio_report.Rows(0).Item("piattello77")
                    myRow.Item("tipo_lancio7") = dt_appoggio_report.Rows(0).Item("tipo_lancio77")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello78") <> "-" Then
                    myRow.Item("piattello8") = dt_appoggio_report.Rows(0).Item("piattello78")
                    myRow.Item("tipo_lancio8") = dt_appoggio_report.Rows(0).Item("tipo_lancio78")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello79") <> "-" Then
                    myRow.Item("piattello9") = dt_appoggio_report.Rows(0).Item("piattello79")
                    myRow.Item("tipo_lancio9") = dt_appoggio_report.Rows(0).Item("tipo_lancio79")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                If dt_appoggio_report.Rows(0).Item("piattello80") <> "-" Then
                    ' piattello80 is the last scheme column read in the whole method, and it lands
                    ' in slot 10 of station 8.
                    myRow.Item("piattello10") = dt_appoggio_report.Rows(0).Item("piattello80")
                    myRow.Item("tipo_lancio10") = dt_appoggio_report.Rows(0).Item("tipo_lancio80")
                    cont_piattelli7 = cont_piattelli7 + 1
                End If
                dt_appoggio.Rows.Add(myRow)
                ' After this commit, station 8's row is the only row in the table until the
                ' Dispose at the end of the branch.
                dt_appoggio.AcceptChanges()
                If dt_appoggio_report.Rows.Count > 0 Then

                    ' For station 8, a scheme value "31" in piattello75 arrives in slot 5 and
                    ' prints as "3-1".
                    For t1 = 0 To dt_appoggio.Rows.Count - 1
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello1")) Then
                            If dt_appoggio.Rows(t1).Item("piattello1") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello1")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello1") = Mid(dt_appoggio.Rows(t1).Item("piattello1"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello1"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello2")) Then
                            If dt_appoggio.Rows(t1).Item("piattello2") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello2")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello2") = Mid(dt_appoggio.Rows(t1).Item("piattello2"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello2"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello3")) Then
                            If dt_appoggio.Rows(t1).Item("piattello3") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello3")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello3") = Mid(dt_appoggio.Rows(t1).Item("piattello3"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello3"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello4")) Then
                            If dt_appoggio.Rows(t1).Item("piattello4") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello4")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello4") = Mid(dt_appoggio.Rows(t1).Item("piattello4"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello4"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello5")) Then
                            If dt_appoggio.Rows(t1).Item("piattello5") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello5")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello5") = Mid(dt_appoggio.Rows(t1).Item("piattello5"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello5"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello6")) Then
                            If dt_appoggio.Rows(t1).Item("piattello6") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello6")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello6") = Mid(dt_appoggio.Rows(t1).Item("piattello6"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello6"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello7")) Then
                            If dt_appoggio.Rows(t1).Item("piattello7") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello7")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello7") = Mid(dt_appoggio.Rows(t1).Item("piattello7"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello7"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello8")) Then
                            If dt_appoggio.Rows(t1).Item("piattello8") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello8")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello8") = Mid(dt_appoggio.Rows(t1).Item("piattello8"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello8"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello9")) Then
                            If dt_appoggio.Rows(t1).Item("piattello9") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello9")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello9") = Mid(dt_appoggio.Rows(t1).Item("piattello9"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello9"), 2, 1)
                                End If
                            End If
                        End If
                        If Not IsDBNull(dt_appoggio.Rows(t1).Item("piattello10")) Then
                            If dt_appoggio.Rows(t1).Item("piattello10") <> "" Then
                                If Len(dt_appoggio.Rows(t1).Item("piattello10")) = 2 Then
                                    dt_appoggio.Rows(t1).Item("piattello10") = Mid(dt_appoggio.Rows(t1).Item("piattello10"), 1, 1) & "-" & Mid(dt_appoggio.Rows(t1).Item("piattello10"), 2, 1)
                                End If
                            End If
                        End If
                    Next
                    ' The same view now shows station 8's row, the last one it holds.
                    Dim dv As System.Data.DataView = dt_appoggio.DefaultView
                    dv.Sort = "tiro ASC"
                    Dim MenuPiazzola3 As New MenuPiazzola3
                    Dim MenuPiazzola4 As New MenuPiazzola4
                    Dim MenuPiazzola5 As New MenuPiazzola5
                    Dim MenuPiazzola6 As New MenuPiazzola6
                    Dim MenuPiazzola7 As New MenuPiazzola7
                    Dim MenuPiazzola8 As New MenuPiazzola8
                    Dim MenuPiazzola9 As New MenuPiazzola9
                    Dim MenuPiazzola10 As New MenuPiazzola10

                    ' Worked example for station 8: piattello71 to piattello74 are filled and 75
                    ' to 80 are "-", giving slots 1 to 4. The call returns 4, and MenuPiazzola4
                    ' runs.
                    cont_piattelli7 = ultimo_piattello(dt_appoggio)
                    Select Case cont_piattelli7
                        Case 3
                            Dim myLabel3 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel3 = MenuPiazzola3.Sections("PageHeader1").Controls("Label3")
                            myLabel3.Text = myLabelDet2.Text
                            MenuPiazzola3.DataSource = dv
                            MenuPiazzola3.Document.Printer.PrinterName = ""
                            MenuPiazzola3.Run()
                            For i = 0 To MenuPiazzola3.Document.Pages.Count - 1
                                ' These are the last pages added before the viewer is given the
                                ' document, so station 8 always comes last when it has pages.
                                MenuCampo.Document.Pages.Add(MenuPiazzola3.Document.Pages(i))
                            Next
                        Case 4
                            Dim myLabel4 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel4 = MenuPiazzola4.Sections("PageHeader1").Controls("Label3")
                            myLabel4.Text = myLabelDet2.Text
                            MenuPiazzola4.DataSource = dv
                            MenuPiazzola4.Document.Printer.PrinterName = ""
                            MenuPiazzola4.Run()
                            For i = 0 To MenuPiazzola4.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola4.Document.Pages(i))
                            Next
                        Case 5
                            Dim myLabel5 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel5 = MenuPiazzola5.Sections("PageHeader1").Controls("Label3")
                            myLabel5.Text = myLabelDet2.Text
                            MenuPiazzola5.DataSource = dv
                            MenuPiazzola5.Document.Printer.PrinterName = ""
                            MenuPiazzola5.Run()
                            For i = 0 To MenuPiazzola5.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola5.Document.Pages(i))
                            Next
                        Case 6
                            Dim myLabel6 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel6 = MenuPiazzola6.Sections("PageHeader1").Controls("Label3")
                            myLabel6.Text = myLabelDet2.Text
                            MenuPiazzola6.DataSource = dv
                            MenuPiazzola6.Document.Printer.PrinterName = ""
                            MenuPiazzola6.Run()
                            For i = 0 To MenuPiazzola6.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola6.Document.Pages(i))
                            Next
                        Case 7
                            Dim myLabel7 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel7 = MenuPiazzola7.Sections("PageHeader1").Controls("Label3")
                            myLabel7.Text = myLabelDet2.Text
                            MenuPiazzola7.DataSource = dv
                            MenuPiazzola7.Document.Printer.PrinterName = ""
                            MenuPiazzola7.Run()
                            For i = 0 To MenuPiazzola7.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola7.Document.Pages(i))
                            Next
                        Case 8
                            Dim myLabel8 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel8 = MenuPiazzola8.Sections("PageHeader1").Controls("Label3")
                            myLabel8.Text = myLabelDet2.Text
                            MenuPiazzola8.DataSource = dv
                            MenuPiazzola8.Document.Printer.PrinterName = ""
                            MenuPiazzola8.Run()
                            For i = 0 To MenuPiazzola8.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola8.Document.Pages(i))
                            Next
                        Case 9
                            Dim myLabel9 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel9 = MenuPiazzola9.Sections("PageHeader1").Controls("Label3")
                            myLabel9.Text = myLabelDet2.Text
                            MenuPiazzola9.DataSource = dv
                            MenuPiazzola9.Document.Printer.PrinterName = ""
                            MenuPiazzola9.Run()
                            For i = 0 To MenuPiazzola9.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola9.Document.Pages(i))
                            Next
                        Case 10
                            Dim myLabel10 As New GrapeCity.ActiveReports.SectionReportModel.Label
                            myLabel10 = MenuPiazzola10.Sections("PageHeader1").Controls("Label3")
                            myLabel10.Text = myLabelDet2.Text
                            MenuPiazzola10.DataSource = dv
                            MenuPiazzola10.Document.Printer.PrinterName = ""
                            MenuPiazzola10.Run()
                            For i = 0 To MenuPiazzola10.Document.Pages.Count - 1
                                MenuCampo.Document.Pages.Add(MenuPiazzola10.Document.Pages(i))
                            Next
                    End Select

                End If

                ' The document holds the cover and then stations 1 to 8 in order, leaving out any
                ' station whose last target is in a slot below 3.
                Viewer1.Document = MenuCampo.Document

                ' This is released only after every station report has run and its pages are in
                ' MenuCampo's document.
                dt_appoggio.Dispose()
                ' Clearing the local reference after Dispose ends the sporting branch's use of the
                ' table. The method returns right after End Select.
                dt_appoggio = Nothing
        End Select


    End Sub
End Class
