' Fills in the header, footer and detail captions of a section report laid out for three days, all
' in the ReportStart handler before any page is rendered. Controls are found by section name and
' control name, then filled from shared values such as vg_desgara and vg_club_logo, from
' GenericStampe helpers and from the Resources.Master.Resources.stringhe strings. A flag chooses
' between one stretched sponsor image and eight separate sponsor slots. Most image slots are shown
' only when their file exists on disk and are hidden otherwise, so a missing file leaves no empty
' frame. Three detail text boxes are hidden at the end.
Imports System
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Controls
Imports GrapeCity.ActiveReports.Public

Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Imports MySql.Data.MySqlClient


Partial Public Class TimeTableSingle_Sporting_3giorni
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Layout controls declared WithEvents; of this group the handler below uses only SponsorUnico,
    ''' while the other controls it changes are reached by name through Sections or as members such
    ''' as Picture4 and txtgiorno1a.
    ''' </summary>
    Private WithEvents TextBox15 As TextBox
    Private WithEvents TextBox17 As TextBox
    Private WithEvents TextBox18 As TextBox
    Private WithEvents TextBox20 As TextBox
    Private WithEvents TextBox21 As TextBox
    Private WithEvents TextBox23 As TextBox
    Private WithEvents TextBox24 As TextBox
    Private WithEvents TextBox25 As TextBox
    Private WithEvents TextBox26 As TextBox
    Private WithEvents TextBox27 As TextBox
    Private WithEvents TextBox28 As TextBox
    Private WithEvents TextBox29 As TextBox
    Private WithEvents TextBox30 As TextBox
    Private WithEvents TextBox31 As TextBox
    Private WithEvents TextBox32 As TextBox
    Private WithEvents TextBox33 As TextBox
    Private WithEvents TextBox34 As TextBox
    Private WithEvents TextBox35 As TextBox
    Private WithEvents Shape4 As Shape
    Private WithEvents Shape5 As Shape
    Private WithEvents Shape6 As Shape
    Private WithEvents Shape7 As Shape
    Private WithEvents Shape8 As Shape
    Private WithEvents Shape9 As Shape
    Private WithEvents TextBox36 As TextBox
    Private WithEvents Shape10 As Shape
    Private WithEvents Shape21 As Shape
    Private WithEvents Shape22 As Shape
    Private WithEvents Shape23 As Shape
    Private WithEvents Shape24 As Shape
    Private WithEvents Shape25 As Shape
    Private WithEvents Shape26 As Shape
    Private WithEvents Shape27 As Shape
    Private WithEvents Shape28 As Shape
    Private WithEvents Shape29 As Shape
    Private WithEvents Shape30 As Shape
    Private WithEvents Shape31 As Shape
    Private WithEvents Shape32 As Shape
    Private WithEvents Line3 As Line
    ''' <summary>
    ''' Single sponsor image, filled from vg_club_sponsor1 only when vg_sponsor_all_InOne is 1.
    ''' </summary>
    Private WithEvents SponsorUnico As Picture

    ''' <summary>
    ''' ReportStart runs once before the sections are processed, so every value set here holds for
    ''' all pages of the report.
    ''' </summary>
    Private Sub TimeTableSingle_Sporting_3giorni_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart


        ' The New Picture is replaced at once by the control found in PageHeader1; the string key
        ' must match the control's name in the layout for the cast to yield the control.
        Dim p_logo As New Picture

        p_logo = CType(Me.Sections("PageHeader1").Controls("Picture1"), Picture)
        Dim l_intestazione As New Label
        l_intestazione = CType(Me.Sections("PageHeader1").Controls("Label13"), Label)

        Dim percorso_logo_foglio As String
        ' scelta_logo_stampa picks the logo path from vg_discipline_atene; an empty result hides
        ' the logo, and any other path is loaded straight into a Bitmap without an existence
        ' check.
        percorso_logo_foglio = CStr(GenericStampe.scelta_logo_stampa(vg_discipline_atene))
        If percorso_logo_foglio = "" Then
            p_logo.Visible = False
        Else
            p_logo.Image = New System.Drawing.Bitmap(percorso_logo_foglio)


        End If

        Dim txtintestazione As String
        ' The header text comes from GenericStampe and is written to Label13 as returned.
        txtintestazione = CStr(GenericStampe.scelta_intestazione_stampa())

        l_intestazione.Text = txtintestazione

        Dim p_logo_fed As New Picture
        p_logo_fed = CType(Me.Sections("PageHeader1").Controls("Picture13"), Picture)
        Dim fileNamePath4 As String = vg_club_logo_fed
        ' File.Exists returns False for a missing file and also for an empty or Nothing path, so
        ' the federation logo is shown only when vg_club_logo_fed names a real file.
        If System.IO.File.Exists(fileNamePath4) Then
            p_logo_fed.Visible = True
            p_logo_fed.Image = New System.Drawing.Bitmap(fileNamePath4)
        Else
            p_logo_fed.Visible = False

        End If

        Dim descr_gara As New Label
        descr_gara = CType(Me.Sections("PageHeader1").Controls("Label14"), Label)
        ' The competition description from vg_desgara is copied as is into Label14.
        descr_gara.Text = vg_desgara


        Dim p_logo_footer As New Picture
        p_logo_footer = CType(Me.Sections("PageFooter1").Controls("Picture3"), Picture)
        Dim fileNamePath3 As String = vg_club_logo
        ' Same show-or-hide rule as above, applied to the club logo in the page footer.
        If System.IO.File.Exists(fileNamePath3) Then
            p_logo_footer.Visible = True
            p_logo_footer.Image = New System.Drawing.Bitmap(fileNamePath3)
        Else
            p_logo_footer.Visible = False

        End If

        'CALCOLO DELLO SPONSOR 
        If vg_sponsor_all_InOne = 1 Then

            ' With the flag equal to 1 all eight individual sponsor slots are hidden and only
            ' vg_club_sponsor1 is shown, in SponsorUnico; vg_club_sponsor2 to vg_club_sponsor8 are
            ' ignored. Any other flag value, 0 included, takes the Else branch.
            Me.Picture4.Visible = False
            Me.Picture5.Visible = False
            Me.Picture6.Visible = False
            Me.Picture7.Visible = False
            Me.Picture9.Visible = False
            Me.Picture10.Visible = False
            Me.Picture11.Visible = False
            Me.Picture12.Visible = False

            Dim fileNamePath As String = vg_club_sponsor1
            If System.IO.File.Exists(fileNamePath) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(fileNamePath)
                ' Stretch scales the sponsor image to the control's bounds, so the single slot is
                ' filled whatever the image's own size.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            'LOGO INSERIMENTO 1
            Dim imgLogoSponsor As New Picture
            ' Each sponsor path has its own footer slot: sponsors 1 to 4 go to Picture4 to
            ' Picture7 and sponsors 5 to 8 go to Picture9 to Picture12. Each slot is shown or
            ' hidden on its own, and SponsorUnico keeps its layout visibility in this branch.
            imgLogoSponsor = CType(Me.Sections("PageFooter1").Controls("Picture4"), Picture)

            Dim fileNamePath As String = vg_club_sponsor1
            If System.IO.File.Exists(fileNamePath) Then
                imgLogoSponsor.Visible = True
                imgLogoSponsor.Image = New System.Drawing.Bitmap(fileNamePath)
            Else
                imgLogoSponsor.Visible = False
            End If


            'LOGO INSERIMENTO 2
            Dim imgLogoSponsor1 As New Picture
            imgLogoSponsor1 = CType(Me.Sections("PageFooter1").Controls("Picture5"), Picture)

            Dim fileNamePath1 As String = vg_club_sponsor2
            If System.IO.File.Exists(fileNamePath1) Then
                imgLogoSponsor1.Visible = True
                imgLogoSponsor1.Image = New System.Drawing.Bitmap(fileNamePath1)
            Else
                imgLogoSponsor1.Visible = False
            End If

            'LOGO INSERIMENTO 3
            Dim imgLogoSponsor2 As New Picture
            imgLogoSponsor2 = CType(Me.Sections("PageFooter1").Controls("Picture6"), Picture)

            Dim fileNamePath2 As String = vg_club_sponsor3
            If System.IO.File.Exists(fileNamePath2) Then
                imgLogoSponsor2.Visible = True
                imgLogoSponsor2.Image = New System.Drawing.Bitmap(fileNamePath2)
            Else
                imgLogoSponsor2.Visible = False
            End If

            'LOGO INSERIMENTO 4
            Dim imgLogoSponsor3 As New Picture
            imgLogoSponsor3 = CType(Me.Sections("PageFooter1").Controls("Picture7"), Picture)

            ' The trailing underscore is needed because fileNamePath3 is already declared at
            ' method level, and Visual Basic does not let a nested block declare a local with the
            ' same name as one in an enclosing block.
            Dim fileNamePath3_ As String = vg_club_sponsor4
            If System.IO.File.Exists(fileNamePath3_) Then
                imgLogoSponsor3.Visible = True
                imgLogoSponsor3.Image = New System.Drawing.Bitmap(fileNamePath3_)
            Else
                imgLogoSponsor3.Visible = False
            End If

            'LOGO INSERIMENTO 5
            Dim imgLogoSponsor4 As New Picture
            imgLogoSponsor4 = CType(Me.Sections("PageFooter1").Controls("Picture9"), Picture)

            ' The same naming reason applies here, since fileNamePath4 is also declared at method
            ' level.
            Dim fileNamePath4_ As String = vg_club_sponsor5
            If System.IO.File.Exists(fileNamePath4_) Then
                imgLogoSponsor4.Visible = True
                imgLogoSponsor4.Image = New System.Drawing.Bitmap(fileNamePath4_)
            Else
                imgLogoSponsor4.Visible = False
            End If


            'LOGO INSERIMENTO 6
            Dim imgLogoSponsor5 As New Picture
            imgLogoSponsor5 = CType(Me.Sections("PageFooter1").Controls("Picture10"), Picture)

            Dim fileNamePath5 As String = vg_club_sponsor6
            If System.IO.File.Exists(fileNamePath5) Then
                imgLogoSponsor5.Visible = True
                imgLogoSponsor5.Image = New System.Drawing.Bitmap(fileNamePath5)
            Else
                imgLogoSponsor5.Visible = False
            End If

            'LOGO INSERIMENTO 7
            Dim imgLogoSponsor6 As New Picture
            imgLogoSponsor6 = CType(Me.Sections("PageFooter1").Controls("Picture11"), Picture)

            Dim fileNamePath6 As String = vg_club_sponsor7
            If System.IO.File.Exists(fileNamePath6) Then
                imgLogoSponsor6.Visible = True
                imgLogoSponsor6.Image = New System.Drawing.Bitmap(fileNamePath6)
            Else
                imgLogoSponsor6.Visible = False
            End If

            'LOGO INSERIMENTO 8
            Dim imgLogoSponsor7 As New Picture
            imgLogoSponsor7 = CType(Me.Sections("PageFooter1").Controls("Picture12"), Picture)

            Dim fileNamePath7 As String = vg_club_sponsor8
            If System.IO.File.Exists(fileNamePath7) Then
                imgLogoSponsor7.Visible = True
                imgLogoSponsor7.Image = New System.Drawing.Bitmap(fileNamePath7)
            Else
                imgLogoSponsor7.Visible = False
            End If
        End If


        'LOGO whitelabel
        Dim imgLogowhite As New Picture
        imgLogowhite = CType(Me.Sections("PageFooter1").Controls("Picture2"), Picture)

        ' Path.Combine gets one already joined string, so the path is simply the application base
        ' directory followed by the fixed relative part; the image is shown only if that file
        ' exists there.
        Dim fileNamePathwhite As String = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(fileNamePathwhite) Then
            imgLogowhite.Visible = True
            imgLogowhite.Image = New System.Drawing.Bitmap(fileNamePathwhite)
        Else
            imgLogowhite.Visible = False
        End If


        'giorni

        Dim l_torneo As New Label
        ' Column captions live in PageHeader1, while the three day labels are in Detail1 and the
        ' footer text is in PageFooter1.
        l_torneo = DirectCast(Me.Sections("PageHeader1").Controls("Label12"), Label)
        Dim l_pettorale As New Label
        l_pettorale = DirectCast(Me.Sections("PageHeader1").Controls("Label5"), Label)
        Dim l_pettorale1 As New Label
        l_pettorale1 = DirectCast(Me.Sections("PageHeader1").Controls("Label16"), Label)
        Dim l_categoria As New Label
        l_categoria = DirectCast(Me.Sections("PageHeader1").Controls("Label6"), Label)
        Dim l_nazione As New Label
        l_nazione = DirectCast(Me.Sections("PageHeader1").Controls("Label15"), Label)
        Dim l_campo As New Label
        l_campo = DirectCast(Me.Sections("PageHeader1").Controls("Label10"), Label)
        Dim l_orario As New Label
        l_orario = DirectCast(Me.Sections("PageHeader1").Controls("Label11"), Label)
        Dim l_partita As New Label
        l_partita = DirectCast(Me.Sections("PageHeader1").Controls("Label8"), Label)

        Dim l_giorno1 As New Label
        l_giorno1 = DirectCast(Me.Sections("Detail1").Controls("Label9"), Label)
        Dim l_giorno2 As New Label
        l_giorno2 = DirectCast(Me.Sections("Detail1").Controls("Label1"), Label)
        Dim l_giorno3 As New Label
        l_giorno3 = DirectCast(Me.Sections("Detail1").Controls("Label2"), Label)

        Dim l_footer As New Label
        l_footer = DirectCast(Me.Sections("PageFooter1").Controls("Label4"), Label)

        Dim l_squadra As New Label
        l_squadra = DirectCast(Me.Sections("PageHeader1").Controls("Label21"), Label)

        ' l_torneo and l_pettorale1 both receive Generic_Pettorale, while l_pettorale receives
        ' Generic_Nome, so the variable names do not say which caption each label gets.
        l_torneo.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        l_pettorale1.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        l_pettorale.Text = Resources.Master.Resources.stringhe.Generic_Nome
        l_categoria.Text = Resources.Master.Resources.stringhe.intest_cat
        l_nazione.Text = Resources.Master.Resources.stringhe.intest_naz
        l_campo.Text = Resources.Master.Resources.stringhe.Generic_Campo
        l_orario.Text = Resources.Master.Resources.stringhe.Generic_Orario
        l_partita.Text = Resources.Master.Resources.stringhe.Report_orario0
        ' Each day caption is the localized word plus a fixed suffix; for example, if
        ' Generic_Giorno were "Day" the three labels would read "Day 1:", "Day 2:" and "Day 3:".
        l_giorno1.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 1:"
        l_giorno2.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 2:"
        l_giorno3.Text = Resources.Master.Resources.stringhe.Generic_Giorno & " 3:"
        l_footer.Text = Resources.Master.Resources.stringhe.F_C_Report71
        ' The team caption gets ": " appended here, unlike the other header captions, which are
        ' used as they are.
        l_squadra.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": "

        ' Hiding these text boxes once in ReportStart keeps them hidden on every detail row,
        ' unless a later event sets them visible again.
        txtgiorno1a.Visible = False
        txtgiorno2a.Visible = False
        txtgiorno3a.Visible = False

    End Sub


End Class
