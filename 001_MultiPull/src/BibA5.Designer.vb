<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class BibA5
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(BibA5))
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.txtbib1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture14 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture15 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture16 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture17 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture18 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture19 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture20 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture21 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Picture22 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Shape2, Me.txtbib1, Me.Label3, Me.txtnome1, Me.Picture1, Me.Label1, Me.Label2, Me.Shape1, Me.Picture8, Me.Line2, Me.Picture2, Me.Picture14, Me.Picture15, Me.Picture16, Me.Picture17, Me.Picture18, Me.Picture19, Me.Picture20, Me.Picture21, Me.Picture22, Me.SponsorUnico})
        Me.Detail1.Height = 4.92126!
        Me.Detail1.Name = "Detail1"
        '
        'Shape2
        '
        Me.Shape2.Border.BottomStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape2.Border.LeftStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape2.Border.RightStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape2.Border.TopStyle = GrapeCity.ActiveReports.BorderLineStyle.None
        Me.Shape2.Height = 2.583465!
        Me.Shape2.Left = 0.1720473!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 1.35315!
        Me.Shape2.Width = 6.471654!
        '
        'txtbib1
        '
        Me.txtbib1.DataField = "bib"
        Me.txtbib1.Height = 1.697638!
        Me.txtbib1.Left = 0.1968504!
        Me.txtbib1.MultiLine = False
        Me.txtbib1.Name = "txtbib1"
        Me.txtbib1.Style = "font-size: 129.75pt; font-weight: bold; text-align: center; vertical-align: mid" &
    "dle"
        Me.txtbib1.Text = "1234"
        Me.txtbib1.Top = 1.402362!
        Me.txtbib1.Width = 6.422048!
        '
        'Label3
        '
        Me.Label3.Height = 0.7133858!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.1968504!
        Me.Label3.MultiLine = False
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 32.25pt; font-weight: bold; text-align: center; vertical-align: middl" &
    "e"
        Me.Label3.Text = "AAAAACOGNOMEINMAIUSCOLO"
        Me.Label3.Top = 3.124804!
        Me.Label3.Width = 6.422048!
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.3200791!
        Me.txtnome1.Left = 0.2704724!
        Me.txtnome1.MultiLine = False
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 8.25pt; font-style: normal; font-weight: normal; text-align: center; " &
    "vertical-align: middle"
        Me.txtnome1.Text = "COGNOME, Nome"
        Me.txtnome1.Top = 1.648425!
        Me.txtnome1.Visible = False
        Me.txtnome1.Width = 1.082677!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.6397638!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0!
        Me.Picture1.Width = 0.565748!
        '
        'Label1
        '
        Me.Label1.Height = 0.6480315!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.6641732!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label1.Top = 0!
        Me.Label1.Width = 5.364174!
        '
        'Label2
        '
        Me.Label2.Height = 0.3149606!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.07362202!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 18pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.7381889!
        Me.Label2.Width = 6.643701!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.7381889!
        Me.Shape1.Width = 6.771654!
        '
        'Picture8
        '
        Me.Picture8.Height = 0.6496062!
        Me.Picture8.HyperLink = Nothing
        Me.Picture8.ImageData = Nothing
        Me.Picture8.Left = 6.102363!
        Me.Picture8.Name = "Picture8"
        Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture8.Top = 0!
        Me.Picture8.Width = 0.6496062!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 4.158268!
        Me.Line2.Width = 6.771654!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 6.771654!
        Me.Line2.Y1 = 4.158268!
        Me.Line2.Y2 = 4.158268!
        '
        'Picture2
        '
        Me.Picture2.Height = 0.3110236!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        Me.Picture2.Left = 0!
        Me.Picture2.Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Stretch
        Me.Picture2.Top = 4.276378!
        Me.Picture2.Width = 1.377953!
        '
        'Picture14
        '
        Me.Picture14.Height = 0.511811!
        Me.Picture14.HyperLink = Nothing
        Me.Picture14.ImageData = Nothing
        Me.Picture14.Left = 6.299212!
        Me.Picture14.Name = "Picture14"
        Me.Picture14.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture14.Top = 4.256693!
        Me.Picture14.Width = 0.511811!
        '
        'Picture15
        '
        Me.Picture15.Height = 0.511811!
        Me.Picture15.HyperLink = Nothing
        Me.Picture15.ImageData = Nothing
        Me.Picture15.Left = 1.525591!
        Me.Picture15.Name = "Picture15"
        Me.Picture15.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture15.Top = 4.256693!
        Me.Picture15.Width = 0.511811!
        '
        'Picture16
        '
        Me.Picture16.Height = 0.511811!
        Me.Picture16.HyperLink = Nothing
        Me.Picture16.ImageData = Nothing
        Me.Picture16.Left = 2.122047!
        Me.Picture16.Name = "Picture16"
        Me.Picture16.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture16.Top = 4.256693!
        Me.Picture16.Width = 0.511811!
        '
        'Picture17
        '
        Me.Picture17.Height = 0.511811!
        Me.Picture17.HyperLink = Nothing
        Me.Picture17.ImageData = Nothing
        Me.Picture17.Left = 2.718504!
        Me.Picture17.Name = "Picture17"
        Me.Picture17.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture17.Top = 4.256693!
        Me.Picture17.Width = 0.511811!
        '
        'Picture18
        '
        Me.Picture18.Height = 0.511811!
        Me.Picture18.HyperLink = Nothing
        Me.Picture18.ImageData = Nothing
        Me.Picture18.Left = 3.314961!
        Me.Picture18.Name = "Picture18"
        Me.Picture18.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture18.Top = 4.256693!
        Me.Picture18.Width = 0.511811!
        '
        'Picture19
        '
        Me.Picture19.Height = 0.511811!
        Me.Picture19.HyperLink = Nothing
        Me.Picture19.ImageData = Nothing
        Me.Picture19.Left = 3.911417!
        Me.Picture19.Name = "Picture19"
        Me.Picture19.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture19.Top = 4.256693!
        Me.Picture19.Width = 0.511811!
        '
        'Picture20
        '
        Me.Picture20.Height = 0.511811!
        Me.Picture20.HyperLink = Nothing
        Me.Picture20.ImageData = Nothing
        Me.Picture20.Left = 4.507874!
        Me.Picture20.Name = "Picture20"
        Me.Picture20.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture20.Top = 4.256693!
        Me.Picture20.Width = 0.511811!
        '
        'Picture21
        '
        Me.Picture21.Height = 0.511811!
        Me.Picture21.HyperLink = Nothing
        Me.Picture21.ImageData = Nothing
        Me.Picture21.Left = 5.104331!
        Me.Picture21.Name = "Picture21"
        Me.Picture21.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture21.Top = 4.256693!
        Me.Picture21.Width = 0.511811!
        '
        'Picture22
        '
        Me.Picture22.Height = 0.511811!
        Me.Picture22.HyperLink = Nothing
        Me.Picture22.ImageData = Nothing
        Me.Picture22.Left = 5.700788!
        Me.Picture22.Name = "Picture22"
        Me.Picture22.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture22.Top = 4.256693!
        Me.Picture22.Width = 0.511811!
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.511811!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 1.599!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 4.257!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.429001!
        '
        'BibA5
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0.7086614!
        Me.PageSettings.Margins.Right = 0.7086614!
        Me.PageSettings.Margins.Top = 0!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 8.267716!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A5
        Me.PageSettings.PaperWidth = 5.826772!
        Me.PrintWidth = 6.822917!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size" &
            ": 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtbib1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Shape2 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Friend WithEvents txtbib1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Picture1 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Shape1 As GrapeCity.ActiveReports.SectionReportModel.Shape
    Private WithEvents Picture8 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Picture2 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture14 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture15 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture16 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture17 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture18 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture19 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture20 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture21 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents Picture22 As GrapeCity.ActiveReports.SectionReportModel.Picture
    Private WithEvents SponsorUnico As GrapeCity.ActiveReports.SectionReportModel.Picture
End Class
