' Fills an ActiveReports section report that prints a summary sheet for one field, and paginates
' its detail rows. ReportStart runs once per run and fills the page header and footer from global
' settings: logos, heading text and the event description. It also sets the sponsor pictures, a
' field label built from appo_num and appo_num1 with a date read from the database, and column
' captions. Detail1_Format then runs for each row, trimming the name and forcing a page break
' every 12 rows. The counter shared by the two handlers must be reset in ReportStart before any
' row is formatted.
Imports System.IO
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports Resources.Master.Resources


Public Class RiassuntoCampi2013orizz

    ''' <summary>
    ''' Rows formatted since the last forced page break, kept between 0 and 11 between rows. It
    ''' starts at 0 with each run of the report.
    ''' </summary>
    Private contatore As Integer

#Region "Events"

#Region "Report Events"

    ''' <summary>
    ''' Runs before any section is formatted, so every header and footer control is ready before the
    ''' first page renders. Controls are found by their designer names through
    ''' Sections(...).Controls(...), so renaming a control in the designer means changing the
    ''' matching string here.
    ''' </summary>
    Private Sub RiassuntoCampi2013orizz_ReportStart(ByVal sender As Object, ByVal e As EventArgs) _
            Handles MyBase.ReportStart
        ' Resetting here makes the first page start a fresh group of 12 rows, even when the same
        ' report instance is run again.
        contatore = 0

        ' Each of these variables is reassigned below to the designer's own control, so later
        ' property changes affect the printed report, not the new instances.
        Dim pic_logo_fed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim lbl_int As New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim pic_logo_fed_club As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Dim lbl_des As New GrapeCity.ActiveReports.SectionReportModel.Label

        pic_logo_fed = Me.Sections("PageHeader1").Controls("Picture1")
        lbl_int = Me.Sections("PageHeader1").Controls("Label3")

        'scelta logo
        Dim scelta_logo As String
        ' The helper takes vg_discipline_atene and returns an image path. An empty result hides
        ' the federation logo; any other string is loaded directly as a Bitmap.
        scelta_logo = GenericStampe.scelta_logo_stampa(vg_discipline_atene)

        If scelta_logo = "" Then
            pic_logo_fed.Visible = False
        Else
            pic_logo_fed.Image = New Bitmap(scelta_logo)

        End If

        'scelta intestazione
        Dim scelta_intestazione As String
        ' The heading text comes entirely from the shared helper; this report adds nothing to it.
        scelta_intestazione = GenericStampe.scelta_intestazione_stampa()

        lbl_int.Text = scelta_intestazione

        'logo fed club
        pic_logo_fed_club = Me.Sections("PageHeader1").Controls("Picture8")
        ' File.Exists returns False for an empty or Nothing path, so an unset club logo setting
        ' hides the picture instead of raising an error.
        Dim titolo_logo As String = vg_club_logo_fed
        If File.Exists(titolo_logo) Then
            pic_logo_fed_club.Visible = True
            pic_logo_fed_club.Image = New Bitmap(titolo_logo)
        Else
            pic_logo_fed_club.Visible = False
        End If

        'intestazione gara
        lbl_des = Me.Sections("PageHeader1").Controls("Label2")
        lbl_des.Text = vg_desgara

        '**************SPONSOR
        Dim Piclogo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The footer club logo follows the same rule: it is shown only when the file at
        ' vg_club_logo exists.
        Piclogo = Me.Sections("PageFooter1").Controls("Picture3")


        Dim titolo_logo1 As String = vg_club_logo

        If File.Exists(titolo_logo1) Then
            Piclogo.Visible = True
            Piclogo.Image = New Bitmap(titolo_logo1)
        Else
            Piclogo.Visible = False
        End If

        ' A value of 1 selects single-sponsor mode: the eight separate footer slots are hidden and
        ' only vg_club_sponsor1 is drawn in SponsorUnico. Any other value fills the eight slots
        ' one by one, and SponsorUnico keeps whatever visibility the designer gave it.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim titolo_logoS As String = vg_club_sponsor1
            If File.Exists(titolo_logoS) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(titolo_logoS)
                ' Stretch makes the single sponsor image fill the whole SponsorUnico area,
                ' whatever its own proportions.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            Dim piclogosp1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' In multi-sponsor mode each sponsor path goes to a fixed footer slot. A slot whose
            ' file is missing is hidden, so the gaps stay where they are and the other logos do
            ' not shift.
            piclogosp1 = Me.Sections("PageFooter1").Controls("Picture4")

            Dim titolo_logo_sp1 As String = vg_club_sponsor1
            If File.Exists(titolo_logo_sp1) Then
                piclogosp1.Visible = True
                piclogosp1.Image = New Bitmap(titolo_logo_sp1)

            Else
                piclogosp1.Visible = False
            End If

            Dim piclogosp2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            piclogosp2 = Me.Sections("PageFooter1").Controls("Picture5")

            Dim titolo_logo_sp2 As String = vg_club_sponsor2
            If File.Exists(titolo_logo_sp2) Then
                piclogosp2.Visible = True
                piclogosp2.Image = New Bitmap(titolo_logo_sp2)

            Else
                piclogosp2.Visible = False
            End If

            Dim piclogosp3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            piclogosp3 = Me.Sections("PageFooter1").Controls("Picture6")

            Dim titolo_logo_sp3 As String = vg_club_sponsor3
            If File.Exists(titolo_logo_sp3) Then
                piclogosp3.Visible = True
                piclogosp3.Image = New Bitmap(titolo_logo_sp3)

            Else
                piclogosp3.Visible = False
            End If

            Dim piclogosp4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            piclogosp4 = Me.Sections("PageFooter1").Controls("Picture7")

            Dim titolo_logo_sp4 As String = vg_club_sponsor4
            If File.Exists(titolo_logo_sp4) Then
                piclogosp4.Visible = True
                piclogosp4.Image = New Bitmap(titolo_logo_sp4)

            Else
                piclogosp4.Visible = False
            End If

            Dim piclogosp5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' The slot numbers do not follow the sponsor numbers: sponsors 5, 6 and 7 go to
            ' Picture10, Picture11 and Picture12, and sponsor 8 goes to Picture9.
            piclogosp5 = Me.Sections("PageFooter1").Controls("Picture10")

            Dim titolo_logo_sp5 As String = vg_club_sponsor5
            If File.Exists(titolo_logo_sp5) Then
                piclogosp5.Visible = True
                piclogosp5.Image = New Bitmap(titolo_logo_sp5)

            Else
                piclogosp5.Visible = False
            End If

            Dim titolo_logo_sponsor6 As String = vg_club_sponsor6
            Dim piclogosp6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            piclogosp6 = Me.Sections("PageFooter1").Controls("Picture11")

            If File.Exists(titolo_logo_sponsor6) Then
                piclogosp6.Visible = True
                piclogosp6.Image = New Bitmap(titolo_logo_sponsor6)

            Else
                piclogosp6.Visible = False
            End If

            Dim piclogosp7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            piclogosp7 = Me.Sections("PageFooter1").Controls("Picture12")


            Dim titolo_logo_sp7 As String = vg_club_sponsor7
            If File.Exists(titolo_logo_sp7) Then
                piclogosp7.Visible = True
                piclogosp7.Image = New Bitmap(titolo_logo_sp7)

            Else
                piclogosp7.Visible = False
            End If

            Dim piclogosp8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor 8 fills Picture9, the slot left out of the sequence above.
            piclogosp8 = Me.Sections("PageFooter1").Controls("Picture9")

            Dim titolo_logo_sp8 As String = vg_club_sponsor8
            If File.Exists(titolo_logo_sp8) Then
                piclogosp8.Visible = True
                piclogosp8.Image = New Bitmap(titolo_logo_sp8)
            Else
                piclogosp8.Visible = False
            End If

        End If

        Dim Pic2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Pic2 = Me.Sections("PageFooter1").Controls("Picture2")

        ' The base directory and the relative file name are joined by string concatenation.
        ' Path.Combine gets that single string as its only argument and returns it unchanged. The
        ' picture is hidden when the file is absent.
        Dim titolo_Pic2 As String = System.IO.Path.Combine((System.AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/LanvoMex1.png"))

        If File.Exists(titolo_Pic2) Then
            Pic2.Visible = True
            Pic2.Image = New Bitmap(titolo_Pic2)

        Else
            Pic2.Visible = False
        End If


        Dim lbl_campo As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_campo = Me.Sections("PageHeader1").Controls("Label33")

        ' The label starts with the localized field word and ": ", then adds the field identifier.
        ' When vg_lett_num = 1, appo_num picks a letter by its position in "ABCDEFGHIJKL" (3 gives
        ' "C"), and a value above 12 gives an empty string. Otherwise the number itself is
        ' appended.
        lbl_campo.Text = stringhe.Generic_Campo & ": "
        If vg_lett_num = 1 Then
            Dim appo_alfa As String = "ABCDEFGHIJKL"
            lbl_campo.Text &= Mid(appo_alfa, appo_num, 1) & " - "
        Else
            lbl_campo.Text &= appo_num & " - "
        End If

        Dim data_gara As DataTable
        ' Reads the stored date for the selected race and for day appo_num1; only the first
        ' returned row is used.
        data_gara = U_OpenDB.GetTable("SELECT data_num FROM tab_gare_giorni WHERE gara = " & vg_gara_sel & " AND giorno=" & appo_num1)

        Dim appo_data As String = ""

        ' The date is shown only when data_num is exactly 8 characters, split as 2/2/4: "12052013"
        ' becomes "12/05/2013". With no row or any other length, appo_data stays empty and the
        ' label ends with " - ".
        If data_gara.Rows.Count > 0 Then
            If Len(data_gara(0)("data_num")) = 8 Then
                appo_data = Mid(data_gara(0)("data_num"), 1, 2) & "/" & Mid(data_gara(0)("data_num"), 3, 2) & "/" & Mid(data_gara(0)("data_num"), 5, 4)
            End If
        End If

        ' For each field number from 1 to 12, a vg_sempreN value of 0 means the name depends on
        ' the day: days 1, 2 and 3 pick vg_nome_campoN1 to N3, and any other day falls to N4. Any
        ' nonzero value uses one name for the field, which is vg_nome_campo100, 110 and 120 for
        ' fields 10 to 12. Example: appo_num = 2, vg_sempre2 = 0 and appo_num1 = 5 append
        ' vg_nome_campo24. When appo_num is outside 1 to 12, nothing is appended after the
        ' identifier.
        Select Case appo_num

            Case 1
                If vg_sempre1 = 0 Then
                    Select Case appo_num1
                        Case 1

                            lbl_campo.Text &= vg_nome_campo11 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo12 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo13 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo14 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo1 & " - " & appo_data
                End If

            Case 2
                If vg_sempre2 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo21 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo22 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo23 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo24 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo2 & " - " & appo_data
                End If
            Case 3
                If vg_sempre3 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo31 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo32 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo33 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo34 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo3 & " - " & appo_data
                End If
            Case 4
                If vg_sempre4 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo41 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo42 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo43 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo44 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo4 & " - " & appo_data
                End If
            Case 5
                If vg_sempre5 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo51 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo52 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo53 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo54 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo5 & " - " & appo_data
                End If
            Case 6
                If vg_sempre6 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo61 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo62 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo63 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo64 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo6 & " - " & appo_data
                End If
            Case 7
                If vg_sempre7 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo71 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo72 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo73 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo74 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo7 & " - " & appo_data
                End If
            Case 8
                If vg_sempre8 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo81 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo82 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo83 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo84 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo8 & " - " & appo_data
                End If
            Case 9
                If vg_sempre9 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo91 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo92 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo93 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo94 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo9 & " - " & appo_data
                End If
            Case 10
                If vg_sempre10 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo101 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo102 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo103 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo104 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo100 & " - " & appo_data
                End If
            Case 11
                If vg_sempre11 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo111 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo112 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo113 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo114 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo110 & " - " & appo_data
                End If
            Case 12
                If vg_sempre12 = 0 Then
                    Select Case appo_num1
                        Case 1
                            lbl_campo.Text &= vg_nome_campo121 & " - " & appo_data
                        Case 2
                            lbl_campo.Text &= vg_nome_campo122 & " - " & appo_data
                        Case 3
                            lbl_campo.Text &= vg_nome_campo123 & " - " & appo_data
                        Case Else
                            lbl_campo.Text &= vg_nome_campo124 & " - " & appo_data
                    End Select
                Else
                    lbl_campo.Text &= vg_nome_campo120 & " - " & appo_data
                End If
        End Select

        Dim lab4, lab5, lab6, lab7, lab8, lab9, lab10, lab1 As New GrapeCity.ActiveReports.SectionReportModel.Label

        ' These lookups tie each caption to a header label by its designer name, and the order of
        ' the two lookups at the end does not matter.
        lab4 = Me.Sections("PageHeader1").Controls("Label4")
        lab5 = Me.Sections("PageHeader1").Controls("Label5")
        lab6 = Me.Sections("PageHeader1").Controls("Label6")
        lab7 = Me.Sections("PageHeader1").Controls("Label7")
        lab9 = Me.Sections("PageHeader1").Controls("Label9")
        lab10 = Me.Sections("PageHeader1").Controls("Label10")
        lab1 = Me.Sections("PageHeader1").Controls("Label1")
        lab8 = Me.Sections("PageHeader1").Controls("Label8")


        ' The first two column captions depend on vg_flag_vis. Values 0, 1, 2, 10, 11 and 12 give
        ' category then qualification; 3 and 13 give nation then category. Any other value leaves
        ' Label4 and Label5 with their designer text.
        Select Case vg_flag_vis
            Case 0, 1, 2, 10, 11, 12
                lab4.Text = stringhe.intest_cat
                lab5.Text = stringhe.intest_qua

            Case 3, 13
                lab4.Text = stringhe.intest_naz
                lab5.Text = stringhe.intest_cat

        End Select
        lab10.Text = stringhe.intest_dor
        lab6.Text = stringhe.Generic_Nome
        lab7.Text = stringhe.Generic_Risultati
        lab9.Text = stringhe.Generic_Firma

        ' The two penalty columns share one localized word and are told apart only by the "1° "
        ' and "2° " prefixes.
        lab1.Text = "1° " & stringhe.Generic_penalty
        lab8.Text = "2° " & stringhe.Generic_penalty

    End Sub

    ''' <summary>
    ''' Runs once for each detail record before it is rendered. NewPage is set back to None first
    ''' because the value stays on the section between records. Without this, the After set on the
    ''' 12th row would still be in effect and force a break after every later row.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As EventArgs) Handles Detail1.Format

        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.None

        ' Names longer than 26 characters are cut to their first 26; a 30-character name loses its
        ' last 4 characters. Shorter names are left as they are.
        If Len(txtnome1.Text) > 26 Then
            txtnome1.Text = Mid(txtnome1.Text, 1, 26)
        End If


        ' The counter counts rows on the current page. When a row brings it to 12, a break is
        ' requested after that row and the counter goes back to 0. So breaks fall after rows 12,
        ' 24, 36 and so on, and each forced page holds 12 rows.
        contatore += 1
        If contatore = 12 Then
            Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
            contatore = 0
        End If
    End Sub

#End Region

#End Region

End Class
