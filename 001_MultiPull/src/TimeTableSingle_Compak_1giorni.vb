' Builds a one-day timetable section report. When the report starts, it fills header and footer
' pictures from logo and sponsor file paths, sets header texts and localized captions, and hides
' the field and time column pairs beyond the count held in appo. As each detail record is
' formatted, the numeric values in the visible field columns are replaced with names looked up
' through TimeTableSingle_Sporting_3giorni for day 1, and a page break is placed after the record.
' Both handlers read the same shared appo value, so the columns hidden at start match the columns
' renamed for each record; appo has to be set before the report runs.
Imports GrapeCity.ActiveReports

''' <summary>
''' Controls are reached two ways: by section name and control name as strings, and directly as
''' members such as Picture4, SponsorUnico, txtcampo1 and txtora1. Renaming a control or section in
''' the layout therefore means updating the string names used below as well.
''' </summary>
Public Class TimeTableSingle_Compak_1giorni

    ''' <summary>
    ''' ReportStart runs once before any record is processed, so everything set here applies to
    ''' every page. Most pictures follow the same rule: the control is shown and loaded only when
    ''' its file exists, and hidden otherwise, so a missing file leaves an empty slot rather than a
    ''' broken image.
    ''' </summary>
    Private Sub TimeTableSingle_Compak_1giorni_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim scelta_logo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The New instance created on the line above is replaced at once by the control found in
        ' PageHeader1, so the changes below act on the report's own picture.
        scelta_logo = Me.Sections("PageHeader1").Controls("Picture1")
        Dim scelta_intestazione As New GrapeCity.ActiveReports.SectionReportModel.Label
        scelta_intestazione = Me.Sections("PageHeader1").Controls("Label13")
        ' scelta_logo_stampa picks the logo path from vg_discipline_atene. An empty result hides
        ' the picture; any other result is loaded directly into a Bitmap.
        Dim path_logo As String = scelta_logo_stampa(vg_discipline_atene)
        If path_logo = "" Then
            scelta_logo.Visible = False
        Else
            scelta_logo.Image = New Bitmap(path_logo)
        End If
        ' The header text is whatever scelta_intestazione_stampa returns, assigned as is.
        Dim variabile_intest As String = scelta_intestazione_stampa()
        scelta_intestazione.Text = variabile_intest
        Dim imageSocieta1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        imageSocieta1 = Me.Sections("PageHeader1").Controls("Picture13")
        Dim pathSocieta1 As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or null path as well as for a missing file, so an
        ' unset vg_club_logo_fed simply hides Picture13.
        If System.IO.File.Exists(pathSocieta1) Then
            imageSocieta1.Visible = True
            imageSocieta1.Image = New Bitmap(pathSocieta1)
        Else
            imageSocieta1.Visible = False
        End If
        Dim labelDes As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelDes = Me.Sections("PageHeader1").Controls("Label14")
        ' The header description label shows vg_desgara unchanged.
        labelDes.Text = vg_desgara

        Dim image1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        image1 = Me.Sections("PageFooter1").Controls("Picture3")


        ' The club logo in the footer follows the same exists-or-hide rule, using vg_club_logo.
        Dim path As String = vg_club_logo
        If System.IO.File.Exists(path) Then
            image1.Visible = True
            image1.Image = New Bitmap(path)
        Else
            image1.Visible = False
        End If

        ' When vg_sponsor_all_InOne is 1, the eight separate sponsor slots are hidden and only the
        ' first sponsor path is drawn, in SponsorUnico. Any other value leaves SponsorUnico
        ' untouched and fills the eight footer slots instead.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim pathsponsor1Unico As String = vg_club_sponsor1
            If System.IO.File.Exists(pathsponsor1Unico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(pathsponsor1Unico)
                ' Stretch scales the image to the control's bounds without keeping its aspect
                ' ratio, so one sponsor image covers the whole area.
                SponsorUnico.SizeMode = SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            ' The slots are filled in footer order Picture4, 5, 6, 7, 9, 10, 11, 12 from sponsors
            ' 1 to 8. Each slot is checked on its own, so a missing sponsor file hides only its
            ' own position and shifts nothing.
            Dim image2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image2 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim pathsponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(pathsponsor1) Then
                image2.Visible = True
                image2.Image = New Bitmap(pathsponsor1)
            Else
                image2.Visible = False
            End If

            Dim image3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image3 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim pathsponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(pathsponsor2) Then
                image3.Visible = True
                image3.Image = New Bitmap(pathsponsor2)
            Else
                image3.Visible = False
            End If

            Dim image4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image4 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim pathsponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(pathsponsor3) Then
                image4.Visible = True
                image4.Image = New Bitmap(pathsponsor3)
            Else
                image4.Visible = False
            End If

            Dim image5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image5 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim pathsponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(pathsponsor4) Then
                image5.Visible = True
                image5.Image = New Bitmap(pathsponsor4)
            Else
                image5.Visible = False
            End If

            Dim image6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image6 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim pathsponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(pathsponsor5) Then
                image6.Visible = True
                image6.Image = New Bitmap(pathsponsor5)
            Else
                image6.Visible = False
            End If

            Dim image7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image7 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim pathsponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(pathsponsor6) Then
                image7.Visible = True
                image7.Image = New Bitmap(pathsponsor6)
            Else
                image7.Visible = False
            End If

            Dim image8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image8 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim pathsponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(pathsponsor7) Then
                image8.Visible = True
                image8.Image = New Bitmap(pathsponsor7)
            Else
                image8.Visible = False
            End If

            Dim image9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            image9 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim pathsponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(pathsponsor8) Then
                image9.Visible = True
                image9.Image = New Bitmap(pathsponsor8)
            Else
                image9.Visible = False
            End If
        End If

        Dim image18 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        image18 = Me.Sections("PageFooter1").Controls("Picture2")
        ' The image at the bottom of the footer is read from the Miscellaneus folder under the
        ' application base directory. The path is built by concatenation, and Path.Combine with a
        ' single argument returns it unchanged, so the result depends on BaseDirectory ending with
        ' a separator.
        Dim pathsponsor18 As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(pathsponsor18) Then
            image18.Visible = True
            image18.Image = New Bitmap(pathsponsor18)
        Else
            image18.Visible = False
        End If

        ' Each label is looked up by section and name before its caption is set. Label9 lives in
        ' Detail1, not in the header, and is set only once here, so every detail record shows the
        ' same caption.
        Dim labelpett As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelpett = Me.Sections("PageHeader1").Controls("Label12")
        Dim labeln As New GrapeCity.ActiveReports.SectionReportModel.Label
        labeln = Me.Sections("PageHeader1").Controls("Label5")
        Dim labelpe As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelpe = Me.Sections("PageHeader1").Controls("Label16")
        Dim labelcat As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelcat = Me.Sections("PageHeader1").Controls("Label6")
        Dim labelnaz As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelnaz = Me.Sections("PageHeader1").Controls("Label15")

        Dim labelcampo As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelcampo = Me.Sections("PageHeader1").Controls("Label10")
        Dim labelora As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelora = Me.Sections("PageHeader1").Controls("Label11")

        Dim labelgiorno As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelgiorno = Me.Sections("PageHeader1").Controls("Label8")

        Dim labelgiorno1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelgiorno1 = Me.Sections("Detail1").Controls("Label9")

        Dim labelorartb As New GrapeCity.ActiveReports.SectionReportModel.Label
        labelorartb = Me.Sections("PageFooter1").Controls("Label4")

        ' The captions come from the resource class and follow the culture it resolves. The same
        ' Generic_Pettorale text is used for both Label12 and Label16.
        labelpett.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        labelpe.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        labeln.Text = Resources.Master.Resources.stringhe.Generic_Nome
        labelcat.Text = Resources.Master.Resources.stringhe.intest_cat
        labelnaz.Text = Resources.Master.Resources.stringhe.intest_naz
        labelcampo.Text = Resources.Master.Resources.stringhe.Generic_Campo
        labelora.Text = Resources.Master.Resources.stringhe.Generic_Orario
        labelgiorno.Text = Resources.Master.Resources.stringhe.Report_orario0
        ' The day number is fixed at 1 because this layout covers a single day. The detail lookups
        ' below also pass day 1.
        labelgiorno1.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 1:"
        labelorartb.Text = Resources.Master.Resources.stringhe.F_C_Report71


        ' appo is compared as a string and holds the number of field and time columns in use. Each
        ' case hides every pair after that count, up to 8. For example, "5" hides txtcampo6–8 and
        ' txtora6–8 and leaves five pairs. "8", or any value not listed, hides nothing, so all
        ' eight pairs stay visible.
        Select Case appo
            Case Is = "7"
                Me.txtcampo8.Visible = False
                Me.txtora8.Visible = False
            Case Is = "6"
                Me.txtcampo7.Visible = False
                Me.txtora7.Visible = False
                Me.txtcampo8.Visible = False
                Me.txtora8.Visible = False
            Case Is = "5"
                Me.txtcampo6.Visible = False
                Me.txtora6.Visible = False
                Me.txtcampo7.Visible = False
                Me.txtora7.Visible = False
                Me.txtcampo8.Visible = False
                Me.txtora8.Visible = False
            Case Is = "4"
                Me.txtcampo5.Visible = False
                Me.txtora5.Visible = False
                Me.txtcampo6.Visible = False
                Me.txtora6.Visible = False
                Me.txtcampo7.Visible = False
                Me.txtora7.Visible = False
                Me.txtcampo8.Visible = False
                Me.txtora8.Visible = False
            Case Is = "3"
                Me.txtcampo4.Visible = False
                Me.txtora4.Visible = False
                Me.txtcampo5.Visible = False
                Me.txtora5.Visible = False
                Me.txtcampo6.Visible = False
                Me.txtora6.Visible = False
                Me.txtcampo7.Visible = False
                Me.txtora7.Visible = False
                Me.txtcampo8.Visible = False
                Me.txtora8.Visible = False
            Case Is = "2"
                Me.txtcampo3.Visible = False
                Me.txtora3.Visible = False
                Me.txtcampo4.Visible = False
                Me.txtora4.Visible = False
                Me.txtcampo5.Visible = False
                Me.txtora5.Visible = False
                Me.txtcampo6.Visible = False
                Me.txtora6.Visible = False
                Me.txtcampo7.Visible = False
                Me.txtora7.Visible = False
                Me.txtcampo8.Visible = False
                Me.txtora8.Visible = False

        End Select
    End Sub

    ''' <summary>
    ''' Detail1.Format runs for each record after its fields are bound and before the record is
    ''' rendered. The text replacements here therefore affect only the current record's controls.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As EventArgs) Handles Detail1.Format


        ' NewPage is reset to None at the start of formatting and set to After at the end, so the
        ' break is applied only after the record's fields are filled.
        Detail1.NewPage = SectionReportModel.NewPage.None
        Dim nome_campo As String

        ' Only columns 1 through appo are translated, matching the pairs left visible in
        ' ReportStart; hidden columns keep their raw values. If appo is outside "2" to "8",
        ' nothing is translated and every field prints as bound.
        Select Case appo
            Case Is = "8"
                ' Each pair of lines converts one column. Val reads the leading number of the
                ' field text, so "3" becomes 3, and text without a leading number becomes 0. That
                ' number and day 1 are passed to the lookup. An empty result leaves the original
                ' text, so a field with no known name still prints its number.
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo3.Text), 1)
                If nome_campo <> "" Then Me.txtcampo3.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo4.Text), 1)
                If nome_campo <> "" Then Me.txtcampo4.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo5.Text), 1)
                If nome_campo <> "" Then Me.txtcampo5.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo6.Text), 1)
                If nome_campo <> "" Then Me.txtcampo6.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo7.Text), 1)
                If nome_campo <> "" Then Me.txtcampo7.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo8.Text), 1)
                If nome_campo <> "" Then Me.txtcampo8.Text = nome_campo
            ' The case for "7" matches the case for "8" but stops at column 7, because column 8 is
            ' hidden for this count.
            Case Is = "7"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo3.Text), 1)
                If nome_campo <> "" Then Me.txtcampo3.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo4.Text), 1)
                If nome_campo <> "" Then Me.txtcampo4.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo5.Text), 1)
                If nome_campo <> "" Then Me.txtcampo5.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo6.Text), 1)
                If nome_campo <> "" Then Me.txtcampo6.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo7.Text), 1)
                If nome_campo <> "" Then Me.txtcampo7.Text = nome_campo
            Case Is = "6"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo3.Text), 1)
                If nome_campo <> "" Then Me.txtcampo3.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo4.Text), 1)
                If nome_campo <> "" Then Me.txtcampo4.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo5.Text), 1)
                If nome_campo <> "" Then Me.txtcampo5.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo6.Text), 1)
                If nome_campo <> "" Then Me.txtcampo6.Text = nome_campo
            ' From "5" down to "2", the same pattern is repeated for fewer columns; only the first
            ' N fields are touched.
            Case Is = "5"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo3.Text), 1)
                If nome_campo <> "" Then Me.txtcampo3.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo4.Text), 1)
                If nome_campo <> "" Then Me.txtcampo4.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo5.Text), 1)
                If nome_campo <> "" Then Me.txtcampo5.Text = nome_campo
            Case Is = "4"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo3.Text), 1)
                If nome_campo <> "" Then Me.txtcampo3.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo4.Text), 1)
                If nome_campo <> "" Then Me.txtcampo4.Text = nome_campo
            Case Is = "3"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo3.Text), 1)
                If nome_campo <> "" Then Me.txtcampo3.Text = nome_campo
            ' For "2", only the first two columns are renamed, matching the smallest count that
            ' ReportStart handles.
            Case Is = "2"
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo1.Text), 1)
                If nome_campo <> "" Then Me.txtcampo1.Text = nome_campo
                nome_campo = TimeTableSingle_Sporting_3giorni.trovo_nome_campo_con_serie_giorno(Val(Me.txtcampo2.Text), 1)
                If nome_campo <> "" Then Me.txtcampo2.Text = nome_campo
        End Select

        ' With After, a page break follows every detail record, so each record prints on its own
        ' page.
        Detail1.NewPage = SectionReportModel.NewPage.After
    End Sub
End Class
