' Fills the shared table dt_ep_nomi_statini with placeholder rows and binds it to ActiveReports
' layouts shown in Viewer1: a blank scoring sheet or a two-row medal sheet. Field values come from
' shared state (vg_desgara, vg_discipline_atene, vg_gara_sel, vg_ddg) and SQL Server Compact
' lookups. Some report captions travel through the shared appo variables, which are set before
' each report's Run. TextBox2 limits its input to digits or the letters A–L. A save dialog exports
' whatever document Viewer1 currently holds to PDF, Excel or HTML, and closing the form re-enables
' the menu's timer.
Imports System.Data.SqlServerCe
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Printing

Partial Public Class ReportViewer_sep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that SaveFileDialog1_FileOk can handle its FileOk event;
    ''' Button5_Click only sets it up and shows it.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog


    ''' <summary>
    ''' Builds a blank scoring sheet for one field (n_campo), using six placeholder rows, one per
    ''' station, all in batteria 1.
    ''' </summary>
    Private Sub stampa_statino_bianco(n_campo As Integer, ByVal serie_finale As String)
        Me.Cursor = Cursors.WaitCursor

        ' The shared table is cleared first, so only this call's rows reach the Select below.
        dt_ep_nomi_statini.Clear()

        ' n_pedana runs 0..5 but is stored as 1..6 in the pedana column.
        For n_pedana = 0 To 5
            Dim row_nomi_statini As DataRow = dt_ep_nomi_statini.NewRow
            row_nomi_statini("n_campo") = n_campo
            row_nomi_statini("batteria") = 1
            row_nomi_statini("desgara") = vg_desgara
            row_nomi_statini("disciplina") = vg_discipline_atene
            row_nomi_statini("pedana") = n_pedana + 1
            dt_ep_nomi_statini.Rows.Add(row_nomi_statini)
        Next
        appo1 = vg_discipline_atene
        appo = vg_desgara

        ' serie_finale is only passed through appo2; it is not written into any row.
        appo2 = serie_finale

        Dim rows() As DataRow

        ' ---batteria 1 

        rows = dt_ep_nomi_statini.Select("n_campo= " & n_campo, "batteria, pedana ASC")


        ' Every row added above carries this n_campo, so the filter matches all six of them.
        If rows.Length > 0 Then

            ' Loads the course scheme for the field number typed in C_Mask1 into
            ' dt_appoggio_report, which is cleared first. The mask text picks which campoN column
            ' of tab_gare_schemi is joined to the scheme table: compak schemes for
            ' Olimpica/Tavolo/Corsa, sporting schemes for Sporting. Any other text, or another
            ' discipline, leaves dt_appoggio_report empty.
            dt_appoggio_report.Clear()
            Select Case vg_discipline_atene


                Case nome_disciplina(nome_gara_discipline.Olimpica), nome_disciplina(nome_gara_discipline.Tavolo), nome_disciplina(nome_gara_discipline.Corsa)

                    Select Case C_Mask1.MaskedTextBox1.Text


                        Case 1

                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo1=tab_schemi_compak.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        Case 2
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_compak.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        Case 3
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo3=tab_schemi_compak.codice " & _
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        Case 4
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo4=tab_schemi_compak.codice " & _
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        Case 5
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo5=tab_schemi_compak.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)

                        Case 6
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo6=tab_schemi_compak.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        Case 7
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo7=tab_schemi_compak.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        Case 8
                            GetTable_dataset("SELECT * FROM tab_schemi_compak INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo8=tab_schemi_compak.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                    End Select


                Case nome_disciplina(nome_gara_discipline.Sporting)

                    Select Case C_Mask1.MaskedTextBox1.Text

                        Case 1
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo1=tab_schemi_sporting.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)

                        Case 2
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo2=tab_schemi_sporting.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)

                        Case 3
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo3=tab_schemi_sporting.codice " & _
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)

                        Case 4
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo4=tab_schemi_sporting.codice " & _
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        Case 5
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo5=tab_schemi_sporting.codice " &
                                             "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)

                        Case 6
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo6=tab_schemi_sporting.codice " &
                                               "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)
                        Case 7
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo7=tab_schemi_sporting.codice " &
                                               "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)

                        Case 8
                            GetTable_dataset("SELECT * FROM tab_schemi_sporting INNER JOIN tab_gare_schemi ON tab_gare_schemi.campo8=tab_schemi_sporting.codice " &
                                               "WHERE tab_gare_schemi.gara=" & vg_gara_sel, dt_appoggio_report)


                        ' Only the Sporting branch has an else case, and it marks it by putting
                        ' "100" in appo1 in place of the discipline name.
                        Case Else
                            appo1 = "100"


                    End Select


            End Select


            Dim dt_statino_copy As DataTable = rows.CopyToDataTable

            ' The distinct projection merges rows that are equal in all seven listed columns. The
            ' six rows differ only in pedana, desgara and disciplina, which are not listed, so
            ' station-level detail is dropped before Statino receives the data.
            Dim dt_statino_sfalsato As DataTable = dt_statino_copy.DefaultView.ToTable(True, "batteria", "n_campo", "serie", "squadra", "data", "timeint", "qualifica")


            Dim sReport As New Statino
            ' The viewer is attached to the report's document before Run, so the rendered pages
            ' appear in Viewer1.
            Viewer1.Document = sReport.Document
            sReport.DataSource = dt_statino_sfalsato
            sReport.Document.Printer.PrinterName = ""
            sReport.Run()

            ' The cursor is restored only inside this branch; the temporary tables are disposed
            ' after Run has consumed them.
            Me.Cursor = Cursors.Arrow

            dt_statino_copy.Dispose()
            dt_statino_sfalsato.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Builds a medal sheet for one field's final (serie 'F'), with two rows (batteria 1 and 2)
    ''' that share the start time and date.
    ''' </summary>
    Private Sub stampa_statino_medals(n_campo As Integer)
        Me.Cursor = Cursors.WaitCursor

        dt_ep_nomi_statini.Clear()

        'cerco il numero del turno di gara
        Dim giorno As Integer = 1
        ' Maps the selected day code vg_ddg to a competition day number, falling back to day 1
        ' when no row matches; appo_num2 then carries it onward.
        Dim dt_gara_data As DataTable = GetTable("SELECT * FROM tab_gare_giorni WHERE data_num='" & vg_ddg & "'")
        If dt_gara_data.Rows.Count > 0 Then
            giorno = dt_gara_data.Rows(0)("giorno")
        End If
        appo_num2 = giorno

        Dim timeint As Integer = 0
        ' The final's scheduled time is divided by 60 and stored in an Integer, so VB rounds half
        ' to even: 5430 gives 90.5 and becomes 90, while 5490 gives 91.5 and becomes 92. With no
        ' matching row, timeint stays 0.
        Dim dt_tab_odt2 As DataTable = GetTable("SELECT * FROM tab_odt WHERE giorno= " & giorno & " AND gara= " & vg_gara_sel & " AND campo= " & n_campo & " AND serie='F'")
        If dt_tab_odt2.Rows.Count > 0 Then
            timeint = dt_tab_odt2.Rows(0)("time") / 60
        End If

        ' Splits vg_ddg into characters 1–2, 3–4 and 5–8 joined by slashes, so an eight-character
        ' "ddmmyyyy" value becomes "dd/mm/yyyy".
        Dim data As String = Mid(vg_ddg, 1, 2) & "/" & Mid(vg_ddg, 3, 2) & "/" & Mid(vg_ddg, 5, 4)


        For n_pedana = 1 To 2
            Dim row_nomi_statini As DataRow = dt_ep_nomi_statini.NewRow
            row_nomi_statini("n_campo") = n_campo
            row_nomi_statini("batteria") = n_pedana
            row_nomi_statini("desgara") = vg_desgara
            row_nomi_statini("disciplina") = vg_discipline_atene
            row_nomi_statini("timeint") = timeint
            row_nomi_statini("data") = data
            dt_ep_nomi_statini.Rows.Add(row_nomi_statini)
        Next
        appo1 = vg_discipline_atene


        Dim sReport As New StatinoMedals
        Viewer1.Document = sReport.Document
        ' Unlike the blank sheet, the table is bound directly, with no distinct projection, so
        ' both rows print.
        sReport.DataSource = dt_ep_nomi_statini
        sReport.Document.Printer.PrinterName = ""
        sReport.Run()

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Filters typing in TextBox2, but only while one of the four listed report types is shown; for
    ''' any other report, every key passes through.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        Select Case _report_da_vedere
            Case "Menu_Campo", "Statino_bianco", "riassunto_per_campi", "Statino_medals"
            Case Else
                Exit Sub
        End Select

        Dim lettere As String

        ' Backspace is always accepted so that the user can delete characters.
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        Dim numeri1 As String = "1234567890"
        Dim numeri2 As String = "ABCDEFGHIJKLabcdefghijkl"

        ' vg_lett_num = 0 allows only digits; any other value allows only the letters A–L, in
        ' either case.
        If vg_lett_num = 0 Then
            lettere = numeri1
        Else
            lettere = numeri2
        End If

        If lettere.Contains(e.KeyChar) = False Then
            ' A rejected key has its character replaced with ChrW(3), and the event is not marked
            ' as handled.
            e.KeyChar = ChrW(3)
        End If

    End Sub

    ''' <summary>
    ''' Only sets up and opens the dialog; the export itself runs in the FileOk handler.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        SaveFileDialog1.Title = "Save as ..."
        SaveFileDialog1.Filter = "PDF Files | *.pdf | Excel Files| *.xls | HTML Files | *.html  "
        SaveFileDialog1.RestoreDirectory = True
        SaveFileDialog1.CheckPathExists = True
        SaveFileDialog1.FileName = "Export"
        ' With AddExtension on and DefaultExt "pdf", the dialog can append ".pdf" to a name typed
        ' without an extension, so that name is then exported as PDF.
        SaveFileDialog1.DefaultExt = "pdf"
        SaveFileDialog1.AddExtension = True
        SaveFileDialog1.ShowDialog()

    End Sub

    Private Sub SaveFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        Me.Cursor = Cursors.WaitCursor
        Dim nome_report As String
        Dim lung_nome_report As Integer
        If Not String.IsNullOrEmpty(SaveFileDialog1.FileName) Then
            nome_report = Trim(SaveFileDialog1.FileName)
            lung_nome_report = Len(nome_report)
            ' Exports are picked from the typed name's ending, not the filter chosen in the
            ' dialog. The match ignores case, so a name ending in ".PDF" or ".Xls" is also
            ' exported.
            If LCase(Mid(nome_report, lung_nome_report - 3, 4)) = ".xls" Then
                Dim export As New GrapeCity.ActiveReports.Export.Excel.Section.XlsExport
                export.Export(Viewer1.Document, nome_report)
            End If
            ' ".html" is five characters, so the slice starts one character further back than for
            ' the four-character endings.
            If LCase(Mid(nome_report, lung_nome_report - 4, 5)) = ".html" Then
                Dim export As New GrapeCity.ActiveReports.Export.Html.Section.HtmlExport
                export.Export(Viewer1.Document, nome_report)
            End If
            If LCase(Mid(nome_report, lung_nome_report - 3, 4)) = ".pdf" Then
                Dim export As New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
                ' The PDF version is set to the enum member whose value is zero.
                export.Version = CType(0, GrapeCity.ActiveReports.Export.Pdf.Section.PdfVersion)

                export.Export(Viewer1.Document, nome_report)
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ReportViewer_sep_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Re-enables the timer on the epmenu form before this viewer is disposed.
        epmenu.Timer1.Enabled = True


        Me.Dispose()
    End Sub


End Class
