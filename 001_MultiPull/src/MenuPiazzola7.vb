' Fills a sectioned report's page header and footer with logos, a heading, an event description
' and sponsor images, then formats each detail record by turning throw-type codes into readable
' labels. The ReportStart handler runs once before rendering and reads shared global values (the
' vg_ variables and the helpers on GenericStampe). Each image is loaded only when its file exists,
' and the picture control is hidden otherwise. Detail1_Format runs for every detail section,
' decodes seven codes against a semicolon-separated list and forces a page break after each
' record.
Imports GrapeCity.ActiveReports

''' <summary>
''' Summary description for MenuPiazzola7.
''' </summary>
Partial Public Class MenuPiazzola7

  ''' <summary>
  ''' Controls are found by section and control name, so a renamed control in the designer makes
  ''' CType return Nothing and the next property access throw. The Picture and Label objects created
  ''' by New in each Dim are discarded at once by the lookup that follows.
  ''' </summary>
  Private Sub Menu_Piazzola7_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
    Dim vl_immagine As New GrapeCity.ActiveReports.SectionReportModel.Picture
    vl_immagine = CType(Me.Sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
    Dim vl_Label1 As New GrapeCity.ActiveReports.SectionReportModel.Label
    vl_Label1 = CType(Me.Sections("PageHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)
    Dim vl_path_logo As String
    ' An empty path from the logo helper hides the header picture. Any other value is passed
    ' straight to the Bitmap constructor.
    vl_path_logo = GenericStampe.scelta_logo_stampa(vg_discipline_atene)
    If vl_path_logo = "" Then
      vl_immagine.Visible = False
    Else
      vl_immagine.Image = New System.Drawing.Bitmap(vl_path_logo)
    End If

    'scrivo intestazione 
    Dim vl_intestazione As String
    vl_intestazione = GenericStampe.scelta_intestazione_stampa
    vl_Label1.Text = vl_intestazione

    'carico anche il logo della federazione in alto a destra ........
    Dim vl_immagine2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
    vl_immagine2 = CType(Me.Sections("PageHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
    Dim vl_path_logo2 As String = vg_club_logo_fed
    ' Visibility is set in both branches, so the result never depends on the designer's default
    ' for the control.
    If System.IO.File.Exists(vl_path_logo2) Then
      vl_immagine2.Visible = True
      vl_immagine2.Image = New System.Drawing.Bitmap(vl_path_logo2)
    Else
      vl_immagine2.Visible = False
    End If

    'scrivo descrizione gara 
    Dim vl_desgara As New GrapeCity.ActiveReports.SectionReportModel.Label
    vl_desgara = CType(Me.Sections("PageHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
    vl_desgara.Text = vg_desgara

    'scrivo anche il logo del club in basso a destra ........
    Dim vl_immagine3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
    vl_immagine3 = CType(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
    Dim vl_path_logo3 As String = vg_club_logo
    If System.IO.File.Exists(vl_path_logo3) Then
      vl_immagine3.Visible = True
      vl_immagine3.Image = New System.Drawing.Bitmap(vl_path_logo3)
    Else
      vl_immagine3.Visible = False
    End If

    'Adesso ciclo sugli sponsor da scrivere nel piede immagine .....
    If vg_sponsor_all_InOne = 1 Then
      Picture4.Visible = False
      Picture5.Visible = False
      Picture6.Visible = False
      Picture7.Visible = False
      Picture9.Visible = False
      Picture10.Visible = False
      Picture11.Visible = False
      Picture12.Visible = False
      Dim vl_path_sponsor1 As String = vg_club_sponsor1
      If System.IO.File.Exists(vl_path_sponsor1) Then
        SponsorUnico.Visible = True
        SponsorUnico.Image = New System.Drawing.Bitmap(vl_path_sponsor1)
        SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
      Else
        SponsorUnico.Visible = False
      End If
    Else
      ' Sponsors 1 to 4 go to Picture4 to Picture7 and sponsors 5 to 8 go to Picture9 to
      ' Picture12. The numbering skips Picture8, and each slot is shown only if its file exists.
      Dim vl_immagine4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine4 = CType(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor1 As String = vg_club_sponsor1
      If System.IO.File.Exists(vl_path_sponsor1) Then
        vl_immagine4.Visible = True
        vl_immagine4.Image = New System.Drawing.Bitmap(vl_path_sponsor1)
      Else
        vl_immagine4.Visible = False
      End If
      Dim vl_immagine5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine5 = CType(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor2 As String = vg_club_sponsor2
      If System.IO.File.Exists(vl_path_sponsor2) Then
        vl_immagine5.Visible = True
        vl_immagine5.Image = New System.Drawing.Bitmap(vl_path_sponsor2)
      Else
        vl_immagine5.Visible = False
      End If
      Dim vl_immagine6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine6 = CType(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor3 As String = vg_club_sponsor3
      If System.IO.File.Exists(vl_path_sponsor3) Then
        vl_immagine6.Visible = True
        vl_immagine6.Image = New System.Drawing.Bitmap(vl_path_sponsor3)
      Else
        vl_immagine6.Visible = False
      End If
      Dim vl_immagine7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine7 = CType(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor4 As String = vg_club_sponsor4
      If System.IO.File.Exists(vl_path_sponsor4) Then
        vl_immagine7.Visible = True
        vl_immagine7.Image = New System.Drawing.Bitmap(vl_path_sponsor4)
      Else
        vl_immagine7.Visible = False
      End If
      Dim vl_immagine8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine8 = CType(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor5 As String = vg_club_sponsor5
      If System.IO.File.Exists(vl_path_sponsor5) Then
        vl_immagine8.Visible = True
        vl_immagine8.Image = New System.Drawing.Bitmap(vl_path_sponsor5)
      Else
        vl_immagine8.Visible = False
      End If
      Dim vl_immagine9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine9 = CType(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor6 As String = vg_club_sponsor6
      If System.IO.File.Exists(vl_path_sponsor6) Then
        vl_immagine9.Visible = True
        vl_immagine9.Image = New System.Drawing.Bitmap(vl_path_sponsor6)
      Else
        vl_immagine9.Visible = False
      End If
      Dim vl_immagine10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine10 = CType(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor7 As String = vg_club_sponsor7
      If System.IO.File.Exists(vl_path_sponsor7) Then
        vl_immagine10.Visible = True
        vl_immagine10.Image = New System.Drawing.Bitmap(vl_path_sponsor7)
      Else
        vl_immagine10.Visible = False
      End If
      Dim vl_immagine11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
      vl_immagine11 = CType(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
      Dim vl_path_sponsor8 As String = vg_club_sponsor8
      If System.IO.File.Exists(vl_path_sponsor8) Then
        vl_immagine11.Visible = True
        vl_immagine11.Image = New System.Drawing.Bitmap(vl_path_sponsor8)
      Else
        vl_immagine11.Visible = False
      End If
    End If

    'adesso carico il logo del programma in piede della pagina
    '
    Dim vl_immagine12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
    vl_immagine12 = CType(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
    ' Path.Combine gets a single element here, so the path is just BaseDirectory concatenated with
    ' the relative part. That works because BaseDirectory normally ends with a separator.
    Dim vl_path_logo_multipull As String = System.IO.Path.Combine(New String() _
                 {System.AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyMELRITRA.png"})
    If System.IO.File.Exists(vl_path_logo_multipull) Then
      vl_immagine12.Visible = True
      vl_immagine12.Image = New System.Drawing.Bitmap(vl_path_logo_multipull)
    Else
      vl_immagine12.Visible = False
    End If
    ' controllo il font per dati più lunghi
    If Len(Label3.Text) > 32 And Len(Label3.Text) < 40 Then
      Me.Label3.Font = New Drawing.Font(Label3.Font.Name, Label3.Font.Size - 4)
    End If
    If Len(Label3.Text) >= 40 Then
      Me.Label3.Font = New Drawing.Font(Label3.Font.Name, Label3.Font.Size - 12)
    End If

  End Sub

  ''' <summary>
  ''' Runs once for each detail record. It reads the record's bound text boxes and rewrites Label4
  ''' to Label11 before the section is rendered.
  ''' </summary>
  Private Sub Detail1_Format(ByVal sender As System.Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format
    'qui nascondo le caselle dove non ci sono i dati
    txttipo_lancio11.Visible = False
    txttipo_lancio21.Visible = False
    txttipo_lancio31.Visible = False
    txttipo_lancio41.Visible = False
    txttipo_lancio51.Visible = False
    txttipo_lancio61.Visible = False
    txttipo_lancio71.Visible = False
    'qui traduco da codice a descrizione tipo lancio....prima decodifico array
    Dim vl_tipo_lancio() As String

    Dim testo_singolo As String = ""
    Dim testo_doppietta As String = ""
    ' The caption and the single/double fallback texts come from the localized string resources,
    ' so they follow the current UI culture.
    Label4.Text = Resources.Master.Resources.stringhe.Generic_Piazzola & " n.:"
    testo_singolo = Resources.Master.Resources.stringhe.F_Setup_load25
    testo_doppietta = Resources.Master.Resources.stringhe.F_Setup_load26

    ' Each code's Text is implicitly converted to an Integer index into the split list. With a
    ' list of "-;A;B", a code of "2" gives "B". Non-numeric text throws InvalidCastException, and
    ' a number beyond the list throws IndexOutOfRangeException.
    vl_tipo_lancio = Split(stringa_elenco_tipi_clays, ";")
    Label5.Text = vl_tipo_lancio(txttipo_lancio11.Text)
    Label6.Text = vl_tipo_lancio(txttipo_lancio21.Text)
    Label7.Text = vl_tipo_lancio(txttipo_lancio31.Text)
    Label8.Text = vl_tipo_lancio(txttipo_lancio41.Text)
    Label9.Text = vl_tipo_lancio(txttipo_lancio51.Text)
    Label10.Text = vl_tipo_lancio(txttipo_lancio61.Text)
    Label11.Text = vl_tipo_lancio(txttipo_lancio71.Text)
    ' An entry of "-" means no named type. In that case the matching target text decides: a length
    ' of exactly 1 counts as a single, and any other length, including an empty string, counts as
    ' a double.
    If Label5.Text = "-" Then
      If Len(txtpiattello11.Text) = 1 Then
        Label5.Text = testo_singolo
      Else
        Label5.Text = testo_doppietta
      End If
    End If

    ' Same fallback as above, applied to the second throw and its target box.
    If Label6.Text = "-" Then
      If Len(txtpiattello21.Text) = 1 Then
        Label6.Text = testo_singolo
      Else
        Label6.Text = testo_doppietta
      End If
    End If

    ' Same fallback as above, applied to the third throw.
    If Label7.Text = "-" Then
      If Len(txtpiattello31.Text) = 1 Then
        Label7.Text = testo_singolo
      Else
        Label7.Text = testo_doppietta
      End If
    End If

    ' Same fallback as above, applied to the fourth throw.
    If Label8.Text = "-" Then
      If Len(txtpiattello41.Text) = 1 Then
        Label8.Text = testo_singolo
      Else
        Label8.Text = testo_doppietta
      End If
    End If

    ' Same fallback as above, applied to the fifth throw.
    If Label9.Text = "-" Then
      If Len(txtpiattello51.Text) = 1 Then
        Label9.Text = testo_singolo
      Else
        Label9.Text = testo_doppietta
      End If
    End If
    ' Same fallback as above, applied to the sixth throw.
    If Label10.Text = "-" Then
      If Len(txtpiattello61.Text) = 1 Then
        Label10.Text = testo_singolo
      Else
        Label10.Text = testo_doppietta
      End If
    End If
    ' Same fallback as above, applied to the seventh throw.
    If Label11.Text = "-" Then
      If Len(txtpiattello71.Text) = 1 Then
        Label11.Text = testo_singolo
      Else
        Label11.Text = testo_doppietta
      End If
    End If

    ' Setting this on every record puts a page break after each detail section, so each record
    ' prints on its own page with the header and footer filled in at report start.
    Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

  End Sub

End Class
