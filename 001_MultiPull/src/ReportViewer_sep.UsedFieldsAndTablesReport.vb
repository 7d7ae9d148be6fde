' Builds and shows a shooter-list report for the selected race that holds only one of several
' equal-sized groups. Button4_Click sends the "Tavoli" request to stampa_tavoli. That method
' checks the group count in C_Mask2 and the chosen group in C_Mask3. It then copies the race's
' shooters into a typed table, adding the team name and flag image, and sorts them by bib. It
' deletes every row outside the chosen slice, adjusts the EntryList layout, and runs it into
' Viewer1.
Imports GrapeCity

Partial Public Class ReportViewer_sep
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns how many of the twelve vg_campo_odt_usato globals are above zero, so the result
    ''' ranges from 0 to 12; zero or negative values count as unused.
    ''' </summary>
    Public Shared Function calcolo_campi_usati()
        Dim TotCampiRisultatoUsati As Integer = 0
        If vg_campo_odt_usato1 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato2 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato3 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato4 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato5 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato6 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato7 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato8 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato9 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato10 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato11 > 0 Then TotCampiRisultatoUsati += 1
        If vg_campo_odt_usato12 > 0 Then TotCampiRisultatoUsati += 1

        Return TotCampiRisultatoUsati
    End Function

    ''' <summary>
    ''' Only the "Tavoli" value of _report_da_vedere produces a report; any other value just
    ''' switches the cursor to wait and back.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Cursor = Cursors.WaitCursor
        Select Case _report_da_vedere
            Case "Tavoli"
                stampa_tavoli(1)
        End Select
        Cursor = Cursors.Arrow
    End Sub
    Private Sub stampa_tavoli(nonusato As Integer)
        ' C_Mask2 is the divisor for rows per group, so empty or "0" is rejected before it can
        ' reach the division below.
        If C_Mask2.MaskedTextBox1.Text = "" Or C_Mask2.MaskedTextBox1.Text = "0" Then
            MsgBox(Resources.Master.Resources.stringhe.F_C_Report73, MsgBoxStyle.Information, "Multi-Pull")
            Exit Sub
        End If
        ' C_Mask3 picks the group and must lie from 1 to the group count by Val, so entering 6
        ' with 5 groups is rejected.
        If C_Mask3.MaskedTextBox1.Text = "" Or C_Mask3.MaskedTextBox1.Text = "0" Or Val(C_Mask3.MaskedTextBox1.Text) > Val(C_Mask2.MaskedTextBox1.Text) Then
            MsgBox(Resources.Master.Resources.stringhe.F_C_Report74, MsgBoxStyle.Information, "Multi-Pull")
            Exit Sub
        End If


        ' The header and detail controls are fetched by their names in the EntryList layout, so
        ' renaming them in the report designer breaks these lookups.
        Dim ReportEntryList As New EntryList
        Dim label_fascia As New ActiveReports.SectionReportModel.Label
        Dim label_qua As New ActiveReports.SectionReportModel.Label
        Dim label_prot As New ActiveReports.SectionReportModel.Label

        Dim label_nome As New ActiveReports.SectionReportModel.Label
        Dim label_cat As New ActiveReports.SectionReportModel.Label
        Dim label_naz As New ActiveReports.SectionReportModel.Label

        Dim label_qual As New ActiveReports.SectionReportModel.Label
        Dim label_lic As New ActiveReports.SectionReportModel.Label

        Dim immagine1 As New ActiveReports.SectionReportModel.Picture

        Dim campo_nome As New ActiveReports.SectionReportModel.TextBox
        Dim TB_Squ As New ActiveReports.SectionReportModel.TextBox

        label_fascia = ReportEntryList.Sections("PageHeader1").Controls("Label3")
        label_qua = ReportEntryList.Sections("PageHeader1").Controls("Label5")
        label_prot = ReportEntryList.Sections("PageHeader1").Controls("Label6")

        label_nome = ReportEntryList.Sections("PageHeader1").Controls("Label7")
        label_cat = ReportEntryList.Sections("PageHeader1").Controls("Label8")
        label_naz = ReportEntryList.Sections("PageHeader1").Controls("Label9")

        label_qual = ReportEntryList.Sections("PageHeader1").Controls("Label11")
        label_lic = ReportEntryList.Sections("PageHeader1").Controls("Label4")

        immagine1 = ReportEntryList.Sections("Detail1").Controls("Picture8")

        campo_nome = ReportEntryList.Sections("Detail1").Controls("TextBox1")
        TB_Squ = ReportEntryList.Sections("Detail1").Controls("TextBox2")

        Dim Temp_Table As New DataTable
        ' vg_gara_sel is pasted into the filter expression unquoted, so it is compared as a
        ' number.
        Dim stringa As String = "gara=" & vg_gara_sel
        Dim Array_tiratori() As DataRow = ds_tiratori.Select(stringa)
        ' When the race has no shooters, no report is built and no message is shown; only
        ' Temp_Table is disposed.
        If Array_tiratori.Length > 0 Then
            Temp_Table = Array_tiratori.CopyToDataTable 'nel caso di resultset vuoto non mi davano più l'eccezione ........ già head ds_tiratori A QUANTO PARE 
            Dim ds_tiratori_ATT As New DataSet_mp.tab_tiratoriDataTable
            If Temp_Table.Rows.Count > 0 Then
                'Importo i record da Temp_Table a ds_tiratori_ATT 
                For i As Integer = 0 To Temp_Table.Rows.Count - 1
                    Dim riga As DataRow = ds_tiratori_ATT.NewRow

                    ' Each "?" in the name is restored to an apostrophe before display.
                    riga("nome") = Replace(Temp_Table.Rows(i).Item("nome"), "?", "'")
                    riga("cat") = Temp_Table.Rows(i).Item("cat")
                    riga("qua") = Temp_Table.Rows(i).Item("qua")
                    riga("naz") = Temp_Table.Rows(i).Item("naz")
                    riga("bib") = Temp_Table.Rows(i).Item("bib")
                    riga("sp1") = Temp_Table.Rows(i).Item("sp1")
                    riga("sp2") = Temp_Table.Rows(i).Item("sp2")
                    riga("team") = Temp_Table.Rows(i).Item("team")
                    riga("team_speciale") = Temp_Table.Rows(i).Item("team_speciale")
                    riga("orario") = Temp_Table.Rows(i).Item("orario")

                    ' The team stays empty unless ds_squadre has a row for the same race and bib
                    ' number (pettorale); with several matches, the first one wins.
                    riga("squadra") = ""
                    If ds_squadre.Rows.Count > 0 Then
                        Dim Array_squadre() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale=" & Temp_Table.Rows(i).Item("pettorale"))
                        If Array_squadre.Length > 0 Then
                            riga("squadra") = Array_squadre(0).Item("squadra")
                        End If
                    End If

                    ds_tiratori_ATT.Rows.Add(riga)
                    ' Accepting each row marks it Unchanged, so the later view deletions flag rows
                    ' as Deleted, which DefaultView then hides from the report.
                    ds_tiratori_ATT.AcceptChanges()
                Next
            End If


            ' A flag is loaded only when Flags/<naz>.jpg exists next to the executable; otherwise
            ' bandiera stays unset.
            Dim DirectoryBandiere As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
            For Each riga As DataSet_mp.tab_tiratoriRow In ds_tiratori_ATT.Rows
                Dim imageFile As String = DirectoryBandiere & riga.naz & ".jpg"
                If IO.File.Exists(imageFile) Then
                    riga.bandiera = IO.File.ReadAllBytes(imageFile)
                End If
            Next

            Dim myView_TR As DataView = ds_tiratori_ATT.DefaultView
            ' The slicing below works on view positions, so groups are consecutive runs in bib
            ' order.
            myView_TR.Sort = "bib ASC"

            If ds_tiratori_ATT.Rows.Count > 0 Then
                ' Rows per group, rounded down.
                ' Examples: 10 rows / 3 groups gives 3, 10 / 4 gives 2 and 14 / 4 gives 3.
                Dim righe_da_togliere As Integer = CInt(Math.Floor(ds_tiratori_ATT.Rows.Count / CDbl(C_Mask2.MaskedTextBox1.Text)))

                ' Deletions run from high index to low so earlier view positions don't shift, and
                ' the For bounds use Rows.Count taken once, before any deletion. For group 1 with
                ' 10 rows and 3 groups, indices 9 to 3 go and 0 to 2 remain.
                If CDbl(C_Mask3.MaskedTextBox1.Text) = 1 Then
                    For i As Integer = ds_tiratori_ATT.Rows.Count - 1 To righe_da_togliere Step -1
                        myView_TR(i).Delete()
                    Next
                Else
                    ' The last group is detected by comparing the two texts, and it then keeps the
                    ' leftover rows. With 10 rows and 3 groups, group 3 skips this tail deletion
                    ' and keeps indices 6 to 9.
                    If C_Mask2.MaskedTextBox1.Text <> C_Mask3.MaskedTextBox1.Text Then
                        For i As Integer = ds_tiratori_ATT.Rows.Count - 1 To righe_da_togliere * Val(C_Mask3.MaskedTextBox1.Text) Step -1
                            myView_TR(i).Delete()
                        Next
                    End If
                    ' This removes the rows before the slice. With 10 rows, 3 groups and group 2,
                    ' the tail loop drops 9 to 6 and this loop drops 2 to 0, leaving 3 to 5.
                    For i As Integer = righe_da_togliere * (Val(C_Mask3.MaskedTextBox1.Text) - 1) - 1 To 0 Step -1
                        myView_TR(i).Delete()
                    Next
                End If
            End If

            ' Other vg_flag_vis values leave every column visible; cases 0 to 2 and 10 to 12 also
            ' hide the flag picture.
            Select Case vg_flag_vis
                Case 0, 10
                    ReportEntryList.txtnaz1.Visible = False
                    ReportEntryList.txtqua1.Visible = False
                    label_naz.Visible = False
                    label_cat.Visible = False
                    immagine1.Visible = False
                Case 1, 11
                    ReportEntryList.txtnaz1.Visible = False
                    ReportEntryList.txtcat1.Visible = False
                    label_naz.Visible = False
                    immagine1.Visible = False
                Case 2, 12
                    ReportEntryList.txtnaz1.Visible = False
                    label_naz.Visible = False
                    immagine1.Visible = False
                Case 3, 13
                    ReportEntryList.txtqua1.Visible = False
                    label_cat.Visible = False
            End Select


            ' Header labels are re-texted here, so a label's variable name doesn't match its
            ' heading; label_cat, for example, carries intest_qual and is hidden together with
            ' txtqua1.
            label_prot.Text = Resources.Master.Resources.stringhe.Generic_Nome
            label_nome.Text = Resources.Master.Resources.stringhe.intest_cat
            label_naz.Text = Resources.Master.Resources.stringhe.intest_naz
            label_cat.Text = Resources.Master.Resources.stringhe.intest_qual

            label_qua.Text = Resources.Master.Resources.stringhe.intest_dor

            label_qual.Text = Resources.Master.Resources.stringhe.Generic_Squadra
            label_lic.Text = Resources.Master.Resources.stringhe.Generic_Team

            ' The group header shows the chosen group number as typed.
            label_fascia.Text = Resources.Master.Resources.stringhe.F_C_Report76 & ": " & Me.C_Mask3.MaskedTextBox1.Text

            TB_Squ.Visible = False
            ReportEntryList.Sections("PageHeader1").Controls("Label10").Visible = False
            ' The name heading and the txtnome1 field are both moved to x 0.472 so they line up
            ' after the team column is hidden.
            label_prot.Location = New System.Drawing.PointF(0.472F, 0.37F)

            ReportEntryList.txtnome1.Location = New System.Drawing.PointF(0.472F, 0F)

            ' The viewer is given the report document before Run, so it shows the pages Run
            ' produces.
            ReportEntryList.DataSource = myView_TR
            Viewer1.Document = ReportEntryList.Document
            ReportEntryList.Document.Printer.PrinterName = ""
            ReportEntryList.Run()

            ' The typed table is disposed only after Run has read its rows through myView_TR.
            ds_tiratori_ATT.Dispose()
            ds_tiratori_ATT = Nothing
        End If
        Temp_Table.Dispose()
        Temp_Table = Nothing
    End Sub
End Class
