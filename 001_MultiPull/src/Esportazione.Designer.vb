<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Esportazione
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTA: procedura obbligatoria per Progettazione componenti
    'Può essere modificata in Progettazione componenti.  
    'Non modificarla nell'editor del codice.

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Esportazione))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtnome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie61 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie71 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtserie81 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txttotale1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtshoot_off_fin1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtrank1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtFFWR1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBERETTA1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtcod_atleta1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtprenome1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Txtnaz1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtserie81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttotale1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtshoot_off_fin1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtrank1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFFWR1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBERETTA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcod_atleta1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtprenome1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Txtnaz1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = ""
        Me.Label1.Text = "ID"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 0.4673229!
        '
        'Label2
        '
        Me.Label2.Height = 0.2!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.4673229!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = ""
        Me.Label2.Text = "Nom"
        Me.Label2.Top = 0.0!
        Me.Label2.Width = 1.377953!
        '
        'Label3
        '
        Me.Label3.Height = 0.2!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 3.494095!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = ""
        Me.Label3.Text = "S1"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 0.2165354!
        '
        'Label4
        '
        Me.Label4.Height = 0.2!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 3.690945!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = ""
        Me.Label4.Text = "S2"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 0.2165354!
        '
        'Label5
        '
        Me.Label5.Height = 0.2!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 3.887795!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = ""
        Me.Label5.Text = "S3"
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.2165354!
        '
        'Label6
        '
        Me.Label6.Height = 0.2!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.084646!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = ""
        Me.Label6.Text = "S4"
        Me.Label6.Top = 0.0!
        Me.Label6.Width = 0.2165354!
        '
        'Label7
        '
        Me.Label7.Height = 0.2!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.281497!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = ""
        Me.Label7.Text = "S5"
        Me.Label7.Top = 0.0!
        Me.Label7.Width = 0.2165354!
        '
        'Label8
        '
        Me.Label8.Height = 0.2!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.478347!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = ""
        Me.Label8.Text = "S6"
        Me.Label8.Top = 0.0!
        Me.Label8.Width = 0.2165354!
        '
        'Label9
        '
        Me.Label9.Height = 0.2!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 4.675197!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = ""
        Me.Label9.Text = "S7"
        Me.Label9.Top = 0.0!
        Me.Label9.Width = 0.2165354!
        '
        'Label10
        '
        Me.Label10.Height = 0.2!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.872047!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = ""
        Me.Label10.Text = "S8"
        Me.Label10.Top = 0.0!
        Me.Label10.Width = 0.2165354!
        '
        'Label11
        '
        Me.Label11.Height = 0.2!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.118111!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = ""
        Me.Label11.Text = "tot"
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.2460633!
        '
        'Label13
        '
        Me.Label13.Height = 0.2!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 5.437796!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = ""
        Me.Label13.Text = "s-off"
        Me.Label13.Top = 0.0!
        Me.Label13.Width = 0.3692912!
        '
        'Label14
        '
        Me.Label14.Height = 0.2!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 5.905512!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = ""
        Me.Label14.Text = "Place"
        Me.Label14.Top = 0.0!
        Me.Label14.Width = 0.3692912!
        '
        'Label15
        '
        Me.Label15.Height = 0.2!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 6.225197!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = ""
        Me.Label15.Text = "FFWR"
        Me.Label15.Top = 0.0!
        Me.Label15.Width = 0.4921258!
        '
        'Label16
        '
        Me.Label16.Height = 0.2!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 6.766536!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = ""
        Me.Label16.Text = "Beretta"
        Me.Label16.Top = 0.0!
        Me.Label16.Width = 0.516929!
        '
        'Label17
        '
        Me.Label17.Height = 0.2!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 1.845276!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = ""
        Me.Label17.Text = "Prenom"
        Me.Label17.Top = 0.0!
        Me.Label17.Width = 0.7381892!
        '
        'Label12
        '
        Me.Label12.Height = 0.2!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.026378!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = ""
        Me.Label12.Text = "Naz"
        Me.Label12.Top = 0.0!
        Me.Label12.Width = 0.4429135!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtnome1, Me.txtserie11, Me.txtserie21, Me.txtserie31, Me.txtserie41, Me.txtserie51, Me.txtserie61, Me.txtserie71, Me.txtserie81, Me.txttotale1, Me.txtshoot_off_fin1, Me.txtrank1, Me.txtFFWR1, Me.txtBERETTA1, Me.txtcod_atleta1, Me.txtprenome1, Me.Txtnaz1, Me.TextBox4, Me.TextBox5, Me.TextBox6})
        Me.Detail1.Height = 0.2708334!
        Me.Detail1.Name = "Detail1"
        '
        'txtnome1
        '
        Me.txtnome1.DataField = "nome"
        Me.txtnome1.Height = 0.2!
        Me.txtnome1.Left = 0.4673229!
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Style = "font-size: 8.25pt"
        Me.txtnome1.Text = "txtnome1"
        Me.txtnome1.Top = 0.0!
        Me.txtnome1.Width = 1.377953!
        '
        'txtserie11
        '
        Me.txtserie11.DataField = "serie1"
        Me.txtserie11.Height = 0.2!
        Me.txtserie11.Left = 3.494095!
        Me.txtserie11.Name = "txtserie11"
        Me.txtserie11.Style = "font-size: 8.25pt"
        Me.txtserie11.Text = "25"
        Me.txtserie11.Top = 0.0!
        Me.txtserie11.Width = 0.1968504!
        '
        'txtserie21
        '
        Me.txtserie21.DataField = "serie2"
        Me.txtserie21.Height = 0.2!
        Me.txtserie21.Left = 3.690945!
        Me.txtserie21.Name = "txtserie21"
        Me.txtserie21.Style = "font-size: 8.25pt"
        Me.txtserie21.Text = "24"
        Me.txtserie21.Top = 0.0!
        Me.txtserie21.Width = 0.1968504!
        '
        'txtserie31
        '
        Me.txtserie31.DataField = "serie3"
        Me.txtserie31.Height = 0.2!
        Me.txtserie31.Left = 3.887795!
        Me.txtserie31.Name = "txtserie31"
        Me.txtserie31.Style = "font-size: 8.25pt"
        Me.txtserie31.Text = "23"
        Me.txtserie31.Top = 0.0!
        Me.txtserie31.Width = 0.1968504!
        '
        'txtserie41
        '
        Me.txtserie41.DataField = "serie4"
        Me.txtserie41.Height = 0.2!
        Me.txtserie41.Left = 4.084646!
        Me.txtserie41.Name = "txtserie41"
        Me.txtserie41.Style = "font-size: 8.25pt"
        Me.txtserie41.Text = "22"
        Me.txtserie41.Top = 0.0!
        Me.txtserie41.Width = 0.1968504!
        '
        'txtserie51
        '
        Me.txtserie51.DataField = "serie5"
        Me.txtserie51.Height = 0.2!
        Me.txtserie51.Left = 4.281497!
        Me.txtserie51.Name = "txtserie51"
        Me.txtserie51.Style = "font-size: 8.25pt"
        Me.txtserie51.Text = "21"
        Me.txtserie51.Top = 0.0!
        Me.txtserie51.Width = 0.1968504!
        '
        'txtserie61
        '
        Me.txtserie61.DataField = "serie6"
        Me.txtserie61.Height = 0.2!
        Me.txtserie61.Left = 4.478347!
        Me.txtserie61.Name = "txtserie61"
        Me.txtserie61.Style = "font-size: 8.25pt"
        Me.txtserie61.Text = "20"
        Me.txtserie61.Top = 0.0!
        Me.txtserie61.Width = 0.1968504!
        '
        'txtserie71
        '
        Me.txtserie71.DataField = "serie7"
        Me.txtserie71.Height = 0.2!
        Me.txtserie71.Left = 4.675197!
        Me.txtserie71.Name = "txtserie71"
        Me.txtserie71.Style = "font-size: 8.25pt"
        Me.txtserie71.Text = "19"
        Me.txtserie71.Top = 0.0!
        Me.txtserie71.Width = 0.1968504!
        '
        'txtserie81
        '
        Me.txtserie81.DataField = "serie8"
        Me.txtserie81.Height = 0.2!
        Me.txtserie81.Left = 4.872047!
        Me.txtserie81.Name = "txtserie81"
        Me.txtserie81.Style = "font-size: 8.25pt"
        Me.txtserie81.Text = "18"
        Me.txtserie81.Top = 0.0!
        Me.txtserie81.Width = 0.1968504!
        '
        'txttotale1
        '
        Me.txttotale1.DataField = "totale"
        Me.txttotale1.Height = 0.2!
        Me.txttotale1.Left = 5.118111!
        Me.txttotale1.Name = "txttotale1"
        Me.txttotale1.Style = "font-size: 8.25pt"
        Me.txttotale1.Text = "txttotale1"
        Me.txttotale1.Top = 0.0!
        Me.txttotale1.Width = 0.3444879!
        '
        'txtshoot_off_fin1
        '
        Me.txtshoot_off_fin1.DataField = "shoot_off_fin"
        Me.txtshoot_off_fin1.Height = 0.2!
        Me.txtshoot_off_fin1.Left = 5.437796!
        Me.txtshoot_off_fin1.Name = "txtshoot_off_fin1"
        Me.txtshoot_off_fin1.Style = "font-size: 8.25pt"
        Me.txtshoot_off_fin1.Text = "txtshoot_off_fin1"
        Me.txtshoot_off_fin1.Top = 0.0!
        Me.txtshoot_off_fin1.Width = 0.4181107!
        '
        'txtrank1
        '
        Me.txtrank1.DataField = "rank"
        Me.txtrank1.Height = 0.2!
        Me.txtrank1.Left = 5.905512!
        Me.txtrank1.Name = "txtrank1"
        Me.txtrank1.Style = "font-size: 8.25pt"
        Me.txtrank1.Text = "444"
        Me.txtrank1.Top = 0.0!
        Me.txtrank1.Width = 0.2755905!
        '
        'txtFFWR1
        '
        Me.txtFFWR1.DataField = "FFWR"
        Me.txtFFWR1.Height = 0.2!
        Me.txtFFWR1.Left = 6.225197!
        Me.txtFFWR1.Name = "txtFFWR1"
        Me.txtFFWR1.Style = "font-size: 8.25pt"
        Me.txtFFWR1.Text = "txtFFWR1"
        Me.txtFFWR1.Top = 0.0!
        Me.txtFFWR1.Width = 0.511811!
        '
        'txtBERETTA1
        '
        Me.txtBERETTA1.DataField = "BERETTA"
        Me.txtBERETTA1.Height = 0.2!
        Me.txtBERETTA1.Left = 6.766536!
        Me.txtBERETTA1.Name = "txtBERETTA1"
        Me.txtBERETTA1.Style = "font-size: 8.25pt"
        Me.txtBERETTA1.Text = "txtBERETTA1"
        Me.txtBERETTA1.Top = 0.0!
        Me.txtBERETTA1.Width = 0.511811!
        '
        'txtcod_atleta1
        '
        Me.txtcod_atleta1.DataField = "cod_atleta"
        Me.txtcod_atleta1.Height = 0.2!
        Me.txtcod_atleta1.Left = 0.0!
        Me.txtcod_atleta1.Name = "txtcod_atleta1"
        Me.txtcod_atleta1.Text = "txtcod_atleta1"
        Me.txtcod_atleta1.Top = 0.0!
        Me.txtcod_atleta1.Width = 0.472441!
        '
        'txtprenome1
        '
        Me.txtprenome1.DataField = "prenome"
        Me.txtprenome1.Height = 0.2!
        Me.txtprenome1.Left = 1.845276!
        Me.txtprenome1.Name = "txtprenome1"
        Me.txtprenome1.Style = "font-size: 8.25pt"
        Me.txtprenome1.Text = "prenome"
        Me.txtprenome1.Top = 0.0!
        Me.txtprenome1.Width = 1.181102!
        '
        'Txtnaz1
        '
        Me.Txtnaz1.DataField = "caratteristica"
        Me.Txtnaz1.Height = 0.2!
        Me.Txtnaz1.Left = 3.026378!
        Me.Txtnaz1.Name = "Txtnaz1"
        Me.Txtnaz1.Style = "font-size: 8.25pt"
        Me.Txtnaz1.Text = "nazione"
        Me.Txtnaz1.Top = 0.0!
        Me.Txtnaz1.Width = 0.4429137!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "tot_qualifica_vista"
        Me.TextBox4.Height = 0.2!
        Me.TextBox4.Left = 0.0!
        Me.TextBox4.MultiLine = False
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Text = "txt4"
        Me.TextBox4.Top = 0.0!
        Me.TextBox4.Width = 0.7874016!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "tot_finale_vista"
        Me.TextBox5.Height = 0.1771654!
        Me.TextBox5.Left = 0.0!
        Me.TextBox5.MultiLine = False
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Style = "font-size: 8.25pt; vertical-align: top"
        Me.TextBox5.Text = "15+4+5+6+7"
        Me.TextBox5.Top = 0.0!
        Me.TextBox5.Width = 0.6889762!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "tot_medal_vista"
        Me.TextBox6.Height = 0.1771654!
        Me.TextBox6.Left = 0.0!
        Me.TextBox6.MultiLine = False
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "font-size: 8.25pt; vertical-align: top"
        Me.TextBox6.Text = "15+4"
        Me.TextBox6.Top = 0.0!
        Me.TextBox6.Width = 0.319685!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label17, Me.Label12, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label42})
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label42
        '
        Me.Label42.Height = 0.1574803!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 0.0!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-size: 9.75pt; font-weight: normal; text-align: left"
        Me.Label42.Text = "Medaglie"
        Me.Label42.Top = 0.0!
        Me.Label42.Width = 0.7381896!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Esportazione
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.511811!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.5905512!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.364583!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtserie81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttotale1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtshoot_off_fin1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtrank1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFFWR1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBERETTA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcod_atleta1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtprenome1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Txtnaz1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtnome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie41 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie51 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie61 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie71 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtserie81 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txttotale1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtshoot_off_fin1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtrank1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtFFWR1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtBERETTA1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtcod_atleta1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtprenome1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Txtnaz1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents ReportHeader1 As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Private WithEvents ReportFooter1 As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
