' Fills the Evaluation report's header and footer just before it renders. It loads logo, club,
' sponsor and application images from file paths held in global values, sets the header caption
' and race name, and builds a summary label. Each image control is shown only when its file
' exists, except the main logo, which is hidden only when the chosen path is empty. When
' vg_sponsor_all_InOne is 1, one stretched image replaces eight footer sponsor slots; otherwise
' each slot gets its own file. Controls are reached either by name through
' Sections(...).Controls(...) or directly through the WithEvents fields.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports System.Drawing.Printing
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports.Export.Xls
Imports GrapeCity.ActiveReports.Export.Pdf
Imports System.IO

Partial Public Class Evaluation

    Inherits GrapeCity.ActiveReports.SectionReport

    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader

    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture13 As GrapeCity.ActiveReports.SectionReportModel.Picture

    ''' <summary>
    ''' Picture4–Picture7 and Picture9–Picture12 are the eight footer sponsor slots. They are hidden
    ''' through these fields in single-sponsor mode and looked up by name otherwise. Picture2 holds
    ''' the application logo and Picture3 the club image.
    ''' </summary>
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture

    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label

    ' GESTIONE IMMAGINI NELL'INTESTAZIONE DELLA STAMPA
    Private Sub Evaluation_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        'LOGO
        Dim pb As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The Picture created with New is discarded. pb ends up referring to the layout's own
        ' control, so the section and control names here must match those in the report design.
        pb = Me.Sections("ReportHeader1").Controls("Picture1")

        'SCRITTA
        Dim pl As New GrapeCity.ActiveReports.SectionReportModel.Label
        pl = Me.Sections("ReportHeader1").Controls("Label1")

        'LOGO
        Dim scelta As String = scelta_logo_stampa(vg_discipline_atene)
        ' An empty path hides the logo. A non-empty path goes straight to New Bitmap, which throws
        ' if the file cannot be opened.
        If scelta = "" Then
            pb.Visible = False
        Else
            pb.Image = New Bitmap(scelta)
        End If

        'SCRITTA
        Dim s As String = scelta_intestazione_stampa()
        ' The header caption comes entirely from scelta_intestazione_stampa and replaces whatever
        ' text Label1 had in the design.
        pl.Text = s

        Dim pbCLUB As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pbCLUB = Me.Sections("ReportHeader1").Controls("Picture13")

        'LOGO CLUB
        Dim scelta_CLUB_1 As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or Nothing path as well as a missing file, so an
        ' unset global simply hides the club logo.
        If System.IO.File.Exists(scelta_CLUB_1) = True Then
            ' Both branches set Visible explicitly, so the result does not depend on the control's
            ' design-time visibility.
            pbCLUB.Visible = True
            pbCLUB.Image = New Bitmap(scelta_CLUB_1)
        Else
            pbCLUB.Visible = False
        End If

        'GARA DESCRIZIONE 
        Dim nome_gara As New GrapeCity.ActiveReports.SectionReportModel.Label
        nome_gara = Me.Sections("ReportHeader1").Controls("Label2")
        ' The race description is copied verbatim from vg_desgara.
        nome_gara.Text = vg_desgara

        ' IMMAGINE TERMINALE CLUB
        Dim pbP As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The club image sits in the page footer, so it repeats on every page rather than only at
        ' the top of the report.
        pbP = Me.Sections("PageFooter1").Controls("Picture3")
        Dim sceltaP As String = vg_club_logo
        If System.IO.File.Exists(sceltaP) = True Then
            pbP.Visible = True
            pbP.Image = New Bitmap(sceltaP)
        Else
            pbP.Visible = False
        End If

        'SPONSOR
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim scelta_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(scelta_sponsor1) = True Then
                ' In single-sponsor mode only vg_club_sponsor1 is used; sponsors 2–8 are ignored
                ' even if their files exist.
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(scelta_sponsor1)
                ' Stretch makes the one image fill the control's bounds, so its proportions may
                ' change to fit the area left by the eight hidden slots.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            'SPONSOR1
            Dim pb1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Slots pair with globals in order: Picture4–Picture7 take sponsors 1–4 and
            ' Picture9–Picture12 take sponsors 5–8. Each slot is shown or hidden independently, so
            ' gaps appear where a sponsor file is missing.
            pb1 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim scelta_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(scelta_sponsor1) = True Then
                pb1.Visible = True
                pb1.Image = New Bitmap(scelta_sponsor1)
            Else
                pb1.Visible = False
            End If

            'SPONSOR2
            Dim pb2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb2 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim scelta_sponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(scelta_sponsor2) = True Then
                pb2.Visible = True
                pb2.Image = New Bitmap(scelta_sponsor2)
            Else
                pb2.Visible = False
            End If


            'SPONSOR3
            Dim pb3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb3 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim scelta_sponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(scelta_sponsor3) = True Then
                pb3.Visible = True
                pb3.Image = New Bitmap(scelta_sponsor3)
            Else
                pb3.Visible = False
            End If


            'SPONSOR4
            Dim pb4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb4 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim scelta_sponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(scelta_sponsor4) = True Then
                pb4.Visible = True
                pb4.Image = New Bitmap(scelta_sponsor4)
            Else
                pb4.Visible = False
            End If

            'SPONSOR5
            Dim pb5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb5 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim scelta_sponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(scelta_sponsor5) = True Then
                pb5.Visible = True
                pb5.Image = New Bitmap(scelta_sponsor5)
            Else
                pb5.Visible = False
            End If


            'SPONSOR6
            Dim pb6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb6 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim scelta_sponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(scelta_sponsor6) = True Then
                pb6.Visible = True
                pb6.Image = New Bitmap(scelta_sponsor6)
            Else
                pb6.Visible = False
            End If


            'SPONSOR7
            Dim pb7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb7 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim scelta_sponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(scelta_sponsor7) = True Then
                pb7.Visible = True
                pb7.Image = New Bitmap(scelta_sponsor7)
            Else
                pb7.Visible = False
            End If

            'SPONSOR8
            Dim pb8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            pb8 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim scelta_sponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(scelta_sponsor8) = True Then
                pb8.Visible = True
                pb8.Image = New Bitmap(scelta_sponsor8)
            Else
                pb8.Visible = False
            End If
        End If

        'LOGO MP
        Dim pb0 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        pb0 = Me.Sections("PageFooter1").Controls("Picture2")

        ' The application logo is read from a Miscellaneus subfolder under the application's base
        ' directory. Only the concatenated string is passed to Path.Combine, so the path is formed
        ' by plain string joining.
        Dim ImageFilename As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(ImageFilename) = True Then
            pb0.Visible = True
            pb0.Image = New Bitmap(ImageFilename)
        Else
            ' Without the file, the footer simply omits the application logo instead of failing.
            pb0.Visible = False
        End If

        ' The first value is weighted by 60 and added to the second; for example, 2 and 15 give
        ' 135. The result is printed in Label4.
        Dim tot_time As Integer = _stringa_aggiuntiva_mask5 * 60 + _stringa_aggiuntiva_mask4

        ' Label3's caption comes from the resource strings, so it follows whichever resource set
        ' the application loads.
        Label3.Text = Resources.Master.Resources.stringhe.F_G_Eval_load2

        ' Resource captions are joined with the race values using fixed separators. For example,
        ' _stringa_aggiuntiva_lab5 = "4", _stringa_aggiuntiva_mask10 = "100" and tot_time 135 give
        ' "<Gara>:   <Campi> = 4,  <Piattelli> = 100,  <load5> 135 <load7>".
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Gara + ":   " + Resources.Master.Resources.stringhe.Generic_Campi + " = " + _stringa_aggiuntiva_lab5 + ",  " + Resources.Master.Resources.stringhe.Generic_Piattelli + " = " + _stringa_aggiuntiva_mask10 + ",  " + Resources.Master.Resources.stringhe.F_G_Eval_load5 + " " + CStr(tot_time) + " " + Resources.Master.Resources.stringhe.F_G_Eval_load7

    End Sub

End Class
