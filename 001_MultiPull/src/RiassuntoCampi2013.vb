''' <summary>
''' Fills an ActiveReports section report. ReportStart runs once per run and resets the paging
''' counters. It loads the header and footer images from file paths, setting each one's visibility
''' from whether the file exists. It builds the page-header title from appo_num, appo_num1 and a
''' date read from tab_gare_giorni, and it sets the column captions from resource strings.
''' Detail1_Format then runs for each detail row: it shortens the name and uses the two class fields
''' to force page breaks, after 21 rows on the first page and after every 25 rows on later pages.
''' </summary>
Public Class RiassuntoCampi2013
    ''' <summary>
    ''' Counts the detail rows placed on the current page since the last forced break.
    ''' Detail1_Format sets it back to 0 at each break, and ReportStart sets it back to 0 at each
    ''' run.
    ''' </summary>
    Dim contatore As Integer
    ''' <summary>
    ''' Is 1 while the first page is filling, when the break limit is 21 rows. Once the first break
    ''' happens it is 0 and the limit is 25.
    ''' </summary>
    Dim prima_pagina As Integer = 1

    Private Sub RiassuntoCampi2013_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' Field initializers run only when the instance is built, so both counters are reset here
        ' as well. Without this, running the same report object a second time would continue the
        ' old page count.
        contatore = 0
        prima_pagina = 1
        ' Each control is fetched from its section by its designer name. The object made by New on
        ' each Dim line is replaced straight away by that lookup.
        Dim pic1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic1 = Sections("ReportHeader1").Controls("Picture1")
        Dim txt1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        txt1 = Sections("ReportHeader1").Controls("Label1")

        Dim appologo As String
        ' The path comes from scelta_logo_stampa. An empty result hides the picture, and any other
        ' value is opened directly as a bitmap file.
        appologo = scelta_logo_stampa(vg_discipline_atene)
        If appologo = "" Then
            pic1.Visible = False
        Else
            pic1.Image = New System.Drawing.Bitmap(appologo)
        End If

        Dim appotesto As String
        ' The header caption is taken as a whole from scelta_intestazione_stampa and shown in
        ' Label1.
        appotesto = scelta_intestazione_stampa()
        txt1.Text = appotesto

        Dim picfe As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picfe = Sections("ReportHeader1").Controls("Picture13")
        Dim appoclubfed As String
        ' Visible is set in both branches, so the designer's default visibility never decides
        ' whether this logo shows. Only a path that exists on disk is loaded.
        appoclubfed = vg_club_logo_fed
        If System.IO.File.Exists(appoclubfed) = True Then
            picfe.Visible = True
            picfe.Image = New System.Drawing.Bitmap(appoclubfed)
        Else
            picfe.Visible = False
        End If

        Dim lblgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        lblgara = Sections("ReportHeader1").Controls("Label2")
        ' Label2 in the report header shows vg_desgara unchanged.
        lblgara.Text = vg_desgara

        Dim pic3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic3 = Sections("PageFooter1").Controls("Picture3")
        Dim appoclublogo As String
        ' The footer logo follows the same check-then-load pattern as the header images.
        appoclublogo = vg_club_logo

        If System.IO.File.Exists(appoclublogo) = True Then
            pic3.Visible = True
            pic3.Image = New System.Drawing.Bitmap(appoclublogo)
        Else
            pic3.Visible = False
        End If

        ' With vg_sponsor_all_InOne equal to 1, the eight separate footer sponsor pictures are
        ' hidden and only vg_club_sponsor1 is shown, in SponsorUnico. Any other value uses the
        ' eight separate slots, and this branch does not touch SponsorUnico.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim appoclubsp1 As String
            appoclubsp1 = vg_club_sponsor1

            If System.IO.File.Exists(appoclubsp1) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(appoclubsp1)
                ' Stretch scales the image to the control's bounds, so one sponsor image fills the
                ' whole shared area even if its aspect ratio changes.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            ' Paths vg_club_sponsor1 to vg_club_sponsor8 go in order to footer controls Picture4,
            ' Picture5, Picture6, Picture7, Picture9, Picture10, Picture11 and Picture12. Each
            ' slot is shown only when its file exists.
            Dim pic4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic4 = Sections("PageFooter1").Controls("Picture4")
            Dim appoclubsp1 As String
            appoclubsp1 = vg_club_sponsor1

            If System.IO.File.Exists(appoclubsp1) = True Then
                pic4.Visible = True
                pic4.Image = New System.Drawing.Bitmap(appoclubsp1)
            Else
                pic4.Visible = False
            End If
            'SPONSOR2
            Dim pic5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic5 = Sections("PageFooter1").Controls("Picture5")
            Dim appoclubsp2 As String
            appoclubsp2 = vg_club_sponsor2

            If System.IO.File.Exists(appoclubsp2) = True Then
                pic5.Visible = True
                pic5.Image = New System.Drawing.Bitmap(appoclubsp2)
            Else
                pic5.Visible = False
            End If
            'SPONSOR3
            Dim pic6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic6 = Sections("PageFooter1").Controls("Picture6")
            Dim appoclubsp3 As String
            appoclubsp3 = vg_club_sponsor3

            If System.IO.File.Exists(appoclubsp3) = True Then
                pic6.Visible = True
                pic6.Image = New System.Drawing.Bitmap(appoclubsp3)
            Else
                pic6.Visible = False
            End If
            'SPONSOR4
            Dim pic7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic7 = Sections("PageFooter1").Controls("Picture7")
            Dim appoclubsp4 As String
            appoclubsp4 = vg_club_sponsor4

            If System.IO.File.Exists(appoclubsp4) = True Then
                pic7.Visible = True
                pic7.Image = New System.Drawing.Bitmap(appoclubsp4)
            Else
                pic7.Visible = False
            End If
            'SPONSOR5
            Dim pic8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' From here on the local names no longer match the control names: pic8 is bound to
            ' Picture9, and so on up to pic11 and Picture12.
            pic8 = Sections("PageFooter1").Controls("Picture9")
            Dim appoclubsp5 As String
            appoclubsp5 = vg_club_sponsor5

            If System.IO.File.Exists(appoclubsp5) = True Then
                pic8.Visible = True
                pic8.Image = New System.Drawing.Bitmap(appoclubsp5)
            Else
                pic8.Visible = False
            End If
            'SPONSOR6
            Dim pic9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic9 = Sections("PageFooter1").Controls("Picture10")
            Dim appoclubsp6 As String
            appoclubsp6 = vg_club_sponsor6

            If System.IO.File.Exists(appoclubsp6) = True Then
                pic9.Visible = True
                pic9.Image = New System.Drawing.Bitmap(appoclubsp6)
            Else
                pic9.Visible = False
            End If
            'SPONSOR7
            Dim pic10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic10 = Sections("PageFooter1").Controls("Picture11")
            Dim appoclubsp7 As String
            appoclubsp7 = vg_club_sponsor7

            If System.IO.File.Exists(appoclubsp7) = True Then
                pic10.Visible = True
                pic10.Image = New System.Drawing.Bitmap(appoclubsp7)
            Else
                pic10.Visible = False
            End If
            'SPONSOR8
            Dim pic11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic11 = Sections("PageFooter1").Controls("Picture12")
            Dim appoclubsp8 As String
            appoclubsp8 = vg_club_sponsor8

            If System.IO.File.Exists(appoclubsp8) = True Then
                pic11.Visible = True
                pic11.Image = New System.Drawing.Bitmap(appoclubsp8)
            Else
                pic11.Visible = False
            End If
        End If

        Dim pic2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic2 = Sections("PageFooter1").Controls("Picture2")

        Dim path_logo_footer As String
        ' Path.Combine gets one string that is already concatenated, so the result is
        ' BaseDirectory followed directly by the relative part. When the file is missing, the
        ' picture is hidden.
        path_logo_footer = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")

        If System.IO.File.Exists(path_logo_footer) = True Then
            pic2.Visible = True
            pic2.Image = New System.Drawing.Bitmap(path_logo_footer)
        Else
            pic2.Visible = False
        End If

        Dim txt As New GrapeCity.ActiveReports.SectionReportModel.Label
        txt = Sections("PageHeader1").Controls("Label3")
        ' The title is built in parts: the Generic_Campo caption, then an identifier, then a name,
        ' then the date. Each part after the caption is followed by " - ".
        txt.Text = Resources.Master.Resources.stringhe.Generic_Campo & ": "

        ' When vg_lett_num is 1, appo_num is shown as a letter. For example, appo_num 3 gives
        ' Mid("ABCDEFGHIJKL", 3, 1), which is "C", so the text becomes "<caption>: C - ". A value
        ' above 12 makes Mid return an empty string. Any other vg_lett_num shows the number
        ' itself, as in "3 - ".
        If vg_lett_num = 1 Then
            Dim Alpha1 As String = "ABCDEFGHIJKL"
            txt.Text = txt.Text & Mid(Alpha1, appo_num, 1) & " - "
        Else
            txt.Text = txt.Text & appo_num & " - "
        End If

        Dim tbgio As New DataTable
        ' Reads data_num for the selected vg_gara_sel and for giorno equal to appo_num1. Only the
        ' first returned row is used.
        tbgio = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & appo_num1)
        Dim appodata As String
        appodata = ""
        ' The date is kept only when a row exists and data_num is exactly 8 characters long. It is
        ' split 2/2/4 with slashes, so "AABBCCCC" becomes "AA/BB/CCCC". In every other case
        ' appodata stays empty and the title ends with " - ".
        If tbgio.Rows.Count > 0 Then
            If Len(tbgio(0).Item("data_num")) = 8 Then
                appodata = Mid(tbgio(0).Item("data_num"), 1, 2) & "/" & Mid(tbgio(0).Item("data_num"), 3, 2) & "/" & Mid(tbgio(0).Item("data_num"), 5, 4)
            End If
        End If

        ' For each appo_num from 1 to 12 there are two modes. When that number's vg_sempreN flag
        ' is 0, the name depends on appo_num1: values 1, 2 and 3 pick the first three names, and
        ' any other value picks the fourth. When the flag is not 0, one fixed name is used. For
        ' example, appo_num 2 with vg_sempre2 = 0 and appo_num1 = 5 gives vg_nome_campo24. An
        ' appo_num outside 1 to 12 appends neither a name nor the date.
        Select Case appo_num
            Case 1
                If vg_sempre1 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo11 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo12 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo13 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo14 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo1 & " - " & appodata
                End If
            Case 2
                If vg_sempre2 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo21 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo22 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo23 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo24 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo2 & " - " & appodata
                End If
            Case 3
                If vg_sempre3 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo31 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo32 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo33 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo34 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo3 & " - " & appodata
                End If
            Case 4
                If vg_sempre4 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo41 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo42 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo43 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo44 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo4 & " - " & appodata
                End If
            Case 5
                If vg_sempre5 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo51 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo52 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo53 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo54 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo5 & " - " & appodata
                End If
            Case 6
                If vg_sempre6 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo61 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo62 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo63 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo64 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo6 & " - " & appodata
                End If
            Case 7
                If vg_sempre7 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo71 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo72 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo73 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo74 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo7 & " - " & appodata
                End If
            Case 8
                If vg_sempre8 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo81 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo82 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo83 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo84 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo8 & " - " & appodata
                End If
            Case 9
                If vg_sempre9 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo91 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo92 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo93 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo94 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo9 & " - " & appodata
                End If
            ' From 10 onward the fixed-name variables end in zero (vg_nome_campo100, 110, 120).
            ' This keeps them apart from the per-day names such as vg_nome_campo101.
            Case 10
                If vg_sempre10 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo101 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo102 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo103 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo104 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo100 & " - " & appodata
                End If
            Case 11
                If vg_sempre11 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo111 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo112 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo113 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo114 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo110 & " - " & appodata
                End If
            Case 12
                If vg_sempre12 = 0 Then
                    Select Case appo_num1
                        Case 1
                            txt.Text = txt.Text & vg_nome_campo121 & " - " & appodata
                        Case 2
                            txt.Text = txt.Text & vg_nome_campo122 & " - " & appodata
                        Case 3
                            txt.Text = txt.Text & vg_nome_campo123 & " - " & appodata
                        Case Else
                            txt.Text = txt.Text & vg_nome_campo124 & " - " & appodata
                    End Select
                Else
                    txt.Text = txt.Text & vg_nome_campo120 & " - " & appodata
                End If
        End Select

        Dim lab1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab1 = Sections("PageHeader1").Controls("Label4")
        Dim lab2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab2 = Sections("PageHeader1").Controls("Label5")
        Dim lab3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab3 = Sections("PageHeader1").Controls("Label6")
        Dim lab4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab4 = Sections("PageHeader1").Controls("Label7")
        Dim lab5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab5 = Sections("PageHeader1").Controls("Label9")
        Dim lab6 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lab6 = Sections("PageHeader1").Controls("Label10")
        ' vg_flag_vis sets the first two column captions. Values 0, 1, 2, 10, 11 and 12 give the
        ' intest_cat and intest_qua captions. Values 3 and 13 give intest_naz and intest_cat. Any
        ' other value leaves Label4 and Label5 with their designer text.
        Select Case vg_flag_vis
            Case 0, 1, 2, 10, 11, 12
                lab1.Text = Resources.Master.Resources.stringhe.intest_cat
                lab2.Text = Resources.Master.Resources.stringhe.intest_qua
            Case 3, 13
                lab1.Text = Resources.Master.Resources.stringhe.intest_naz
                lab2.Text = Resources.Master.Resources.stringhe.intest_cat
        End Select
        ' These four captions are set for every vg_flag_vis value.
        lab6.Text = Resources.Master.Resources.stringhe.intest_dor
        lab3.Text = Resources.Master.Resources.stringhe.Generic_Nome
        lab4.Text = Resources.Master.Resources.stringhe.intest_res
        lab5.Text = Resources.Master.Resources.stringhe.Generic_Firma
    End Sub

    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' The same section object formats every row, so a break set on one row would carry over to
        ' the rows after it. Resetting NewPage to None first means only the row that reaches the
        ' limit gets a break.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None
        ' Names longer than 26 characters are cut to their first 26. Shorter names are left
        ' unchanged.
        If Len(txtnome1.Text) > 26 Then
            txtnome1.Text = Mid(txtnome1.Text, 1, 26)
        End If
        ' With this count, rows 1 to 21 fill the first page, rows 22 to 46 the second and rows 47
        ' to 71 the third. After the first page, each page holds 25 rows.
        contatore = contatore + 1
        If prima_pagina = 1 Then
            If contatore = 21 Then
                ' NewPage.After starts the new page after this row is printed, so the row that
                ' reaches the limit stays on the current page.
                Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
                contatore = 0
                ' From here on every page takes 25 rows. ReportStart sets prima_pagina back to 1
                ' for the next run.
                prima_pagina = 0
            End If
        Else
            ' On every page after the first, the 25th row forces the break and the count starts
            ' again at 0.
            If contatore = 25 Then
                Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
                contatore = 0
            End If
        End If
    End Sub
End Class
