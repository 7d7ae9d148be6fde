' Builds the printed sheet for one record per page, showing eight throws with their type names,
' framed by header and footer images. At report start it fills the page header and footer from
' file paths and texts held in global variables, hiding each picture whose file cannot be found,
' and shrinks the title font according to its length. Each time the detail section formats, it
' turns eight numeric codes into type names taken from a semicolon-separated list. Where a name is
' "-", it picks single or double text from the length of the matching clay field. It then forces a
' page break after the record.
Imports System.IO
Imports GrapeCity.ActiveReports
Imports Resources.Master.Resources

Public Class MenuPiazzola8

    ''' <summary>
    ''' Runs once at the start of the report run, before any section is formatted, so every page
    ''' shares the header and footer images set here.
    ''' </summary>
    Private Sub Menu_Piazzola8_ReportStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        Dim picture_intesta As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Controls are fetched by their designer names, so renaming Picture1 or Label1 in the
        ' layout breaks this cast.
        picture_intesta = DirectCast(Me.Sections("PageHeader1").Controls("Picture1"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim label01 As New GrapeCity.ActiveReports.SectionReportModel.Label
        label01 = DirectCast(Me.Sections("PageHeader1").Controls("Label1"), GrapeCity.ActiveReports.SectionReportModel.Label)

        ' An empty path hides the heading picture. A non-empty path goes straight to the Bitmap
        ' constructor without an existence check, and that constructor throws if the file cannot
        ' be loaded.
        Dim logo_intestaz As String = scelta_logo_stampa(vg_discipline_atene)
        If logo_intestaz = "" Then
            picture_intesta.Visible = False
        Else
            picture_intesta.Image = New System.Drawing.Bitmap(logo_intestaz)
        End If

        Dim intestazione As String = scelta_intestazione_stampa()
        label01.Text = intestazione

        Dim picture01_up_rx As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picture01_up_rx = DirectCast(Me.Sections("PageHeader1").Controls("Picture13"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim msg_logo_byt25 As String = vg_club_logo_fed
        ' File.Exists returns False for empty or null paths as well as missing files, so an unset
        ' global simply hides Picture13.
        If System.IO.File.Exists(msg_logo_byt25) Then
            picture01_up_rx.Visible = True
            picture01_up_rx.Image = New System.Drawing.Bitmap(msg_logo_byt25)
        Else
            picture01_up_rx.Visible = False
        End If

        Dim label0 As New GrapeCity.ActiveReports.SectionReportModel.Label
        label0 = DirectCast(Me.Sections("PageHeader1").Controls("Label2"), GrapeCity.ActiveReports.SectionReportModel.Label)
        ' The event description fills the header's Label2.
        label0.Text = vg_desgara


        '************************************************
        '*************INTESTAZIONE LOGO CLUB ************
        '************************************************
        Dim picture01_up_sx2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' The club logo goes in the footer's Picture3, not the header.
        picture01_up_sx2 = DirectCast(Me.Sections("PageFooter1").Controls("Picture3"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        Dim msg_logo_byt23 As String = vg_club_logo
        If System.IO.File.Exists(msg_logo_byt23) Then
            picture01_up_sx2.Visible = True
            picture01_up_sx2.Image = New System.Drawing.Bitmap(msg_logo_byt23)
        Else
            picture01_up_sx2.Visible = False
        End If

        ' When the flag is exactly 1, the eight separate sponsor slots are hidden and one picture
        ' shows vg_club_sponsor1. Any other value fills the slots one by one, and this code leaves
        ' SponsorUnico as it was set in the designer.
        If vg_sponsor_all_InOne = 1 Then
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim msg_logo_sponsor_tutti As String = vg_club_sponsor1
            If System.IO.File.Exists(msg_logo_sponsor_tutti) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = New System.Drawing.Bitmap(msg_logo_sponsor_tutti)
                ' Stretch fills the control's bounds whatever the image's aspect ratio.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                SponsorUnico.Visible = False
            End If
        Else

            Dim picture01_up_sx3 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsors 1 to 4 map to Picture4 to Picture7. Sponsors 5 to 8 map to Picture9 to
            ' Picture12, which is why the control names skip a number below.
            picture01_up_sx3 = DirectCast(Me.Sections("PageFooter1").Controls("Picture4"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor1 As String = vg_club_sponsor1
            If System.IO.File.Exists(msg_logo_sponsor1) Then
                picture01_up_sx3.Visible = True
                picture01_up_sx3.Image = New System.Drawing.Bitmap(msg_logo_sponsor1)
            Else
                picture01_up_sx3.Visible = False
            End If

            Dim picture01_up_sx4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture01_up_sx4 = DirectCast(Me.Sections("PageFooter1").Controls("Picture5"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor2 As String = vg_club_sponsor2
            If System.IO.File.Exists(msg_logo_sponsor2) Then
                picture01_up_sx4.Visible = True
                picture01_up_sx4.Image = New System.Drawing.Bitmap(msg_logo_sponsor2)
            Else
                picture01_up_sx4.Visible = False
            End If

            Dim picture01_up_sx5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture01_up_sx5 = DirectCast(Me.Sections("PageFooter1").Controls("Picture6"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor3 As String = vg_club_sponsor3
            If System.IO.File.Exists(msg_logo_sponsor3) Then
                picture01_up_sx5.Visible = True
                picture01_up_sx5.Image = New System.Drawing.Bitmap(msg_logo_sponsor3)
            Else
                picture01_up_sx5.Visible = False
            End If

            Dim picture01_up_sx6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture01_up_sx6 = DirectCast(Me.Sections("PageFooter1").Controls("Picture7"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor4 As String = vg_club_sponsor4
            If System.IO.File.Exists(msg_logo_sponsor4) Then
                picture01_up_sx6.Visible = True
                picture01_up_sx6.Image = New System.Drawing.Bitmap(msg_logo_sponsor4)
            Else
                picture01_up_sx6.Visible = False
            End If


            Dim picture01_up_sx8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor 5 goes in Picture9. The slot numbering jumps here, unlike the variable
            ' numbering.
            picture01_up_sx8 = DirectCast(Me.Sections("PageFooter1").Controls("Picture9"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor5 As String = vg_club_sponsor5
            If System.IO.File.Exists(msg_logo_sponsor5) Then
                picture01_up_sx8.Visible = True
                picture01_up_sx8.Image = New System.Drawing.Bitmap(msg_logo_sponsor5)
            Else
                picture01_up_sx8.Visible = False
            End If

            Dim picture01_up_sx9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture01_up_sx9 = DirectCast(Me.Sections("PageFooter1").Controls("Picture10"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor6 As String = vg_club_sponsor6
            If System.IO.File.Exists(msg_logo_sponsor6) Then
                picture01_up_sx9.Visible = True
                picture01_up_sx9.Image = New System.Drawing.Bitmap(msg_logo_sponsor6)
            Else
                picture01_up_sx9.Visible = False
            End If

            Dim picture01_up_sx11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture01_up_sx11 = DirectCast(Me.Sections("PageFooter1").Controls("Picture11"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor7 As String = vg_club_sponsor7
            If System.IO.File.Exists(msg_logo_sponsor7) Then
                picture01_up_sx11.Visible = True
                picture01_up_sx11.Image = New System.Drawing.Bitmap(msg_logo_sponsor7)
            Else
                picture01_up_sx11.Visible = False
            End If

            Dim picture01_up_sx12 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            picture01_up_sx12 = DirectCast(Me.Sections("PageFooter1").Controls("Picture12"), GrapeCity.ActiveReports.SectionReportModel.Picture)
            Dim msg_logo_sponsor8 As String = vg_club_sponsor8
            If System.IO.File.Exists(msg_logo_sponsor8) Then
                picture01_up_sx12.Visible = True
                picture01_up_sx12.Image = New System.Drawing.Bitmap(msg_logo_sponsor8)
            Else
                picture01_up_sx12.Visible = False
            End If

        End If

        '************************************************
        '*************     PIEDINO --------    ************
        '************************************************
        Dim picture0 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        picture0 = DirectCast(Me.Sections("PageFooter1").Controls("Picture2"), GrapeCity.ActiveReports.SectionReportModel.Picture)
        ' The single-argument Path.Combine adds no separator, so this path is correct only if
        ' BaseDirectory already ends with one.
        Dim path_img As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")
        If System.IO.File.Exists(path_img) Then
            picture0.Visible = True
            picture0.Image = New System.Drawing.Bitmap(path_img)
        Else
            picture0.Visible = False
        End If

        '***********RIDUCE CARATTERI DEL TITOLO
        If Len(Label3.Text) > 32 And Len(Label3.Text) < 40 Then
            Label3.Font = New System.Drawing.Font(Label3.Font.Name, Label3.Font.Size - 4)
        End If
        ' The two ranges do not overlap, so only one reduction applies. The designer size must be
        ' above 12, or the Font constructor rejects the non-positive size.
        If Len(Label3.Text) >= 40 Then
            Label3.Font = New System.Drawing.Font(Label3.Font.Name, Label3.Font.Size - 12)
        End If

    End Sub

    ''' <summary>
    ''' Fires for every detail record after its bound fields hold their values, so the Text
    ''' properties read below are that record's data.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' These fields carry only numeric type codes used as indexes. They are hidden so that only
        ' the translated names in Label5 to Label12 print.
        txttipo_lancio11.Visible = False
        txttipo_lancio21.Visible = False
        txttipo_lancio31.Visible = False
        txttipo_lancio41.Visible = False
        txttipo_lancio51.Visible = False
        txttipo_lancio61.Visible = False
        txttipo_lancio71.Visible = False
        txttipo_lancio81.Visible = False
        Dim stringa_array() As String
        Dim testo_singolo As String = ""
        Dim testo_doppietta As String = ""

        ' The label and the fallback texts come from the localized string resources.
        Label4.Text = stringhe.Generic_Piazzola & " n.:"
        testo_singolo = stringhe.F_Setup_load25
        testo_doppietta = stringhe.F_Setup_load26

        ' Each code must be an integer between 0 and one less than the number of list entries.
        ' Non-numeric or empty text makes CInt throw, and an out-of-range value makes the array
        ' index throw. For example, a list with three entries accepts 0 to 2, and a code of 2
        ' selects the third entry.
        stringa_array = Split(stringa_elenco_tipi_clays, ";")
        Label5.Text = stringa_array(CInt(txttipo_lancio11.Text))
        Label6.Text = stringa_array(CInt(txttipo_lancio21.Text))
        Label7.Text = stringa_array(CInt(txttipo_lancio31.Text))
        Label8.Text = stringa_array(CInt(txttipo_lancio41.Text))
        Label9.Text = stringa_array(CInt(txttipo_lancio51.Text))
        Label10.Text = stringa_array(CInt(txttipo_lancio61.Text))
        Label11.Text = stringa_array(CInt(txttipo_lancio71.Text))
        Label12.Text = stringa_array(CInt(txttipo_lancio81.Text))
        ' A "-" entry means no named type. The text then depends on the clay field in the same
        ' row: one character gives the single text, and any other length, including empty, gives
        ' the double text. For example, a one-character field yields single and a two-character
        ' field yields double.
        If Label5.Text = "-" Then
            If Len(Me.txtpiattello11.Text) = 1 Then
                Label5.Text = (testo_singolo)
            Else
                Label5.Text = (testo_doppietta)
            End If
        End If
        ' Same rule for the second throw, pairing txtpiattello21 with Label6. Each following block
        ' shifts both numbers by one.
        If Label6.Text = "-" Then
            If Len(Me.txtpiattello21.Text) = 1 Then
                Label6.Text = (testo_singolo)
            Else
                Label6.Text = (testo_doppietta)
            End If
        End If
        If Label7.Text = "-" Then
            If Len(Me.txtpiattello31.Text) = 1 Then
                Label7.Text = (testo_singolo)
            Else
                Label7.Text = (testo_doppietta)
            End If
        End If
        If Label8.Text = "-" Then
            If Len(Me.txtpiattello41.Text) = 1 Then
                Label8.Text = (testo_singolo)
            Else
                Label8.Text = (testo_doppietta)
            End If
        End If
        If Label9.Text = "-" Then
            If Len(Me.txtpiattello51.Text) = 1 Then
                Label9.Text = (testo_singolo)
            Else
                Label9.Text = (testo_doppietta)
            End If
        End If
        If Label10.Text = "-" Then
            If Len(Me.txtpiattello61.Text) = 1 Then
                Label10.Text = (testo_singolo)
            Else
                Label10.Text = (testo_doppietta)
            End If
        End If
        If Label11.Text = "-" Then
            If Len(Me.txtpiattello71.Text) = 1 Then
                Label11.Text = (testo_singolo)
            Else
                Label11.Text = (testo_doppietta)
            End If
        End If
        ' Last pair: txtpiattello81 decides Label12 when the eighth code maps to "-".
        If Label12.Text = "-" Then
            If Len(Me.txtpiattello81.Text) = 1 Then
                Label12.Text = (testo_singolo)
            Else
                Label12.Text = (testo_doppietta)
            End If
        End If

        ' Setting NewPage.After on each format puts every detail record on a page of its own, with
        ' the header and footer repeated.
        Me.Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub


End Class
