' Fills a section report's header, footer and detail band at run time. When the report starts,
' ReportStart places the header logos and titles from values held outside this class. It fills the
' footer with either eight separate sponsor pictures or one stretched picture, and hides any
' picture whose file does not exist. For each detail record, Detail1_Format turns the codes in
' hidden text boxes into labels taken from a semicolon list, replaces "-" entries with a single or
' double wording, and starts a new page after the record.
Imports System.IO
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class MenuPiazzola6

    ''' <summary>
    ''' Runs once before any section is formatted, so every control changed here keeps its image,
    ''' text and visibility on all pages.
    ''' </summary>
    Private Sub Menu_Piazzola6_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart


        Dim logo_disciplina As New GrapeCity.ActiveReports.SectionReportModel.Picture
        logo_disciplina = DirectCast(Me.Sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)

        Dim intestazione_manifestazione As New GrapeCity.ActiveReports.SectionReportModel.Label
        intestazione_manifestazione = DirectCast(Me.Sections("PageHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)

        Dim pathlogo_1 As String

        ' An empty returned path is the only case that hides the header logo; any other value is
        ' opened as a bitmap without checking that the file exists.
        pathlogo_1 = scelta_logo_stampa(vg_discipline_atene)
        If pathlogo_1 = "" Then
            logo_disciplina.Visible = False
        Else
            logo_disciplina.Image = New Bitmap(pathlogo_1)
        End If
        Dim intestazione_manifestazione_scelta As String
        intestazione_manifestazione_scelta = scelta_intestazione_stampa()
        intestazione_manifestazione.Text = intestazione_manifestazione_scelta

        Dim logofed As New Picture
        logofed = DirectCast(Me.Sections("PageHeader1").Controls("Picture13"), Picture)
        Dim scelta_logo_fed As String = vg_club_logo_fed
        ' Each optional picture below follows the same pattern: it is shown and loaded only when
        ' its file exists, otherwise it is hidden so that no empty frame prints.
        If System.IO.File.Exists(scelta_logo_fed) = True Then
            logofed.Visible = True
            logofed.Image = New Bitmap(scelta_logo_fed)
        Else
            logofed.Visible = False
        End If

        Dim desgara As New Label
        desgara = DirectCast(Me.Sections("PageHeader1").Controls("Label2"), Label)
        desgara.Text = vg_desgara

        Dim logo As New Picture
        logo = DirectCast(Me.Sections("PageFooter1").Controls("Picture3"), Picture)
        Dim scelta_logo As String = vg_club_logo
        If System.IO.File.Exists(scelta_logo) = True Then
            logo.Visible = True
            logo.Image = New Bitmap(scelta_logo)
        Else
            logo.Visible = False
        End If
        ' sponsor 2&3&4&5&6&7&8
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False
            Dim scelta_sponsor As String = vg_club_sponsor1
            If System.IO.File.Exists(scelta_sponsor) = True Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(scelta_sponsor)
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else

            ' Sponsors 1 to 8 map, in order, to footer pictures Picture4, 5, 6, 7, 9, 10, 11 and
            ' 12, skipping Picture8.
            Dim sponsor1 As New Picture
            sponsor1 = DirectCast(Me.Sections("PageFooter1").Controls("Picture4"), Picture)
            Dim scelta_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(scelta_sponsor1) = True Then
                sponsor1.Visible = True
                sponsor1.Image = New Bitmap(scelta_sponsor1)
            Else
                sponsor1.Visible = False
            End If

            Dim sponsor2 As New Picture
            sponsor2 = DirectCast(Me.Sections("PageFooter1").Controls("Picture5"), Picture)
            Dim scelta_sponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(scelta_sponsor2) = True Then
                sponsor2.Visible = True
                sponsor2.Image = New Bitmap(scelta_sponsor2)
            Else
                sponsor2.Visible = False
            End If
            Dim sponsor3 As New Picture
            sponsor3 = DirectCast(Me.Sections("PageFooter1").Controls("Picture6"), Picture)
            Dim scelta_sponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(scelta_sponsor3) = True Then
                sponsor3.Visible = True
                sponsor3.Image = New Bitmap(scelta_sponsor3)
            Else
                sponsor3.Visible = False
            End If
            Dim sponsor4 As New Picture
            sponsor4 = DirectCast(Me.Sections("PageFooter1").Controls("Picture7"), Picture)
            Dim scelta_sponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(scelta_sponsor4) = True Then
                sponsor4.Visible = True
                sponsor4.Image = New Bitmap(scelta_sponsor4)
            Else
                sponsor4.Visible = False
            End If
            Dim sponsor5 As New Picture
            sponsor5 = DirectCast(Me.Sections("PageFooter1").Controls("Picture9"), Picture)
            Dim scelta_sponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(scelta_sponsor5) = True Then
                sponsor5.Visible = True
                sponsor5.Image = New Bitmap(scelta_sponsor5)
            Else
                sponsor5.Visible = False
            End If
            Dim sponsor6 As New Picture
            sponsor6 = DirectCast(Me.Sections("PageFooter1").Controls("Picture10"), Picture)
            Dim scelta_sponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(scelta_sponsor6) = True Then
                sponsor6.Visible = True
                sponsor6.Image = New Bitmap(scelta_sponsor6)
            Else
                sponsor6.Visible = False
            End If
            Dim sponsor7 As New Picture
            sponsor7 = DirectCast(Me.Sections("PageFooter1").Controls("Picture11"), Picture)
            Dim scelta_sponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(scelta_sponsor7) = True Then
                sponsor7.Visible = True
                sponsor7.Image = New Bitmap(scelta_sponsor7)
            Else
                sponsor7.Visible = False
            End If
            Dim sponsor8 As New Picture
            sponsor8 = DirectCast(Me.Sections("PageFooter1").Controls("Picture12"), Picture)
            Dim scelta_sponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(scelta_sponsor8) = True Then
                sponsor8.Visible = True
                sponsor8.Image = New Bitmap(scelta_sponsor8)
            Else
                sponsor8.Visible = False
            End If

        End If

        Dim logomultipull As New Picture
        logomultipull = DirectCast(Me.Sections("PageFooter1").Controls("Picture2"), Picture)

        ' The bundled application logo is looked up in a Miscellaneus folder under the
        ' application's base directory.
        Dim scelta_logo_mp As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(scelta_logo_mp) = True Then
            logomultipull.Visible = True
            logomultipull.Image = New Bitmap(scelta_logo_mp)
        Else
            logomultipull.Visible = False
        End If

        ' Long titles get a smaller font so they fit. Lengths 33 to 39 lose 4 points and lengths
        ' of 40 or more lose 12, so a 35-character text at 20 pt prints at 16 pt. Texts of 32
        ' characters or fewer keep their size.
        If Len(Label3.Text) > 32 And Len(Label3.Text) < 40 Then
            Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 4)
        End If
        If Len(Label3.Text) >= 40 Then
            Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 12)
        End If

    End Sub
    ''' <summary>
    ''' Runs for each detail record after its fields are bound, so the hidden text boxes already
    ''' hold that record's values.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As EventArgs) Handles Detail1.Format

        ' The six code boxes are only inputs for the labels below, so they are hidden rather than
        ' printed.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False
        txttipo_lancio41.Visible = False
        txttipo_lancio51.Visible = False
        txttipo_lancio61.Visible = False

        Dim arr_tipo_lancio() As String
        Dim testo_singolo As String = ""
        Dim testo_doppietta As String = ""
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola + " n.:"
        testo_singolo = Resources.Master.Resources.stringhe.F_Setup_load25
        testo_doppietta = Resources.Master.Resources.stringhe.F_Setup_load26
        ' Each code box's text is converted implicitly to an integer index into this list, so a
        ' code of "2" selects the third entry. A code that is not numeric, or one beyond the last
        ' entry, raises an error during formatting.
        arr_tipo_lancio = Split(stringa_elenco_tipi_clays, ";")
        Label5.Text = arr_tipo_lancio(txttipo_lancio11.Text)
        Label6.Text = arr_tipo_lancio(txttipo_lancio21.Text)
        Label7.Text = arr_tipo_lancio(txttipo_lancio31.Text)
        Label8.Text = arr_tipo_lancio(txttipo_lancio41.Text)
        Label9.Text = arr_tipo_lancio(txttipo_lancio51.Text)
        Label10.Text = arr_tipo_lancio(txttipo_lancio61.Text)

        ' An entry of "-" means no named type. The label then depends on the matching piattello
        ' box: a text of exactly one character gives the single wording, and any other length,
        ' including empty, gives the double wording.
        If Label5.Text = "-" Then
            If Len(txtpiattello11.Text) = 1 Then
                Label5.Text = testo_singolo
            Else
                Label5.Text = testo_doppietta
            End If
        End If

        If Label6.Text = "-" Then
            If Len(txtpiattello21.Text) = 1 Then
                Label6.Text = testo_singolo
            Else
                Label6.Text = testo_doppietta
            End If
        End If
        If Label7.Text = "-" Then
            If Len(txtpiattello31.Text) = 1 Then
                Label7.Text = testo_singolo
            Else
                Label7.Text = testo_doppietta
            End If
        End If
        If Label8.Text = "-" Then
            If Len(txtpiattello41.Text) = 1 Then
                Label8.Text = testo_singolo
            Else
                Label8.Text = testo_doppietta
            End If
        End If
        If Label9.Text = "-" Then
            If Len(txtpiattello51.Text) = 1 Then
                Label9.Text = testo_singolo
            Else
                Label9.Text = testo_doppietta
            End If
        End If
        If Label10.Text = "-" Then
            If Len(txtpiattello61.Text) = 1 Then
                Label10.Text = testo_singolo
            Else
                Label10.Text = testo_doppietta
            End If
        End If

        ' Setting this on every format puts each detail record on its own page.
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After
    End Sub

End Class
