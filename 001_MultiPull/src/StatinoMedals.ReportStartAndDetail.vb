' Prepares a section report that prints one page per detail record. ReportStart runs once before
' any data is formatted. It switches layout lines, shapes and labels on or off according to the
' discipline held in appo1, loads header, footer and sponsor images from disk only when each file
' exists, and fills the header, detail and footer captions with localized strings. Detail1_Format
' then runs for each record: it reads hidden bound fields (field number, time, medal flag) to
' build the visible medal caption, time and field name, and forces a page break after the record.
' Both handlers depend on appo1, nome_disciplina and the vg_ settings being set before the report
' runs.
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Document
Imports System.Windows.Forms
Imports log4net
Imports Resources.Master.Resources


Partial Public Class StatinoMedals
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs once before the first section is formatted, so every layout switch and image set here
    ''' applies to every page. When appo1 matches none of the three discipline branches below, all
    ''' these controls keep their designer visibility.
    ''' </summary>
    Private Sub Statino_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        ' Discipline at index 3 hides both the Shape27-30 group and the Shape6-9 group with their
        ' labels, and shows Label12-14 with Shape2-4.
        If appo1 = nome_disciplina(3) Then
            Line9.Visible = False
            Line16.Visible = False
            Line23.Visible = False
            Line29.Visible = False

            Shape27.Visible = False
            Shape29.Visible = False
            Shape28.Visible = False
            Shape30.Visible = False
            Label11.Visible = False
            Label40.Visible = False
            Line8.Visible = False
            Line13.Visible = False
            Line30.Visible = False
            Line31.Visible = False
            Line32.Visible = False
            Line33.Visible = False

            ' Line9 and Line16 are already hidden above, so repeating the assignment changes
            ' nothing.
            Line9.Visible = False
            Line16.Visible = False
            Line15.Visible = False
            Line34.Visible = False

            Label22.Visible = False
            Label23.Visible = False
            Label24.Visible = False
            Label46.Visible = False

            Shape6.Visible = False
            Shape7.Visible = False
            Shape8.Visible = False
            Shape9.Visible = False

            Label12.Visible = True
            Label13.Visible = True
            Label14.Visible = True

            Shape2.Visible = True
            Shape3.Visible = True
            Shape4.Visible = True

        ElseIf appo1 = nome_disciplina(5) OrElse appo1 = nome_disciplina(6) Then

            ' Indices 5 and 6 share a layout that differs from index 3 only by showing Line23,
            ' Line29, Line15 and Line34.
            Line9.Visible = True
            Line16.Visible = True
            Line23.Visible = True
            Line29.Visible = True


            Shape27.Visible = False
            Shape29.Visible = False
            Shape28.Visible = False
            Shape30.Visible = False
            Label11.Visible = False
            Label40.Visible = False
            Line8.Visible = False
            Line13.Visible = False
            Line30.Visible = False
            Line31.Visible = False
            Line32.Visible = False
            Line33.Visible = False

            ' These later assignments win, so Line9 and Line16 end up hidden even though they were
            ' shown at the top of this branch.
            Line9.Visible = False
            Line16.Visible = False
            Line15.Visible = True
            Line34.Visible = True

            Label22.Visible = False
            Label23.Visible = False
            Label24.Visible = False
            Label46.Visible = False

            Shape6.Visible = False
            Shape7.Visible = False
            Shape8.Visible = False
            Shape9.Visible = False

            Label12.Visible = True
            Label13.Visible = True
            Label14.Visible = True

            Shape2.Visible = True
            Shape3.Visible = True
            Shape4.Visible = True

        ElseIf appo1 = nome_disciplina(7) Then

            ' Index 7 inverts the layout. The Shape27-30 and Shape6-9 groups and their labels are
            ' shown, and Label12-14 with Shape2-4 are hidden.
            Line9.Visible = False
            Line16.Visible = False
            Line23.Visible = False
            Line29.Visible = False

            Shape27.Visible = True
            Shape29.Visible = True
            Shape28.Visible = True
            Shape30.Visible = True
            Label11.Visible = True
            Label40.Visible = True
            ' This branch hides Line3-6 and Line10-11 rather than Line8, Line13 and Line30-33, so
            ' those lines keep their designer state here.
            Line3.Visible = False
            Line10.Visible = False
            Line4.Visible = False
            Line11.Visible = False
            Line5.Visible = False
            Line6.Visible = False

            Line9.Visible = False
            Line16.Visible = False
            Line15.Visible = False
            Line34.Visible = False

            Label22.Visible = True
            Label23.Visible = True
            Label24.Visible = True
            Label46.Visible = True

            Shape6.Visible = True
            Shape7.Visible = True
            Shape8.Visible = True
            Shape9.Visible = True

            Label12.Visible = False
            Label13.Visible = False
            Label14.Visible = False

            Shape2.Visible = False
            Shape3.Visible = False
            Shape4.Visible = False



        End If
        ' Header and footer controls are fetched by section name and control name, so renaming
        ' either one in the designer makes the cast fail at run time.
        Dim pic As New SectionReportModel.Picture
        pic = CType(Me.Sections("PageHeader1").Controls("Picture1"), SectionReportModel.Picture)
        Dim txt As New SectionReportModel.Label
        txt = CType(Me.Sections("PageHeader1").Controls("Label1"), SectionReportModel.Label)

        ' Discipline indices 0, 1, 2, 9 and 15 get the PNG logo. Every other discipline gets the
        ' JPG logo.
        If appo1 = nome_disciplina(0) Or appo1 = nome_disciplina(1) Or appo1 = nome_disciplina(2) Or appo1 = nome_disciplina(9) Or appo1 = nome_disciplina(15) Then
            ' Path.Combine receives a single string that is already concatenated, so the result is
            ' just the application base directory followed by the relative file name.
            Dim pathfile = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/fitasc transparent.png")
            ' Checking for the file first lets the picture be hidden instead of letting the Bitmap
            ' constructor throw on a missing file.
            If IO.File.Exists(pathfile) = True Then
                pic.Visible = True
                pic.Image = New Bitmap(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/fitasc transparent.png"))
            Else
                pic.Visible = False
            End If

        Else
            Dim pathfile = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/issf_logo.jpg")
            If IO.File.Exists(pathfile) = True Then
                pic.Visible = True
                pic.Image = New Bitmap(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/issf_logo.jpg"))
            Else
                pic.Visible = False
            End If

        End If


        ' The fixed federation title appears only when vg_flag_vis is 3 or 13 and the discipline
        ' is in the same index set used for the logo. Every other case shows the club name and
        ' address on two lines.
        If vg_flag_vis = 3 Or vg_flag_vis = 13 Then

            If appo1 = nome_disciplina(0) Or appo1 = nome_disciplina(1) Or appo1 = nome_disciplina(2) Or appo1 = nome_disciplina(9) Or appo1 = nome_disciplina(15) Then
                txt.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
            Else
                txt.Text = vg_club_name + vbNewLine + vg_club_address
            End If
        Else
            txt.Text = vg_club_name + vbNewLine + vg_club_address
        End If

        Dim PicFed As New SectionReportModel.Picture
        PicFed = CType(Me.Sections("PageHeader1").Controls("Picture8"), SectionReportModel.Picture)

        ' The federation logo path comes directly from settings. File.Exists returns False for an
        ' empty or missing path, so such a path simply hides the picture.
        Dim logoFedPath As String = vg_club_logo_fed
        Dim existsFedFile = IO.File.Exists(logoFedPath)
        If existsFedFile = True Then
            PicFed.Visible = True
            PicFed.Image = New Bitmap(logoFedPath)
        Else
            PicFed.Visible = False
        End If

        Dim txt_desgara As New SectionReportModel.Label
        txt_desgara = CType(Me.Sections("PageHeader1").Controls("Label2"), SectionReportModel.Label)
        txt_desgara.Text = vg_desgara

        Dim Piclogo As New SectionReportModel.Picture
        Piclogo = CType(Me.Sections("PageFooter1").Controls("Picture3"), SectionReportModel.Picture)

        ' The club logo goes in the page footer and follows the same show-if-present rule as the
        ' header logos.
        Dim logoPath As String = vg_club_logo
        Dim existsFile = IO.File.Exists(logoPath)
        If existsFile = True Then
            Piclogo.Visible = True
            Piclogo.Image = New Bitmap(logoPath)
        Else
            Piclogo.Visible = False
        End If


        ' When vg_sponsor_all_InOne is 1, the eight separate sponsor slots are hidden. Only the
        ' first sponsor image is shown, in the single SponsorUnico picture, stretched to fill its
        ' bounds.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim vPath As String
            vPath = vg_club_sponsor1
            If IO.File.Exists(vPath) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(vPath)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else

            ' Otherwise each footer slot shows one sponsor, and the mapping is not sequential:
            ' Picture4-7 take sponsors 1-4, Picture10-12 take sponsors 5-7, and Picture9 takes
            ' sponsor 8. SponsorUnico is not touched on this path and keeps its designer
            ' visibility.
            Dim Piclogosponsor1 As New SectionReportModel.Picture
            Piclogosponsor1 = CType(Me.Sections("PageFooter1").Controls("Picture4"), SectionReportModel.Picture)

            ' sponsorPath is reused for each sponsor in turn. A slot whose file is missing is
            ' hidden on its own and does not affect the other slots.
            Dim sponsorPath As String
            sponsorPath = vg_club_sponsor1
            Dim existsFile1 = IO.File.Exists(sponsorPath)
            If existsFile1 = True Then
                Piclogosponsor1.Visible = True
                Piclogosponsor1.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor1.Visible = False
            End If

            Dim Piclogosponsor2 As New SectionReportModel.Picture
            Piclogosponsor2 = CType(Me.Sections("PageFooter1").Controls("Picture5"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor2
            Dim existsFile2 = IO.File.Exists(sponsorPath)
            If existsFile2 = True Then
                Piclogosponsor2.Visible = True
                Piclogosponsor2.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor2.Visible = False
            End If

            Dim Piclogosponsor3 As New SectionReportModel.Picture
            Piclogosponsor3 = CType(Me.Sections("PageFooter1").Controls("Picture6"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor3
            Dim existsFile3 = IO.File.Exists(sponsorPath)
            If existsFile3 = True Then
                Piclogosponsor3.Visible = True
                Piclogosponsor3.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor3.Visible = False
            End If

            Dim Piclogosponsor4 As New SectionReportModel.Picture
            Piclogosponsor4 = CType(Me.Sections("PageFooter1").Controls("Picture7"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor4
            Dim existsFile4 = IO.File.Exists(sponsorPath)
            If existsFile4 = True Then
                Piclogosponsor4.Visible = True
                Piclogosponsor4.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor4.Visible = False
            End If

            Dim Piclogosponsor5 As New SectionReportModel.Picture
            Piclogosponsor5 = CType(Me.Sections("PageFooter1").Controls("Picture10"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor5
            Dim existsFile5 = IO.File.Exists(sponsorPath)
            If existsFile5 = True Then
                Piclogosponsor5.Visible = True
                Piclogosponsor5.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor5.Visible = False
            End If

            Dim Piclogosponsor6 As New SectionReportModel.Picture
            Piclogosponsor6 = CType(Me.Sections("PageFooter1").Controls("Picture11"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor6
            Dim existsFile6 = IO.File.Exists(sponsorPath)
            If existsFile6 = True Then
                Piclogosponsor6.Visible = True
                Piclogosponsor6.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor6.Visible = False
            End If

            Dim Piclogosponsor7 As New SectionReportModel.Picture
            Piclogosponsor7 = CType(Me.Sections("PageFooter1").Controls("Picture12"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor7
            Dim existsFile7 = IO.File.Exists(sponsorPath)
            If existsFile7 = True Then
                Piclogosponsor7.Visible = True
                Piclogosponsor7.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor7.Visible = False
            End If

            Dim Piclogosponsor8 As New SectionReportModel.Picture
            Piclogosponsor8 = CType(Me.Sections("PageFooter1").Controls("Picture9"), SectionReportModel.Picture)

            sponsorPath = vg_club_sponsor8
            Dim existsFile8 = IO.File.Exists(sponsorPath)
            If existsFile8 = True Then
                Piclogosponsor8.Visible = True
                Piclogosponsor8.Image = New Bitmap(sponsorPath)
            Else
                Piclogosponsor8.Visible = False
            End If
        End If

        Dim Piclogoepoll As New SectionReportModel.Picture
        Piclogoepoll = CType(Me.Sections("PageFooter1").Controls("Picture2"), SectionReportModel.Picture)

        ' This footer logo is loaded from a fixed file in the application folder and does not
        ' depend on discipline or settings.
        Dim logoPathSyrelin = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        Dim existsFileSyrelin = IO.File.Exists(logoPathSyrelin)
        If existsFileSyrelin = True Then
            Piclogoepoll.Visible = True
            Piclogoepoll.Image = New Bitmap(logoPathSyrelin)
        Else
            Piclogoepoll.Visible = False
        End If

        ' Some of these labels live in the page header, some in Detail1 and one in the page
        ' footer, so each lookup must name the right section.
        Dim txt_label10 As New SectionReportModel.Label
        txt_label10 = CType(Me.Sections("PageHeader1").Controls("Label10"), SectionReportModel.Label)

        Dim txt_label20 As New SectionReportModel.Label
        txt_label20 = CType(Me.Sections("Detail1").Controls("Label20"), SectionReportModel.Label)

        Dim txt_label17 As New SectionReportModel.Label
        txt_label17 = CType(Me.Sections("PageHeader1").Controls("Label17"), SectionReportModel.Label)

        Dim txt_label8 As New SectionReportModel.Label
        txt_label8 = CType(Me.Sections("Detail1").Controls("Label8"), SectionReportModel.Label)

        Dim txt_label18 As New SectionReportModel.Label
        txt_label18 = CType(Me.Sections("PageHeader1").Controls("Label18"), SectionReportModel.Label)

        Dim txt_label16 As New SectionReportModel.Label
        txt_label16 = CType(Me.Sections("Detail1").Controls("Label16"), SectionReportModel.Label)

        Dim txt_label6 As New SectionReportModel.Label
        txt_label6 = CType(Me.Sections("PageHeader1").Controls("Label6"), SectionReportModel.Label)

        Dim txt_label7 As New SectionReportModel.Label
        txt_label7 = CType(Me.Sections("PageHeader1").Controls("Label7"), SectionReportModel.Label)

        Dim txt_label9 As New SectionReportModel.Label
        txt_label9 = CType(Me.Sections("PageFooter1").Controls("Label9"), SectionReportModel.Label)

        ' Each detail caption copies its header counterpart, so the header and every detail record
        ' show the same localized text for shooters, total and signature.
        txt_label10.Text = stringhe.Generic_Tiratori
        txt_label20.Text = txt_label10.Text
        txt_label17.Text = stringhe.Generic_Totale
        txt_label8.Text = txt_label17.Text
        txt_label18.Text = stringhe.Generic_Firma
        txt_label16.Text = txt_label18.Text
        ' Date, time and judges captions get a trailing colon and space so that the value printed
        ' after them stays separated.
        txt_label6.Text = stringhe.Generic_Data & ": "
        txt_label7.Text = stringhe.Generic_Orario & ": "
        txt_label9.Text = stringhe.Generic_Giudici & ": "


    End Sub


    ''' <summary>
    ''' Raised for each detail record before it is laid out. The bound fields are hidden first but
    ''' their text is still read, so their values drive the visible labels without being printed
    ''' themselves.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format


        txtn_campo1.Visible = False
        txttimeint1.Visible = False
        txtmedal.Visible = False

        Label5.Text = stringhe.Generic_Barrage

        ' The medal field is compared with the number 1. A value of 1 gives the bronze caption and
        ' any other value gives the gold caption.
        If txtmedal.Text = 1 Then
            Label4.Text = stringhe.F_G_Class_load16 + "-" + stringhe.bronzo
        Else
            Label4.Text = stringhe.F_G_Class_load16 + "-" + stringhe.oro
        End If

        ' Val reads the leading number in the text and returns 0 for empty or non-numeric input.
        ' For example, "125" gives 125, and a blank time gives 0.
        Dim c As Integer = CInt(Val(txttimeint1.Text))

        Dim appo As String = GestioneClassifiche.calcolo_time(c)

        Label21.Text = appo

        ' A zero time hides both the formatted time and Label7, whose caption ReportStart sets to
        ' the localized time prefix.
        If c = 0 Then
            Label21.Visible = False
            Label7.Visible = False
        Else
            Label21.Visible = True
            Label7.Visible = True
        End If

        ' Inside this method appo1 is only the letter table. It hides the class-level appo1 that
        ' holds the discipline.
        Dim appo1 As String
        ' When vg_lett_num is 1, field numbers print as letters. Mid is 1-based, so field 3 gives
        ' "- C", and numbers above 12 give an empty letter. Otherwise the number itself is
        ' printed.
        If vg_lett_num = 1 Then
            appo1 = "ABCDEFGHIJKL"
            Label19.Text = "- " & Mid(appo1, CInt(Val(txtn_campo1.Text)), 1)
        Else
            Label19.Text = "- " & txtn_campo1.Text
        End If

        ' Unlike the letter lookup above, CInt is applied to the raw text here, so the field
        ' number must be plain numeric text for this step.
        Label3.Text = GestioneClassifiche.nome_campo(CInt(txtn_campo1.Text), appo_num2)

        ' NewPage.After starts a new page once this record is printed, so each record appears on a
        ' page of its own.
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub

End Class
