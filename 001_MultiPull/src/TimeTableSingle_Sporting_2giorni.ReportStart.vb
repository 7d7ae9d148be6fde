' Fills the header, footer and detail captions of a section report when it starts, using shared
' Module1 settings and the stringhe resource strings. Every image except the header logo is loaded
' only after File.Exists confirms the file is there; otherwise its picture is hidden, so a missing
' file leaves a blank area rather than an error. Footer sponsors appear either as one stretched
' image or in eight separate slots, depending on a Module1 flag. Finally, Module1.appo chooses
' which of eight field/time column pairs stay visible. It also rebinds the later pairs so the data
' fields shown stay consecutive.
Imports Resources.Master.Resources

Partial Public Class TimeTableSingle_Sporting_2giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' ReportStart runs before any detail row is rendered, so the DataField changes made at the end
    ''' of this handler apply to every row.
    ''' </summary>
    Private Sub TimeTableSingle_Sporting_2giorni_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim Picture1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Controls are found by their designer names, so renaming a control in the designer means
        ' changing the string here too. The object created with New is replaced straight away by
        ' the lookup.
        Picture1 = Me.Sections("PageHeader1").Controls("Picture1")
        Dim Label13 As New GrapeCity.ActiveReports.SectionReportModel.Label
        Label13 = Me.Sections("PageHeader1").Controls("Label13")
        Dim Logo As String

        ' A non-empty result goes to Bitmap without an existence check, so scelta_logo_stampa must
        ' return either "" or the path of a readable image.
        Logo = scelta_logo_stampa(Module1.vg_discipline_atene)
        If Logo = "" Then
            Picture1.Visible = False
        Else
            Picture1.Image = New Bitmap(Logo)
        End If

        Dim intestazione As String
        intestazione = scelta_intestazione_stampa()
        Label13.Text = intestazione


        Dim alt As New GrapeCity.ActiveReports.SectionReportModel.Picture
        alt = Me.Sections("PageHeader1").Controls("Picture13")
        Dim percorso As String

        percorso = Module1.vg_club_logo_fed
        ' This test stops Bitmap from throwing on a missing federation logo. If the file is
        ' absent, Picture13 (held in alt) is hidden.
        If System.IO.File.Exists(percorso) Then
            alt.Visible = True
            alt.Image = New Bitmap(percorso)
        Else
            alt.Visible = False
        End If
        Dim desgara As New GrapeCity.ActiveReports.SectionReportModel.Label
        desgara = Me.Sections("PageHeader1").Controls("Label14")
        desgara.Text = Module1.vg_desgara
        Dim Picture3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Picture3 = Me.Sections("PageFooter1").Controls("Picture3")
        Dim percorso2 As String

        ' The club logo goes in the page footer with the same show-or-hide rule as the header
        ' pictures.
        percorso2 = Module1.vg_club_logo
        If System.IO.File.Exists(percorso2) Then
            Picture3.Visible = True
            Picture3.Image = New Bitmap(percorso2)
        Else
            Picture3.Visible = False
        End If
        ' Only the value 1 turns on the single-sponsor layout. Any other value fills the eight
        ' separate sponsor slots.
        If Module1.vg_sponsor_all_InOne = 1 Then
            ' All eight per-sponsor pictures are hidden so that only SponsorUnico can appear. They
            ' are reached through the report's fields here, not by name lookup.
            Me.Picture4.Visible = False
            Me.Picture5.Visible = False
            Me.Picture6.Visible = False
            Me.Picture7.Visible = False
            Me.Picture9.Visible = False
            Me.Picture10.Visible = False
            Me.Picture11.Visible = False
            Me.Picture12.Visible = False
            Dim percorso_spons1 As String
            percorso_spons1 = Module1.vg_club_sponsor1
            'se uno solo
            If System.IO.File.Exists(percorso_spons1) Then
                ' This mode reads only sponsor 1's path. Stretch makes the image fill the
                ' SponsorUnico frame whatever the image's own size.
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(percorso_spons1)
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            ' Each slot repeats one pattern: look up the picture, then show the configured file if
            ' it exists or hide the slot. The slots are independent, so if only sponsors 1 and 3
            ' exist, Picture5 stays blank between them.
            Dim Picture4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture4 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim percorso_spons1 As String

            percorso_spons1 = Module1.vg_club_sponsor1
            If System.IO.File.Exists(percorso_spons1) Then
                Picture4.Visible = True
                Picture4.Image = New Bitmap(percorso_spons1)
            Else
                Picture4.Visible = False
            End If
            Dim Picture5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture5 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim percorso_spons2 As String

            percorso_spons2 = Module1.vg_club_sponsor2
            If System.IO.File.Exists(percorso_spons2) Then
                Picture5.Visible = True
                Picture5.Image = New Bitmap(percorso_spons2)
            Else
                Picture5.Visible = False
            End If
            Dim Picture6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture6 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim percorso_spons3 As String

            percorso_spons3 = Module1.vg_club_sponsor3
            If System.IO.File.Exists(percorso_spons3) Then
                Picture6.Visible = True
                Picture6.Image = New Bitmap(percorso_spons3)
            Else
                Picture6.Visible = False
            End If
            Dim Picture7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture7 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim percorso_spons4 As String

            percorso_spons4 = Module1.vg_club_sponsor4
            If System.IO.File.Exists(percorso_spons4) Then
                Picture7.Visible = True
                Picture7.Image = New Bitmap(percorso_spons4)
            Else
                Picture7.Visible = False
            End If
            '-------inserimento 4 altri sponsor per personalizzare
            Dim Picture9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsors 5 to 8 map to Picture9 through Picture12; Picture8 is skipped.
            Picture9 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim percorso_spons5 As String

            percorso_spons5 = Module1.vg_club_sponsor5
            If System.IO.File.Exists(percorso_spons5) Then
                Picture9.Visible = True
                Picture9.Image = New Bitmap(percorso_spons5)
            Else
                Picture9.Visible = False
            End If
            Dim Picture10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture10 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim percorso_spons6 As String

            percorso_spons6 = Module1.vg_club_sponsor6
            If System.IO.File.Exists(percorso_spons6) Then
                Picture10.Visible = True
                Picture10.Image = New Bitmap(percorso_spons6)
            Else
                Picture10.Visible = False
            End If
            Dim Picture11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture11 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim percorso_spons7 As String

            percorso_spons7 = Module1.vg_club_sponsor7
            If System.IO.File.Exists(percorso_spons7) Then
                Picture11.Visible = True
                Picture11.Image = New Bitmap(percorso_spons7)
            Else
                Picture11.Visible = False
            End If
            Dim Picture12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Picture12 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim percorso_spons8 As String

            percorso_spons8 = Module1.vg_club_sponsor8
            If System.IO.File.Exists(percorso_spons8) Then
                Picture12.Visible = True
                Picture12.Image = New Bitmap(percorso_spons8)
            Else
                Picture12.Visible = False
            End If

        End If
        ' Picture2 always tries to show a fixed image shipped with the application, whatever the
        ' club settings and sponsor mode.
        Dim Picture2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        Picture2 = Me.Sections("PageFooter1").Controls("Picture2")
        Dim percorso_spons9 As String
        ' The folder and file name are concatenated onto the application base directory before
        ' Path.Combine, which receives just that one string.
        percorso_spons9 = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(percorso_spons9) Then
            Picture2.Visible = True
            Picture2.Image = New Bitmap(percorso_spons9)
        Else
            Picture2.Visible = False
        End If

        Dim lbl_pettorale As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_pettorale = Me.Sections("PageHeader1").Controls("Label12")
        Dim lbl_nome As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_nome = Me.Sections("PageHeader1").Controls("Label5")
        Dim lbl_tempo As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_tempo = Me.Sections("PageHeader1").Controls("Label16")
        Dim lbl_cat As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_cat = Me.Sections("PageHeader1").Controls("Label6")
        Dim lbl_naz As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_naz = Me.Sections("PageHeader1").Controls("Label15")
        Dim lbl_campo As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_campo = Me.Sections("PageHeader1").Controls("Label10")
        Dim lbl_orario As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_orario = Me.Sections("PageHeader1").Controls("Label11")
        Dim lbl_orario0 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_orario0 = Me.Sections("PageHeader1").Controls("Label8")

        Dim lbl_giorno1a As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_giorno1a = Me.Sections("Detail1").Controls("Label9")
        Dim lbl_giorno2a As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_giorno2a = Me.Sections("Detail1").Controls("Label1")

        Dim lbl_data1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_data1 = Me.Sections("PageFooter1").Controls("Label4")
        Dim lbl_squadra As New GrapeCity.ActiveReports.SectionReportModel.Label
        lbl_squadra = Me.Sections("PageHeader1").Controls("Label21")

        ' Captions come from the stringhe resources rather than from the designer text, so the
        ' texts in those resources decide what the header and footer say.
        lbl_pettorale.Text = stringhe.Generic_Pettorale
        lbl_tempo.Text = stringhe.Generic_Pettorale
        lbl_nome.Text = stringhe.Generic_Nome
        lbl_cat.Text = stringhe.intest_cat
        lbl_naz.Text = stringhe.intest_naz
        lbl_campo.Text = stringhe.Generic_Campo
        lbl_orario.Text = stringhe.Generic_Orario
        lbl_orario0.Text = stringhe.Report_orario0
        ' The day captions are the resource word followed by " 1:" and " 2:".
        lbl_giorno1a.Text = stringhe.Generic_Giorno & " 1:"
        lbl_giorno2a.Text = stringhe.Generic_Giorno & " 2:"
        lbl_data1.Text = stringhe.F_C_Report71
        lbl_squadra.Text = stringhe.Generic_Squadra & ": "

        ' txtgiorno1a and txtgiorno2a are hidden in every layout, before the switch below.
        txtgiorno1a.Visible = False
        txtgiorno2a.Visible = False
        ' Module1.appo must match one of the four strings exactly. Any other value leaves all
        ' eight field/time pairs visible with their designer bindings.
        Select Case Module1.appo

            ' Pairs 4 and 8 are hidden, leaving columns 1-3 and 5-7 visible. The fields first
            ' bound to columns 4, 5 and 6 move to 5, 6 and 7, so six consecutive fields fill the
            ' six visible columns.
            Case "3;3"

                txtcampo4.Visible = False
                txtora4.Visible = False

                txtcampo8.Visible = False
                txtora8.Visible = False


                'aggiunte X centrare
                Me.txtcampo7.DataField = Me.txtcampo6.DataField
                Me.txtcampo6.DataField = Me.txtcampo5.DataField
                Me.txtcampo5.DataField = Me.txtcampo4.DataField

                ' The shifts run from the highest column downward so each DataField is read before
                ' it is overwritten. Assigning column 5 first would copy column 4's field into 5,
                ' 6 and 7.
                Me.txtora7.DataField = Me.txtora6.DataField
                Me.txtora6.DataField = Me.txtora5.DataField
                Me.txtora5.DataField = Me.txtora4.DataField

            ' Pairs 4, 7 and 8 are hidden. Columns 1-3 keep fields 1-3, and columns 5 and 6 take
            ' fields 4 and 5 through the downward shift.
            Case "3;2"
                txtcampo4.Visible = False
                txtora4.Visible = False

                txtcampo7.Visible = False
                txtora7.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False

                Me.txtcampo6.DataField = Me.txtcampo5.DataField
                Me.txtcampo5.DataField = Me.txtcampo4.DataField

                Me.txtora6.DataField = Me.txtora5.DataField
                Me.txtora5.DataField = Me.txtora4.DataField
            ' Pairs 3, 4 and 8 are hidden. Columns 7, 6 and 5 take the fields from 5, 4 and 3, so
            ' fields 1-5 show on columns 1, 2, 5, 6 and 7. Column 7 reads column 5 before column 5
            ' is overwritten.
            Case "2;3"
                txtcampo3.Visible = False
                txtora3.Visible = False

                txtcampo4.Visible = False
                txtora4.Visible = False
                txtcampo8.Visible = False
                txtora8.Visible = False
                Me.txtcampo7.DataField = Me.txtcampo5.DataField
                Me.txtcampo6.DataField = Me.txtcampo4.DataField
                Me.txtcampo5.DataField = Me.txtcampo3.DataField

                Me.txtora7.DataField = Me.txtora5.DataField
                Me.txtora6.DataField = Me.txtora4.DataField
                Me.txtora5.DataField = Me.txtora3.DataField

            ' Pairs 3, 4, 7 and 8 are hidden. Columns 6 and 5 take the fields from 4 and 3, so
            ' four consecutive fields appear on columns 1, 2, 5 and 6.
            Case "2;2"
                txtcampo3.Visible = False
                txtora3.Visible = False

                txtcampo4.Visible = False
                txtora4.Visible = False

                txtcampo7.Visible = False
                txtora7.Visible = False

                txtcampo8.Visible = False
                txtora8.Visible = False
                Me.txtcampo6.DataField = Me.txtcampo4.DataField
                Me.txtcampo5.DataField = Me.txtcampo3.DataField

                Me.txtora6.DataField = Me.txtora4.DataField
                Me.txtora5.DataField = Me.txtora3.DataField


        End Select

    End Sub

End Class
