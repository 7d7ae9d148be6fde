' Fills in a section report's header and footer images and texts once, before the report is
' rendered, from global settings and helper functions. Each control is fetched from its section by
' its designer name. Most images are loaded only when their file exists and are hidden otherwise.
' The footer sponsor area has two layouts: when vg_sponsor_all_InOne is 1, one stretched picture
' shows the first sponsor; for any other value, eight separate slots show sponsors one to eight.
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class Cauzioni

    ''' <summary>
    ''' InitializeComponent creates the designer controls, including the fields Picture4 to
    ''' Picture12 and SponsorUnico, that the ReportStart handler later reads and changes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' ReportStart runs before any section is processed, so the images and texts set here apply to
    ''' every page.
    ''' </summary>
    Private Sub Cauzioni_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Dim sca_logo As New Picture
        ' Section and control names must match the names in the designer, because lookups go by
        ' these strings.
        sca_logo = Me.Sections("ReportHeader1").Controls.Item("Picture1")
        Dim scintestazione As New Label
        scintestazione = Me.Sections("ReportHeader1").Controls.Item("Label1")

        ' modifica del 16/01/2017 aggiunto il parametro di stampa "Disciplina"
        Dim stringa_logo As String
        ' The helper receives the current discipline and returns an image path. Unlike the other
        ' images, this logo is hidden only when the path is an empty string; any other value goes
        ' straight to the Bitmap constructor.
        stringa_logo = scelta_logo_stampa(vg_discipline_atene)
        If stringa_logo = "" Then
            sca_logo.Visible = False
        Else
            sca_logo.Image = New System.Drawing.Bitmap(stringa_logo)
        End If

        Dim Scelta_intestazione As String
        ' The header text comes entirely from the helper, replacing whatever text Label1 has in
        ' the designer.
        Scelta_intestazione = scelta_intestazione_stampa()
        scintestazione.Text = Scelta_intestazione

        Dim sca_logo_fed As New Picture
        sca_logo_fed = Me.Sections("ReportHeader1").Controls.Item("Picture13")
        Dim Stringa_logo_fed As String = vg_club_logo_fed
        ' File.Exists returns False for an empty or Nothing path, so an unset logo path hides the
        ' picture instead of being loaded.
        If System.IO.File.Exists(Stringa_logo_fed) Then
            sca_logo_fed.Visible = True
            sca_logo_fed.Image = New System.Drawing.Bitmap(Stringa_logo_fed)
        Else
            sca_logo_fed.Visible = False
        End If


        Dim lbl_des_gara As New Label
        lbl_des_gara = Me.Sections("ReportHeader1").Controls.Item("Label2")
        ' The race description goes into the header as it is stored in vg_desgara, with no check
        ' for an empty value.
        lbl_des_gara.Text = vg_desgara


        Dim sca_sponsor1 As New Picture
        ' The club logo sits in the page footer, while the federation logo above sits in the
        ' report header.
        sca_sponsor1 = Me.Sections("PageFooter1").Controls.Item("Picture3")
        Dim Stringa_sponsor1 As String = vg_club_logo
        If System.IO.File.Exists(Stringa_sponsor1) Then
            sca_sponsor1.Visible = True
            sca_sponsor1.Image = New System.Drawing.Bitmap(Stringa_sponsor1)
        Else
            sca_sponsor1.Visible = False
        End If
        '------------------------------------------------------------------------------------------
        '                   gestione sponsor
        ' inizializzo lo sponsor unico in centro
        '-----------------------------------------------------------------------------------------
        If vg_sponsor_all_InOne = 1 Then
            ' In single-sponsor mode all eight per-slot pictures are hidden, whether or not their
            ' sponsor files exist, so only SponsorUnico can show a sponsor.
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim Stringa_sponsor2 As String = vg_club_sponsor1
            If System.IO.File.Exists(Stringa_sponsor2) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(Stringa_sponsor2)
                ' Stretch makes the one sponsor image fill the whole SponsorUnico box, even if
                ' that changes its proportions.
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            'altrimenti attivo tutti i campi
            Dim sca_sponsor2 As New Picture
            ' Slots map in order: Picture4 to Picture7 take sponsors 1 to 4, and Picture9 to
            ' Picture12 take sponsors 5 to 8. SponsorUnico is not changed in this branch, so its
            ' visibility stays as set in the designer.
            sca_sponsor2 = Me.Sections("PageFooter1").Controls.Item("Picture4")
            Dim Stringa_sponsor2 As String = vg_club_sponsor1
            If System.IO.File.Exists(Stringa_sponsor2) Then
                sca_sponsor2.Visible = True
                sca_sponsor2.Image = New System.Drawing.Bitmap(Stringa_sponsor2)
            Else
                sca_sponsor2.Visible = False
            End If

            Dim sca_sponsor3 As New Picture
            sca_sponsor3 = Me.Sections("PageFooter1").Controls.Item("Picture5")
            Dim Stringa_sponsor3 As String = vg_club_sponsor2
            If System.IO.File.Exists(Stringa_sponsor3) Then
                sca_sponsor3.Visible = True
                sca_sponsor3.Image = New System.Drawing.Bitmap(Stringa_sponsor3)
            Else
                sca_sponsor3.Visible = False
            End If

            Dim sca_sponsor4 As New Picture
            sca_sponsor4 = Me.Sections("PageFooter1").Controls.Item("Picture6")
            Dim Stringa_sponsor4 As String = vg_club_sponsor3
            If System.IO.File.Exists(Stringa_sponsor4) Then
                sca_sponsor4.Visible = True
                sca_sponsor4.Image = New System.Drawing.Bitmap(Stringa_sponsor4)
            Else
                sca_sponsor4.Visible = False
            End If

            Dim sca_sponsor5 As New Picture
            sca_sponsor5 = Me.Sections("PageFooter1").Controls.Item("Picture7")
            Dim Stringa_sponsor5 As String = vg_club_sponsor4
            If System.IO.File.Exists(Stringa_sponsor5) Then
                sca_sponsor5.Visible = True
                sca_sponsor5.Image = New System.Drawing.Bitmap(Stringa_sponsor5)
            Else
                sca_sponsor5.Visible = False
            End If
            Dim sca_sponsor6 As New Picture
            ' Picture8 is skipped here, so the fifth sponsor goes into Picture9.
            sca_sponsor6 = Me.Sections("PageFooter1").Controls.Item("Picture9")
            Dim Stringa_sponsor6 As String = vg_club_sponsor5
            If System.IO.File.Exists(Stringa_sponsor6) Then
                sca_sponsor6.Visible = True
                sca_sponsor6.Image = New System.Drawing.Bitmap(Stringa_sponsor6)
            Else
                sca_sponsor6.Visible = False


            End If
            Dim sca_sponsor7 As New Picture
            sca_sponsor7 = Me.Sections("PageFooter1").Controls.Item("Picture10")
            Dim Stringa_sponsor7 As String = vg_club_sponsor6
            If System.IO.File.Exists(Stringa_sponsor7) Then
                sca_sponsor7.Visible = True
                sca_sponsor7.Image = New System.Drawing.Bitmap(Stringa_sponsor7)
            Else
                sca_sponsor7.Visible = False
            End If
            Dim sca_sponsor8 As New Picture
            sca_sponsor8 = Me.Sections("PageFooter1").Controls.Item("Picture11")
            Dim Stringa_sponsor8 As String = vg_club_sponsor7
            If System.IO.File.Exists(Stringa_sponsor8) Then
                sca_sponsor8.Visible = True
                sca_sponsor8.Image = New System.Drawing.Bitmap(Stringa_sponsor8)
            Else
                sca_sponsor8.Visible = False
            End If
            Dim sca_sponsor9 As New Picture
            sca_sponsor9 = Me.Sections("PageFooter1").Controls.Item("Picture12")
            Dim Stringa_sponsor9 As String = vg_club_sponsor8
            If System.IO.File.Exists(Stringa_sponsor9) Then
                sca_sponsor9.Visible = True
                sca_sponsor9.Image = New System.Drawing.Bitmap(Stringa_sponsor9)
            Else
                sca_sponsor9.Visible = False
            End If

        End If

        '----------------------------------------------------------------------------------------------
        'inizio stampa
        '----------------------------------------------------------------------------------------------


        Dim sca_multipull As New Picture
        sca_multipull = Me.Sections("PageFooter1").Controls.Item("Picture2")
        ' The path is built by appending the relative path to the application base directory.
        ' Combine receives that single joined string, so the logo is looked for in the
        ' Miscellaneus folder under the folder of the running program.
        Dim Stringa_logoMP As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        ' Like the other footer images, this logo is hidden rather than loaded when the file is
        ' missing.
        If System.IO.File.Exists(Stringa_logoMP) Then
            sca_multipull.Visible = True
            sca_multipull.Image = New System.Drawing.Bitmap(Stringa_logoMP)
        Else
            sca_multipull.Visible = False
        End If

    End Sub
End Class
