' Prepares the timetable section report once, before it reads any data. It fills the report header
' with a logo, a heading text and an event title, the page footer with club, sponsor and fixed
' images, and the group footer with numbered series captions. The event title comes either from
' one event looked up by ID, or from every event listed for a day, joined with " / " and without
' repeats. A semicolon list in appo_appo drives both the page-header column captions and the data
' fields bound to up to eight columns of text boxes. appo_num2 picks a four- or six-column header
' layout, and appo_num3 picks which slice of the list is used. All of these inputs are shared
' variables read here, so they must be set before the report starts.
Imports System.Data.SqlClient
Imports System.Math
Imports GrapeCity.ActiveReports

Partial Public Class TimeTable
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Handles ReportStart, which the report engine raises before it processes any record, so the
    ''' DataField changes at the end of this handler apply to the whole run. The steps are mostly
    ''' independent, except that every header caption is cleared before the list-driven captions are
    ''' written, and the layout step resizes the same labels that the caption step filled.
    ''' </summary>
    Private Sub TimeTable_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Controls are found by section name and control name. Each lookup string must match the
        ' names used in the report design, so renaming a section or control breaks the lookup
        ' here.
        Dim ar1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ar1 = Me.Sections("ReportHeader1").Controls("Picture1")

        Dim arr1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Label1 in the report header receives the heading text set a few lines below.
        arr1 = Me.Sections("ReportHeader1").Controls("Label1")

        ' The header logo path comes from GenericStampe.scelta_logo_stampa for
        ' vg_discipline_atene, and an empty result means no logo is wanted.
        Dim app1 As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)

        ' An empty path hides Picture1. Any other path is loaded directly into a Bitmap, without
        ' the File.Exists test that the footer images use.
        If app1 = "" Then
            ar1.Visible = False
        Else
            ar1.Image = New Bitmap(app1)
        End If

        ' The heading text is whatever GenericStampe.scelta_intestazione_stampa returns, assigned
        ' to the label as is.
        Dim kk As String = GenericStampe.scelta_intestazione_stampa()

        arr1.Text = kk

        Dim ar13 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ar13 = Me.Sections("ReportHeader1").Controls("Picture13")

        ' Picture13 in the report header shows the logo at vg_club_logo_fed only when that file
        ' exists. Visible is set in both branches, so the design-time setting never decides the
        ' outcome.
        Dim appFed As String = vg_club_logo_fed
        If System.IO.File.Exists(appFed) Then
            ar13.Visible = True
            ar13.Image = New Bitmap(appFed)
        Else
            ar13.Visible = False
        End If

        ' Label2 holds the event title.
        Dim titolo_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        titolo_gara = Me.Sections("ReportHeader1").Controls("Label2")
        ' The title is cleared first for two reasons. The day-mode loop tests for an empty title
        ' to choose between setting and appending. Also, a lookup that finds nothing must leave
        ' the title blank rather than showing the label's design text.
        titolo_gara.Text = ""
        ' A positive appo_num selects single-event mode, where vg_gara_sel is the ID of the one
        ' event named. Zero or a negative value selects day mode, where appo1 is matched against
        ' data_num in tab_gare_giorni and every event of that day is named.
        If appo_num > 0 Then
            ' Only the first returned row is read. If no event has that ID, the title stays empty.
            Dim RsGare As DataTable = U_OpenDB.GetTable("SELECT desgara FROM tab_gare WHERE ID=" & vg_gara_sel)
            If RsGare.Rows.Count > 0 Then
                ' Mid(..., 1, 47) keeps at most the first 47 characters, so a 60-character name
                ' shows its first 47 and a 20-character name shows in full. Day mode uses the same
                ' cut, so names are shown and compared identically in both modes.
                titolo_gara.Text = Mid(RsGare.Rows(0)("desgara"), 1, 47)
            End If
        Else
            ' Each row of the day table names one event in its gara column, so the same event can
            ' appear in several rows. The duplicate check further down handles that.
            Dim rs_giorni As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE data_num = " & appo1)

            If rs_giorni.Rows.Count > 0 Then
                ' Rows are visited in the order the query returns them, and that order sets the
                ' order of the names in the title.
                For w = 0 To rs_giorni.Rows.Count - 1
                    ' One lookup is made per day row. A row whose event ID matches nothing in
                    ' tab_gare is skipped and adds nothing to the title.
                    Dim RsGare As DataTable = U_OpenDB.GetTable("SELECT desgara FROM tab_gare WHERE ID=" & rs_giorni.Rows(w)("gara"))
                    If RsGare.Rows.Count > 0 Then

                        ' The first matching row sets the title outright while it is still empty;
                        ' later rows go through the duplicate check.
                        If titolo_gara.Text = "" Then
                            titolo_gara.Text = Mid(RsGare.Rows(0)("desgara"), 1, 47)
                        Else
                            ' Once the title holds a name, a later name is appended only if
                            ' it is not already in the title. The title is split on "/" and each
                            ' piece is trimmed. The trim strips the spaces added by the " / "
                            ' separator, so the pieces compare equal to a bare name. Example: the
                            ' events "Trofeo A", "Coppa B", "Trofeo A" give "Trofeo A / Coppa B".
                            Dim ss() As String = Split(titolo_gara.Text, "/")
                            ' c becomes 1 as soon as one existing piece equals the new name, and
                            ' the loop stops early. c stays 0 when no piece matches.
                            Dim c As Integer = 0
                            For z = 0 To ss.Length - 1
                                ' Both sides are cut to 47 characters and trimmed, so leading or
                                ' trailing spaces in a stored name do not make it look new.
                                If Trim(Mid(RsGare.Rows(0)("desgara"), 1, 47)) = Trim(ss(z)) Then
                                    c = 1
                                    Exit For
                                End If
                            Next
                            If c = 0 Then
                                ' The appended text is the truncated but untrimmed name after a "
                                ' / " separator. Only each name is capped, not the whole title, so
                                ' the title grows with every distinct event. Three distinct
                                ' 47-character names give 47*3 + 2*3 = 147 characters.
                                titolo_gara.Text = titolo_gara.Text + " / " + Mid(RsGare.Rows(0)("desgara"), 1, 47)
                            End If
                        End If
                    End If
                Next
            End If
        End If

        Dim ar12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ar12 = Me.Sections("PageFooter1").Controls("Picture3")
        ' Picture3 in the page footer shows the club logo from vg_club_logo only when that file
        ' exists, and is hidden otherwise.
        Dim app12 As String = vg_club_logo
        If System.IO.File.Exists(app12) Then
            ar12.Visible = True
            ar12.Image = New Bitmap(app12)
        Else
            ar12.Visible = False
        End If

        ' A value of 1 replaces the eight separate sponsor slots with one picture, SponsorUnico.
        ' Any other value fills the eight slots one by one and leaves SponsorUnico as it is in the
        ' design.
        If vg_sponsor_all_InOne = 1 Then
            ' All eight slot pictures are hidden unconditionally, so none of them shows even if
            ' its own sponsor file exists. Only sponsor 1 can appear in this mode.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            ' In single-sponsor mode only vg_club_sponsor1 is used, and sponsors 2 to 8 are
            ' ignored even when set.
            Dim app13 As String = vg_club_sponsor1
            If System.IO.File.Exists(app13) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(app13)
                ' Stretch makes the image fill the control's full width and height, without
                ' keeping the image's proportions.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                ' With no sponsor 1 file, nothing shows in the sponsor area, because the eight
                ' slots were already hidden above.
                SponsorUnico.Visible = False
            End If

        Else
            ' Slot mapping: Picture4 to Picture7 take sponsors 1 to 4, and Picture9 to Picture12
            ' take sponsors 5 to 8. Each slot is shown only when its own file exists. A missing
            ' sponsor therefore leaves an empty place instead of shifting later sponsors over.
            Dim ar2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ar2 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim app2 As String = vg_club_sponsor1
            ' Sponsor 1 goes to Picture4. This is the same file that the single-picture mode would
            ' stretch into SponsorUnico.
            If System.IO.File.Exists(app2) Then
                ar2.Visible = True
                ar2.Image = New Bitmap(app2)
            Else
                ar2.Visible = False
            End If

            Dim ar3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ar3 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim app3 As String = vg_club_sponsor2
            If System.IO.File.Exists(app3) Then
                ar3.Visible = True
                ar3.Image = New Bitmap(app3)
            Else
                ar3.Visible = False
            End If

            Dim ar5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ar5 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim app5 As String = vg_club_sponsor3
            If System.IO.File.Exists(app5) Then
                ar5.Visible = True
                ar5.Image = New Bitmap(app5)
            Else
                ar5.Visible = False
            End If

            Dim ar7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ar7 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim app7 As String = vg_club_sponsor4
            If System.IO.File.Exists(app7) Then
                ar7.Visible = True
                ar7.Image = New Bitmap(app7)
            Else
                ar7.Visible = False
            End If

            Dim ar14 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' The second group of four slots starts at Picture9, so sponsor 5 goes there rather
            ' than to Picture8.
            ar14 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim app14 As String = vg_club_sponsor5
            If System.IO.File.Exists(app14) Then
                ar14.Visible = True
                ar14.Image = New Bitmap(app14)
            Else
                ar14.Visible = False
            End If

            Dim ar15 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ar15 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim app15 As String = vg_club_sponsor6
            If System.IO.File.Exists(app15) Then
                ar15.Visible = True
                ar15.Image = New Bitmap(app15)
            Else
                ar15.Visible = False
            End If

            Dim ar16 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ar16 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim app16 As String = vg_club_sponsor7
            If System.IO.File.Exists(app16) Then
                ar16.Visible = True
                ar16.Image = New Bitmap(app16)
            Else
                ar16.Visible = False
            End If

            Dim ar17 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor 8 fills Picture12, the last slot. This branch never touches SponsorUnico.
            ar17 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim app17 As String = vg_club_sponsor8
            If System.IO.File.Exists(app17) Then
                ar17.Visible = True
                ar17.Image = New Bitmap(app17)
            Else
                ar17.Visible = False
            End If
        End If

        Dim ar8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ar8 = Me.Sections("PageFooter1").Controls("Picture2")
        ' The path is the application base directory followed by Miscellaneus/MultiPullbyEP1.png.
        ' This fixed image does not depend on any club or event setting.
        Dim app8 = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")

        ' When the program runs from a folder without that file, Picture2 is simply hidden.
        If System.IO.File.Exists(app8) Then
            ar8.Visible = True
            ar8.Image = New Bitmap(app8)
        Else
            ar8.Visible = False
        End If

        Dim imgTxt1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Label14 to Label21 in the group footer are the eight series captions.
        imgTxt1 = Me.Sections("GroupFooter1").Controls("Label14")

        Dim imgTxt2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt2 = Me.Sections("GroupFooter1").Controls("Label15")

        Dim imgTxt3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt3 = Me.Sections("GroupFooter1").Controls("Label16")

        Dim imgTxt4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt4 = Me.Sections("GroupFooter1").Controls("Label17")

        Dim imgTxt5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt5 = Me.Sections("GroupFooter1").Controls("Label18")

        Dim imgTxt6 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt6 = Me.Sections("GroupFooter1").Controls("Label19")

        Dim imgTxt7 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt7 = Me.Sections("GroupFooter1").Controls("Label20")

        Dim imgTxt8 As New GrapeCity.ActiveReports.SectionReportModel.Label
        imgTxt8 = Me.Sections("GroupFooter1").Controls("Label21")

        ' Each caption is the localized Generic_Serie resource string, a space and its number from
        ' 1 to 8. These captions depend neither on the list nor on the layout mode chosen below.
        imgTxt1.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 1"
        imgTxt2.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 2"
        imgTxt3.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 3"
        imgTxt4.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 4"
        imgTxt5.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 5"
        imgTxt6.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 6"
        imgTxt7.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 7"
        imgTxt8.Text = Resources.Master.Resources.stringhe.Generic_Serie & " 8"

        Dim testo_data1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' Label5 to Label12 in the page header are the column captions. testo_dataN and the Nth
        ' column's three text boxes take their values from the same list entry.
        testo_data1 = Me.Sections("PageHeader1").Controls("Label5")

        Dim testo_data2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data2 = Me.Sections("PageHeader1").Controls("Label6")

        Dim testo_data3 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data3 = Me.Sections("PageHeader1").Controls("Label7")

        Dim testo_data4 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data4 = Me.Sections("PageHeader1").Controls("Label8")

        Dim testo_data5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data5 = Me.Sections("PageHeader1").Controls("Label9")

        Dim testo_data6 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data6 = Me.Sections("PageHeader1").Controls("Label10")

        Dim testo_data7 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data7 = Me.Sections("PageHeader1").Controls("Label11")

        Dim testo_data8 As New GrapeCity.ActiveReports.SectionReportModel.Label
        testo_data8 = Me.Sections("PageHeader1").Controls("Label12")

        ' All eight captions are cleared before filling because the six-column branch writes only
        ' the first six. Labels 7 and 8 then stay blank instead of showing their design text.
        testo_data1.Text = ""
        testo_data2.Text = ""
        testo_data3.Text = ""
        testo_data4.Text = ""
        testo_data5.Text = ""
        testo_data6.Text = ""
        testo_data7.Text = ""
        testo_data8.Text = ""

        ' appo_appo is a semicolon-separated list of codes, one per column. The eight-column
        ' branch reads entries 0 to 7, so it needs at least 8 entries. The other branch reads
        ' entries 6 to 11, so it needs at least 12. A shorter list throws IndexOutOfRangeException
        ' at the first missing index.
        Dim app() As String = Split(appo_appo, ";")

        ' appo_num3 = 1 uses the first eight entries for columns 1 to 8, and any other value uses
        ' entries 6 to 11 for columns 1 to 6. Example: with appo_appo =
        ' "1;2;3;4;5;6;7;8;9;10;11;12", mode 1 heads and binds the columns with codes 1 to 8, and
        ' the other mode with codes 7 to 12.
        If appo_num3 = 1 Then
            ' Each caption comes from GestioneClassifiche.nome_campo for one list code, passed
            ' together with appo_num1. A column's caption and its data binding therefore always
            ' come from the same entry.
            testo_data1.Text = GestioneClassifiche.nome_campo(app(0), appo_num1)
            testo_data2.Text = GestioneClassifiche.nome_campo(app(1), appo_num1)
            testo_data3.Text = GestioneClassifiche.nome_campo(app(2), appo_num1)
            testo_data4.Text = GestioneClassifiche.nome_campo(app(3), appo_num1)
            testo_data5.Text = GestioneClassifiche.nome_campo(app(4), appo_num1)
            testo_data6.Text = GestioneClassifiche.nome_campo(app(5), appo_num1)
            testo_data7.Text = GestioneClassifiche.nome_campo(app(6), appo_num1)
            testo_data8.Text = GestioneClassifiche.nome_campo(app(7), appo_num1)
        Else
            ' Entries 0 to 5 are not read in this branch, and testo_data7 and testo_data8 keep the
            ' empty text set above.
            testo_data1.Text = GestioneClassifiche.nome_campo(app(6), appo_num1)
            testo_data2.Text = GestioneClassifiche.nome_campo(app(7), appo_num1)
            testo_data3.Text = GestioneClassifiche.nome_campo(app(8), appo_num1)
            testo_data4.Text = GestioneClassifiche.nome_campo(app(9), appo_num1)
            testo_data5.Text = GestioneClassifiche.nome_campo(app(10), appo_num1)
            testo_data6.Text = GestioneClassifiche.nome_campo(app(11), appo_num1)
        End If

        ' appo_num2 chooses the header layout: 1 to 4 gives four wide captions, 5 or 6 gives six
        ' narrower ones, and any other value keeps the design sizes and positions of all eight.
        ' Only the caption labels are hidden, resized or moved here, not the data text boxes.
        ' Caption 1's position is never set, so it keeps its design left edge in every mode.
        Select Case appo_num2
            Case 1, 2, 3, 4
                testo_data5.Visible = False
                testo_data6.Visible = False
                testo_data7.Visible = False
                testo_data8.Visible = False
                ' Four-column layout: each caption is 1.496063 wide. All four share the top
                ' 0.37007874, so they stay on one row.
                testo_data1.Size = New SizeF(1.496063, 0.2)
                testo_data2.Size = New SizeF(1.496063, 0.2)
                testo_data3.Size = New SizeF(1.496063, 0.2)
                testo_data4.Size = New SizeF(1.496063, 0.2)
                ' The left edges of captions 2, 3 and 4 are 1.5748031 apart, which leaves a gap of
                ' 0.0787401 between neighbours. Caption 4 ends at 5.3149605 + 1.496063 =
                ' 6.8110235.
                testo_data2.Location = New PointF(2.1653543, 0.37007874)
                testo_data3.Location = New PointF(3.7401574, 0.37007874)
                testo_data4.Location = New PointF(5.3149605, 0.37007874)
            ' Six-column layout: only captions 7 and 8 are hidden. Captions 5 and 6 are sized and
            ' placed but keep their design visibility.
            Case 5, 6
                testo_data7.Visible = False
                testo_data8.Visible = False
                ' Each of the six captions is 1.0511811 wide and sits on the same top line as in
                ' the four-column case.
                testo_data1.Size = New SizeF(1.0511811, 0.2)
                testo_data2.Size = New SizeF(1.0511811, 0.2)
                testo_data3.Size = New SizeF(1.0511811, 0.2)
                testo_data4.Size = New SizeF(1.0511811, 0.2)
                testo_data5.Size = New SizeF(1.0511811, 0.2)
                testo_data6.Size = New SizeF(1.0511811, 0.2)
                ' The left edges of captions 2 to 6 are 1.0905513 apart (for example 2.7716537 -
                ' 1.6811024), a gap of about 0.0393702. Caption 6 ends at 6.0433073 + 1.0511811 =
                ' 7.0944884.
                testo_data2.Location = New PointF(1.6811024, 0.37007874)
                testo_data3.Location = New PointF(2.7716537, 0.37007874)
                testo_data4.Location = New PointF(3.8622048, 0.37007874)
                testo_data5.Location = New PointF(4.952756, 0.37007874)
                testo_data6.Location = New PointF(6.0433073, 0.37007874)
        End Select

        ' Binding step: for the code N read from the list, each column's three text boxes get the
        ' field names campo_N, serie_N and gara_N. The column thus shows the data source's Nth
        ' group of fields, under the caption that the same code produced. This runs in
        ' ReportStart, before any record is read, so the new DataField values apply from the first
        ' record.
        If appo_num3 = 1 Then
            ' app(0) is a String matched against Integer cases, so the text is converted to a
            ' number for each comparison and "3" selects Case 3. Codes 1 to 12 bind that group. 0
            ' clears all three fields. Any other number matches no case and leaves the design
            ' fields in place.
            Select Case app(0)
                ' Every case in all fourteen blocks follows one pattern: the same suffix goes on
                ' campo_, serie_ and gara_. A change to the field naming has to be made in every
                ' case of every block.
                Case 1
                    txtcampo_11.DataField = "campo_1"
                    TxtSerie1.DataField = "serie_1"
                    txtgara1.DataField = "gara_1"
                Case 2
                    txtcampo_11.DataField = "campo_2"
                    TxtSerie1.DataField = "serie_2"
                    txtgara1.DataField = "gara_2"
                Case 3
                    txtcampo_11.DataField = "campo_3"
                    TxtSerie1.DataField = "serie_3"
                    txtgara1.DataField = "gara_3"
                Case 4
                    txtcampo_11.DataField = "campo_4"
                    TxtSerie1.DataField = "serie_4"
                    txtgara1.DataField = "gara_4"
                Case 5
                    txtcampo_11.DataField = "campo_5"
                    TxtSerie1.DataField = "serie_5"
                    txtgara1.DataField = "gara_5"
                Case 6
                    txtcampo_11.DataField = "campo_6"
                    TxtSerie1.DataField = "serie_6"
                    txtgara1.DataField = "gara_6"
                Case 7
                    txtcampo_11.DataField = "campo_7"
                    TxtSerie1.DataField = "serie_7"
                    txtgara1.DataField = "gara_7"
                Case 8
                    txtcampo_11.DataField = "campo_8"
                    TxtSerie1.DataField = "serie_8"
                    txtgara1.DataField = "gara_8"
                Case 9
                    txtcampo_11.DataField = "campo_9"
                    TxtSerie1.DataField = "serie_9"
                    txtgara1.DataField = "gara_9"
                Case 10
                    txtcampo_11.DataField = "campo_10"
                    TxtSerie1.DataField = "serie_10"
                    txtgara1.DataField = "gara_10"
                Case 11
                    txtcampo_11.DataField = "campo_11"
                    TxtSerie1.DataField = "serie_11"
                    txtgara1.DataField = "gara_11"
                Case 12
                    txtcampo_11.DataField = "campo_12"
                    TxtSerie1.DataField = "serie_12"
                    txtgara1.DataField = "gara_12"
                ' Code 0 sets empty DataField values, so this column's three text boxes are bound
                ' to no field.
                Case 0
                    txtcampo_11.DataField = ""
                    TxtSerie1.DataField = ""
                    txtgara1.DataField = ""
            End Select

            ' Column 2 takes its binding from entry 1, the same entry that gave testo_data2 its
            ' caption.
            Select Case app(1)
                Case 1
                    txtcampo_21.DataField = "campo_1"
                    Txtserie2.DataField = "serie_1"
                    txtgara2.DataField = "gara_1"
                Case 2
                    txtcampo_21.DataField = "campo_2"
                    Txtserie2.DataField = "serie_2"
                    txtgara2.DataField = "gara_2"
                Case 3
                    txtcampo_21.DataField = "campo_3"
                    Txtserie2.DataField = "serie_3"
                    txtgara2.DataField = "gara_3"
                Case 4
                    txtcampo_21.DataField = "campo_4"
                    Txtserie2.DataField = "serie_4"
                    txtgara2.DataField = "gara_4"
                Case 5
                    txtcampo_21.DataField = "campo_5"
                    Txtserie2.DataField = "serie_5"
                    txtgara2.DataField = "gara_5"
                Case 6
                    txtcampo_21.DataField = "campo_6"
                    Txtserie2.DataField = "serie_6"
                    txtgara2.DataField = "gara_6"
                Case 7
                    txtcampo_21.DataField = "campo_7"
                    Txtserie2.DataField = "serie_7"
                    txtgara2.DataField = "gara_7"
                Case 8
                    txtcampo_21.DataField = "campo_8"
                    Txtserie2.DataField = "serie_8"
                    txtgara2.DataField = "gara_8"
                Case 9
                    txtcampo_21.DataField = "campo_9"
                    Txtserie2.DataField = "serie_9"
                    txtgara2.DataField = "gara_9"
                Case 10
                    txtcampo_21.DataField = "campo_10"
                    Txtserie2.DataField = "serie_10"
                    txtgara2.DataField = "gara_10"
                Case 11
                    txtcampo_21.DataField = "campo_11"
                    Txtserie2.DataField = "serie_11"
                    txtgara2.DataField = "gara_11"
                Case 12
                    txtcampo_21.DataField = "campo_12"
                    Txtserie2.DataField = "serie_12"
                    txtgara2.DataField = "gara_12"
                Case 0
                    txtcampo_21.DataField = ""
                    Txtserie2.DataField = ""
                    txtgara2.DataField = ""
            End Select

            ' Column 3 is bound from entry 2.
            Select Case app(2)
                Case 1
                    txtcampo_31.DataField = "campo_1"
                    TxtSerie3.DataField = "serie_1"
                    txtgara3.DataField = "gara_1"
                Case 2
                    txtcampo_31.DataField = "campo_2"
                    TxtSerie3.DataField = "serie_2"
                    txtgara3.DataField = "gara_2"
                Case 3
                    txtcampo_31.DataField = "campo_3"
                    TxtSerie3.DataField = "serie_3"
                    txtgara3.DataField = "gara_3"
                Case 4
                    txtcampo_31.DataField = "campo_4"
                    TxtSerie3.DataField = "serie_4"
                    txtgara3.DataField = "gara_4"
                Case 5
                    txtcampo_31.DataField = "campo_5"
                    TxtSerie3.DataField = "serie_5"
                    txtgara3.DataField = "gara_5"
                Case 6
                    txtcampo_31.DataField = "campo_6"
                    TxtSerie3.DataField = "serie_6"
                    txtgara3.DataField = "gara_6"
                Case 7
                    txtcampo_31.DataField = "campo_7"
                    TxtSerie3.DataField = "serie_7"
                    txtgara3.DataField = "gara_7"
                Case 8
                    txtcampo_31.DataField = "campo_8"
                    TxtSerie3.DataField = "serie_8"
                    txtgara3.DataField = "gara_8"
                Case 9
                    txtcampo_31.DataField = "campo_9"
                    TxtSerie3.DataField = "serie_9"
                    txtgara3.DataField = "gara_9"
                Case 10
                    txtcampo_31.DataField = "campo_10"
                    TxtSerie3.DataField = "serie_10"
                    txtgara3.DataField = "gara_10"
                Case 11
                    txtcampo_31.DataField = "campo_11"
                    TxtSerie3.DataField = "serie_11"
                    txtgara3.DataField = "gara_11"
                Case 12
                    txtcampo_31.DataField = "campo_12"
                    TxtSerie3.DataField = "serie_12"
                    txtgara3.DataField = "gara_12"
                Case 0
                    txtcampo_31.DataField = ""
                    TxtSerie3.DataField = ""
                    txtgara3.DataField = ""
            End Select

            ' Column 4 is bound from entry 3. In the four-column layout it is the last column with
            ' a visible caption.
            Select Case app(3)
                Case 1
                    txtcampo_41.DataField = "campo_1"
                    Txtserie4.DataField = "serie_1"
                    txtgara4.DataField = "gara_1"
                Case 2
                    txtcampo_41.DataField = "campo_2"
                    Txtserie4.DataField = "serie_2"
                    txtgara4.DataField = "gara_2"
                Case 3
                    txtcampo_41.DataField = "campo_3"
                    Txtserie4.DataField = "serie_3"
                    txtgara4.DataField = "gara_3"
                Case 4
                    txtcampo_41.DataField = "campo_4"
                    Txtserie4.DataField = "serie_4"
                    txtgara4.DataField = "gara_4"
                Case 5
                    txtcampo_41.DataField = "campo_5"
                    Txtserie4.DataField = "serie_5"
                    txtgara4.DataField = "gara_5"
                Case 6
                    txtcampo_41.DataField = "campo_6"
                    Txtserie4.DataField = "serie_6"
                    txtgara4.DataField = "gara_6"
                Case 7
                    txtcampo_41.DataField = "campo_7"
                    Txtserie4.DataField = "serie_7"
                    txtgara4.DataField = "gara_7"
                Case 8
                    txtcampo_41.DataField = "campo_8"
                    Txtserie4.DataField = "serie_8"
                    txtgara4.DataField = "gara_8"
                Case 9
                    txtcampo_41.DataField = "campo_9"
                    Txtserie4.DataField = "serie_9"
                    txtgara4.DataField = "gara_9"
                Case 10
                    txtcampo_41.DataField = "campo_10"
                    Txtserie4.DataField = "serie_10"
                    txtgara4.DataField = "gara_10"
                Case 11
                    txtcampo_41.DataField = "campo_11"
                    Txtserie4.DataField = "serie_11"
                    txtgara4.DataField = "gara_11"
                Case 12
                    txtcampo_41.DataField = "campo_12"
                    Txtserie4.DataField = "serie_12"
                    txtgara4.DataField = "gara_12"
                Case 0
                    txtcampo_41.DataField = ""
                    Txtserie4.DataField = ""
                    txtgara4.DataField = ""
            End Select

            ' Column 5 is bound from entry 4. In the four-column layout its caption is hidden, but
            ' the binding is still set, because the layout step only changes the labels.
            Select Case app(4)
                Case 1
                    txtcampo_51.DataField = "campo_1"
                    Txtserie5.DataField = "serie_1"
                    txtgara5.DataField = "gara_1"
                Case 2
                    txtcampo_51.DataField = "campo_2"
                    Txtserie5.DataField = "serie_2"
                    txtgara5.DataField = "gara_2"
                Case 3
                    txtcampo_51.DataField = "campo_3"
                    Txtserie5.DataField = "serie_3"
                    txtgara5.DataField = "gara_3"
                Case 4
                    txtcampo_51.DataField = "campo_4"
                    Txtserie5.DataField = "serie_4"
                    txtgara5.DataField = "gara_4"
                Case 5
                    txtcampo_51.DataField = "campo_5"
                    Txtserie5.DataField = "serie_5"
                    txtgara5.DataField = "gara_5"
                Case 6
                    txtcampo_51.DataField = "campo_6"
                    Txtserie5.DataField = "serie_6"
                    txtgara5.DataField = "gara_6"
                Case 7
                    txtcampo_51.DataField = "campo_7"
                    Txtserie5.DataField = "serie_7"
                    txtgara5.DataField = "gara_7"
                Case 8
                    txtcampo_51.DataField = "campo_8"
                    Txtserie5.DataField = "serie_8"
                    txtgara5.DataField = "gara_8"
                Case 9
                    txtcampo_51.DataField = "campo_9"
                    Txtserie5.DataField = "serie_9"
                    txtgara5.DataField = "gara_9"
                Case 10
                    txtcampo_51.DataField = "campo_10"
                    Txtserie5.DataField = "serie_10"
                    txtgara5.DataField = "gara_10"
                Case 11
                    txtcampo_51.DataField = "campo_11"
                    Txtserie5.DataField = "serie_11"
                    txtgara5.DataField = "gara_11"
                Case 12
                    txtcampo_51.DataField = "campo_12"
                    Txtserie5.DataField = "serie_12"
                    txtgara5.DataField = "gara_12"
                Case 0
                    txtcampo_51.DataField = ""
                    Txtserie5.DataField = ""
                    txtgara5.DataField = ""
            End Select

            ' Column 6 is bound from entry 5. In the six-column layout it is the last column with
            ' a visible caption.
            Select Case app(5)
                Case 1
                    txtcampo_61.DataField = "campo_1"
                    Txtserie6.DataField = "serie_1"
                    txtgara6.DataField = "gara_1"
                Case 2
                    txtcampo_61.DataField = "campo_2"
                    Txtserie6.DataField = "serie_2"
                    txtgara6.DataField = "gara_2"
                Case 3
                    txtcampo_61.DataField = "campo_3"
                    Txtserie6.DataField = "serie_3"
                    txtgara6.DataField = "gara_3"
                Case 4
                    txtcampo_61.DataField = "campo_4"
                    Txtserie6.DataField = "serie_4"
                    txtgara6.DataField = "gara_4"
                Case 5
                    txtcampo_61.DataField = "campo_5"
                    Txtserie6.DataField = "serie_5"
                    txtgara6.DataField = "gara_5"
                Case 6
                    txtcampo_61.DataField = "campo_6"
                    Txtserie6.DataField = "serie_6"
                    txtgara6.DataField = "gara_6"
                Case 7
                    txtcampo_61.DataField = "campo_7"
                    Txtserie6.DataField = "serie_7"
                    txtgara6.DataField = "gara_7"
                Case 8
                    txtcampo_61.DataField = "campo_8"
                    Txtserie6.DataField = "serie_8"
                    txtgara6.DataField = "gara_8"
                Case 9
                    txtcampo_61.DataField = "campo_9"
                    Txtserie6.DataField = "serie_9"
                    txtgara6.DataField = "gara_9"
                Case 10
                    txtcampo_61.DataField = "campo_10"
                    Txtserie6.DataField = "serie_10"
                    txtgara6.DataField = "gara_10"
                Case 11
                    txtcampo_61.DataField = "campo_11"
                    Txtserie6.DataField = "serie_11"
                    txtgara6.DataField = "gara_11"
                Case 12
                    txtcampo_61.DataField = "campo_12"
                    Txtserie6.DataField = "serie_12"
                    txtgara6.DataField = "gara_12"
                Case 0
                    txtcampo_61.DataField = ""
                    Txtserie6.DataField = ""
                    txtgara6.DataField = ""
            End Select

            ' Columns 7 and 8 are bound only in this eight-entry branch. Entries 6 and 7 are the
            ' same entries that the other branch uses for columns 1 and 2.
            Select Case app(6)
                Case 1
                    txtcampo_71.DataField = "campo_1"
                    Txtserie7.DataField = "serie_1"
                    txtgara7.DataField = "gara_1"
                Case 2
                    txtcampo_71.DataField = "campo_2"
                    Txtserie7.DataField = "serie_2"
                    txtgara7.DataField = "gara_2"
                Case 3
                    txtcampo_71.DataField = "campo_3"
                    Txtserie7.DataField = "serie_3"
                    txtgara7.DataField = "gara_3"
                Case 4
                    txtcampo_71.DataField = "campo_4"
                    Txtserie7.DataField = "serie_4"
                    txtgara7.DataField = "gara_4"
                Case 5
                    txtcampo_71.DataField = "campo_5"
                    Txtserie7.DataField = "serie_5"
                    txtgara7.DataField = "gara_5"
                Case 6
                    txtcampo_71.DataField = "campo_6"
                    Txtserie7.DataField = "serie_6"
                    txtgara7.DataField = "gara_6"
                Case 7
                    txtcampo_71.DataField = "campo_7"
                    Txtserie7.DataField = "serie_7"
                    txtgara7.DataField = "gara_7"
                Case 8
                    txtcampo_71.DataField = "campo_8"
                    Txtserie7.DataField = "serie_8"
                    txtgara7.DataField = "gara_8"
                Case 9
                    txtcampo_71.DataField = "campo_9"
                    Txtserie7.DataField = "serie_9"
                    txtgara7.DataField = "gara_9"
                Case 10
                    txtcampo_71.DataField = "campo_10"
                    Txtserie7.DataField = "serie_10"
                    txtgara7.DataField = "gara_10"
                Case 11
                    txtcampo_71.DataField = "campo_11"
                    Txtserie7.DataField = "serie_11"
                    txtgara7.DataField = "gara_11"
                Case 12
                    txtcampo_71.DataField = "campo_12"
                    Txtserie7.DataField = "serie_12"
                    txtgara7.DataField = "gara_12"
                Case 0
                    txtcampo_71.DataField = ""
                    Txtserie7.DataField = ""
                    txtgara7.DataField = ""
            End Select

            ' Column 8 is bound from entry 7, the last entry this branch reads. A longer list is
            ' accepted, but entries past index 7 are ignored here.
            Select Case app(7)
                Case 1
                    txtcampo_81.DataField = "campo_1"
                    Txtserie8.DataField = "serie_1"
                    txtgara8.DataField = "gara_1"
                Case 2
                    txtcampo_81.DataField = "campo_2"
                    Txtserie8.DataField = "serie_2"
                    txtgara8.DataField = "gara_2"
                Case 3
                    txtcampo_81.DataField = "campo_3"
                    Txtserie8.DataField = "serie_3"
                    txtgara8.DataField = "gara_3"
                Case 4
                    txtcampo_81.DataField = "campo_4"
                    Txtserie8.DataField = "serie_4"
                    txtgara8.DataField = "gara_4"
                Case 5
                    txtcampo_81.DataField = "campo_5"
                    Txtserie8.DataField = "serie_5"
                    txtgara8.DataField = "gara_5"
                Case 6
                    txtcampo_81.DataField = "campo_6"
                    Txtserie8.DataField = "serie_6"
                    txtgara8.DataField = "gara_6"
                Case 7
                    txtcampo_81.DataField = "campo_7"
                    Txtserie8.DataField = "serie_7"
                    txtgara8.DataField = "gara_7"
                Case 8
                    txtcampo_81.DataField = "campo_8"
                    Txtserie8.DataField = "serie_8"
                    txtgara8.DataField = "gara_8"
                Case 9
                    txtcampo_81.DataField = "campo_9"
                    Txtserie8.DataField = "serie_9"
                    txtgara8.DataField = "gara_9"
                Case 10
                    txtcampo_81.DataField = "campo_10"
                    Txtserie8.DataField = "serie_10"
                    txtgara8.DataField = "gara_10"
                Case 11
                    txtcampo_81.DataField = "campo_11"
                    Txtserie8.DataField = "serie_11"
                    txtgara8.DataField = "gara_11"
                Case 12
                    txtcampo_81.DataField = "campo_12"
                    Txtserie8.DataField = "serie_12"
                    txtgara8.DataField = "gara_12"
                Case 0
                    txtcampo_81.DataField = ""
                    Txtserie8.DataField = ""
                    txtgara8.DataField = ""
            End Select
        Else
            ' Six-column branch: entries 6 to 11 bind columns 1 to 6, offset by six, so entry 6
            ' goes to column 1. txtcampo_71, txtcampo_81 and the series and event boxes of columns
            ' 7 and 8 are not set here and keep their design fields.
            Select Case app(6)
                Case 1
                    txtcampo_11.DataField = "campo_1"
                    TxtSerie1.DataField = "serie_1"
                    txtgara1.DataField = "gara_1"
                Case 2
                    txtcampo_11.DataField = "campo_2"
                    TxtSerie1.DataField = "serie_2"
                    txtgara1.DataField = "gara_2"
                Case 3
                    txtcampo_11.DataField = "campo_3"
                    TxtSerie1.DataField = "serie_3"
                    txtgara1.DataField = "gara_3"
                Case 4
                    txtcampo_11.DataField = "campo_4"
                    TxtSerie1.DataField = "serie_4"
                    txtgara1.DataField = "gara_4"
                Case 5
                    txtcampo_11.DataField = "campo_5"
                    TxtSerie1.DataField = "serie_5"
                    txtgara1.DataField = "gara_5"
                Case 6
                    txtcampo_11.DataField = "campo_6"
                    TxtSerie1.DataField = "serie_6"
                    txtgara1.DataField = "gara_6"
                Case 7
                    txtcampo_11.DataField = "campo_7"
                    TxtSerie1.DataField = "serie_7"
                    txtgara1.DataField = "gara_7"
                Case 8
                    txtcampo_11.DataField = "campo_8"
                    TxtSerie1.DataField = "serie_8"
                    txtgara1.DataField = "gara_8"
                Case 9
                    txtcampo_11.DataField = "campo_9"
                    TxtSerie1.DataField = "serie_9"
                    txtgara1.DataField = "gara_9"
                Case 10
                    txtcampo_11.DataField = "campo_10"
                    TxtSerie1.DataField = "serie_10"
                    txtgara1.DataField = "gara_10"
                Case 11
                    txtcampo_11.DataField = "campo_11"
                    TxtSerie1.DataField = "serie_11"
                    txtgara1.DataField = "gara_11"
                Case 12
                    txtcampo_11.DataField = "campo_12"
                    TxtSerie1.DataField = "serie_12"
                    txtgara1.DataField = "gara_12"
                Case 0
                    txtcampo_11.DataField = ""
                    TxtSerie1.DataField = ""
                    txtgara1.DataField = ""
            End Select

            ' Entry 7 binds column 2, matching the caption that testo_data2 got from the same
            ' entry.
            Select Case app(7)
                Case 1
                    txtcampo_21.DataField = "campo_1"
                    Txtserie2.DataField = "serie_1"
                    txtgara2.DataField = "gara_1"
                Case 2
                    txtcampo_21.DataField = "campo_2"
                    Txtserie2.DataField = "serie_2"
                    txtgara2.DataField = "gara_2"
                Case 3
                    txtcampo_21.DataField = "campo_3"
                    Txtserie2.DataField = "serie_3"
                    txtgara2.DataField = "gara_3"
                Case 4
                    txtcampo_21.DataField = "campo_4"
                    Txtserie2.DataField = "serie_4"
                    txtgara2.DataField = "gara_4"
                Case 5
                    txtcampo_21.DataField = "campo_5"
                    Txtserie2.DataField = "serie_5"
                    txtgara2.DataField = "gara_5"
                Case 6
                    txtcampo_21.DataField = "campo_6"
                    Txtserie2.DataField = "serie_6"
                    txtgara2.DataField = "gara_6"
                Case 7
                    txtcampo_21.DataField = "campo_7"
                    Txtserie2.DataField = "serie_7"
                    txtgara2.DataField = "gara_7"
                Case 8
                    txtcampo_21.DataField = "campo_8"
                    Txtserie2.DataField = "serie_8"
                    txtgara2.DataField = "gara_8"
                Case 9
                    txtcampo_21.DataField = "campo_9"
                    Txtserie2.DataField = "serie_9"
                    txtgara2.DataField = "gara_9"
                Case 10
                    txtcampo_21.DataField = "campo_10"
                    Txtserie2.DataField = "serie_10"
                    txtgara2.DataField = "gara_10"
                Case 11
                    txtcampo_21.DataField = "campo_11"
                    Txtserie2.DataField = "serie_11"
                    txtgara2.DataField = "gara_11"
                Case 12
                    txtcampo_21.DataField = "campo_12"
                    Txtserie2.DataField = "serie_12"
                    txtgara2.DataField = "gara_12"
                Case 0
                    txtcampo_21.DataField = ""
                    Txtserie2.DataField = ""
                    txtgara2.DataField = ""
            End Select

            ' Entry 8 binds column 3.
            Select Case app(8)
                Case 1
                    txtcampo_31.DataField = "campo_1"
                    TxtSerie3.DataField = "serie_1"
                    txtgara3.DataField = "gara_1"
                Case 2
                    txtcampo_31.DataField = "campo_2"
                    TxtSerie3.DataField = "serie_2"
                    txtgara3.DataField = "gara_2"
                Case 3
                    txtcampo_31.DataField = "campo_3"
                    TxtSerie3.DataField = "serie_3"
                    txtgara3.DataField = "gara_3"
                Case 4
                    txtcampo_31.DataField = "campo_4"
                    TxtSerie3.DataField = "serie_4"
                    txtgara3.DataField = "gara_4"
                Case 5
                    txtcampo_31.DataField = "campo_5"
                    TxtSerie3.DataField = "serie_5"
                    txtgara3.DataField = "gara_5"
                Case 6
                    txtcampo_31.DataField = "campo_6"
                    TxtSerie3.DataField = "serie_6"
                    txtgara3.DataField = "gara_6"
                Case 7
                    txtcampo_31.DataField = "campo_7"
                    TxtSerie3.DataField = "serie_7"
                    txtgara3.DataField = "gara_7"
                Case 8
                    txtcampo_31.DataField = "campo_8"
                    TxtSerie3.DataField = "serie_8"
                    txtgara3.DataField = "gara_8"
                Case 9
                    txtcampo_31.DataField = "campo_9"
                    TxtSerie3.DataField = "serie_9"
                    txtgara3.DataField = "gara_9"
                Case 10
                    txtcampo_31.DataField = "campo_10"
                    TxtSerie3.DataField = "serie_10"
                    txtgara3.DataField = "gara_10"
                Case 11
                    txtcampo_31.DataField = "campo_11"
                    TxtSerie3.DataField = "serie_11"
                    txtgara3.DataField = "gara_11"
                Case 12
                    txtcampo_31.DataField = "campo_12"
                    TxtSerie3.DataField = "serie_12"
                    txtgara3.DataField = "gara_12"
                Case 0
                    txtcampo_31.DataField = ""
                    TxtSerie3.DataField = ""
                    txtgara3.DataField = ""
            End Select

            ' Entry 9 binds column 4, the last column whose caption shows in the four-column
            ' layout.
            Select Case app(9)
                Case 1
                    txtcampo_41.DataField = "campo_1"
                    Txtserie4.DataField = "serie_1"
                    txtgara4.DataField = "gara_1"
                Case 2
                    txtcampo_41.DataField = "campo_2"
                    Txtserie4.DataField = "serie_2"
                    txtgara4.DataField = "gara_2"
                Case 3
                    txtcampo_41.DataField = "campo_3"
                    Txtserie4.DataField = "serie_3"
                    txtgara4.DataField = "gara_3"
                Case 4
                    txtcampo_41.DataField = "campo_4"
                    Txtserie4.DataField = "serie_4"
                    txtgara4.DataField = "gara_4"
                Case 5
                    txtcampo_41.DataField = "campo_5"
                    Txtserie4.DataField = "serie_5"
                    txtgara4.DataField = "gara_5"
                Case 6
                    txtcampo_41.DataField = "campo_6"
                    Txtserie4.DataField = "serie_6"
                    txtgara4.DataField = "gara_6"
                Case 7
                    txtcampo_41.DataField = "campo_7"
                    Txtserie4.DataField = "serie_7"
                    txtgara4.DataField = "gara_7"
                Case 8
                    txtcampo_41.DataField = "campo_8"
                    Txtserie4.DataField = "serie_8"
                    txtgara4.DataField = "gara_8"
                Case 9
                    txtcampo_41.DataField = "campo_9"
                    Txtserie4.DataField = "serie_9"
                    txtgara4.DataField = "gara_9"
                Case 10
                    txtcampo_41.DataField = "campo_10"
                    Txtserie4.DataField = "serie_10"
                    txtgara4.DataField = "gara_10"
                Case 11
                    txtcampo_41.DataField = "campo_11"
                    Txtserie4.DataField = "serie_11"
                    txtgara4.DataField = "gara_11"
                Case 12
                    txtcampo_41.DataField = "campo_12"
                    Txtserie4.DataField = "serie_12"
                    txtgara4.DataField = "gara_12"
                Case 0
                    txtcampo_41.DataField = ""
                    Txtserie4.DataField = ""
                    txtgara4.DataField = ""
            End Select

            ' Entry 10 binds column 5.
            Select Case app(10)
                Case 1
                    txtcampo_51.DataField = "campo_1"
                    Txtserie5.DataField = "serie_1"
                    txtgara5.DataField = "gara_1"
                Case 2
                    txtcampo_51.DataField = "campo_2"
                    Txtserie5.DataField = "serie_2"
                    txtgara5.DataField = "gara_2"
                Case 3
                    txtcampo_51.DataField = "campo_3"
                    Txtserie5.DataField = "serie_3"
                    txtgara5.DataField = "gara_3"
                Case 4
                    txtcampo_51.DataField = "campo_4"
                    Txtserie5.DataField = "serie_4"
                    txtgara5.DataField = "gara_4"
                Case 5
                    txtcampo_51.DataField = "campo_5"
                    Txtserie5.DataField = "serie_5"
                    txtgara5.DataField = "gara_5"
                Case 6
                    txtcampo_51.DataField = "campo_6"
                    Txtserie5.DataField = "serie_6"
                    txtgara5.DataField = "gara_6"
                Case 7
                    txtcampo_51.DataField = "campo_7"
                    Txtserie5.DataField = "serie_7"
                    txtgara5.DataField = "gara_7"
                Case 8
                    txtcampo_51.DataField = "campo_8"
                    Txtserie5.DataField = "serie_8"
                    txtgara5.DataField = "gara_8"
                Case 9
                    txtcampo_51.DataField = "campo_9"
                    Txtserie5.DataField = "serie_9"
                    txtgara5.DataField = "gara_9"
                Case 10
                    txtcampo_51.DataField = "campo_10"
                    Txtserie5.DataField = "serie_10"
                    txtgara5.DataField = "gara_10"
                Case 11
                    txtcampo_51.DataField = "campo_11"
                    Txtserie5.DataField = "serie_11"
                    txtgara5.DataField = "gara_11"
                Case 12
                    txtcampo_51.DataField = "campo_12"
                    Txtserie5.DataField = "serie_12"
                    txtgara5.DataField = "gara_12"
                Case 0
                    txtcampo_51.DataField = ""
                    Txtserie5.DataField = ""
                    txtgara5.DataField = ""
            End Select

            ' Entry 11 binds column 6. It is the highest index read anywhere, which is why this
            ' branch needs at least 12 entries in the list.
            Select Case app(11)
                Case 1
                    txtcampo_61.DataField = "campo_1"
                    Txtserie6.DataField = "serie_1"
                    txtgara6.DataField = "gara_1"
                Case 2
                    txtcampo_61.DataField = "campo_2"
                    Txtserie6.DataField = "serie_2"
                    txtgara6.DataField = "gara_2"
                Case 3
                    txtcampo_61.DataField = "campo_3"
                    Txtserie6.DataField = "serie_3"
                    txtgara6.DataField = "gara_3"
                Case 4
                    txtcampo_61.DataField = "campo_4"
                    Txtserie6.DataField = "serie_4"
                    txtgara6.DataField = "gara_4"
                Case 5
                    txtcampo_61.DataField = "campo_5"
                    Txtserie6.DataField = "serie_5"
                    txtgara6.DataField = "gara_5"
                Case 6
                    txtcampo_61.DataField = "campo_6"
                    Txtserie6.DataField = "serie_6"
                    txtgara6.DataField = "gara_6"
                Case 7
                    txtcampo_61.DataField = "campo_7"
                    Txtserie6.DataField = "serie_7"
                    txtgara6.DataField = "gara_7"
                Case 8
                    txtcampo_61.DataField = "campo_8"
                    Txtserie6.DataField = "serie_8"
                    txtgara6.DataField = "gara_8"
                Case 9
                    txtcampo_61.DataField = "campo_9"
                    Txtserie6.DataField = "serie_9"
                    txtgara6.DataField = "gara_9"
                Case 10
                    txtcampo_61.DataField = "campo_10"
                    Txtserie6.DataField = "serie_10"
                    txtgara6.DataField = "gara_10"
                Case 11
                    txtcampo_61.DataField = "campo_11"
                    Txtserie6.DataField = "serie_11"
                    txtgara6.DataField = "gara_11"
                Case 12
                    txtcampo_61.DataField = "campo_12"
                    Txtserie6.DataField = "serie_12"
                    txtgara6.DataField = "gara_12"
                ' As in the other blocks, code 0 leaves column 6 with no bound fields.
                Case 0
                    txtcampo_61.DataField = ""
                    Txtserie6.DataField = ""
                    txtgara6.DataField = ""
            End Select
        End If
    End Sub

End Class
