' Fills a section report's page header and footer once at report start, then formats each detail
' record as it is laid out. At ReportStart, controls are fetched by name from the PageHeader1 and
' PageFooter1 sections and given text or images from shared vg_ values, with most images shown
' only if their file exists. In the Detail1 Format handler, three code fields index a
' semicolon-separated list of type names to fill visible labels, and each detail section forces a
' page break after itself.
Imports GrapeCity.ActiveReports.SectionReportModel
Imports GrapeCity.ActiveReports

Public Class MenuPiazzola3

    ''' <summary>
    ''' Runs once before layout, so the header and footer content set here repeats unchanged on
    ''' every page.
    ''' </summary>
    Private Sub Menu_Piazzola3_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        Dim pic1 As New Picture
        pic1 = CType(Me.Sections("PageHeader1").Controls("Picture1"), Picture)
        Dim lab1 As New Label
        lab1 = CType(Me.Sections("PageHeader1").Controls("Label1"), Label)

        Dim s1 As String = scelta_logo_stampa(vg_discipline_atene)

        ' An empty path from scelta_logo_stampa hides the logo; a non-empty one is loaded as
        ' given.
        If s1 = "" Then
            pic1.Visible = False
        Else
            pic1.Image = New Bitmap(s1)
        End If
        Dim s2 As String = scelta_intestazione_stampa()
        lab1.Text = s2


        Dim pic5 As New Picture
        pic5 = CType(Me.Sections("PageHeader1").Controls("Picture13"), Picture)
        Dim s8 As String = vg_club_logo_fed
        ' File.Exists is false for a missing, empty or Nothing path, so any of these hides the
        ' picture instead of loading it.
        If IO.File.Exists(s8) Then
            pic5.Visible = True
            pic5.Image = New Bitmap(s8)
        Else
            pic5.Visible = False
        End If

        Dim lab2 As New Label
        lab2 = CType(Me.Sections("PageHeader1").Controls("Label2"), Label)
        lab2.Text = vg_desgara

        Dim pic3 As New Picture
        pic3 = CType(Me.Sections("PageFooter1").Controls("Picture3"), Picture)
        Dim s4 As String = vg_club_logo
        If IO.File.Exists(s4) Then
            pic3.Visible = True
            pic3.Image = New Bitmap(s4)
        Else
            pic3.Visible = False
        End If


        ' A value of 1 hides all eight sponsor slots and shows only vg_club_sponsor1, stretched
        ' over SponsorUnico; any other value fills Picture4–Picture7 and Picture9–Picture12 from
        ' sponsors 1 to 8 in that order.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False

            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim s3 As String = vg_club_sponsor1
            If IO.File.Exists(s3) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New Bitmap(s3)
                SponsorUnico.SizeMode = SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If

        Else
            ' Each slot follows the same show-if-file-exists, otherwise-hide pattern, so an absent
            ' sponsor just leaves its slot empty.
            Dim pic4 As New Picture
            pic4 = CType(Me.Sections("PageFooter1").Controls("Picture4"), Picture)
            Dim s3 As String = vg_club_sponsor1
            If IO.File.Exists(s3) Then
                pic4.Visible = True
                pic4.Image = New Bitmap(s3)
            Else
                pic4.Visible = False
            End If

            Dim pic41 As New Picture
            pic41 = CType(Me.Sections("PageFooter1").Controls("Picture5"), Picture)
            Dim s41 As String = vg_club_sponsor2
            If IO.File.Exists(s41) Then
                pic41.Visible = True
                pic41.Image = New Bitmap(s41)
            Else
                pic41.Visible = False
            End If

            Dim pic42 As New Picture
            pic42 = CType(Me.Sections("PageFooter1").Controls("Picture6"), Picture)
            Dim s42 As String = vg_club_sponsor3
            If IO.File.Exists(s42) Then
                pic42.Visible = True
                pic42.Image = New Bitmap(s42)
            Else
                pic42.Visible = False
            End If

            Dim pic43 As New Picture
            pic43 = CType(Me.Sections("PageFooter1").Controls("Picture7"), Picture)
            Dim s43 As String = vg_club_sponsor4
            If IO.File.Exists(s43) Then
                pic43.Visible = True
                pic43.Image = New Bitmap(s43)
            Else
                pic43.Visible = False
            End If

            Dim pic6 As New Picture
            pic6 = CType(Me.Sections("PageFooter1").Controls("Picture9"), Picture)
            Dim s61 As String = vg_club_sponsor5
            If IO.File.Exists(s61) Then
                pic6.Visible = True
                pic6.Image = New Bitmap(s61)
            Else
                pic6.Visible = False
            End If

            Dim pic61 As New Picture
            pic61 = CType(Me.Sections("PageFooter1").Controls("Picture10"), Picture)
            Dim s62 As String = vg_club_sponsor6
            If IO.File.Exists(s62) Then
                pic61.Visible = True
                pic61.Image = New Bitmap(s62)
            Else
                pic61.Visible = False
            End If

            Dim pic62 As New Picture
            pic62 = CType(Me.Sections("PageFooter1").Controls("Picture11"), Picture)
            Dim s63 As String = vg_club_sponsor7
            If IO.File.Exists(s63) Then
                pic62.Visible = True
                pic62.Image = New Bitmap(s63)
            Else
                pic62.Visible = False
            End If

            Dim pic63 As New Picture
            pic63 = CType(Me.Sections("PageFooter1").Controls("Picture12"), Picture)
            Dim s64 As String = vg_club_sponsor8
            If IO.File.Exists(s64) Then
                pic63.Visible = True
                pic63.Image = New Bitmap(s64)
            Else
                pic63.Visible = False
            End If
        End If

        Dim pic2 As New Picture
        pic2 = CType(Me.Sections("PageFooter1").Controls("Picture2"), Picture)
        ' The footer image is looked for in the Miscellaneus folder under the application's base
        ' directory.
        Dim s5 As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/LanvoMex1.png")
        If IO.File.Exists(s5) Then
            pic2.Visible = True
            pic2.Image = New Bitmap(s5)
        Else
            pic2.Visible = False
        End If

        ' Long Label3 text gets a smaller font: 33 to 39 characters lose 4 points and 40 or more
        ' lose 12, so 35 characters at 20 points become 16 and 45 characters become 8. The ranges
        ' do not overlap, so at most one reduction applies.
        If Len(Label3.Text) > 32 And Len(Label3.Text) < 40 Then
            Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 4)
        End If

        If Len(Label3.Text) >= 40 Then
            Label3.Font = New Font(Label3.Font.Name, Label3.Font.Size - 12)
        End If

    End Sub

    ''' <summary>
    ''' Runs for each detail record before rendering, turning its three stored type codes into
    ''' readable labels.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' These fields only supply codes for the labels below, so they are kept off the printed
        ' page.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False


        Dim testo_singolo As String = ""
        Dim testo_doppietta As String = ""


        Label4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " n.:"

        testo_singolo = Resources.Master.Resources.stringhe.F_Setup_load25
        testo_doppietta = Resources.Master.Resources.stringhe.F_Setup_load26

        ' Each code's text is converted implicitly to an array index: with the list "A;-;B", code
        ' 1 gives "-". A non-numeric code or one past the end of the list raises an exception.
        Dim filestring() As String
        filestring = Split(stringa_elenco_tipi_clays, ";")
        Label5.Text = filestring(txttipo_lancio11.Text)
        Label6.Text = filestring(txttipo_lancio21.Text)
        Label7.Text = filestring(txttipo_lancio31.Text)

        ' A "-" entry names no type, so the label describes the shot instead: a one-character
        ' piattello text gives the single text, and any other length, empty included, gives the
        ' double text.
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

        ' Set on every format call, so each detail record ends up on its own page.
        Detail1.NewPage = NewPage.After
    End Sub

End Class
