' Sets up a horizontal timetable section report when it starts, using application-wide values:
' header and footer logos, sponsor pictures, the event title, localized captions, and the layout
' and data bindings of up to eight result columns. All the work happens in one ReportStart
' handler, so every global it reads must be set before the report runs. These include the logo and
' sponsor paths, the sponsor mode flag, appo_num1/2/3 and the vg_campo_odt_usato slots. Columns
' are configured in three passes: headings are named through nome_campo, then resized and moved
' for four or six columns, then each column's campo/serie/time text boxes are bound to the data
' fields its slot selects. System.IO supplies the File and Path calls used to test image paths.
Imports System.IO

Partial Public Class TimeTable2013_Hor
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs once when the report starts, before any detail row is processed, so control text,
    ''' geometry and DataField names can still be changed here. Each control is fetched by its name
    ''' from a named section and cast with CType. If a section or control name in the strings stops
    ''' matching the report layout, or a control changes type, this handler fails.
    ''' </summary>
    Private Sub TimeTable2013_Hor_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim pic As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture

        ' Picture1 in the report header holds the discipline logo; the cast assumes that control
        ' is a Picture.
        pic = CType(Me.Sections("ReportHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim newpic As String
        Dim lbl As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Label1 in the report header receives the print heading returned by
        ' scelta_intestazione_stampa further down.
        lbl = CType(Me.Sections("ReportHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
        Dim lbltext As String
        ' The logo path is chosen by scelta_logo_stampa from vg_discipline_atene. Only an empty
        ' result hides the picture; any other value is opened directly as a bitmap file, without
        ' the File.Exists test used for the other images below.
        newpic = scelta_logo_stampa(vg_discipline_atene)
        If newpic = "" Then
            pic.Visible = False
        Else
            pic.Image = CType(New Bitmap(newpic), Image)
        End If
        ' The heading text replaces whatever Label1 shows by default, including when the returned
        ' string is empty.
        lbltext = scelta_intestazione_stampa()
        lbl.Text = lbltext

        ' Picture13 in the report header holds the federation logo, kept separate from the
        ' discipline logo in Picture1.
        Dim picfed As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
        picfed = CType(Me.Sections("ReportHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim newpicfed As String
        newpicfed = vg_club_logo_fed
        ' The federation logo shows only when vg_club_logo_fed names an existing file. File.Exists
        ' returns False for an empty or null path, so an unset value simply hides the picture.
        ' Visible is set in both branches, so the outcome never depends on the control's default.
        If File.Exists(newpicfed) Then
            picfed.Visible = True
            ' New Bitmap reads and decodes the file now. An existing file that is not a valid
            ' image makes the constructor throw, and File.Exists does not test for that.
            picfed.Image = CType(New Bitmap(newpicfed), Image)
        Else
            picfed.Visible = False
        End If


        ' Label2 in the report header carries the event description.
        Dim title As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        title = CType(Me.Sections("ReportHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        title.Text = vg_desgara


        ' Picture3 sits in the page footer, so the club logo repeats on every page rather than
        ' once in the header.
        Dim pic1 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic1 = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim newpic1 As String
        newpic1 = vg_club_logo
        ' The club logo follows the same rule as the federation logo: it is shown only when the
        ' file exists and hidden otherwise.
        If File.Exists(newpic1) Then
            pic1.Visible = True
            pic1.Image = CType(New Bitmap(newpic1), Image)
        Else
            pic1.Visible = False
        End If


        ' Sponsor mode switch: the value 1 means one combined sponsor image, and any other value,
        ' including 0, means up to eight separate footer slots. In combined mode the eight slot
        ' pictures are hidden first, so SponsorUnico is the only sponsor image that can appear.
        If vg_sponsor_all_InOne = 1 Then
            ' These eight pictures are exactly the ones filled one by one in separate mode:
            ' Picture4 to Picture7 and Picture9 to Picture12.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim newpic2unico As String
            ' In combined mode only vg_club_sponsor1 is read; sponsor paths 2 to 8 are ignored
            ' even when they point to existing files.
            newpic2unico = vg_club_sponsor1
            If File.Exists(newpic2unico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = CType(New Bitmap(newpic2unico), Image)
                ' Stretch scales the image to fill SponsorUnico's frame whatever its aspect ratio,
                ' so the single image covers the whole area reserved for the combined sponsor.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Separate mode gives each footer picture one sponsor path. Picture4, 5, 6, 7, 9, 10,
            ' 11 and 12 take sponsors 1 to 8 in that order; Picture8 is not part of the sequence.
            ' SponsorUnico's visibility is not changed in this branch, so it keeps its default
            ' setting.
            Dim pic2 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic2 = CType(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic2 As String
            newpic2 = vg_club_sponsor1
            ' A missing file hides only its own slot, and the remaining slots are still checked.
            ' For example, sponsors 1 and 3 present with 2 absent leave Picture5 empty between
            ' Picture4 and Picture6; later images do not move left to close the gap.
            If File.Exists(newpic2) Then
                pic2.Visible = True
                pic2.Image = CType(New Bitmap(newpic2), Image)
            Else
                pic2.Visible = False
            End If
            ' Slot 2: Picture5 shows vg_club_sponsor2 when that file exists.
            Dim pic3 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic3 = CType(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic3 As String
            newpic3 = vg_club_sponsor2
            If File.Exists(newpic3) Then
                pic3.Visible = True
                pic3.Image = CType(New Bitmap(newpic3), Image)
            Else
                pic3.Visible = False
            End If
            ' Slot 3: Picture6 shows vg_club_sponsor3 when that file exists.
            Dim pic4 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic4 = CType(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic4 As String
            newpic4 = vg_club_sponsor3
            If File.Exists(newpic4) Then
                pic4.Visible = True
                pic4.Image = CType(New Bitmap(newpic4), Image)
            Else
                pic4.Visible = False
            End If
            ' Slot 4: Picture7 shows vg_club_sponsor4, the last picture before the numbering skips
            ' to Picture9.
            Dim pic5 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic5 = CType(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic5 As String
            newpic5 = vg_club_sponsor4
            If File.Exists(newpic5) Then
                pic5.Visible = True
                pic5.Image = CType(New Bitmap(newpic5), Image)
            Else
                pic5.Visible = False
            End If
            ' Slot 5: Picture9 shows vg_club_sponsor5 when that file exists.
            Dim pic6 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic6 = CType(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic6 As String
            newpic6 = vg_club_sponsor5
            If File.Exists(newpic6) Then
                pic6.Visible = True
                pic6.Image = CType(New Bitmap(newpic6), Image)
            Else
                pic6.Visible = False
            End If
            ' Slot 6: Picture10 shows vg_club_sponsor6 when that file exists.
            Dim pic7 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic7 = CType(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic7 As String
            newpic7 = vg_club_sponsor6
            If File.Exists(newpic7) Then
                pic7.Visible = True
                pic7.Image = CType(New Bitmap(newpic7), Image)
            Else
                pic7.Visible = False
            End If
            ' Slot 7: Picture11 shows vg_club_sponsor7 when that file exists.
            Dim pic8 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic8 = CType(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic8 As String
            newpic8 = vg_club_sponsor7
            If File.Exists(newpic8) Then
                pic8.Visible = True
                pic8.Image = CType(New Bitmap(newpic8), Image)
            Else
                pic8.Visible = False
            End If
            ' Slot 8: Picture12 shows vg_club_sponsor8, the last of the eight separate sponsor
            ' pictures.
            Dim pic9 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
            pic9 = CType(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim newpic9 As String
            newpic9 = vg_club_sponsor8
            If File.Exists(newpic9) Then
                pic9.Visible = True
                pic9.Image = CType(New Bitmap(newpic9), Image)
            Else
                pic9.Visible = False
            End If
        End If

        ' Picture2 in the page footer shows a fixed image that ships with the application; it does
        ' not depend on any club setting.
        Dim pic123 As GrapeCity.ActiveReports.SectionReportModel.Picture = New GrapeCity.ActiveReports.SectionReportModel.Picture
        pic123 = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' The path is built by concatenating BaseDirectory with a relative path. Path.Combine
        ' called with a single argument returns that argument unchanged, so the result is correct
        ' only when BaseDirectory ends with a separator.
        Dim sourcePath1 = Path.Combine(AppDomain.CurrentDomain.BaseDirectory() & "Miscellaneus/LanvoMex1.png")
        ' If the image file is absent, Picture2 is hidden and the rest of the footer is
        ' unaffected.
        If File.Exists(sourcePath1) Then
            pic123.Visible = True
            pic123.Image = CType(New Bitmap(sourcePath1), Image)
        Else
            pic123.Visible = False
        End If

        ' The eight group footer captions are Label14 to Label21, numbered in column order. Each
        ' caption is the localized Generic_Serie string followed by a space and the column number.
        Dim label01 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label02 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label03 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label04 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label05 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label06 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label07 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim label08 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        label01 = CType(Me.Sections("GroupFooter1").Controls("Label14"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label02 = CType(Me.Sections("GroupFooter1").Controls("Label15"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label03 = CType(Me.Sections("GroupFooter1").Controls("Label16"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label04 = CType(Me.Sections("GroupFooter1").Controls("Label17"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label05 = CType(Me.Sections("GroupFooter1").Controls("Label18"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label06 = CType(Me.Sections("GroupFooter1").Controls("Label19"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label07 = CType(Me.Sections("GroupFooter1").Controls("Label20"), GrapeCity.ActiveReports.SectionReportModel.Label)
        label08 = CType(Me.Sections("GroupFooter1").Controls("Label21"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' For example, label05 becomes the Generic_Serie text plus " 5". The resource string is
        ' resolved for the resource class's culture, or the current UI culture when none is set,
        ' so captions follow the interface language.
        label01.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 1"
        label02.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 2"
        label03.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 3"
        label04.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 4"
        label05.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 5"
        label06.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 6"
        label07.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 7"
        label08.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 8"

        ' lblg1 to lblg8 are the column headings in the page header, Label5 to Label12. Their text
        ' comes from the slot configuration below, and their size and position from appo_num2.
        Dim lblg1 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg2 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg3 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg4 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg5 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg6 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg7 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblg8 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label

        ' The heading controls are numbered Label5 to Label12 in column order; lblg1 is the
        ' leftmost heading.
        lblg1 = CType(Me.Sections("PageHeader1").Controls("Label5"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg2 = CType(Me.Sections("PageHeader1").Controls("Label6"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg3 = CType(Me.Sections("PageHeader1").Controls("Label7"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg4 = CType(Me.Sections("PageHeader1").Controls("Label8"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg5 = CType(Me.Sections("PageHeader1").Controls("Label9"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg6 = CType(Me.Sections("PageHeader1").Controls("Label10"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg7 = CType(Me.Sections("PageHeader1").Controls("Label11"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblg8 = CType(Me.Sections("PageHeader1").Controls("Label12"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' Under each heading is a pair of sub-headings. lblSbarratura (Label4, Label22 to Label28)
        ' forms the left half and lblsbarraturaOrario (Label29 to Label36) the right half, as the
        ' coordinates assigned later show.
        Dim lblSbarratura1 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura2 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura3 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura4 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura5 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura6 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura7 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblSbarratura8 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label


        ' Label4 belongs to column 1 even though the rest of this row starts at Label22.
        lblSbarratura1 = CType(Me.Sections("PageHeader1").Controls("Label4"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura2 = CType(Me.Sections("PageHeader1").Controls("Label22"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura3 = CType(Me.Sections("PageHeader1").Controls("Label23"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura4 = CType(Me.Sections("PageHeader1").Controls("Label24"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura5 = CType(Me.Sections("PageHeader1").Controls("Label25"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura6 = CType(Me.Sections("PageHeader1").Controls("Label26"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura7 = CType(Me.Sections("PageHeader1").Controls("Label27"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblSbarratura8 = CType(Me.Sections("PageHeader1").Controls("Label28"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' All eight left sub-headings show the same intest_dor text; they differ only in position
        ' and visibility.
        lblSbarratura1.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura2.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura3.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura4.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura5.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura6.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura7.Text = Resources.Master.Resources.stringhe.intest_dor
        lblSbarratura8.Text = Resources.Master.Resources.stringhe.intest_dor
        ' The right sub-heading row pairs with the left one column by column and is laid out in
        ' the same two cases below.
        Dim lblsbarraturaOrario1 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario2 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario3 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario4 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario5 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario6 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario7 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        Dim lblsbarraturaOrario8 As GrapeCity.ActiveReports.SectionReportModel.Label = New GrapeCity.ActiveReports.SectionReportModel.Label
        lblsbarraturaOrario1 = CType(Me.Sections("PageHeader1").Controls("Label29"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario2 = CType(Me.Sections("PageHeader1").Controls("Label30"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario3 = CType(Me.Sections("PageHeader1").Controls("Label31"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario4 = CType(Me.Sections("PageHeader1").Controls("Label32"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario5 = CType(Me.Sections("PageHeader1").Controls("Label33"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario6 = CType(Me.Sections("PageHeader1").Controls("Label34"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario7 = CType(Me.Sections("PageHeader1").Controls("Label35"), GrapeCity.ActiveReports.SectionReportModel.Label)
        lblsbarraturaOrario8 = CType(Me.Sections("PageHeader1").Controls("Label36"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' Every right sub-heading shows the localized Generic_Orario text, identical across
        ' columns.
        lblsbarraturaOrario1.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario2.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario3.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario4.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario5.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario6.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario7.Text = Resources.Master.Resources.stringhe.Generic_Orario
        lblsbarraturaOrario8.Text = Resources.Master.Resources.stringhe.Generic_Orario

        ' Headings are blanked first so that any heading not filled below shows nothing. When
        ' appo_num3 is not 1, only six headings are filled, and lblg7 and lblg8 remain empty.
        lblg1.Text = ""
        lblg2.Text = ""
        lblg3.Text = ""
        lblg4.Text = ""
        lblg5.Text = ""
        lblg6.Text = ""
        lblg7.Text = ""
        lblg8.Text = ""

        ' appo_num3 chooses which block of slot variables feeds the columns. The value 1 maps
        ' slots 1 to 8 onto columns 1 to 8; any other value maps slots 7 to 12 onto columns 1 to
        ' 6. The data-binding block at the end makes the same choice. Both must agree, or the
        ' headings would name different fields from the values printed beneath them.
        If appo_num3 = 1 Then

            ' nome_campo receives the slot's field number and appo_num1 and returns the heading
            ' text. For example, if vg_campo_odt_usato3 holds 5, the third heading names field 5,
            ' which matches the campo5/serie5/time5 binding of column 3 below.
            lblg1.Text = nome_campo(vg_campo_odt_usato1, appo_num1)
            lblg2.Text = nome_campo(vg_campo_odt_usato2, appo_num1)
            lblg3.Text = nome_campo(vg_campo_odt_usato3, appo_num1)
            lblg4.Text = nome_campo(vg_campo_odt_usato4, appo_num1)
            lblg5.Text = nome_campo(vg_campo_odt_usato5, appo_num1)
            lblg6.Text = nome_campo(vg_campo_odt_usato6, appo_num1)
            lblg7.Text = nome_campo(vg_campo_odt_usato7, appo_num1)
            lblg8.Text = nome_campo(vg_campo_odt_usato8, appo_num1)
        Else
            ' In the second block the slots are shifted: column 1 shows slot 7, column 2 slot 8,
            ' and so on up to column 6 with slot 12. For example, vg_campo_odt_usato9 drives the
            ' third heading.
            lblg1.Text = nome_campo(vg_campo_odt_usato7, appo_num1)
            lblg2.Text = nome_campo(vg_campo_odt_usato8, appo_num1)
            lblg3.Text = nome_campo(vg_campo_odt_usato9, appo_num1)
            lblg4.Text = nome_campo(vg_campo_odt_usato10, appo_num1)
            lblg5.Text = nome_campo(vg_campo_odt_usato11, appo_num1)
            lblg6.Text = nome_campo(vg_campo_odt_usato12, appo_num1)
        End If

        ' appo_num2 is the number of columns to lay out. Only 4 and 6 change the layout; any other
        ' value, including 8, leaves every heading and sub-heading visible at its default size and
        ' position. Coordinates are in inches, the unit of section reports.
        Select Case appo_num2
            Case 4
                ' Four-column layout: columns 5 to 8 are hidden in all three heading rows before
                ' the remaining four are widened.
                lblg5.Visible = False
                lblg6.Visible = False
                lblg7.Visible = False
                lblg8.Visible = False


                ' Each heading becomes 6.0 cm wide (2.3622048 in) and 0.2 in high. lblg1 keeps its
                ' default location.
                lblg1.Size = New SizeF(2.3622048, 0.2)
                lblg2.Size = New SizeF(2.3622048, 0.2)
                lblg3.Size = New SizeF(2.3622048, 0.2)
                lblg4.Size = New SizeF(2.3622048, 0.2)

                ' Headings 2 to 4 start at 6.6, 13.0 and 19.4 cm, a 6.4 cm pitch that leaves 0.4
                ' cm between 6.0 cm headings. All headings sit at y 0.94 cm (0.37007874 in), above
                ' the sub-heading rows at y 1.45 cm.
                lblg2.Location = New PointF(2.5984251, 0.37007874)
                lblg3.Location = New PointF(5.11811, 0.37007874)
                lblg4.Location = New PointF(7.6377954, 0.37007874)

                ' The left sub-headings of the hidden columns are hidden too, so no stray captions
                ' remain at the default positions to the right.
                lblSbarratura5.Visible = False
                lblSbarratura6.Visible = False
                lblSbarratura7.Visible = False
                lblSbarratura8.Visible = False


                ' Left sub-headings become 3.0 cm (1.1811024 in), half a heading, and share each
                ' heading's left edge. For example, lblSbarratura2 spans 6.6 to 9.6 cm.
                ' lblSbarratura1 is only resized and keeps its default x.
                lblSbarratura1.Size = New SizeF(1.1811024, 0.2)
                lblSbarratura2.Size = New SizeF(1.1811024, 0.2)
                lblSbarratura3.Size = New SizeF(1.1811024, 0.2)
                lblSbarratura4.Size = New SizeF(1.1811024, 0.2)

                lblSbarratura2.Location = New PointF(2.5984251, 0.57086617)
                lblSbarratura3.Location = New PointF(5.11811, 0.57086617)
                lblSbarratura4.Location = New PointF(7.6377954, 0.57086617)

                ' The right sub-headings of columns 5 to 8 are hidden to match their headings.
                lblsbarraturaOrario5.Visible = False
                lblsbarraturaOrario6.Visible = False
                lblsbarraturaOrario7.Visible = False
                lblsbarraturaOrario8.Visible = False

                ' Right sub-headings are 3.0 cm wide, so each left/right pair fills exactly the
                ' 6.0 cm heading above it.
                lblsbarraturaOrario1.Size = New SizeF(1.1811024, 0.2)
                lblsbarraturaOrario2.Size = New SizeF(1.1811024, 0.2)
                lblsbarraturaOrario3.Size = New SizeF(1.1811024, 0.2)
                lblsbarraturaOrario4.Size = New SizeF(1.1811024, 0.2)

                ' Right sub-headings start at 3.2, 9.6, 16.0 and 22.4 cm, each 3.0 cm after its
                ' heading's left edge. For column 2 that gives 9.6 to 12.6 cm, ending exactly
                ' where the heading at 6.6 cm ends. Unlike the left row, lblsbarraturaOrario1 is
                ' moved explicitly here.
                lblsbarraturaOrario1.Location = New PointF(1.2598425, 0.57086617)
                lblsbarraturaOrario2.Location = New PointF(3.7795277, 0.57086617)
                lblsbarraturaOrario3.Location = New PointF(6.2992125, 0.57086617)
                lblsbarraturaOrario4.Location = New PointF(8.818897, 0.57086617)

            ' Six-column layout: only columns 7 and 8 are hidden, and the remaining headings
            ' shrink to 4.0 cm (1.5748031 in).
            Case 6

                ' When appo_num3 is not 1, lblg7 and lblg8 are already blank. Here they are also
                ' hidden, so their space is not reserved.
                lblg7.Visible = False
                lblg8.Visible = False

                lblg1.Size = New SizeF(1.5748031, 0.2)
                lblg2.Size = New SizeF(1.5748031, 0.2)
                lblg3.Size = New SizeF(1.5748031, 0.2)
                lblg4.Size = New SizeF(1.5748031, 0.2)
                lblg5.Size = New SizeF(1.5748031, 0.2)
                lblg6.Size = New SizeF(1.5748031, 0.2)

                ' Headings 2 to 6 start at 4.5, 8.8, 13.1, 17.4 and 21.7 cm, a 4.3 cm pitch with
                ' 0.3 cm gaps. lblg1 again keeps its default location.
                lblg2.Location = New PointF(1.7716535, 0.37007874)
                lblg3.Location = New PointF(3.464567, 0.37007874)
                lblg4.Location = New PointF(5.1574802, 0.37007874)
                lblg5.Location = New PointF(6.850394, 0.37007874)
                lblg6.Location = New PointF(8.543307, 0.37007874)


                ' The left sub-headings of columns 7 and 8 are hidden along with their headings.
                lblSbarratura7.Visible = False
                lblSbarratura8.Visible = False

                ' Left sub-headings become 2.0 cm (0.78740156 in), half of the 4.0 cm heading.
                ' Each is placed at its heading's x, so lblSbarratura2 spans 4.5 to 6.5 cm.
                lblSbarratura1.Size = New SizeF(0.78740156, 0.2)
                lblSbarratura2.Size = New SizeF(0.78740156, 0.2)
                lblSbarratura3.Size = New SizeF(0.78740156, 0.2)
                lblSbarratura4.Size = New SizeF(0.78740156, 0.2)
                lblSbarratura5.Size = New SizeF(0.78740156, 0.2)
                lblSbarratura6.Size = New SizeF(0.78740156, 0.2)

                ' These x values repeat the heading positions above, and each left sub-heading row
                ' must stay in step with its heading if either is changed.
                lblSbarratura2.Location = New PointF(1.7716535, 0.57086617)
                lblSbarratura3.Location = New PointF(3.464567, 0.57086617)
                lblSbarratura4.Location = New PointF(5.1574802, 0.57086617)
                lblSbarratura5.Location = New PointF(6.850394, 0.57086617)
                lblSbarratura6.Location = New PointF(8.543307, 0.57086617)

                ' The right sub-headings of columns 7 and 8 are hidden, completing the removal of
                ' those two columns from the page header.
                lblsbarraturaOrario7.Visible = False
                lblsbarraturaOrario8.Visible = False

                ' A width of 2.0 cm makes each right sub-heading end where its 4.0 cm heading
                ' ends.
                lblsbarraturaOrario1.Size = New SizeF(0.78740156, 0.2)
                lblsbarraturaOrario2.Size = New SizeF(0.78740156, 0.2)
                lblsbarraturaOrario3.Size = New SizeF(0.78740156, 0.2)
                lblsbarraturaOrario4.Size = New SizeF(0.78740156, 0.2)
                lblsbarraturaOrario5.Size = New SizeF(0.78740156, 0.2)
                lblsbarraturaOrario6.Size = New SizeF(0.78740156, 0.2)

                ' Right sub-headings are placed at 2.2, 6.5, 10.8, 15.1, 19.4 and 23.7 cm. The
                ' last one ends at 25.7 cm, level with the sixth heading.
                lblsbarraturaOrario1.Location = New PointF(0.86614174, 0.57086617)
                lblsbarraturaOrario2.Location = New PointF(2.5590551, 0.57086617)
                lblsbarraturaOrario3.Location = New PointF(4.2519684, 0.57086617)
                lblsbarraturaOrario4.Location = New PointF(5.944882, 0.57086617)
                lblsbarraturaOrario5.Location = New PointF(7.6377954, 0.57086617)
                lblsbarraturaOrario6.Location = New PointF(9.3307085, 0.57086617)
        End Select

        ' Binds the detail text boxes to data columns. A slot value from 1 to 12 selects the
        ' campoN, serieN and timeN fields for that column, and 0 clears all three bindings. A
        ' value outside 0 to 12 matches no Case and leaves the existing bindings in place. These
        ' assignments are made before rows are read, so they apply to every detail row.
        If appo_num3 = 1 Then
            ' For example, vg_campo_odt_usato1 = 4 binds txtcampo_11, TxtSerie1 and txttime1 to
            ' campo4, serie4 and time4.
            Select Case vg_campo_odt_usato1
                Case 1
                    txtcampo_11.DataField = "campo1"
                    TxtSerie1.DataField = "serie1"
                    txttime1.DataField = "time1"
                Case 2
                    txtcampo_11.DataField = "campo2"
                    TxtSerie1.DataField = "serie2"
                    txttime1.DataField = "time2"
                Case 3
                    txtcampo_11.DataField = "campo3"
                    TxtSerie1.DataField = "serie3"
                    txttime1.DataField = "time3"
                Case 4
                    txtcampo_11.DataField = "campo4"
                    TxtSerie1.DataField = "serie4"
                    txttime1.DataField = "time4"
                Case 5
                    txtcampo_11.DataField = "campo5"
                    TxtSerie1.DataField = "serie5"
                    txttime1.DataField = "time5"
                Case 6
                    txtcampo_11.DataField = "campo6"
                    TxtSerie1.DataField = "serie6"
                    txttime1.DataField = "time6"
                Case 7
                    txtcampo_11.DataField = "campo7"
                    TxtSerie1.DataField = "serie7"
                    txttime1.DataField = "time7"
                Case 8
                    txtcampo_11.DataField = "campo8"
                    TxtSerie1.DataField = "serie8"
                    txttime1.DataField = "time8"
                Case 9
                    txtcampo_11.DataField = "campo9"
                    TxtSerie1.DataField = "serie9"
                    txttime1.DataField = "time9"
                Case 10
                    txtcampo_11.DataField = "campo10"
                    TxtSerie1.DataField = "serie10"
                    txttime1.DataField = "time10"
                Case 11
                    txtcampo_11.DataField = "campo11"
                    TxtSerie1.DataField = "serie11"
                    txttime1.DataField = "time11"
                Case 12
                    txtcampo_11.DataField = "campo12"
                    TxtSerie1.DataField = "serie12"
                    txttime1.DataField = "time12"
                ' An empty DataField unbinds the box, so column 1 prints nothing from the data
                ' source for every row.
                Case 0
                    txtcampo_11.DataField = ""
                    TxtSerie1.DataField = ""
                    txttime1.DataField = ""
            End Select
            ' Column 2 uses the same mapping from vg_campo_odt_usato2; only the control names
            ' change (txtcampo_21, Txtserie2, txttime2).
            Select Case vg_campo_odt_usato2
                Case 1
                    txtcampo_21.DataField = "campo1"
                    Txtserie2.DataField = "serie1"
                    txttime2.DataField = "time1"
                Case 2
                    txtcampo_21.DataField = "campo2"
                    Txtserie2.DataField = "serie2"
                    txttime2.DataField = "time2"
                Case 3
                    txtcampo_21.DataField = "campo3"
                    Txtserie2.DataField = "serie3"
                    txttime2.DataField = "time3"
                Case 4
                    txtcampo_21.DataField = "campo4"
                    Txtserie2.DataField = "serie4"
                    txttime2.DataField = "time4"
                Case 5
                    txtcampo_21.DataField = "campo5"
                    Txtserie2.DataField = "serie5"
                    txttime2.DataField = "time5"
                Case 6
                    txtcampo_21.DataField = "campo6"
                    Txtserie2.DataField = "serie6"
                    txttime2.DataField = "time6"
                Case 7
                    txtcampo_21.DataField = "campo7"
                    Txtserie2.DataField = "serie7"
                    txttime2.DataField = "time7"
                Case 8
                    txtcampo_21.DataField = "campo8"
                    Txtserie2.DataField = "serie8"
                    txttime2.DataField = "time8"
                Case 9
                    txtcampo_21.DataField = "campo9"
                    Txtserie2.DataField = "serie9"
                    txttime2.DataField = "time9"
                Case 10
                    txtcampo_21.DataField = "campo10"
                    Txtserie2.DataField = "serie10"
                    txttime2.DataField = "time10"
                Case 11
                    txtcampo_21.DataField = "campo11"
                    Txtserie2.DataField = "serie11"
                    txttime2.DataField = "time11"
                Case 12
                    txtcampo_21.DataField = "campo12"
                    Txtserie2.DataField = "serie12"
                    txttime2.DataField = "time12"
                Case 0
                    txtcampo_21.DataField = ""
                    Txtserie2.DataField = ""
                    txttime2.DataField = ""
            End Select
            ' Column 3 is bound from slot 3; for example, the value 12 binds it to campo12,
            ' serie12 and time12.
            Select Case vg_campo_odt_usato3
                Case 1
                    txtcampo_31.DataField = "campo1"
                    TxtSerie3.DataField = "serie1"
                    txttime3.DataField = "time1"
                Case 2
                    txtcampo_31.DataField = "campo2"
                    TxtSerie3.DataField = "serie2"
                    txttime3.DataField = "time2"
                Case 3
                    txtcampo_31.DataField = "campo3"
                    TxtSerie3.DataField = "serie3"
                    txttime3.DataField = "time3"
                Case 4
                    txtcampo_31.DataField = "campo4"
                    TxtSerie3.DataField = "serie4"
                    txttime3.DataField = "time4"
                Case 5
                    txtcampo_31.DataField = "campo5"
                    TxtSerie3.DataField = "serie5"
                    txttime3.DataField = "time5"
                Case 6
                    txtcampo_31.DataField = "campo6"
                    TxtSerie3.DataField = "serie6"
                    txttime3.DataField = "time6"
                Case 7
                    txtcampo_31.DataField = "campo7"
                    TxtSerie3.DataField = "serie7"
                    txttime3.DataField = "time7"
                Case 8
                    txtcampo_31.DataField = "campo8"
                    TxtSerie3.DataField = "serie8"
                    txttime3.DataField = "time8"
                Case 9
                    txtcampo_31.DataField = "campo9"
                    TxtSerie3.DataField = "serie9"
                    txttime3.DataField = "time9"
                Case 10
                    txtcampo_31.DataField = "campo10"
                    TxtSerie3.DataField = "serie10"
                    txttime3.DataField = "time10"
                Case 11
                    txtcampo_31.DataField = "campo11"
                    TxtSerie3.DataField = "serie11"
                    txttime3.DataField = "time11"
                Case 12
                    txtcampo_31.DataField = "campo12"
                    TxtSerie3.DataField = "serie12"
                    txttime3.DataField = "time12"
                Case 0
                    txtcampo_31.DataField = ""
                    TxtSerie3.DataField = ""
                    txttime3.DataField = ""
            End Select
            ' Column 4 is bound from slot 4 with the same field-number mapping.
            Select Case vg_campo_odt_usato4
                Case 1
                    txtcampo_41.DataField = "campo1"
                    Txtserie4.DataField = "serie1"
                    txttime4.DataField = "time1"
                Case 2
                    txtcampo_41.DataField = "campo2"
                    Txtserie4.DataField = "serie2"
                    txttime4.DataField = "time2"
                Case 3
                    txtcampo_41.DataField = "campo3"
                    Txtserie4.DataField = "serie3"
                    txttime4.DataField = "time3"
                Case 4
                    txtcampo_41.DataField = "campo4"
                    Txtserie4.DataField = "serie4"
                    txttime4.DataField = "time4"
                Case 5
                    txtcampo_41.DataField = "campo5"
                    Txtserie4.DataField = "serie5"
                    txttime4.DataField = "time5"
                Case 6
                    txtcampo_41.DataField = "campo6"
                    Txtserie4.DataField = "serie6"
                    txttime4.DataField = "time6"
                Case 7
                    txtcampo_41.DataField = "campo7"
                    Txtserie4.DataField = "serie7"
                    txttime4.DataField = "time7"
                Case 8
                    txtcampo_41.DataField = "campo8"
                    Txtserie4.DataField = "serie8"
                    txttime4.DataField = "time8"
                Case 9
                    txtcampo_41.DataField = "campo9"
                    Txtserie4.DataField = "serie9"
                    txttime4.DataField = "time9"
                Case 10
                    txtcampo_41.DataField = "campo10"
                    Txtserie4.DataField = "serie10"
                    txttime4.DataField = "time10"
                Case 11
                    txtcampo_41.DataField = "campo11"
                    Txtserie4.DataField = "serie11"
                    txttime4.DataField = "time11"
                Case 12
                    txtcampo_41.DataField = "campo12"
                    Txtserie4.DataField = "serie12"
                    txttime4.DataField = "time12"
                Case 0
                    txtcampo_41.DataField = ""
                    Txtserie4.DataField = ""
                    txttime4.DataField = ""
            End Select
            ' Column 5 is bound from slot 5. With appo_num2 = 4 its heading is hidden, but this
            ' binding still applies.
            Select Case vg_campo_odt_usato5
                Case 1
                    txtcampo_51.DataField = "campo1"
                    Txtserie5.DataField = "serie1"
                    txttime5.DataField = "time1"
                Case 2
                    txtcampo_51.DataField = "campo2"
                    Txtserie5.DataField = "serie2"
                    txttime5.DataField = "time2"
                Case 3
                    txtcampo_51.DataField = "campo3"
                    Txtserie5.DataField = "serie3"
                    txttime5.DataField = "time3"
                Case 4
                    txtcampo_51.DataField = "campo4"
                    Txtserie5.DataField = "serie4"
                    txttime5.DataField = "time4"
                Case 5
                    txtcampo_51.DataField = "campo5"
                    Txtserie5.DataField = "serie5"
                    txttime5.DataField = "time5"
                Case 6
                    txtcampo_51.DataField = "campo6"
                    Txtserie5.DataField = "serie6"
                    txttime5.DataField = "time6"
                Case 7
                    txtcampo_51.DataField = "campo7"
                    Txtserie5.DataField = "serie7"
                    txttime5.DataField = "time7"
                Case 8
                    txtcampo_51.DataField = "campo8"
                    Txtserie5.DataField = "serie8"
                    txttime5.DataField = "time8"
                Case 9
                    txtcampo_51.DataField = "campo9"
                    Txtserie5.DataField = "serie9"
                    txttime5.DataField = "time9"
                Case 10
                    txtcampo_51.DataField = "campo10"
                    Txtserie5.DataField = "serie10"
                    txttime5.DataField = "time10"
                Case 11
                    txtcampo_51.DataField = "campo11"
                    Txtserie5.DataField = "serie11"
                    txttime5.DataField = "time11"
                Case 12
                    txtcampo_51.DataField = "campo12"
                    Txtserie5.DataField = "serie12"
                    txttime5.DataField = "time12"
                Case 0
                    txtcampo_51.DataField = ""
                    Txtserie5.DataField = ""
                    txttime5.DataField = ""
            End Select
            ' Column 6 is bound from slot 6 with the same mapping.
            Select Case vg_campo_odt_usato6
                Case 1
                    txtcampo_61.DataField = "campo1"
                    Txtserie6.DataField = "serie1"
                    txttime6.DataField = "time1"
                Case 2
                    txtcampo_61.DataField = "campo2"
                    Txtserie6.DataField = "serie2"
                    txttime6.DataField = "time2"
                Case 3
                    txtcampo_61.DataField = "campo3"
                    Txtserie6.DataField = "serie3"
                    txttime6.DataField = "time3"
                Case 4
                    txtcampo_61.DataField = "campo4"
                    Txtserie6.DataField = "serie4"
                    txttime6.DataField = "time4"
                Case 5
                    txtcampo_61.DataField = "campo5"
                    Txtserie6.DataField = "serie5"
                    txttime6.DataField = "time5"
                Case 6
                    txtcampo_61.DataField = "campo6"
                    Txtserie6.DataField = "serie6"
                    txttime6.DataField = "time6"
                Case 7
                    txtcampo_61.DataField = "campo7"
                    Txtserie6.DataField = "serie7"
                    txttime6.DataField = "time7"
                Case 8
                    txtcampo_61.DataField = "campo8"
                    Txtserie6.DataField = "serie8"
                    txttime6.DataField = "time8"
                Case 9
                    txtcampo_61.DataField = "campo9"
                    Txtserie6.DataField = "serie9"
                    txttime6.DataField = "time9"
                Case 10
                    txtcampo_61.DataField = "campo10"
                    Txtserie6.DataField = "serie10"
                    txttime6.DataField = "time10"
                Case 11
                    txtcampo_61.DataField = "campo11"
                    Txtserie6.DataField = "serie11"
                    txttime6.DataField = "time11"
                Case 12
                    txtcampo_61.DataField = "campo12"
                    Txtserie6.DataField = "serie12"
                    txttime6.DataField = "time12"
                Case 0
                    txtcampo_61.DataField = ""
                    Txtserie6.DataField = ""
                    txttime6.DataField = ""
            End Select
            ' Columns 7 and 8 are bound only in this branch. The layout code above changes only
            ' the page-header labels, so these text boxes keep their default visibility even when
            ' their headings are hidden.
            Select Case vg_campo_odt_usato7
                Case 1
                    txtcampo_71.DataField = "campo1"
                    Txtserie7.DataField = "serie1"
                    txttime7.DataField = "time1"
                Case 2
                    txtcampo_71.DataField = "campo2"
                    Txtserie7.DataField = "serie2"
                    txttime7.DataField = "time2"
                Case 3
                    txtcampo_71.DataField = "campo3"
                    Txtserie7.DataField = "serie3"
                    txttime7.DataField = "time3"
                Case 4
                    txtcampo_71.DataField = "campo4"
                    Txtserie7.DataField = "serie4"
                    txttime7.DataField = "time4"
                Case 5
                    txtcampo_71.DataField = "campo5"
                    Txtserie7.DataField = "serie5"
                    txttime7.DataField = "time5"
                Case 6
                    txtcampo_71.DataField = "campo6"
                    Txtserie7.DataField = "serie6"
                    txttime7.DataField = "time6"
                Case 7
                    txtcampo_71.DataField = "campo7"
                    Txtserie7.DataField = "serie7"
                    txttime7.DataField = "time7"
                Case 8
                    txtcampo_71.DataField = "campo8"
                    Txtserie7.DataField = "serie8"
                    txttime7.DataField = "time8"
                Case 9
                    txtcampo_71.DataField = "campo9"
                    Txtserie7.DataField = "serie9"
                    txttime7.DataField = "time9"
                Case 10
                    txtcampo_71.DataField = "campo10"
                    Txtserie7.DataField = "serie10"
                    txttime7.DataField = "time10"
                Case 11
                    txtcampo_71.DataField = "campo11"
                    Txtserie7.DataField = "serie11"
                    txttime7.DataField = "time11"
                Case 12
                    txtcampo_71.DataField = "campo12"
                    Txtserie7.DataField = "serie12"
                    txttime7.DataField = "time12"
                Case 0
                    txtcampo_71.DataField = ""
                    Txtserie7.DataField = ""
                    txttime7.DataField = ""
            End Select
            ' Column 8 is bound from slot 8, the last slot used in the first block.
            Select Case vg_campo_odt_usato8
                Case 1
                    txtcampo_81.DataField = "campo1"
                    Txtserie8.DataField = "serie1"
                    txttime8.DataField = "time1"
                Case 2
                    txtcampo_81.DataField = "campo2"
                    Txtserie8.DataField = "serie2"
                    txttime8.DataField = "time2"
                Case 3
                    txtcampo_81.DataField = "campo3"
                    Txtserie8.DataField = "serie3"
                    txttime8.DataField = "time3"
                Case 4
                    txtcampo_81.DataField = "campo4"
                    Txtserie8.DataField = "serie4"
                    txttime8.DataField = "time4"
                Case 5
                    txtcampo_81.DataField = "campo5"
                    Txtserie8.DataField = "serie5"
                    txttime8.DataField = "time5"
                Case 6
                    txtcampo_81.DataField = "campo6"
                    Txtserie8.DataField = "serie6"
                    txttime8.DataField = "time6"
                Case 7
                    txtcampo_81.DataField = "campo7"
                    Txtserie8.DataField = "serie7"
                    txttime8.DataField = "time7"
                Case 8
                    txtcampo_81.DataField = "campo8"
                    Txtserie8.DataField = "serie8"
                    txttime8.DataField = "time8"
                Case 9
                    txtcampo_81.DataField = "campo9"
                    Txtserie8.DataField = "serie9"
                    txttime8.DataField = "time9"
                Case 10
                    txtcampo_81.DataField = "campo10"
                    Txtserie8.DataField = "serie10"
                    txttime8.DataField = "time10"
                Case 11
                    txtcampo_81.DataField = "campo11"
                    Txtserie8.DataField = "serie11"
                    txttime8.DataField = "time11"
                Case 12
                    txtcampo_81.DataField = "campo12"
                    Txtserie8.DataField = "serie12"
                    txttime8.DataField = "time12"
                ' As for the other columns, slot value 0 leaves column 8's text boxes without a
                ' data field.
                Case 0
                    txtcampo_81.DataField = ""
                    Txtserie8.DataField = ""
                    txttime8.DataField = ""
            End Select
        Else

            ' Second block, used when appo_num3 is not 1: slot 7 feeds column 1, slot 8 column 2,
            ' and so on up to slot 12 for column 6, matching the headings set earlier. The text
            ' boxes of columns 7 and 8 are not assigned in this branch and keep their existing
            ' DataField values.
            Select Case vg_campo_odt_usato7
                Case 1
                    txtcampo_11.DataField = "campo1"
                    TxtSerie1.DataField = "serie1"
                    txttime1.DataField = "time1"
                Case 2
                    txtcampo_11.DataField = "campo2"
                    TxtSerie1.DataField = "serie2"
                    txttime1.DataField = "time2"
                Case 3
                    txtcampo_11.DataField = "campo3"
                    TxtSerie1.DataField = "serie3"
                    txttime1.DataField = "time3"
                Case 4
                    txtcampo_11.DataField = "campo4"
                    TxtSerie1.DataField = "serie4"
                    txttime1.DataField = "time4"
                Case 5
                    txtcampo_11.DataField = "campo5"
                    TxtSerie1.DataField = "serie5"
                    txttime1.DataField = "time5"
                Case 6
                    txtcampo_11.DataField = "campo6"
                    TxtSerie1.DataField = "serie6"
                    txttime1.DataField = "time6"
                Case 7
                    txtcampo_11.DataField = "campo7"
                    TxtSerie1.DataField = "serie7"
                    txttime1.DataField = "time7"
                Case 8
                    txtcampo_11.DataField = "campo8"
                    TxtSerie1.DataField = "serie8"
                    txttime1.DataField = "time8"
                Case 9
                    txtcampo_11.DataField = "campo9"
                    TxtSerie1.DataField = "serie9"
                    txttime1.DataField = "time9"
                Case 10
                    txtcampo_11.DataField = "campo10"
                    TxtSerie1.DataField = "serie10"
                    txttime1.DataField = "time10"
                Case 11
                    txtcampo_11.DataField = "campo11"
                    TxtSerie1.DataField = "serie11"
                    txttime1.DataField = "time11"
                Case 12
                    txtcampo_11.DataField = "campo12"
                    TxtSerie1.DataField = "serie12"
                    txttime1.DataField = "time12"
                Case 0
                    txtcampo_11.DataField = ""
                    TxtSerie1.DataField = ""
                    txttime1.DataField = ""
            End Select
            ' Slot 8 feeds column 2; for example, the value 3 binds txtcampo_21 to campo3.
            Select Case vg_campo_odt_usato8
                Case 1
                    txtcampo_21.DataField = "campo1"
                    Txtserie2.DataField = "serie1"
                    txttime2.DataField = "time1"
                Case 2
                    txtcampo_21.DataField = "campo2"
                    Txtserie2.DataField = "serie2"
                    txttime2.DataField = "time2"
                Case 3
                    txtcampo_21.DataField = "campo3"
                    Txtserie2.DataField = "serie3"
                    txttime2.DataField = "time3"
                Case 4
                    txtcampo_21.DataField = "campo4"
                    Txtserie2.DataField = "serie4"
                    txttime2.DataField = "time4"
                Case 5
                    txtcampo_21.DataField = "campo5"
                    Txtserie2.DataField = "serie5"
                    txttime2.DataField = "time5"
                Case 6
                    txtcampo_21.DataField = "campo6"
                    Txtserie2.DataField = "serie6"
                    txttime2.DataField = "time6"
                Case 7
                    txtcampo_21.DataField = "campo7"
                    Txtserie2.DataField = "serie7"
                    txttime2.DataField = "time7"
                Case 8
                    txtcampo_21.DataField = "campo8"
                    Txtserie2.DataField = "serie8"
                    txttime2.DataField = "time8"
                Case 9
                    txtcampo_21.DataField = "campo9"
                    Txtserie2.DataField = "serie9"
                    txttime2.DataField = "time9"
                Case 10
                    txtcampo_21.DataField = "campo10"
                    Txtserie2.DataField = "serie10"
                    txttime2.DataField = "time10"
                Case 11
                    txtcampo_21.DataField = "campo11"
                    Txtserie2.DataField = "serie11"
                    txttime2.DataField = "time11"
                Case 12
                    txtcampo_21.DataField = "campo12"
                    Txtserie2.DataField = "serie12"
                    txttime2.DataField = "time12"
                Case 0
                    txtcampo_21.DataField = ""
                    Txtserie2.DataField = ""
                    txttime2.DataField = ""
            End Select
            ' For example, vg_campo_odt_usato9 = 11 binds column 3 to campo11, serie11 and time11.
            Select Case vg_campo_odt_usato9
                Case 1
                    txtcampo_31.DataField = "campo1"
                    TxtSerie3.DataField = "serie1"
                    txttime3.DataField = "time1"
                Case 2
                    txtcampo_31.DataField = "campo2"
                    TxtSerie3.DataField = "serie2"
                    txttime3.DataField = "time2"
                Case 3
                    txtcampo_31.DataField = "campo3"
                    TxtSerie3.DataField = "serie3"
                    txttime3.DataField = "time3"
                Case 4
                    txtcampo_31.DataField = "campo4"
                    TxtSerie3.DataField = "serie4"
                    txttime3.DataField = "time4"
                Case 5
                    txtcampo_31.DataField = "campo5"
                    TxtSerie3.DataField = "serie5"
                    txttime3.DataField = "time5"
                Case 6
                    txtcampo_31.DataField = "campo6"
                    TxtSerie3.DataField = "serie6"
                    txttime3.DataField = "time6"
                Case 7
                    txtcampo_31.DataField = "campo7"
                    TxtSerie3.DataField = "serie7"
                    txttime3.DataField = "time7"
                Case 8
                    txtcampo_31.DataField = "campo8"
                    TxtSerie3.DataField = "serie8"
                    txttime3.DataField = "time8"
                Case 9
                    txtcampo_31.DataField = "campo9"
                    TxtSerie3.DataField = "serie9"
                    txttime3.DataField = "time9"
                Case 10
                    txtcampo_31.DataField = "campo10"
                    TxtSerie3.DataField = "serie10"
                    txttime3.DataField = "time10"
                Case 11
                    txtcampo_31.DataField = "campo11"
                    TxtSerie3.DataField = "serie11"
                    txttime3.DataField = "time11"
                Case 12
                    txtcampo_31.DataField = "campo12"
                    TxtSerie3.DataField = "serie12"
                    txttime3.DataField = "time12"
                Case 0
                    txtcampo_31.DataField = ""
                    TxtSerie3.DataField = ""
                    txttime3.DataField = ""
            End Select
            ' Slot 10 feeds column 4 with the same mapping.
            Select Case vg_campo_odt_usato10
                Case 1
                    txtcampo_41.DataField = "campo1"
                    Txtserie4.DataField = "serie1"
                    txttime4.DataField = "time1"
                Case 2
                    txtcampo_41.DataField = "campo2"
                    Txtserie4.DataField = "serie2"
                    txttime4.DataField = "time2"
                Case 3
                    txtcampo_41.DataField = "campo3"
                    Txtserie4.DataField = "serie3"
                    txttime4.DataField = "time3"
                Case 4
                    txtcampo_41.DataField = "campo4"
                    Txtserie4.DataField = "serie4"
                    txttime4.DataField = "time4"
                Case 5
                    txtcampo_41.DataField = "campo5"
                    Txtserie4.DataField = "serie5"
                    txttime4.DataField = "time5"
                Case 6
                    txtcampo_41.DataField = "campo6"
                    Txtserie4.DataField = "serie6"
                    txttime4.DataField = "time6"
                Case 7
                    txtcampo_41.DataField = "campo7"
                    Txtserie4.DataField = "serie7"
                    txttime4.DataField = "time7"
                Case 8
                    txtcampo_41.DataField = "campo8"
                    Txtserie4.DataField = "serie8"
                    txttime4.DataField = "time8"
                Case 9
                    txtcampo_41.DataField = "campo9"
                    Txtserie4.DataField = "serie9"
                    txttime4.DataField = "time9"
                Case 10
                    txtcampo_41.DataField = "campo10"
                    Txtserie4.DataField = "serie10"
                    txttime4.DataField = "time10"
                Case 11
                    txtcampo_41.DataField = "campo11"
                    Txtserie4.DataField = "serie11"
                    txttime4.DataField = "time11"
                Case 12
                    txtcampo_41.DataField = "campo12"
                    Txtserie4.DataField = "serie12"
                    txttime4.DataField = "time12"
                Case 0
                    txtcampo_41.DataField = ""
                    Txtserie4.DataField = ""
                    txttime4.DataField = ""
            End Select
            ' Slot 11 feeds column 5.
            Select Case vg_campo_odt_usato11
                Case 1
                    txtcampo_51.DataField = "campo1"
                    Txtserie5.DataField = "serie1"
                    txttime5.DataField = "time1"
                Case 2
                    txtcampo_51.DataField = "campo2"
                    Txtserie5.DataField = "serie2"
                    txttime5.DataField = "time2"
                Case 3
                    txtcampo_51.DataField = "campo3"
                    Txtserie5.DataField = "serie3"
                    txttime5.DataField = "time3"
                Case 4
                    txtcampo_51.DataField = "campo4"
                    Txtserie5.DataField = "serie4"
                    txttime5.DataField = "time4"
                Case 5
                    txtcampo_51.DataField = "campo5"
                    Txtserie5.DataField = "serie5"
                    txttime5.DataField = "time5"
                Case 6
                    txtcampo_51.DataField = "campo6"
                    Txtserie5.DataField = "serie6"
                    txttime5.DataField = "time6"
                Case 7
                    txtcampo_51.DataField = "campo7"
                    Txtserie5.DataField = "serie7"
                    txttime5.DataField = "time7"
                Case 8
                    txtcampo_51.DataField = "campo8"
                    Txtserie5.DataField = "serie8"
                    txttime5.DataField = "time8"
                Case 9
                    txtcampo_51.DataField = "campo9"
                    Txtserie5.DataField = "serie9"
                    txttime5.DataField = "time9"
                Case 10
                    txtcampo_51.DataField = "campo10"
                    Txtserie5.DataField = "serie10"
                    txttime5.DataField = "time10"
                Case 11
                    txtcampo_51.DataField = "campo11"
                    Txtserie5.DataField = "serie11"
                    txttime5.DataField = "time11"
                Case 12
                    txtcampo_51.DataField = "campo12"
                    Txtserie5.DataField = "serie12"
                    txttime5.DataField = "time12"
                Case 0
                    txtcampo_51.DataField = ""
                    Txtserie5.DataField = ""
                    txttime5.DataField = ""
            End Select
            ' Slot 12, the last slot, feeds column 6, the rightmost column this branch binds.
            Select Case vg_campo_odt_usato12
                Case 1
                    txtcampo_61.DataField = "campo1"
                    Txtserie6.DataField = "serie1"
                    txttime6.DataField = "time1"
                Case 2
                    txtcampo_61.DataField = "campo2"
                    Txtserie6.DataField = "serie2"
                    txttime6.DataField = "time2"
                Case 3
                    txtcampo_61.DataField = "campo3"
                    Txtserie6.DataField = "serie3"
                    txttime6.DataField = "time3"
                Case 4
                    txtcampo_61.DataField = "campo4"
                    Txtserie6.DataField = "serie4"
                    txttime6.DataField = "time4"
                Case 5
                    txtcampo_61.DataField = "campo5"
                    Txtserie6.DataField = "serie5"
                    txttime6.DataField = "time5"
                Case 6
                    txtcampo_61.DataField = "campo6"
                    Txtserie6.DataField = "serie6"
                    txttime6.DataField = "time6"
                Case 7
                    txtcampo_61.DataField = "campo7"
                    Txtserie6.DataField = "serie7"
                    txttime6.DataField = "time7"
                Case 8
                    txtcampo_61.DataField = "campo8"
                    Txtserie6.DataField = "serie8"
                    txttime6.DataField = "time8"
                Case 9
                    txtcampo_61.DataField = "campo9"
                    Txtserie6.DataField = "serie9"
                    txttime6.DataField = "time9"
                Case 10
                    txtcampo_61.DataField = "campo10"
                    Txtserie6.DataField = "serie10"
                    txttime6.DataField = "time10"
                Case 11
                    txtcampo_61.DataField = "campo11"
                    Txtserie6.DataField = "serie11"
                    txttime6.DataField = "time11"
                Case 12
                    txtcampo_61.DataField = "campo12"
                    Txtserie6.DataField = "serie12"
                    txttime6.DataField = "time12"
                Case 0
                    txtcampo_61.DataField = ""
                    Txtserie6.DataField = ""
                    txttime6.DataField = ""
            End Select
        End If
    End Sub

End Class
