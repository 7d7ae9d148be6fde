''' <summary>
''' Summary description for Bib.
''' </summary>
Partial Public Class Bib
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs the designer-generated InitializeComponent, which creates the section controls
    ''' (Picture4, Label4, txtbib1, SponsorUnico and the others) that the event handlers below look
    ''' up or use directly.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs once when the report starts, before any detail record is formatted, and sets up the
    ''' header and footer from global settings: the logo, heading text, event description,
    ''' federation and club logos, the sponsor strip, the fixed application logo and which number
    ''' labels are shown.
    ''' </summary>
    Private Sub Bib_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        Dim mioFooter1 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Finds the control by section name and control name, so "PageHeader1" and "Picture1" must
        ' match the names in the designer layout.
        mioFooter1 = Me.Sections("PageHeader1").Controls("Picture1")
        Dim mioHeader1 As New GrapeCity.ActiveReports.SectionReportModel.Label
        mioHeader1 = Me.Sections("PageHeader1").Controls("Label1")

        'LOGO STAMPA
        Dim scelta As String = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
        ' An empty string from scelta_logo_stampa means there is no logo, so the picture is
        ' hidden. Any other value goes straight to the Bitmap constructor with no existence check,
        ' so it must be a path to a readable image.
        If scelta = "" Then
            mioFooter1.Visible = False
        Else
            mioFooter1.Image = New System.Drawing.Bitmap(scelta)
        End If

        'INTESTAZIONE
        Dim intestazione As String = GenericStampe.scelta_intestazione_stampa()
        mioHeader1.Text = intestazione

        Dim mioImgSponsor As New GrapeCity.ActiveReports.SectionReportModel.Picture
        mioImgSponsor = Me.Sections("PageHeader1").Controls("Picture8")
        Dim pathSponsor As String = vg_club_logo_fed
        ' File.Exists returns False for an empty path as well as for a missing file, so an unset
        ' logo setting simply hides the picture.
        If System.IO.File.Exists(pathSponsor) Then
            mioImgSponsor.Visible = True
            mioImgSponsor.Image = New System.Drawing.Bitmap(pathSponsor)
        Else
            mioImgSponsor.Visible = False
        End If

        Dim mioCmp As New GrapeCity.ActiveReports.SectionReportModel.Label
        mioCmp = Me.Sections("PageHeader1").Controls("Label2")
        mioCmp.Text = vg_desgara

        Dim mioFooter3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        mioFooter3 = Me.Sections("PageFooter1").Controls("Picture3")
        Dim pathClub As String = vg_club_logo
        If System.IO.File.Exists(pathClub) Then
            mioFooter3.Visible = True
            mioFooter3.Image = New System.Drawing.Bitmap(pathClub)
        Else
            mioFooter3.Visible = False
        End If

        ' A value of 1 switches to single-sponsor mode: the eight separate footer slots are hidden
        ' and vg_club_sponsor1 alone fills SponsorUnico. Any other value fills the eight slots one
        ' by one and leaves SponsorUnico as the designer set it.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            'vg_club_sponsor1 diventa unico
            Dim pathSponsorUnico As String = vg_club_sponsor1

            If System.IO.File.Exists(pathSponsorUnico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(pathSponsorUnico)
                ' Stretch scales the single image to the control's full box, whatever the image's
                ' own proportions.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else
            ' Each slot pairs one sponsor path with one footer picture. Sponsors 1 to 4 go to
            ' Picture4 through Picture7, and each picture is hidden when its file is absent.
            Dim mioFooter4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            mioFooter4 = Me.Sections("PageFooter1").Controls("Picture4")
            Dim pathSponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(pathSponsor1) Then
                mioFooter4.Visible = True
                mioFooter4.Image = New System.Drawing.Bitmap(pathSponsor1)
            Else
                mioFooter4.Visible = False
            End If

            Dim mioFooter5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            mioFooter5 = Me.Sections("PageFooter1").Controls("Picture5")
            Dim pathSponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(pathSponsor2) Then
                mioFooter5.Visible = True
                mioFooter5.Image = New System.Drawing.Bitmap(pathSponsor2)
            Else
                mioFooter5.Visible = False
            End If

            Dim mioFooter6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            mioFooter6 = Me.Sections("PageFooter1").Controls("Picture6")
            Dim pathSponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(pathSponsor3) Then
                mioFooter6.Visible = True
                mioFooter6.Image = New System.Drawing.Bitmap(pathSponsor3)
            Else
                mioFooter6.Visible = False
            End If

            Dim mioFooter7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            mioFooter7 = Me.Sections("PageFooter1").Controls("Picture7")
            Dim pathSponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(pathSponsor4) Then
                mioFooter7.Visible = True
                mioFooter7.Image = New System.Drawing.Bitmap(pathSponsor4)
            Else
                mioFooter7.Visible = False
            End If

            Dim mioFooter8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' The order of the slots is not sequential: sponsors 5 to 7 go to Picture10 through
            ' Picture12, and sponsor 8 goes to Picture9.
            mioFooter8 = Me.Sections("PageFooter1").Controls("Picture10")
            Dim pathSponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(pathSponsor5) Then
                mioFooter8.Visible = True
                mioFooter8.Image = New System.Drawing.Bitmap(pathSponsor5)
            Else
                mioFooter8.Visible = False
            End If

            Dim mioFooter9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            mioFooter9 = Me.Sections("PageFooter1").Controls("Picture11")
            Dim pathSponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(pathSponsor6) Then
                mioFooter9.Visible = True
                mioFooter9.Image = New System.Drawing.Bitmap(pathSponsor6)
            Else
                mioFooter9.Visible = False
            End If

            Dim mioFooter10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            mioFooter10 = Me.Sections("PageFooter1").Controls("Picture12")
            Dim pathSponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(pathSponsor7) Then
                mioFooter10.Visible = True
                mioFooter10.Image = New System.Drawing.Bitmap(pathSponsor7)
            Else
                mioFooter10.Visible = False
            End If

            Dim mioFooter11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor 8 fills Picture9, the one slot that sits out of numeric order.
            mioFooter11 = Me.Sections("PageFooter1").Controls("Picture9")
            Dim pathSponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(pathSponsor8) Then
                mioFooter11.Visible = True
                mioFooter11.Image = New System.Drawing.Bitmap(pathSponsor8)
            Else
                mioFooter11.Visible = False
            End If
        End If

        Dim mioFooter2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        mioFooter2 = Me.Sections("PageFooter1").Controls("Picture2")
        ' Path.Combine gets one argument here, so the path is just the plain concatenation of the
        ' application base directory and the relative file name.
        Dim path_logo As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(path_logo) Then
            mioFooter2.Visible = True
            mioFooter2.Image = New System.Drawing.Bitmap(path_logo)
        Else
            mioFooter2.Visible = False
        End If

        ' appo_num decides which number labels are visible. For example, 1 shows only Label5, and
        ' 4 shows only Label7. A value outside 0 to 4 matches no case and leaves every label as
        ' the designer set it.
        Select Case appo_num 'gestione della visualizzazione dei vari numeri
            Case 0
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False
            Case 1
                Label4.Visible = False
                Label5.Visible = True
                Label6.Visible = False
                Label7.Visible = False
            Case 2
                Label4.Visible = True
                Label5.Visible = False
                Label6.Visible = True
                Label7.Visible = False
                ' Only case 2 changes colours: it gives Label4 a black background and turns
                ' txtbib1 and Label6 white so they stay readable on it. No other case resets these
                ' colours.
                Label4.BackColor = Color.Black
                txtbib1.ForeColor = Color.White
                Label6.ForeColor = Color.White
            Case 3
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = True
                Label7.Visible = False
            Case 4
                Label4.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Fires once for each detail record, after its bound fields have been filled and before the
    ''' section is rendered.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Takes at most the first 20 characters of the name and turns each "?" into an apostrophe.
        ' For example, "D?ANGELO MARIO" becomes "D'ANGELO MARIO", and a 25-character name is cut
        ' to 20. Mid returns the whole text when it is shorter than 20 characters.
        Label3.Text = Replace(Mid(txtnome1.Text, 1, 20), "?", "'")

        ' Forces a page break after every detail section, so each record is printed on a page of
        ' its own.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub

End Class
