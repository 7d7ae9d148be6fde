Imports System.IO

''' <summary>
''' Section report on A4 paper. 8.268 inches minus two 0.709 inch margins leaves 6.850, enough for
''' the 6.833 inch print width and the 6.772 inch header shape and footer line.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Public Class MenuCampoSporting
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Only the layout is built here. Images, header texts and which pictures are visible are set
    ''' later by the ReportStart handler, which finds these controls by name.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the images that ReportStart loaded into the pictures. When disposing is False, only
    ''' the base disposal runs.
    ''' </summary>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The array names all thirteen Picture controls of the layout. A picture added in the
            ' designer must also be added here, or its loaded image is not released.
            For Each pic In {Picture14, Picture15, Picture2, Picture3, Picture4, Picture5, Picture6, Picture7, Picture9, Picture10, Picture11, Picture12, SponsorUnico}
                ' A picture whose file was missing at ReportStart is only hidden and never gets an
                ' Image, so the null checks skip it.
                If pic IsNot Nothing AndAlso pic.Image IsNot Nothing Then pic.Image.Dispose()
            Next
        End If
        ' Base disposal runs last on both paths, after the loop has released the images.
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(MenuCampoSporting))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture14 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture15 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Shape2, Me.Picture14, Me.Label6, Me.Picture15})
        Me.PageHeader1.Height = 1.181102!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label5
        '
        Me.Label5.Height = 0.3149606!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.3937007!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label5.Text = "Nome della gara"
        Me.Label5.Top = 0.7381889!
        Me.Label5.Width = 5.905513!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.3149606!
        Me.Shape2.Left = 0.0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.7381889!
        Me.Shape2.Width = 6.771654!
        '
        'Picture14
        '
        Me.Picture14.Height = 0.6397638!
        Me.Picture14.HyperLink = Nothing
        Me.Picture14.ImageData = Nothing
        Me.Picture14.Left = 0.0!
        Me.Picture14.Name = "Picture14"
        Me.Picture14.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture14.Top = 0.0!
        Me.Picture14.Width = 0.565748!
        '
        'Label6
        '
        Me.Label6.Height = 0.648!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.6641732!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label6.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label6.Top = 0.0!
        Me.Label6.Width = 5.364174!
        '
        'Picture15
        '
        Me.Picture15.Height = 0.6496062!
        Me.Picture15.HyperLink = Nothing
        Me.Picture15.ImageData = Nothing
        Me.Picture15.Left = 6.151576!
        Me.Picture15.Name = "Picture15"
        Me.Picture15.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture15.Top = 0.0!
        Me.Picture15.Width = 0.6496062!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label1, Me.Label2})
        Me.Detail1.Height = 5.905512!
        Me.Detail1.Name = "Detail1"
        '
        'Label3
        '
        Me.Label3.Height = 1.992913!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.3444882!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label3.Text = "Report delle Piazzole"
        Me.Label3.Top = 0.1476378!
        Me.Label3.Width = 5.905513!
        '
        'Label1
        '
        Me.Label1.Height = 1.32874!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.3688977!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label1.Text = "Campo:  A"
        Me.Label1.Top = 2.165354!
        Me.Label1.Width = 5.905513!
        '
        'Label2
        '
        Me.Label2.Height = 1.32874!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3688977!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 48pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "BERETTA"
        Me.Label2.Top = 3.556595!
        Me.Label2.Width = 5.905513!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture3, Me.Line1, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.6673229!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0.0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 0.1181102!
        Me.Picture2.Width = 1.377953!
        '
        'ReportInfo1
        '
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        Me.ReportInfo1.Height = 0.2!
        Me.ReportInfo1.Left = 0.0!
        Me.ReportInfo1.Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt"
        Me.ReportInfo1.Top = 0.4673228!
        Me.ReportInfo1.Width = 1.427166!
        '
        'Picture4
        '
        Me.Picture4.Height = 0.511811!
        Me.Picture4.HyperLink = Nothing
        Me.Picture4.ImageData = Nothing
        Me.Picture4.Left = 1.525591!
        Me.Picture4.Name = "Picture4"
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture4.Top = 0.09842521!
        Me.Picture4.Width = 0.511811!
        '
        'Picture5
        '
        Me.Picture5.Height = 0.511811!
        Me.Picture5.HyperLink = Nothing
        Me.Picture5.ImageData = Nothing
        Me.Picture5.Left = 2.122047!
        Me.Picture5.Name = "Picture5"
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture5.Top = 0.09842521!
        Me.Picture5.Width = 0.511811!
        '
        'Picture6
        '
        Me.Picture6.Height = 0.511811!
        Me.Picture6.HyperLink = Nothing
        Me.Picture6.ImageData = Nothing
        Me.Picture6.Left = 2.718504!
        Me.Picture6.Name = "Picture6"
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture6.Top = 0.09842521!
        Me.Picture6.Width = 0.511811!
        '
        'Picture7
        '
        Me.Picture7.Height = 0.511811!
        Me.Picture7.HyperLink = Nothing
        Me.Picture7.ImageData = Nothing
        Me.Picture7.Left = 3.314961!
        Me.Picture7.Name = "Picture7"
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture7.Top = 0.09842521!
        Me.Picture7.Width = 0.511811!
        '
        'Picture9
        '
        Me.Picture9.Height = 0.511811!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        Me.Picture9.Left = 3.911417!
        Me.Picture9.Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture9.Top = 0.09842521!
        Me.Picture9.Width = 0.511811!
        '
        'Picture10
        '
        Me.Picture10.Height = 0.511811!
        Me.Picture10.HyperLink = Nothing
        Me.Picture10.ImageData = Nothing
        Me.Picture10.Left = 4.507874!
        Me.Picture10.Name = "Picture10"
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture10.Top = 0.09842521!
        Me.Picture10.Width = 0.511811!
        '
        'Picture11
        '
        Me.Picture11.Height = 0.511811!
        Me.Picture11.HyperLink = Nothing
        Me.Picture11.ImageData = Nothing
        Me.Picture11.Left = 5.104331!
        Me.Picture11.Name = "Picture11"
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture11.Top = 0.09842521!
        Me.Picture11.Width = 0.511811!
        '
        'Picture12
        '
        Me.Picture12.Height = 0.511811!
        Me.Picture12.HyperLink = Nothing
        Me.Picture12.ImageData = Nothing
        Me.Picture12.Left = 5.700788!
        Me.Picture12.Name = "Picture12"
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture12.Top = 0.09842521!
        Me.Picture12.Width = 0.511811!
        '
        'Picture3
        '
        Me.Picture3.Height = 0.511811!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        Me.Picture3.Left = 6.299212!
        Me.Picture3.Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture3.Top = 0.09842521!
        Me.Picture3.Width = 0.511811!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 6.771654!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 6.771654!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.511811!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 1.574803!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.07795276!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.626!
        '
        'MenuCampoSporting
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.7086614!
        Me.PageSettings.Margins.Right = 0.7086614!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 6.833333!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-" &
            "size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "H" &
            "eading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    ''' <summary>
    ''' Detail1 stays WithEvents because Detail1_Format handles its Format event. Its 5.906 inch
    ''' height, plus the 1.181 header and the 0.667 footer, makes 7.754 inches. That fits the 10.590
    ''' inches left by the A4 height of 11.693 minus the 0.591 top and 0.512 bottom margins.
    ''' </summary>
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture14 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Picture15 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents ReportInfo1 As GrapeCity.ActiveReports.SectionReportModel.ReportInfo
    Private WithEvents Picture4 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture5 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture6 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture7 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture9 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture10 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture11 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture12 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture3 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A single wide sponsor picture, hidden in the layout. Only the all-in-one sponsor branch of
    ''' ReportStart can show it.
    ''' </summary>
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture

    ''' <summary>
    ''' Forces a page break after every detail record, so each field gets its own cover page.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format

        'Genera un salto pagina dopo la sezione di dettaglio
        Detail1.NewPage = GrapeCity.ActiveReports.SectionReportModel.NewPage.After

    End Sub

    '*************************************************************************************************************
    '*
    '* Funzione per stampare le immagini caricate
    '*
    '**************************************************************************************************************
    Private Sub MenuCampoSportingStart(sender As Object, e As EventArgs) Handles MyBase.ReportStart
        ' Controls are found by their designer Name strings, so renaming a control in the designer
        ' breaks these lookups without a compile error. This runs once at ReportStart, so the
        ' images apply to every page.
        Dim Pic14 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        'Picture14
        Pic14 = Me.Sections("PageHeader1").Controls("Picture14")

        Dim lbl6 As New GrapeCity.ActiveReports.SectionReportModel.Label
        ' The lookup returns the same Label6 instance that the designer added to PageHeader1, so
        ' setting Text on the local changes the printed header.
        lbl6 = Me.Sections("PageHeader1").Controls("Label6")

        Dim L6 As String

        Dim Disciplina As String = scelta_logo_stampa(vg_discipline_atene)
        ' An empty result hides the discipline logo. Any other value is opened as an image file
        ' path.
        If Disciplina = "" Then
            Pic14.Visible = False
        Else
            ' The else branch does not set Visible, so the picture keeps the visibility it has in
            ' the layout.
            Pic14.Image = Generiche_Tutte.carico_immagine(Disciplina)
        End If


        ' The header title and the competition name set below replace the designer placeholder
        ' texts at run time.
        L6 = scelta_intestazione_stampa()
        ' The returned text is drawn in Label6 at 18pt bold inside a 5.364 by 0.648 inch box,
        ' between the two header logos.
        lbl6.Text = L6

        'Sponsor 1 Logo Fed
        Dim PicSponsorFed As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Picture15 is the right header logo, at 6.152 inches from the left. It mirrors Picture14,
        ' which sits at the left edge.
        PicSponsorFed = Me.Sections("PageHeader1").Controls("Picture15")

        Dim logo1 As String
        logo1 = vg_club_logo_fed

        ' File.Exists returns False for a null, empty or unreachable path, so an unset logo hides
        ' the picture instead of failing.
        If File.Exists(logo1) Then
            ' Visible is set on both paths, so the result does not depend on the layout's default.
            PicSponsorFed.Visible = True
            PicSponsorFed.Image = Generiche_Tutte.carico_immagine(logo1)
        Else
            PicSponsorFed.Visible = False
        End If

        Dim Lbl5 As New GrapeCity.ActiveReports.SectionReportModel.Label
        'PageHeader1
        Lbl5 = Me.Sections("PageHeader1").Controls("Label5")

        ' Label5 lies on top of the rounded Shape2. Both start at 0.738 inches down and are 0.315
        ' inches tall. The label runs from 0.394 to 6.299 inches, inside the shape's 6.772 inch
        ' width.
        Lbl5.Text = vg_desgara

        'Picture3
        Dim PictLog As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Picture3 is the rightmost footer slot, at 6.299 inches, and holds the club logo. It is
        ' set before the sponsor branch and is not hidden by either branch.
        PictLog = Me.Sections("PageFooter1").Controls("Picture3")

        Dim logo As String
        logo = vg_club_logo

        If File.Exists(logo) Then
            PictLog.Visible = True
            PictLog.Image = Generiche_Tutte.carico_immagine(logo)
        Else
            PictLog.Visible = False
        End If

        ' A value of 1 swaps the eight sponsor slots for one banner taken from the first sponsor
        ' file. Any other value fills the slots one by one. SponsorUnico starts hidden in the
        ' layout, so it only appears in this branch.
        If vg_sponsor_all_InOne = 1 Then
            'PageFooter1 Sponsor unico
            Picture4.Visible = False
            Picture5.Visible = False
            Picture6.Visible = False
            Picture7.Visible = False
            Picture9.Visible = False
            Picture10.Visible = False
            Picture11.Visible = False
            Picture12.Visible = False

            Dim logoUnico As String
            ' In this mode only the first sponsor file is read. Sponsors 2 to 8 are not consulted.
            logoUnico = vg_club_sponsor1

            If File.Exists(logoUnico) Then
                SponsorUnico.Visible = True
                SponsorUnico.Image = Generiche_Tutte.carico_immagine(logoUnico)
                ' Stretch replaces the layout's Zoom, so the banner fills its whole 4.626 by 0.512
                ' inch box without keeping its aspect ratio. The box spans from 1.575 to 6.201
                ' inches, covering the slot row but stopping before Picture3 at 6.299.
                SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
            Else
                ' The eight slots were already hidden above, so a missing first sponsor file
                ' leaves the footer with no sponsor at all.
                SponsorUnico.Visible = False
            End If
        Else
            'PageFooter1
            Dim Pic4 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsors 1 to 8 go, left to right, to Picture4, 5, 6, 7, 9, 10, 11 and 12.
            Pic4 = Me.Sections("PageFooter1").Controls("Picture4")

            Dim logo2 As String
            logo2 = vg_club_sponsor1

            ' Each slot is shown or hidden on its own. A missing sponsor leaves a gap at its fixed
            ' place and the others do not shift. Slots sit 0.596 inches apart, e.g. Picture4 at
            ' 1.526 and Picture5 at 2.122.
            If File.Exists(logo2) Then
                Pic4.Visible = True
                Pic4.Image = Generiche_Tutte.carico_immagine(logo2)
            Else
                Pic4.Visible = False
            End If

            'Picture5
            Dim Pic5 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Picture5 sits at 2.122 inches, which is Picture4's 1.526 plus the 0.596 step.
            Pic5 = Me.Sections("PageFooter1").Controls("Picture5")

            Dim logo3 As String
            logo3 = vg_club_sponsor2

            If File.Exists(logo3) Then
                Pic5.Visible = True
                Pic5.Image = Generiche_Tutte.carico_immagine(logo3)
            Else
                Pic5.Visible = False
            End If

            'Picture6
            Dim Pic6 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Pic6 = Me.Sections("PageFooter1").Controls("Picture6")

            Dim logo4 As String
            logo4 = vg_club_sponsor3

            If File.Exists(logo4) Then
                Pic6.Visible = True
                Pic6.Image = Generiche_Tutte.carico_immagine(logo4)
            Else
                Pic6.Visible = False
            End If

            'Picture7
            Dim Pic7 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Picture7 at 3.315 inches is the fourth slot. Each slot is a 0.512 inch square in
            ' Zoom mode, so a logo keeps its aspect ratio within it.
            Pic7 = Me.Sections("PageFooter1").Controls("Picture7")

            Dim logo5 As String
            logo5 = vg_club_sponsor4

            If File.Exists(logo5) Then
                Pic7.Visible = True
                Pic7.Image = Generiche_Tutte.carico_immagine(logo5)
            Else
                Pic7.Visible = False
            End If

            'Picture9
            Dim Pic8 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Sponsor 5 goes to Picture9. There is no Picture8 control, so from here on the local
            ' names run one behind the control names.
            Pic8 = Me.Sections("PageFooter1").Controls("Picture9")

            Dim logo6 As String
            logo6 = vg_club_sponsor5

            If File.Exists(logo6) Then
                Pic8.Visible = True
                Pic8.Image = Generiche_Tutte.carico_immagine(logo6)
            Else
                Pic8.Visible = False
            End If

            'Picture10
            Dim Pic9 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Pic9 = Me.Sections("PageFooter1").Controls("Picture10")

            Dim logo7 As String
            logo7 = vg_club_sponsor6

            If File.Exists(logo7) Then
                Pic9.Visible = True
                Pic9.Image = Generiche_Tutte.carico_immagine(logo7)
            Else
                Pic9.Visible = False
            End If

            'Picture11
            Dim Pic10 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            Pic10 = Me.Sections("PageFooter1").Controls("Picture11")

            Dim logo8 As String
            logo8 = vg_club_sponsor7

            If File.Exists(logo8) Then
                Pic10.Visible = True
                Pic10.Image = Generiche_Tutte.carico_immagine(logo8)
            Else
                Pic10.Visible = False
            End If

            'Picture12
            Dim Pic11 As New GrapeCity.ActiveReports.SectionReportModel.Picture
            ' Picture12 is the last slot. It starts at 5.701 inches and ends at 6.213, just before
            ' Picture3 at 6.299.
            Pic11 = Me.Sections("PageFooter1").Controls("Picture12")

            Dim logo9 As String
            logo9 = vg_club_sponsor8

            If File.Exists(logo9) Then
                Pic11.Visible = True
                Pic11.Image = Generiche_Tutte.carico_immagine(logo9)
            Else
                Pic11.Visible = False
            End If
        End If

        'PageFooter1
        Dim Pic2 As New GrapeCity.ActiveReports.SectionReportModel.Picture
        ' Picture2 is the bottom-left footer logo, 1.378 by 0.311 inches. ReportInfo1 prints the
        ' run date and time beneath it, at 0.467 inches down.
        Pic2 = Me.Sections("PageFooter1").Controls("Picture2")

        ' The logo is read from the Miscellaneus folder under the application base directory. If
        ' it is absent, the footer picture is hidden.
        Dim logoMultiPull As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/MultiPullbyEP1.png")

        ' Path.Combine receives one string that is already joined. The result therefore depends on
        ' BaseDirectory ending with a directory separator, as it normally does.
        If File.Exists(logoMultiPull) Then
            Pic2.Visible = True
            ' Picture2 keeps the layout's Stretch mode, so this logo fills its box without keeping
            ' its aspect ratio, unlike the Zoom sponsor slots.
            Pic2.Image = Generiche_Tutte.carico_immagine(logoMultiPull)
        Else
            Pic2.Visible = False
        End If
    End Sub

End Class
