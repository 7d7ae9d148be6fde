''' <summary>
''' Builds a two-day timetable report from shared settings and the bound data. When the report
''' starts, header and footer pictures are loaded from image paths held in shared variables,
''' captions come from the resource strings, and the shared value appo sets which of the eight
''' column pairs (txtcampoN with txtoraN) stay visible and which data fields they show. Each detail
''' section is then formatted by turning the number in every visible txtcampo box into text through
''' TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno. Columns 1 to 4 pass 1 to
''' that lookup and columns 5 to 8 pass 2. Both handlers branch on the same appo strings, so a
''' layout added to one must also be added to the other, or the hidden columns and the resolved
''' columns will no longer match.
''' </summary>
Public Class TimeTableSingle_Compak_2giorni
    Private Sub TimeTableSingle_Compak_2giorni_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' Controls are found by section name and control name strings, so renaming a control or
        ' section in the designer breaks these lookups at run time rather than at compile time;
        ' the New object created on each Dim is replaced by the looked-up control on the next
        ' line.
        Dim mylogo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        mylogo = Me.Sections("PageHeader1").Controls("Picture1")
        Dim mylogoFed As New GrapeCity.ActiveReports.SectionReportModel.Label
        mylogoFed = Me.Sections("PageHeader1").Controls("Label13")
        ' scelta_logo_stampa turns vg_discipline_atene into an image path; an empty result hides
        ' Picture1, and any other result goes straight into a Bitmap with no File.Exists check,
        ' unlike every other picture in this method.
        Dim myscelta_sp As String = scelta_logo_stampa(vg_discipline_atene)
        If myscelta_sp = "" Then
            mylogo.Visible = False
        Else
            Dim myimmagine As Image
            myimmagine = New Bitmap(myscelta_sp)
            mylogo.Image = myimmagine
        End If
        ' The header title text comes from scelta_intestazione_stampa and is shown in Label13.
        Dim Titolo As String = scelta_intestazione_stampa()
        mylogoFed.Text = Titolo

        ' logo federazione
        Dim logofederazione As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logofederazione = Me.Sections("PageHeader1").Controls("Picture13")
        Dim mio_logo As String = vg_club_logo_fed

        ' Every optional image from here on uses the same rule: the picture is made visible and
        ' loaded only when File.Exists finds the path, otherwise it is hidden, so an empty or
        ' stale setting leaves a blank slot instead of an error.
        If System.IO.File.Exists(mio_logo) = True Then
            logofederazione.Visible = True
            Dim myimmagine As Image
            myimmagine = New Bitmap(mio_logo)
            logofederazione.Image = myimmagine
        Else
            logofederazione.Visible = False
        End If

        Dim nomegara As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Label14 in the page header shows vg_desgara as it is.
        nomegara = Me.Sections("PageHeader1").Controls("Label14")
        nomegara.Text = vg_desgara


        Dim myimmagine1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        myimmagine1 = Me.Sections("PageFooter1").Controls("Picture3")
        ' The footer's Picture3 takes vg_club_logo under the same existence rule.
        Dim mio_logo1 As String = vg_club_logo
        If System.IO.File.Exists(mio_logo1) = True Then
            myimmagine1.Visible = True
            Dim myimmagine As Image
            myimmagine = New Bitmap(mio_logo1)
            myimmagine1.Image = myimmagine
        Else
            myimmagine1.Visible = False
        End If
        ' A value of exactly 1 in vg_sponsor_all_InOne replaces the eight separate footer sponsor
        ' slots with the single SponsorUnico picture; any other value, 0 included, takes the Else
        ' branch and fills the slots one by one.
        If vg_sponsor_all_InOne = 1 Then
            ' All eight slot pictures are hidden first, so in single-sponsor mode none of them
            ' shows even if their sponsor paths exist.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            ' Only vg_club_sponsor1 is used in this mode; sponsor paths 2 to 8 are not read.
            Dim immagine_sponsor As String = vg_club_sponsor1
            If System.IO.File.Exists(immagine_sponsor) = True Then
                SponsorUnico.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(immagine_sponsor)
                SponsorUnico.Image = myimmagine
                ' Stretch scales the image to the control's bounds, so a sponsor image of any size
                ' fills the whole SponsorUnico area.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else

            ' Sponsor paths 1 to 8 map in order to Picture4, Picture5, Picture6, Picture7,
            ' Picture9, Picture10, Picture11 and Picture12; each slot is shown or hidden on its
            ' own, so a missing file leaves a gap at that position rather than moving later
            ' sponsors left.
            Dim myimmagine2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine2 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim mio_logo2 As String = vg_club_sponsor1
            If System.IO.File.Exists(mio_logo2) = True Then
                myimmagine2.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo2)
                myimmagine2.Image = myimmagine
            Else
                myimmagine2.Visible = False
            End If

            Dim myimmagine3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine3 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim mio_logo3 As String = vg_club_sponsor2
            If System.IO.File.Exists(mio_logo3) = True Then
                myimmagine3.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo3)
                myimmagine3.Image = myimmagine
            Else
                myimmagine3.Visible = False
            End If
            Dim myimmagine4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine4 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim mio_logo4 As String = vg_club_sponsor3
            If System.IO.File.Exists(mio_logo4) = True Then
                myimmagine4.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo4)
                myimmagine4.Image = myimmagine
            Else
                myimmagine4.Visible = False
            End If
            Dim myimmagine5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine5 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim mio_logo5 As String = vg_club_sponsor4
            If System.IO.File.Exists(mio_logo5) = True Then
                myimmagine5.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo5)
                myimmagine5.Image = myimmagine
            Else
                myimmagine5.Visible = False
            End If
            Dim myimmagine6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine6 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim mio_logo6 As String = vg_club_sponsor5
            If System.IO.File.Exists(mio_logo6) = True Then
                myimmagine6.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo6)
                myimmagine6.Image = myimmagine
            Else
                myimmagine6.Visible = False
            End If
            Dim myimmagine7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine7 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim mio_logo7 As String = vg_club_sponsor6
            If System.IO.File.Exists(mio_logo7) = True Then
                myimmagine7.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo7)
                myimmagine7.Image = myimmagine
            Else
                myimmagine7.Visible = False
            End If
            Dim myimmagine8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine8 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim mio_logo8 As String = vg_club_sponsor7
            If System.IO.File.Exists(mio_logo8) = True Then
                myimmagine8.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo8)
                myimmagine8.Image = myimmagine
            Else
                myimmagine8.Visible = False
            End If
            Dim myimmagine9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            myimmagine9 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim mio_logo9 As String = vg_club_sponsor8
            If System.IO.File.Exists(mio_logo9) = True Then
                myimmagine9.Visible = True
                Dim myimmagine As Image
                myimmagine = New Bitmap(mio_logo9)
                myimmagine9.Image = myimmagine
            Else
                myimmagine9.Visible = False
            End If

        End If
        Dim myimmagine_linking As New GrapeCity.ActiveReports.SectionReportModel.Picture
        myimmagine_linking = Me.Sections("PageFooter1").Controls("Picture2")
        ' Path.Combine gets one already concatenated string, so the result is simply the
        ' application base directory followed by the relative path; Picture2 is hidden when that
        ' file is not there.
        Dim path_immagine_linking As String = System.IO.Path.Combine((AppDomain.CurrentDomain.BaseDirectory) + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(path_immagine_linking) = True Then
            myimmagine_linking.Visible = True
            Dim myimmagine As Image
            myimmagine = New Bitmap(path_immagine_linking)

            myimmagine_linking.Image = myimmagine
        Else
            myimmagine_linking.Visible = False
        End If

        ' These header, detail and footer labels get captions from the resource strings, so they
        ' follow the resource culture instead of the designer text.
        Dim lbl1_1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_1 = Me.Sections("PageHeader1").Controls("Label12")
        Dim lbl1_2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_2 = Me.Sections("PageHeader1").Controls("Label5")
        Dim lbl1_3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_3 = Me.Sections("PageHeader1").Controls("Label16")
        Dim lbl1_4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_4 = Me.Sections("PageHeader1").Controls("Label6")
        Dim lbl1_6 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_6 = Me.Sections("PageHeader1").Controls("Label15")
        Dim lbl1_8 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_8 = Me.Sections("PageHeader1").Controls("Label10")
        Dim lbl1_9 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_9 = Me.Sections("PageHeader1").Controls("Label11")
        Dim lbl1_10 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl1_10 = Me.Sections("PageHeader1").Controls("Label8")

        Dim lbl2_1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl2_1 = Me.Sections("Detail1").Controls("Label9")
        Dim lbl2_2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl2_2 = Me.Sections("Detail1").Controls("Label1")

        Dim lbl3_1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl3_1 = Me.Sections("PageFooter1").Controls("Label4")

        ' Label12 and Label16 show the same caption.
        lbl1_1.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        lbl1_3.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        lbl1_2.Text = Resources.Master.Resources.stringhe.Generic_Nome
        lbl1_4.Text = Resources.Master.Resources.stringhe.intest_cat
        lbl1_6.Text = Resources.Master.Resources.stringhe.intest_naz
        lbl1_8.Text = Resources.Master.Resources.stringhe.Generic_Campo
        lbl1_9.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lbl1_10.Text = Resources.Master.Resources.stringhe.Report_orario0

        ' The two day captions are the same resource text with " 1:" and " 2:" added to it.
        lbl2_1.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 1:"
        lbl2_2.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 2:"
        lbl3_1.Text = Resources.Master.Resources.stringhe.F_C_Report71
        ' txtgiorno1a and txtgiorno2a are hidden in every layout, before appo is checked.
        txtgiorno1a.Visible = False
        txtgiorno2a.Visible = False
        ' appo reads as "first;second": the first number is how many of columns 1 to 4 stay
        ' visible and the second is how many of columns 5 to 8 stay visible, e.g. "4;2" hides only
        ' 7 and 8 and "2;3" hides 3, 4 and 8; where the first number is below 4, the following
        ' columns are rebound so that column 5 starts with the data field that comes right after
        ' the last visible first-day column.
        Select Case appo
            Case "3;3"
                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
                ' The rebinding runs from the highest column down so that each assignment reads
                ' its source before that source is overwritten; for "3;3", column 7 takes column
                ' 6's original field, 6 takes 5's and 5 takes 4's, so columns 5 to 7 show the
                ' fields first bound to columns 4 to 6, while column 4 keeps its field but stays
                ' hidden.
                txtcampo7.DataField = txtcampo6.DataField
                txtcampo6.DataField = txtcampo5.DataField
                txtcampo5.DataField = txtcampo4.DataField
                txtora7.DataField = txtora6.DataField
                txtora6.DataField = txtora5.DataField
                txtora5.DataField = txtora4.DataField
            ' "3;2" uses the same shift by one with only two second-day columns: 6 takes 5's field
            ' and 5 takes 4's, and columns 4, 7 and 8 are hidden.
            Case "3;2"
                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
                txtcampo6.DataField = txtcampo5.DataField
                txtcampo5.DataField = txtcampo4.DataField
                txtora6.DataField = txtora5.DataField
                txtora5.DataField = txtora4.DataField
            ' "2;3" shifts by two: 7 takes 5's field, 6 takes 4's and 5 takes 3's, so columns 5 to
            ' 7 show the fields first bound to 3 to 5, and columns 3, 4 and 8 are hidden.
            Case "2;3"
                txtcampo3.Visible = False
                txtora3.Visible = False
                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
                txtcampo7.DataField = txtcampo5.DataField
                txtcampo6.DataField = txtcampo4.DataField
                txtcampo5.DataField = txtcampo3.DataField
                txtora7.DataField = txtora5.DataField
                txtora6.DataField = txtora4.DataField
                txtora5.DataField = txtora3.DataField
            ' "2;2" also shifts by two, but with only columns 5 and 6 rebound to the fields of 3
            ' and 4; columns 3, 4, 7 and 8 are hidden.
            Case "2;2"
                txtcampo3.Visible = False
                txtora3.Visible = False
                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
                txtcampo6.DataField = txtcampo4.DataField
                txtcampo5.DataField = txtcampo3.DataField
                txtora6.DataField = txtora4.DataField
                txtora5.DataField = txtora3.DataField
            ' With four first-day columns no shift is needed; only the two unused second-day
            ' columns are hidden.
            Case "4;2"
                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False

            ' Any other value, "4;4" included, leaves all eight pairs visible with their designer
            ' bindings.
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Runs once for each detail record, after ReportStart has set the column bindings, and
    ''' replaces the numbers in the visible txtcampo boxes with the text the lookup returns for
    ''' them.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' The value left in NewPage when the handler returns is After, set at the end, so each
        ' record's detail section is followed by a page break; None only applies while the lookups
        ' below run.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        Dim ris_in As String = ""

        ' The cases here list the same columns that ReportStart left visible for each appo value,
        ' so hidden columns are never looked up.
        Select Case appo
            Case "4;4"
                ' Val reads the leading number from the box text and CInt rounds it to an Integer,
                ' e.g. "3" becomes 3 and non-numeric text becomes 0; the second argument is 1 for
                ' columns 1 to 4.
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                ' Only a non-empty result replaces the text, so a number the lookup does not
                ' resolve is printed as it came from the data.
                If ris_in <> "" Then
                    txtcampo1.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If ris_in <> "" Then
                    txtcampo2.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If ris_in <> "" Then
                    txtcampo3.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If ris_in <> "" Then
                    txtcampo4.Text = ris_in
                End If
                ' Columns 5 to 8 pass 2 as the second argument, matching the second block of the
                ' appo layout.
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
                If ris_in <> "" Then
                    txtcampo5.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 2)
                If ris_in <> "" Then
                    txtcampo6.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo7.Text)), 2)
                If ris_in <> "" Then
                    txtcampo7.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo8.Text)), 2)
                If ris_in <> "" Then
                    txtcampo8.Text = ris_in
                End If
            ' Column 4 is skipped here because ReportStart hides it for "3;3"; columns 5 to 7 are
            ' resolved with 2 since they now hold the rebound fields.
            Case "3;3"
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If ris_in <> "" Then
                    txtcampo1.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If ris_in <> "" Then
                    txtcampo2.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If ris_in <> "" Then
                    txtcampo3.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
                If ris_in <> "" Then
                    txtcampo5.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 2)
                If ris_in <> "" Then
                    txtcampo6.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo7.Text)), 2)
                If ris_in <> "" Then
                    txtcampo7.Text = ris_in
                End If
            ' "3;2" resolves columns 1 to 3 with 1 and columns 5 and 6 with 2.
            Case "3;2"
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If ris_in <> "" Then
                    txtcampo1.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If ris_in <> "" Then
                    txtcampo2.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If ris_in <> "" Then
                    txtcampo3.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
                If ris_in <> "" Then
                    txtcampo5.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 2)
                If ris_in <> "" Then
                    txtcampo6.Text = ris_in
                End If
            ' "2;3" resolves columns 1 and 2 with 1 and columns 5 to 7 with 2.
            Case "2;3"
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If ris_in <> "" Then
                    txtcampo1.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If ris_in <> "" Then
                    txtcampo2.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
                If ris_in <> "" Then
                    txtcampo5.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 2)
                If ris_in <> "" Then
                    txtcampo6.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo7.Text)), 2)
                If ris_in <> "" Then
                    txtcampo7.Text = ris_in
                End If
            ' "2;2" resolves columns 1 and 2 with 1 and columns 5 and 6 with 2.
            Case "2;2"
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If ris_in <> "" Then
                    txtcampo1.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If ris_in <> "" Then
                    txtcampo2.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
                If ris_in <> "" Then
                    txtcampo5.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 2)
                If ris_in <> "" Then
                    txtcampo6.Text = ris_in
                End If
            ' "4;2" resolves all four first-day columns and only columns 5 and 6 for the second
            ' day.
            Case "4;2"
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo1.Text)), 1)
                If ris_in <> "" Then
                    txtcampo1.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo2.Text)), 1)
                If ris_in <> "" Then
                    txtcampo2.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo3.Text)), 1)
                If ris_in <> "" Then
                    txtcampo3.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo4.Text)), 1)
                If ris_in <> "" Then
                    txtcampo4.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo5.Text)), 2)
                If ris_in <> "" Then
                    txtcampo5.Text = ris_in
                End If
                ris_in = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(CInt(Val(txtcampo6.Text)), 2)
                If ris_in <> "" Then
                    txtcampo6.Text = ris_in
                End If

            ' An appo value not listed leaves every txtcampo box with its raw number, even though
            ' ReportStart keeps all eight columns visible for such values.
            Case Else
        End Select
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub
End Class
