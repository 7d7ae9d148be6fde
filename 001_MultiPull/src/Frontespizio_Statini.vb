' Fills the report's header and footer pictures and labels before the report runs. Each image is
' loaded from a file path held in shared settings and is shown only when that file exists;
' otherwise its control is hidden. The header gets the company logo, the header text, the
' federation logo and the competition name. The footer gets the club image, then either one
' stretched sponsor picture or eight separate sponsor slots, chosen by a global flag, and finally
' a fixed background image from the application folder. The detail section sets one label from
' localized resources.
Imports System.Drawing.Printing
Imports System.IO

Public Class Frontespizio_Statini
    Private Sub Frontespizio_Statini_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        ' Each control is found by its designer name inside a named section, so these strings must
        ' match the report layout exactly. The New instance is discarded at once by the lookup on
        ' the next line.
        Dim appo1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        appo1 = Me.Sections("ReportHeader1").Controls("Picture1")
        Dim appo2 As New GrapeCity.ActiveReports.SectionReportModel.Label
        appo2 = Me.Sections("ReportHeader1").Controls("Label1")
        ' An empty path hides the logo. Any other value goes straight into a Bitmap, so here the
        ' file itself is not checked for existence as it is for the other images.
        Dim logo_soc As String = scelta_logo_stampa(vg_discipline_atene)
        If logo_soc = "" Then
            appo1.Visible = False
        Else
            appo1.Image = New Bitmap(logo_soc)
        End If
        Dim intestazione_soc As String = scelta_intestazione_stampa()
        appo2.Text = intestazione_soc
        'MESSO QUI SETTAGGIO LOGO_FED 28-01-2020
        Dim appo4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        appo4 = Me.Sections("ReportHeader1").Controls("Picture13")
        Dim path_logo_fed As String = vg_club_logo_fed
        ' File.Exists returns False for Nothing, empty or unreachable paths, so an unset setting
        ' hides the picture instead of raising an error.
        If System.IO.File.Exists(path_logo_fed) Then
            appo4.Visible = True
            appo4.Image = New Bitmap(path_logo_fed)
        Else
            appo4.Visible = False
        End If
        Dim appo5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        appo5 = Me.Sections("ReportHeader1").Controls("Label2")
        appo5.Text = appo ' NOME DELLA GARA
        'SotoFondo
        Dim app_foot As New GrapeCity.ActiveReports.SectionReportModel.Picture
        app_foot = Me.Sections("PageFooter1").Controls("Picture3")
        Dim path_foot As String = vg_club_logo
        If System.IO.File.Exists(path_foot) Then
            app_foot.Visible = True
            app_foot.Image = New Bitmap(path_foot)
        Else
            app_foot.Visible = False
        End If
        ' FINE SotoFondo
        If vg_sponsor_all_InOne = 1 Then
            ' These are the same eight footer slots that the other branch fills by name. They are
            ' hidden here so they do not print over the single sponsor image.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            ' Only the first sponsor setting is used in this layout. Sponsors two to eight are
            ' ignored.
            Dim path_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(path_sponsor1) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(path_sponsor1)
                ' Stretch scales the image to the control's bounds, so the logo takes the size of
                ' the SponsorUnico box.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Slots map in order: sponsor1 to Picture4, sponsor2 to Picture5, and so on through
            ' sponsor4 to Picture7. The names then skip Picture8, so sponsor5 to sponsor8 go to
            ' Picture9 through Picture12. For example, if only the sponsor3 file is missing,
            ' Picture6 is hidden and the other seven print.
            Dim app_foot2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot2 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim path_foot2 As String = vg_club_sponsor1

            If System.IO.File.Exists(path_foot2) Then
                app_foot2.Visible = True
                app_foot2.Image = New Bitmap(path_foot2)
            Else
                app_foot2.Visible = False
            End If
            Dim app_foot25 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot25 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim path_foot25 As String = vg_club_sponsor2
            If System.IO.File.Exists(path_foot25) Then
                app_foot25.Visible = True
                app_foot25.Image = New Bitmap(path_foot25)
            Else
                app_foot25.Visible = False
            End If
            Dim app_foot26 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot26 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim path_foot26 As String = vg_club_sponsor3
            If System.IO.File.Exists(path_foot26) Then
                app_foot26.Visible = True
                app_foot26.Image = New Bitmap(path_foot26)
            Else
                app_foot26.Visible = False
            End If
            Dim app_foot27 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot27 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim path_foot27 As String = vg_club_sponsor4
            If System.IO.File.Exists(path_foot27) Then
                app_foot27.Visible = True
                app_foot27.Image = New Bitmap(path_foot27)
            Else
                app_foot27.Visible = False
            End If
            Dim app_foot28 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot28 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim path_foot28 As String = vg_club_sponsor5
            If System.IO.File.Exists(path_foot28) Then
                app_foot28.Visible = True
                app_foot28.Image = New Bitmap(path_foot28)
            Else
                app_foot28.Visible = False
            End If
            Dim app_foot29 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot29 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim path_foot29 As String = vg_club_sponsor6
            If System.IO.File.Exists(path_foot29) Then
                app_foot29.Visible = True
                app_foot29.Image = New Bitmap(path_foot29)
            Else
                app_foot29.Visible = False
            End If
            Dim app_foot30 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot30 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim path_foot30 As String = vg_club_sponsor7
            If System.IO.File.Exists(path_foot30) Then
                app_foot30.Visible = True
                app_foot30.Image = New Bitmap(path_foot30)
            Else
                app_foot30.Visible = False
            End If
            Dim app_foot31 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            app_foot31 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim path_foot31 As String = vg_club_sponsor8
            If System.IO.File.Exists(path_foot31) Then
                app_foot31.Visible = True
                app_foot31.Image = New Bitmap(path_foot31)
            Else
                app_foot31.Visible = False
            End If
        End If
        '--------FINE CONTROLLO STAMPA FOOTER----------
        Dim picFondo As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picFondo = Me.Sections("PageFooter1").Controls("Picture2")
        ' Path.Combine with one argument just returns the string built by concatenation. This
        ' works because BaseDirectory normally ends with a directory separator.
        Dim PathFondo As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(PathFondo) Then
            picFondo.Visible = True
            picFondo.Image = New Bitmap(PathFondo)
        Else
            picFondo.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Format runs for each detail record before it is rendered, so the label text is set again for
    ''' every record.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        Label3.Text = Global.Resources.Master.Resources.stringhe.Generic_Statini
    End Sub
End Class
