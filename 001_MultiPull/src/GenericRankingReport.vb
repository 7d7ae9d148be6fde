' Builds a printable ranking report: the constructor stores the request model and print options,
' then fills header, footer and group-footer controls before any data is bound. setupReport finds
' each designer control by section and control name and loads logos from global paths, hiding any
' picture whose file is absent. The prize labels in the group footer depend on the model header.
' While the report prints, each detail row can stamp a translucent diagonal DRAFT mark on the
' current page.
Imports System.IO
Imports log4net
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class GenericRankingReport
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' One logger is shared by all instances; setupReport writes its errors here instead of
    ''' throwing, so construction still succeeds.
    ''' </summary>
    Private Shared ReadOnly log As ILog = LogManager.GetLogger(GetType(GenericRankingReport))

    Public datasource1 As IEnumerator(Of RankingModelUWP.generic.Row)
    Public model As RankingModelUWP.generic.LiveRankingGenericRequest
    Public numero_piattelli As String
    Public decodeCampo As Boolean
    Public BlackAndWhite, i As Integer
    Public vedo_premi As Integer = 0
    ''' <summary>
    ''' The default is True, so the DRAFT mark prints unless the caller sets this to False before
    ''' the report runs.
    ''' </summary>
    Public draft As Boolean = True
    Public PosizioneInClassificaRicalcolo As Integer = 0
    ''' <summary>
    ''' The font is created once per report and reused by every Detail1_BeforePrint call, not built
    ''' for each row.
    ''' </summary>
    Private ReadOnly draftFont As New System.Drawing.Font("Arial", 60)
    Public UniqueList As Boolean

    ''' <summary>
    ''' InitializeComponent must run before setupReport, because setupReport looks up designer
    ''' controls by name. The fields must be set first too, because setupReport reads model.Header.
    ''' _UniqueList defaults to False when omitted.
    ''' </summary>
    Public Sub New(_model As RankingModelUWP.generic.LiveRankingGenericRequest, _numero_piattelli As String, _decodeCampo As Boolean, _BlackAndWhite As Integer, _vedo_premi As Integer, Optional _UniqueList As Boolean = False)
        MyBase.New()
        InitializeComponent()
        model = _model
        numero_piattelli = _numero_piattelli
        decodeCampo = _decodeCampo
        BlackAndWhite = _BlackAndWhite
        vedo_premi = _vedo_premi
        UniqueList = _UniqueList
        setupReport()
    End Sub

    Private Sub setupReport()
        Try
            MasterReport = False

            'intestazione+logo fed
            Dim ImmagineSponsorFed As Picture
            ImmagineSponsorFed = New Picture
            ImmagineSponsorFed = DirectCast(Sections("ReportHeader1").Controls("Picture1"), Picture)

            Dim Intestazione As Label
            Intestazione = New Label
            Intestazione = DirectCast(Sections("ReportHeader1").Controls("Label1"), Label)

            Dim _immagine As String
            ' An empty string from scelta_logo_stampa hides the header picture. Any other value is
            ' loaded straight into a Bitmap with no existence check, so a path to a missing file
            ' throws and skips every later setup step.
            _immagine = GenericStampe.scelta_logo_stampa(Module1.vg_discipline_atene)
            If _immagine = "" Then
                ImmagineSponsorFed.Visible = False
            Else
                ImmagineSponsorFed.Image = New System.Drawing.Bitmap(_immagine)
            End If
            Intestazione.Text = GenericStampe.scelta_intestazione_stampa()


            ' logo piccolo della fed sopra a intestazione
            Dim immagine_fed As Picture, ff As String
            immagine_fed = New Picture
            immagine_fed = CType(Sections("ReportHeader1").Controls("Picture13"), Picture)
            ff = vg_club_logo_fed
            ' File.Exists returns False for a null, empty or missing path, so the picture is
            ' hidden instead of throwing.
            If IO.File.Exists(ff) Then
                immagine_fed.Visible = True
                immagine_fed.Image = New System.Drawing.Bitmap(ff)
            Else
                immagine_fed.Visible = False
            End If


            ' logo piccolo circolo piattaforma 


            Dim immagine_circolo As Picture, f As String
            immagine_circolo = New Picture
            ' The club logo goes in the page footer, not the header, so it repeats on every page.
            immagine_circolo = CType(Sections("PageFooter1").Controls("Picture3"), Picture)
            f = vg_club_logo


            If IO.File.Exists(f) Then
                immagine_circolo.Visible = True
                immagine_circolo.Image = New System.Drawing.Bitmap(f)
            Else
                immagine_circolo.Visible = False
            End If

            ' mettiamo il logo dello sponsor

            If vg_sponsor_all_InOne = 1 Then
                ' These are the same eight footer controls that the Else branch fetches by name,
                ' so they must be hidden here or their designer images would show under the single
                ' sponsor.
                Picture4.Visible = False : Picture5.Visible = False : Picture6.Visible = False : Picture7.Visible = False
                Picture9.Visible = False : Picture10.Visible = False : Picture11.Visible = False : Picture12.Visible = False

                Dim immagineSponsorUnico As String = vg_club_sponsor1
                If IO.File.Exists(immagineSponsorUnico) Then
                    SponsorUnico.Visible = True
                    SponsorUnico.Image = New System.Drawing.Bitmap(immagineSponsorUnico)
                    ' Stretch scales the image to the control's bounds, whatever its size in
                    ' pixels.
                    SponsorUnico.SizeMode = SizeModes.Stretch
                Else
                    SponsorUnico.Visible = False
                End If
            Else
                Dim Immagine_sponsor_1 As Picture
                Immagine_sponsor_1 = New Picture
                Immagine_sponsor_1 = CType(Sections("PageFooter1").Controls("Picture4"), Picture)
                Dim _immagine_sponsor_1 As String = vg_club_sponsor1
                If IO.File.Exists(_immagine_sponsor_1) Then
                    Immagine_sponsor_1.Visible = True
                    Immagine_sponsor_1.Image = New System.Drawing.Bitmap(_immagine_sponsor_1)
                Else
                    Immagine_sponsor_1.Visible = False

                End If

                Dim Immagine_sponsor_2 As Picture
                Immagine_sponsor_2 = New Picture
                Immagine_sponsor_2 = CType(Sections("PageFooter1").Controls("Picture5"), Picture)
                Dim _immagine_sponsor_2 As String = vg_club_sponsor2
                If IO.File.Exists(_immagine_sponsor_2) Then
                    Immagine_sponsor_2.Visible = True
                    Immagine_sponsor_2.Image = New System.Drawing.Bitmap(_immagine_sponsor_2)
                Else
                    Immagine_sponsor_2.Visible = False

                End If


                Dim Immagine_sponsor_3 As Picture
                Immagine_sponsor_3 = New Picture
                Immagine_sponsor_3 = CType(Sections("PageFooter1").Controls("Picture6"), Picture)
                Dim _immagine_sponsor_3 As String = vg_club_sponsor3
                If IO.File.Exists(_immagine_sponsor_3) Then
                    Immagine_sponsor_3.Visible = True
                    Immagine_sponsor_3.Image = New System.Drawing.Bitmap(_immagine_sponsor_3)
                Else
                    Immagine_sponsor_3.Visible = False

                End If


                Dim Immagine_sponsor_4 As Picture
                Immagine_sponsor_4 = New Picture
                Immagine_sponsor_4 = CType(Sections("PageFooter1").Controls("Picture7"), Picture)
                Dim _immagine_sponsor_4 As String = vg_club_sponsor4
                If IO.File.Exists(_immagine_sponsor_4) Then
                    Immagine_sponsor_4.Visible = True
                    Immagine_sponsor_4.Image = New System.Drawing.Bitmap(_immagine_sponsor_4)
                Else
                    Immagine_sponsor_4.Visible = False

                End If


                Dim Immagine_sponsor_5 As Picture
                Immagine_sponsor_5 = New Picture
                Immagine_sponsor_5 = CType(Sections("PageFooter1").Controls("Picture9"), Picture)
                Dim _immagine_sponsor_5 As String = vg_club_sponsor5
                If IO.File.Exists(_immagine_sponsor_5) Then
                    Immagine_sponsor_5.Visible = True
                    Immagine_sponsor_5.Image = New System.Drawing.Bitmap(_immagine_sponsor_5)
                Else
                    Immagine_sponsor_5.Visible = False
                End If


                Dim Immagine_sponsor_6 As Picture
                Immagine_sponsor_6 = New Picture
                Immagine_sponsor_6 = CType(Sections("PageFooter1").Controls("Picture10"), Picture)
                Dim _immagine_sponsor_6 As String = vg_club_sponsor6
                If IO.File.Exists(_immagine_sponsor_6) Then
                    Immagine_sponsor_6.Visible = True
                    Immagine_sponsor_6.Image = New System.Drawing.Bitmap(_immagine_sponsor_6)
                Else
                    Immagine_sponsor_6.Visible = False

                End If


                Dim Immagine_sponsor_7 As Picture
                Immagine_sponsor_7 = New Picture
                Immagine_sponsor_7 = CType(Sections("PageFooter1").Controls("Picture11"), Picture)
                Dim _immagine_sponsor_7 As String = vg_club_sponsor7
                If IO.File.Exists(_immagine_sponsor_7) Then
                    Immagine_sponsor_7.Visible = True
                    Immagine_sponsor_7.Image = New System.Drawing.Bitmap(_immagine_sponsor_7)
                Else
                    Immagine_sponsor_7.Visible = False
                End If


                Dim Immagine_sponsor_8 As Picture
                Immagine_sponsor_8 = New Picture
                Immagine_sponsor_8 = CType(Sections("PageFooter1").Controls("Picture12"), Picture)
                Dim _immagine_sponsor_8 As String = vg_club_sponsor8
                If IO.File.Exists(_immagine_sponsor_8) Then
                    Immagine_sponsor_8.Visible = True
                    Immagine_sponsor_8.Image = New System.Drawing.Bitmap(_immagine_sponsor_8)
                Else
                    Immagine_sponsor_8.Visible = False

                End If

            End If

            Dim Multipulllogo As Picture
            Multipulllogo = New Picture
            Multipulllogo = CType(Sections("PageFooter1").Controls("Picture2"), Picture)
            ' The path is joined to the application's base directory, so the image is found
            ' wherever the program is installed, whatever the current working directory.
            Dim _Multipulllogo As String = Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory + "Miscellaneus/MultiPullbyEP1.png")

            If IO.File.Exists(_Multipulllogo) Then
                Multipulllogo.Visible = True
                Multipulllogo.Image = New System.Drawing.Bitmap(_Multipulllogo)
            Else
                Multipulllogo.Visible = False

            End If

            Dim titolo_classifica As Label
            titolo_classifica = New Label
            titolo_classifica = DirectCast(Sections("ReportHeader1").Controls("Label2"), Label)
            ' The report title comes from the global vg_desgara, not from the model.
            titolo_classifica.Text = vg_desgara


            Dim Label20 As Label = New Label
            Label20 = DirectCast(Sections("GroupFooter1").Controls("Label20"), Label)

            Dim Label21 As Label = New Label
            Label21 = DirectCast(Sections("GroupFooter1").Controls("Label21"), Label)

            Dim Label22 As Label = New Label
            Label22 = DirectCast(Sections("GroupFooter1").Controls("Label22"), Label)

            Dim Label31 As Label = New Label
            Label31 = DirectCast(Sections("GroupFooter1").Controls("Label31"), Label)

            Dim Label32 As Label = New Label
            Label32 = DirectCast(Sections("GroupFooter1").Controls("Label32"), Label)

            Dim Label33 As Label = New Label
            Label33 = DirectCast(Sections("GroupFooter1").Controls("Label33"), Label)

            ' Only the exact string "0" counts as no prizes. The six labels are then hidden and
            ' the group footer height is set to 0, so no empty band prints. Any other value,
            ' including an empty string, shows all six labels with the localized text and a colon.
            ' If model or its Header is Nothing, the property access throws and the Catch below
            ' takes over.
            If model.Header.chipremia = "0" Then
                Label20.Visible = False
                Label21.Visible = False
                Label22.Visible = False
                Label31.Visible = False
                Label32.Visible = False
                Label33.Visible = False
                Sections("GroupFooter1").Height = 0
            Else
                Label20.Text = Resources.Master.Resources.stringhe.F_C_Report5 & ":"
                Label21.Text = Resources.Master.Resources.stringhe.F_C_Report5 & ":"
                Label22.Text = Resources.Master.Resources.stringhe.F_C_Report5 & ":"
                Label31.Text = Resources.Master.Resources.stringhe.F_C_Report5 & ":"
                Label32.Text = Resources.Master.Resources.stringhe.F_C_Report5 & ":"
                Label33.Text = Resources.Master.Resources.stringhe.F_C_Report5 & ":"
            End If

        Catch ex As Exception
            ' Any failure above is logged and setup stops at that step. The controls after it keep
            ' their designer defaults, and the report is still returned to the caller.
            log.Error(ex)
        End Try

    End Sub

    Private Sub GenericRankingReport_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize

    End Sub

    Private Sub GenericRankingReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

    End Sub

    ''' <summary>
    ''' The handler runs each time a detail row is about to print and draws on the current page. A
    ''' page with several rows therefore gets the mark several times at the same place, and a page
    ''' with no detail rows gets none.
    ''' </summary>
    Private Sub Detail1_BeforePrint(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.BeforePrint
        If draft = True Then
            ' creiamo il font per la scritta diagonale DRAFT
            Me.CurrentPage.ForeColor = System.Drawing.Color.FromArgb(10, 197, 207, 24)
            Me.CurrentPage.Font = draftFont
            ' ActiveReports measures TextAngle in tenths of a degree, so -450 gives a 45-degree
            ' diagonal.
            Me.CurrentPage.TextAngle = -450
            ' The text is placed in a box at position 2.489, 5 with width 10 and height 3, in
            ' report units, using the colour, font and angle set just above.
            Me.CurrentPage.DrawText("DRAFT", 2.489, 5, 10, 3)
        End If

    End Sub

End Class
