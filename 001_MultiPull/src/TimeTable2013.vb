Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel
Imports Resources.Master.Resources

Partial Public Class TimeTable2013
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs once before any record is read, so every DataField, size and position set here holds
    ''' for the whole run. It fills the header and footer images and texts and names the column
    ''' headers. It then picks a four-, six- or eight-column layout from appo_num2 and binds each
    ''' column to a source field chosen by the vg_campo_odt_usato settings.
    ''' </summary>
    Private Sub TimeTable2013_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' Each lookup returns the report's own control, so every property set through these local
        ' variables changes what prints. The lookup result is converted to the variable's type at
        ' run time. If a control of another type has that name, the assignment throws an
        ' InvalidCastException when the report starts.
        Dim ImageX As New Picture
        ' Controls are fetched by their designer name as a string. Renaming Picture1, Label1 or
        ' any other control looked up this way is not caught by the compiler and only shows up
        ' when the report starts.
        ImageX = Me.Sections("ReportHeader1").Controls("Picture1")
        ' Label1 sits in the same report header as Picture1 and receives the heading text from
        ' scelta_intestazione_stampa a few steps below.
        Dim Label_X As New Label
        Label_X = Me.Sections("ReportHeader1").Controls("Label1")
        ' The logo path comes from scelta_logo_stampa, given vg_discipline_atene. Its result alone
        ' decides whether Picture1 gets an image or is hidden.
        Dim logo_scelto_x As String = scelta_logo_stampa(vg_discipline_atene)
        ' Only an empty path hides the logo. A non-empty path goes straight to the Bitmap
        ' constructor, which throws if the file can't be opened as an image. So scelta_logo_stampa
        ' must return either an empty string or a readable image file.
        If logo_scelto_x = "" Then
            ' Hiding the control keeps it off the page while leaving any image set in the designer
            ' untouched.
            ImageX.Visible = False
        Else
            ' Visible is not set in this branch, so the logo prints only if Picture1 is visible in
            ' the designer. A relative path is resolved against the process's current directory,
            ' not the application folder.
            ImageX.Image = New Bitmap(logo_scelto_x)
        End If
        ' The heading text is used exactly as returned, with no check for empty text. An empty
        ' result prints a blank heading and does not hide the label.
        Dim intestazione_scelta_x As String = scelta_intestazione_stampa()
        Label_X.Text = intestazione_scelta_x

        'INTESTAZIONE - LOGO FEDERAZIONE ********
        Dim Image_X As New Picture
        ' Picture13 is in the same report header as Picture1. Both logos therefore print once at
        ' the start of the report, not on every page.
        Image_X = Me.Sections("ReportHeader1").Controls("Picture13")
        ' vg_club_logo_fed is read only here, when the report starts. Changing it later in the run
        ' has no effect on the report that is already running.
        Dim logoimage_fed As String = vg_club_logo_fed
        ' File.Exists returns False for Nothing, an empty string or a path it can't reach. Leaving
        ' vg_club_logo_fed unset simply hides the federation logo instead of failing.
        If System.IO.File.Exists(logoimage_fed) Then
            ' Unlike Picture1 above, this control is made visible explicitly. It shows its image
            ' even if the designer left it hidden.
            Image_X.Visible = True
            ' A Bitmap built from a file keeps that file open for as long as the image lives. The
            ' logo file therefore can't be overwritten while this report holds it.
            Image_X.Image = New Bitmap(logoimage_fed)
        Else
            Image_X.Visible = False
        End If

        ' Label2 in the report header carries vg_desgara as the title. It is read once, so it
        ' prints once at the top of the report.
        Dim Label_title As New Label
        Label_title = Me.Sections("ReportHeader1").Controls("Label2")
        Label_title.Text = vg_desgara


        'FOOTER - LOGO CLUB ********
        Dim Image_1 As New Picture
        ' Picture3 is in the page footer, which prints at the bottom of each page, so the club
        ' logo repeats on every page.
        Image_1 = Me.Sections("PageFooter1").Controls("Picture3")
        Dim logoimage As String = vg_club_logo
        ' The same rule as the federation logo applies: a missing or empty vg_club_logo hides the
        ' club logo in the page footer.
        If System.IO.File.Exists(logoimage) Then
            ' Visibility is set on both paths, so the designer's Visible value for Picture3 never
            ' decides the outcome.
            Image_1.Visible = True
            Image_1.Image = New Bitmap(logoimage)
        Else
            Image_1.Visible = False
        End If

        'GESTIONE SPONSOR ATTIVI IN STAMPA
        If vg_sponsor_all_InOne = 1 Then
            ' When vg_sponsor_all_InOne is 1, the eight individual slots are hidden and one
            ' SponsorUnico image takes their place. Any other value, 0 included, takes the
            ' per-slot branch. These slots are reached through their generated field names rather
            ' than by string lookup, so renaming one of them is caught by the compiler.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            ' Only vg_club_sponsor1 is read in this mode. Sponsors 2 to 8 are ignored here even
            ' when their files exist.
            Dim logoimage9 As String = vg_club_sponsor1
            If System.IO.File.Exists(logoimage9) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(logoimage9)
                ' Stretch fills the whole control area, so a sponsor image with a different aspect
                ' ratio is distorted rather than letterboxed.
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                ' If the single sponsor file is missing, the footer shows no sponsor at all,
                ' because the eight slots were already hidden just above.
                SponsorUnico.Visible = False
            End If
        Else
            ' This branch never touches SponsorUnico, so that control keeps whatever visibility
            ' the designer gave it while the eight slots are filled one by one.
            Dim Image_2 As New Picture
            ' The slot order is Picture4, Picture5, Picture6, Picture7, then Picture9 to
            ' Picture12, for sponsors 1 to 8. Picture8 is not one of the slots. Each slot is
            ' hidden on its own when its file is missing, so gaps can appear between the sponsors
            ' that are shown.
            Image_2 = Me.Sections("PageFooter1").Controls("Picture4")
            ' vg_club_sponsor1 feeds the first slot here and the single image in the other branch.
            ' The same file therefore serves as sponsor 1 in both modes.
            Dim logoimage2 As String = vg_club_sponsor1
            If System.IO.File.Exists(logoimage2) Then
                Image_2.Visible = True
                Image_2.Image = New Bitmap(logoimage2)
            Else
                Image_2.Visible = False
            End If

            ' Every slot block follows one pattern: look up the control, read its sponsor path,
            ' then show the image when the file exists or hide the slot when it does not. A slot's
            ' result never affects its neighbours.
            Dim Image_3 As New Picture
            Image_3 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim logoimage3 As String = vg_club_sponsor2
            If System.IO.File.Exists(logoimage3) Then
                Image_3.Visible = True
                Image_3.Image = New Bitmap(logoimage3)
            Else
                Image_3.Visible = False
            End If

            Dim Image_4 As New Picture
            Image_4 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim logoimage4 As String = vg_club_sponsor3
            If System.IO.File.Exists(logoimage4) Then
                Image_4.Visible = True
                Image_4.Image = New Bitmap(logoimage4)
            Else
                Image_4.Visible = False
            End If

            ' The numbers in the local variable names do not line up with the sponsor numbers.
            ' Image_7 holds Picture7 for sponsor 4, and Image_2 held Picture4 for sponsor 1. Go by
            ' the string passed to Controls when matching slots to sponsors.
            Dim Image_7 As New Picture
            Image_7 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim logoimage7 As String = vg_club_sponsor4
            If System.IO.File.Exists(logoimage7) Then
                Image_7.Visible = True
                Image_7.Image = New Bitmap(logoimage7)
            Else
                Image_7.Visible = False
            End If

            Dim Image_9 As New Picture
            Image_9 = Me.Sections("PageFooter1").Controls("Picture9")
            ' This logoimage9 is declared inside the Else branch. It is separate from the variable
            ' of the same name in the If branch, so the two never clash. Here it holds sponsor 5's
            ' path for Picture9.
            Dim logoimage9 As String = vg_club_sponsor5
            If System.IO.File.Exists(logoimage9) Then
                Image_9.Visible = True
                Image_9.Image = New Bitmap(logoimage9)
            Else
                Image_9.Visible = False
            End If
            ' Sponsor 6 goes to Picture10, the second slot after the gap where Picture8 would sit
            ' in the numbering.
            Dim Image_10 As New Picture
            Image_10 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim logoimage10 As String = vg_club_sponsor6
            If System.IO.File.Exists(logoimage10) Then
                Image_10.Visible = True
                Image_10.Image = New Bitmap(logoimage10)
            Else
                Image_10.Visible = False
            End If
            ' Sponsor 7 goes to Picture11. Its path is checked separately, so a missing file hides
            ' only this slot.
            Dim Image_11 As New Picture
            Image_11 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim logoimage11 As String = vg_club_sponsor7
            If System.IO.File.Exists(logoimage11) Then
                Image_11.Visible = True
                Image_11.Image = New Bitmap(logoimage11)
            Else
                Image_11.Visible = False
            End If
            ' Sponsor 8 fills Picture12, the last of the eight slots.
            Dim Image_12 As New Picture
            Image_12 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim logoimage12 As String = vg_club_sponsor8
            If System.IO.File.Exists(logoimage12) Then
                Image_12.Visible = True
                Image_12.Image = New Bitmap(logoimage12)
            Else
                Image_12.Visible = False
            End If
        End If

        'MULTIPULL PIE'PAGE 
        Dim Image_13 As New Picture
        ' Picture2 in the page footer shows a fixed image shipped beside the program. It is
        ' handled outside the sponsor branches, so it appears on every page in either sponsor
        ' mode.
        Image_13 = Me.Sections("PageFooter1").Controls("Picture2")
        ' The image is looked up under the application folder. If the file is not there, the
        ' footer slot is hidden instead of the report failing.
        Dim logoimage13 As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory() + "Miscellaneus/MultiPullbyEP1.png")
        ' Path.Combine receives one string that is already joined, so it returns that string
        ' unchanged. The separator before the Miscellaneus folder comes from the separator that
        ' BaseDirectory ends with.
        If System.IO.File.Exists(logoimage13) Then
            Image_13.Visible = True
            Image_13.Image = New Bitmap(logoimage13)
        Else
            Image_13.Visible = False
        End If

        ' Label14 to Label21 sit in GroupFooter1, which prints after each group's detail rows. The
        ' heat captions therefore repeat once per group.
        Dim Label_s1 As New Label
        Label_s1 = Me.Sections("GroupFooter1").Controls("Label14")
        Dim Label_s2 As New Label
        Label_s2 = Me.Sections("GroupFooter1").Controls("Label15")
        Dim Label_s3 As New Label
        Label_s3 = Me.Sections("GroupFooter1").Controls("Label16")
        Dim Label_s4 As New Label
        Label_s4 = Me.Sections("GroupFooter1").Controls("Label17")
        Dim Label_s5 As New Label
        Label_s5 = Me.Sections("GroupFooter1").Controls("Label18")
        Dim Label_s6 As New Label
        Label_s6 = Me.Sections("GroupFooter1").Controls("Label19")
        Dim Label_s7 As New Label
        Label_s7 = Me.Sections("GroupFooter1").Controls("Label20")
        Dim Label_s8 As New Label
        Label_s8 = Me.Sections("GroupFooter1").Controls("Label21")
        ' Each heat caption is the localized Generic_Serie text followed by a space and its
        ' number. All eight are filled whatever layout is chosen.
        Label_s1.Text = stringhe.Generic_Serie + " 1"
        Label_s2.Text = stringhe.Generic_Serie + " 2"
        Label_s3.Text = stringhe.Generic_Serie + " 3"
        Label_s4.Text = stringhe.Generic_Serie + " 4"
        Label_s5.Text = stringhe.Generic_Serie + " 5"
        Label_s6.Text = stringhe.Generic_Serie + " 6"
        Label_s7.Text = stringhe.Generic_Serie + " 7"
        ' This method never hides any of these eight captions. Captions 5 to 8 still print in the
        ' four- and six-column layouts unless the designer hides them.
        Label_s8.Text = stringhe.Generic_Serie + " 8"



        ' The first header row is Label5 to Label12, for columns 1 to 8 from left to right. These
        ' labels receive the field names chosen through nome_campo.
        Dim Label_T1 As New Label
        Label_T1 = Me.Sections("PageHeader1").Controls("Label5")
        Dim Label_T2 As New Label
        Label_T2 = Me.Sections("PageHeader1").Controls("Label6")
        Dim Label_T3 As New Label
        Label_T3 = Me.Sections("PageHeader1").Controls("Label7")
        Dim Label_T4 As New Label
        Label_T4 = Me.Sections("PageHeader1").Controls("Label8")
        Dim Label_T5 As New Label
        Label_T5 = Me.Sections("PageHeader1").Controls("Label9")
        Dim Label_T6 As New Label
        Label_T6 = Me.Sections("PageHeader1").Controls("Label10")
        Dim Label_T7 As New Label
        Label_T7 = Me.Sections("PageHeader1").Controls("Label11")
        Dim Label_T8 As New Label
        Label_T8 = Me.Sections("PageHeader1").Controls("Label12")
        Dim Label_T9 As New Label
        ' Label4, not Label13, is the first label of the second header row. That row is Label4 and
        ' Label22 to Label28, matching columns 1 to 8 from left to right.
        Label_T9 = Me.Sections("PageHeader1").Controls("Label4")
        Dim Label_T10 As New Label
        Label_T10 = Me.Sections("PageHeader1").Controls("Label22")
        Dim Label_T11 As New Label
        Label_T11 = Me.Sections("PageHeader1").Controls("Label23")
        Dim Label_T12 As New Label
        Label_T12 = Me.Sections("PageHeader1").Controls("Label24")
        Dim Label_T13 As New Label
        Label_T13 = Me.Sections("PageHeader1").Controls("Label25")
        Dim Label_T14 As New Label
        Label_T14 = Me.Sections("PageHeader1").Controls("Label26")
        Dim Label_T15 As New Label
        Label_T15 = Me.Sections("PageHeader1").Controls("Label27")
        Dim Label_T16 As New Label
        Label_T16 = Me.Sections("PageHeader1").Controls("Label28")


        ' Every column of the second header row gets the same text. Which of them are shown is
        ' decided by the layout below.
        Label_T9.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        ' The text joins two localized strings with two spaces on each side of the dash. Its
        ' length therefore changes with the language, while the label width is fixed by the layout
        ' chosen below.
        Label_T10.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        Label_T11.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        Label_T12.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        Label_T13.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        Label_T14.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        Label_T15.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario
        Label_T16.Text = stringhe.intest_dor + "  -  " + stringhe.Generic_Orario

        ' All eight field-name headers are blanked first because the other branch below fills only
        ' the first six. That way the seventh and eighth stay empty instead of keeping their
        ' designer text.
        Label_T1.Text = ""
        Label_T2.Text = ""
        Label_T3.Text = ""
        Label_T4.Text = ""
        Label_T5.Text = ""
        Label_T6.Text = ""
        Label_T7.Text = ""
        Label_T8.Text = ""

        ' When appo_num3 is 1, the headers come from field settings 1 to 8. Any other value takes
        ' settings 7 to 12 into the first six headers. The data binding further down uses the same
        ' split. The two must stay in step so that each header names the field its column shows.
        If appo_num3 = 1 Then
            ' nome_campo receives a field setting together with appo_num1 and returns the header
            ' text. appo_num1 is passed unchanged to all eight calls, so only the field setting
            ' differs from one column to the next.
            Label_T1.Text = nome_campo(vg_campo_odt_usato1, appo_num1)
            Label_T2.Text = nome_campo(vg_campo_odt_usato2, appo_num1)
            Label_T3.Text = nome_campo(vg_campo_odt_usato3, appo_num1)
            Label_T4.Text = nome_campo(vg_campo_odt_usato4, appo_num1)
            Label_T5.Text = nome_campo(vg_campo_odt_usato5, appo_num1)
            Label_T6.Text = nome_campo(vg_campo_odt_usato6, appo_num1)
            Label_T7.Text = nome_campo(vg_campo_odt_usato7, appo_num1)
            Label_T8.Text = nome_campo(vg_campo_odt_usato8, appo_num1)
        Else
            ' In this branch headers 7 and 8 keep the empty text set just above. Settings 1 to 6
            ' are not read for headers here.
            Label_T1.Text = nome_campo(vg_campo_odt_usato7, appo_num1)
            Label_T2.Text = nome_campo(vg_campo_odt_usato8, appo_num1)
            Label_T3.Text = nome_campo(vg_campo_odt_usato9, appo_num1)
            Label_T4.Text = nome_campo(vg_campo_odt_usato10, appo_num1)
            Label_T5.Text = nome_campo(vg_campo_odt_usato11, appo_num1)
            Label_T6.Text = nome_campo(vg_campo_odt_usato12, appo_num1)
        End If


        ' appo_num2 is read on its own, separately from appo_num3, so the layout and the set of
        ' field settings are independent options. Any value other than 4 or 6, 8 included, keeps
        ' the designer's sizes and positions with all sixteen header labels visible. Sizes and
        ' positions are in inches and are whole centimetre values converted. For example, 4.4 cm /
        ' 2.54 = 1.7322835 in. The first label of each row is never moved, so it keeps its
        ' designer position.
        Select Case appo_num2
            ' In the four-column layout each label is 4.2 cm wide (1.6535434 in) and columns start
            ' every 4.4 cm, at 4.4, 8.8 and 13.2 cm. The last shown column therefore ends at 13.2
            ' + 4.2 = 17.4 cm.
            Case 4
                'TEMPI AFFIANCATI 4 
                Label_T5.Visible = False
                ' Four-column mode hides headers 5 to 8 even when appo_num3 is 1 and columns 5 to
                ' 8 are still bound further down. This method changes only header labels and never
                ' hides, resizes or moves the detail text boxes.
                Label_T6.Visible = False
                Label_T7.Visible = False
                Label_T8.Visible = False
                ' The top row sits at 0.37007874 in (0.94 cm) and the second at 0.57086617 in
                ' (1.45 cm). That is about one 0.2 in label height apart, so the two rows stack
                ' without overlapping.
                Label_T1.Size = New SizeF(1.6535434F, 0.2!)
                Label_T2.Size = New SizeF(1.6535434F, 0.2!)
                Label_T3.Size = New SizeF(1.6535434F, 0.2!)
                Label_T4.Size = New SizeF(1.6535434F, 0.2!)
                ' Locations are left edges in inches. Because the pitch is 4.4 cm and the width is
                ' 4.2 cm, neighbouring labels are 0.2 cm apart. For example, label 2 spans 4.4 to
                ' 8.6 cm and label 3 starts at 8.8 cm (3.464567 in).
                Label_T2.Location = New PointF(1.7322835F, 0.37007874!)
                Label_T3.Location = New PointF(3.464567F, 0.37007874!)
                Label_T4.Location = New PointF(5.1968503F, 0.37007874!)

                ' Second-row labels 13 to 16 are hidden to match the four hidden field-name
                ' headers above them.
                Label_T13.Visible = False
                Label_T14.Visible = False
                Label_T15.Visible = False
                Label_T16.Visible = False
                Label_T9.Size = New SizeF(1.6535434F, 0.2!)
                Label_T10.Size = New SizeF(1.6535434F, 0.2!)
                Label_T11.Size = New SizeF(1.6535434F, 0.2!)
                Label_T12.Size = New SizeF(1.6535434F, 0.2!)
                ' The second row reuses the first row's X positions, so each time header sits
                ' directly under its field-name header, one row lower at 0.57086617 in.
                Label_T10.Location = New PointF(1.7322835F, 0.57086617!)
                Label_T11.Location = New PointF(3.464567F, 0.57086617!)
                Label_T12.Location = New PointF(5.1968503F, 0.57086617!)

            ' In the six-column layout each label is 2.9 cm wide (1.1417323 in) on a 3 cm pitch.
            ' Starts fall at 3, 6, 9, 12 and 15 cm, and the last column ends at 15 + 2.9 = 17.9
            ' cm.
            Case 6
                'TEMPI AFFIANCATI 6
                Label_T7.Visible = False
                ' Six-column mode hides only headers 7 and 8. That matches the Else branch above,
                ' which fills just six field names.
                Label_T8.Visible = False
                Label_T1.Size = New SizeF(1.1417323F, 0.2!)
                Label_T2.Size = New SizeF(1.1417323F, 0.2!)
                Label_T3.Size = New SizeF(1.1417323F, 0.2!)
                Label_T4.Size = New SizeF(1.1417323F, 0.2!)
                Label_T5.Size = New SizeF(1.1417323F, 0.2!)
                Label_T6.Size = New SizeF(1.1417323F, 0.2!)
                ' With a 3 cm pitch and a 2.9 cm width, neighbouring labels are 0.1 cm apart. For
                ' example, label 4 starts at 9 cm (3.543307 in) and ends at 11.9 cm, just before
                ' label 5 at 12 cm (4.7244096 in).
                Label_T2.Location = New PointF(1.1811024F, 0.37007874!)
                Label_T3.Location = New PointF(2.3622048F, 0.37007874!)
                Label_T4.Location = New PointF(3.543307F, 0.37007874!)
                Label_T5.Location = New PointF(4.7244096F, 0.37007874!)
                Label_T6.Location = New PointF(5.905512F, 0.37007874!)

                ' Time headers 15 and 16 are hidden to match the hidden field headers 7 and 8.
                Label_T15.Visible = False
                Label_T16.Visible = False
                Label_T9.Size = New SizeF(1.1417323F, 0.2!)
                Label_T10.Size = New SizeF(1.1417323F, 0.2!)
                Label_T11.Size = New SizeF(1.1417323F, 0.2!)
                Label_T12.Size = New SizeF(1.1417323F, 0.2!)
                Label_T13.Size = New SizeF(1.1417323F, 0.2!)
                Label_T14.Size = New SizeF(1.1417323F, 0.2!)
                ' These X values are the same as the first row's, at the second-row Y of
                ' 0.57086617 in, so the six time headers line up under the six field names.
                Label_T10.Location = New PointF(1.1811024F, 0.57086617!)
                Label_T11.Location = New PointF(2.3622048F, 0.57086617!)
                Label_T12.Location = New PointF(3.543307F, 0.57086617!)
                Label_T13.Location = New PointF(4.7244096F, 0.57086617!)
                Label_T14.Location = New PointF(5.905512F, 0.57086617!)


        End Select


        'TEMPI  **********************

        If appo_num3 = 1 Then
            'TEMPI AFFIANCATI  a 8 SERIE DIVISIONE CAMPI - SCELTA VARIABLE 
            Select Case vg_campo_odt_usato1
                ' Column 1 shows the source field named by vg_campo_odt_usato1. A value n binds
                ' the campoN, serieN and timeN fields of each record, and 0 clears all three
                ' bindings. A value outside 0 to 12 matches no Case and leaves the DataField set
                ' in the designer. The same scheme repeats for columns 2 to 8.
                Case 1
                    ' With appo_num3 = 1, each of the eight columns reads its own setting,
                    ' vg_campo_odt_usato1 to vg_campo_odt_usato8. Nothing stops two settings from
                    ' holding the same value, so two columns can show the same source field.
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
                ' An empty DataField leaves the text box unbound, so no record value is placed in
                ' it. Case 0 comes last, but the order does not matter because every Case value is
                ' distinct.
                Case 0
                    txtcampo_11.DataField = ""
                    TxtSerie1.DataField = ""
                    txttime1.DataField = ""
            End Select
            Select Case vg_campo_odt_usato2
                ' The three text boxes of a column must always take the same field number.
                ' Otherwise a heat and time from one field would print beside another field's
                ' name.
                Case 1
                    ' Column 2 uses txtcampo_21, Txtserie2 and txttime2. The mixed capitals of
                    ' Txtserie and TxtSerie across columns do not matter to the compiler, since
                    ' Visual Basic names are not case-sensitive.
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
            ' Each column's Select is independent. A setting only changes its own column's three
            ' text boxes and never those of a neighbour.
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
                ' Clearing all three bindings together keeps column 3 consistent: no field name,
                ' heat or time from a stale designer binding is mixed in.
                Case 0
                    txtcampo_31.DataField = ""
                    TxtSerie3.DataField = ""
                    txttime3.DataField = ""
            End Select
            ' Column 4 follows vg_campo_odt_usato4. In four-column mode it is the last column
            ' whose headers stay visible.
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
            ' Column 5 is bound here even in four-column mode, where its headers are hidden.
            ' Binding depends only on appo_num3, not on appo_num2.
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
            ' Column 6 is the last column that the four-column and six-column header layouts both
            ' deal with, while binding still follows its own setting.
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
            ' Columns 7 and 8 are bound only in this branch. With appo_num3 other than 1, their
            ' text boxes keep the DataField set in the designer.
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
            ' Column 8 is bound whenever appo_num3 is 1, including in the four- and six-column
            ' layouts, where its headers are hidden.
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
                ' Case 0 for the last column. A setting outside 0 to 12 again leaves the designer
                ' binding of txtcampo_81, Txtserie8 and txttime8 in place.
                Case 0
                    txtcampo_81.DataField = ""
                    Txtserie8.DataField = ""
                    txttime8.DataField = ""
            End Select
        Else
            'TEMPI AFFIANCATI  a 4 SERIE DIVISIONE CAMPI - SCELTA VARIABLE 
            Select Case vg_campo_odt_usato7
                ' With appo_num3 other than 1, settings 7 to 12 feed columns 1 to 6, mirroring the
                ' headers set earlier. For example, a value of 3 in vg_campo_odt_usato9 binds
                ' column 3 to campo3, serie3 and time3.
                Case 1
                    ' In this branch the text boxes of columns 1 to 6 are reused for settings 7 to
                    ' 12. The same controls therefore show different source fields depending on
                    ' appo_num3, while the header text above was chosen by the same rule.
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
                ' Case 0 clears column 1 here just as in the other branch, now driven by
                ' vg_campo_odt_usato7.
                Case 0
                    txtcampo_11.DataField = ""
                    TxtSerie1.DataField = ""
                    txttime1.DataField = ""
            End Select
            ' Setting 8 drives column 2 here. No Select in this branch touches txtcampo_71,
            ' txtcampo_81 or their serie and time boxes, so those keep their designer bindings.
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

                ' Clearing column 2 here depends on vg_campo_odt_usato8 being 0. In the other
                ' branch the same value would clear column 8 instead.
                Case 0
                    txtcampo_21.DataField = ""
                    Txtserie2.DataField = ""
                    txttime2.DataField = ""
            End Select
            ' Setting 9 feeds column 3. For example, a value of 11 binds campo11, serie11 and
            ' time11 into txtcampo_31, TxtSerie3 and txttime3.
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
                ' A 0 in vg_campo_odt_usato9 leaves column 3 unbound in this branch.
                Case 0
                    txtcampo_31.DataField = ""
                    TxtSerie3.DataField = ""
                    txttime3.DataField = ""
            End Select
            ' Setting 10 feeds column 4, matching header Label8, which was named from
            ' vg_campo_odt_usato10 above.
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


                ' Clearing column 4 here depends only on vg_campo_odt_usato10, whatever
                ' vg_campo_odt_usato4 holds.
                Case 0
                    txtcampo_41.DataField = ""
                    Txtserie4.DataField = ""
                    txttime4.DataField = ""
            End Select
            ' Setting 11 feeds column 5. Its header Label9 stays visible in six-column mode but is
            ' hidden in four-column mode.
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
                ' With vg_campo_odt_usato11 at 0, column 5 prints no record value.
                Case 0
                    txtcampo_51.DataField = ""
                    Txtserie5.DataField = ""
                    txttime5.DataField = ""
            End Select
            ' Setting 12 feeds column 6, the last column this branch binds. It pairs with header
            ' Label10 from vg_campo_odt_usato12.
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
                ' Case 0 for column 6 ends this branch. No later code runs after this point, so
                ' every binding set here holds for the whole run.
                Case 0
                    txtcampo_61.DataField = ""
                    Txtserie6.DataField = ""
                    txttime6.DataField = ""
            End Select
        End If

    End Sub

End Class
