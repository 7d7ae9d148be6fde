<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class epmenu
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SistemaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorClassificaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenzaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetGareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetTuttoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpostazioneGaraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompakToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IscrizioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TiratoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormazioneSquadreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrdineTiroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GiornoGaraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RisultatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RisultatiSquadraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RisultatiSingoloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShootOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassificheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornaClassificheToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClassificheSpecialiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PerformancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DorsaliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TavoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCampiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatiniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiplomaGiudiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiplomaTiratoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DiplomaSponsorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatinoBiancoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatinoMedalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrariToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RiassuntoCampiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportNazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportPresidenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportJuryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AperturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParataFinaleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LiveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConcentratoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DCRisultatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DCSquadreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DCSincroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorSalaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabelloniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrasmettitoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FGSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipArchivioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipBanditiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipPrezziToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipChargingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipImpostazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChipCauzioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.C_Maschera_Campo1 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo2 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo3 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo4 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo5 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo6 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo7 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo8 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo9 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo10 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo11 = New Multi_Pull.C_Maschera_Campo()
        Me.C_Maschera_Campo12 = New Multi_Pull.C_Maschera_Campo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.USB_timer = New System.Windows.Forms.Timer(Me.components)
        Me.SerialportDC1 = New System.IO.Ports.SerialPort(Me.components)
        Me.SerialportDC21 = New System.IO.Ports.SerialPort(Me.components)
        Me.Serialportchip = New System.IO.Ports.SerialPort(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostazioniToolStripMenuItem, Me.GareToolStripMenuItem, Me.IscrizioniToolStripMenuItem, Me.FormazioneSquadreToolStripMenuItem, Me.OrdineTiroToolStripMenuItem, Me.GiornoGaraToolStripMenuItem, Me.RisultatiToolStripMenuItem, Me.ClassificheToolStripMenuItem, Me.StampeToolStripMenuItem, Me.ParataToolStripMenuItem, Me.EmailToolStripMenuItem, Me.LiveToolStripMenuItem, Me.ConcentratoreToolStripMenuItem, Me.MonitorsToolStripMenuItem, Me.ChipToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1200, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'ImpostazioniToolStripMenuItem
        '
        Me.ImpostazioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SoftwareToolStripMenuItem, Me.SistemaToolStripMenuItem, Me.MonitorClassificaToolStripMenuItem, Me.LicenzaToolStripMenuItem, Me.ResetToolStripMenuItem})
        Me.ImpostazioniToolStripMenuItem.Name = "ImpostazioniToolStripMenuItem"
        '
        'SoftwareToolStripMenuItem
        '
        Me.SoftwareToolStripMenuItem.Name = "SoftwareToolStripMenuItem"
        '
        'SistemaToolStripMenuItem
        '
        Me.SistemaToolStripMenuItem.Name = "SistemaToolStripMenuItem"
        '
        'MonitorClassificaToolStripMenuItem
        '
        Me.MonitorClassificaToolStripMenuItem.Name = "MonitorClassificaToolStripMenuItem"
        '
        'LicenzaToolStripMenuItem
        '
        Me.LicenzaToolStripMenuItem.Name = "LicenzaToolStripMenuItem"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetGareToolStripMenuItem, Me.ResetTuttoToolStripMenuItem})
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        '
        'ResetGareToolStripMenuItem
        '
        Me.ResetGareToolStripMenuItem.Name = "ResetGareToolStripMenuItem"
        '
        'ResetTuttoToolStripMenuItem
        '
        Me.ResetTuttoToolStripMenuItem.Name = "ResetTuttoToolStripMenuItem"
        '
        'GareToolStripMenuItem
        '
        Me.GareToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpostazioneGaraToolStripMenuItem, Me.CompakToolStripMenuItem})
        Me.GareToolStripMenuItem.Name = "GareToolStripMenuItem"
        '
        'ImpostazioneGaraToolStripMenuItem
        '
        Me.ImpostazioneGaraToolStripMenuItem.Name = "ImpostazioneGaraToolStripMenuItem"
        '
        'CompakToolStripMenuItem
        '
        Me.CompakToolStripMenuItem.Name = "CompakToolStripMenuItem"
        '
        'IscrizioniToolStripMenuItem
        '
        Me.IscrizioniToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TiratoriToolStripMenuItem, Me.ArchivioToolStripMenuItem})
        Me.IscrizioniToolStripMenuItem.Name = "IscrizioniToolStripMenuItem"
        '
        'TiratoriToolStripMenuItem
        '
        Me.TiratoriToolStripMenuItem.Name = "TiratoriToolStripMenuItem"
        '
        'ArchivioToolStripMenuItem
        '
        Me.ArchivioToolStripMenuItem.Name = "ArchivioToolStripMenuItem"
        '
        'FormazioneSquadreToolStripMenuItem
        '
        Me.FormazioneSquadreToolStripMenuItem.Name = "FormazioneSquadreToolStripMenuItem"
        '
        'OrdineTiroToolStripMenuItem
        '
        Me.OrdineTiroToolStripMenuItem.Name = "OrdineTiroToolStripMenuItem"
        '
        'GiornoGaraToolStripMenuItem
        '
        Me.GiornoGaraToolStripMenuItem.Name = "GiornoGaraToolStripMenuItem"
        '
        'RisultatiToolStripMenuItem
        '
        Me.RisultatiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RisultatiSquadraToolStripMenuItem, Me.RisultatiSingoloToolStripMenuItem, Me.ShootOffToolStripMenuItem})
        Me.RisultatiToolStripMenuItem.Name = "RisultatiToolStripMenuItem"
        '
        'RisultatiSquadraToolStripMenuItem
        '
        Me.RisultatiSquadraToolStripMenuItem.Name = "RisultatiSquadraToolStripMenuItem"
        '
        'RisultatiSingoloToolStripMenuItem
        '
        Me.RisultatiSingoloToolStripMenuItem.Name = "RisultatiSingoloToolStripMenuItem"
        '
        'ShootOffToolStripMenuItem
        '
        Me.ShootOffToolStripMenuItem.Name = "ShootOffToolStripMenuItem"
        '
        'ClassificheToolStripMenuItem
        '
        Me.ClassificheToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AggiornaClassificheToolStripMenuItem, Me.ClassificheSpecialiToolStripMenuItem, Me.PerformancesToolStripMenuItem})
        Me.ClassificheToolStripMenuItem.Name = "ClassificheToolStripMenuItem"
        '
        'AggiornaClassificheToolStripMenuItem
        '
        Me.AggiornaClassificheToolStripMenuItem.Name = "AggiornaClassificheToolStripMenuItem"
        '
        'ClassificheSpecialiToolStripMenuItem
        '
        Me.ClassificheSpecialiToolStripMenuItem.Name = "ClassificheSpecialiToolStripMenuItem"
        '
        'PerformancesToolStripMenuItem
        '
        Me.PerformancesToolStripMenuItem.Name = "PerformancesToolStripMenuItem"
        '
        'StampeToolStripMenuItem
        '
        Me.StampeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DorsaliToolStripMenuItem, Me.TavoliToolStripMenuItem, Me.MenuCampiToolStripMenuItem, Me.StatiniToolStripMenuItem, Me.DiplomaGiudiceToolStripMenuItem, Me.DiplomaTiratoreToolStripMenuItem, Me.DiplomaSponsorToolStripMenuItem, Me.StatinoBiancoToolStripMenuItem, Me.StatinoMedalsToolStripMenuItem, Me.OrariToolStripMenuItem, Me.RiassuntoCampiToolStripMenuItem, Me.ReportNazioniToolStripMenuItem, Me.ReportPresidenteToolStripMenuItem, Me.ReportJuryToolStripMenuItem, Me.ReportsToolStripMenuItem})
        Me.StampeToolStripMenuItem.Name = "StampeToolStripMenuItem"
        '
        'DorsaliToolStripMenuItem
        '
        Me.DorsaliToolStripMenuItem.Name = "DorsaliToolStripMenuItem"
        Me.DorsaliToolStripMenuItem.Tag = "Dorsale"
        '
        'TavoliToolStripMenuItem
        '
        Me.TavoliToolStripMenuItem.Name = "TavoliToolStripMenuItem"
        Me.TavoliToolStripMenuItem.Tag = "Tavoli"
        '
        'MenuCampiToolStripMenuItem
        '
        Me.MenuCampiToolStripMenuItem.Name = "MenuCampiToolStripMenuItem"
        Me.MenuCampiToolStripMenuItem.Tag = "Menu_Campo"
        '
        'StatiniToolStripMenuItem
        '
        Me.StatiniToolStripMenuItem.Name = "StatiniToolStripMenuItem"
        Me.StatiniToolStripMenuItem.Tag = "Statini"
        '
        'DiplomaGiudiceToolStripMenuItem
        '
        Me.DiplomaGiudiceToolStripMenuItem.Name = "DiplomaGiudiceToolStripMenuItem"
        Me.DiplomaGiudiceToolStripMenuItem.Tag = "Diploma_Giudice"
        '
        'DiplomaTiratoreToolStripMenuItem
        '
        Me.DiplomaTiratoreToolStripMenuItem.Name = "DiplomaTiratoreToolStripMenuItem"
        Me.DiplomaTiratoreToolStripMenuItem.Tag = "Diploma_Tiratore"
        '
        'DiplomaSponsorToolStripMenuItem
        '
        Me.DiplomaSponsorToolStripMenuItem.Name = "DiplomaSponsorToolStripMenuItem"
        Me.DiplomaSponsorToolStripMenuItem.Tag = "Diploma_Sponsor"
        '
        'StatinoBiancoToolStripMenuItem
        '
        Me.StatinoBiancoToolStripMenuItem.Name = "StatinoBiancoToolStripMenuItem"
        Me.StatinoBiancoToolStripMenuItem.Tag = "Statino_bianco"
        '
        'StatinoMedalsToolStripMenuItem
        '
        Me.StatinoMedalsToolStripMenuItem.Name = "StatinoMedalsToolStripMenuItem"
        Me.StatinoMedalsToolStripMenuItem.Tag = "Statino_medals"
        '
        'OrariToolStripMenuItem
        '
        Me.OrariToolStripMenuItem.Name = "OrariToolStripMenuItem"
        Me.OrariToolStripMenuItem.Tag = "time_table"
        '
        'RiassuntoCampiToolStripMenuItem
        '
        Me.RiassuntoCampiToolStripMenuItem.Name = "RiassuntoCampiToolStripMenuItem"
        Me.RiassuntoCampiToolStripMenuItem.Tag = "riassunto_per_campi"
        '
        'ReportNazioniToolStripMenuItem
        '
        Me.ReportNazioniToolStripMenuItem.Name = "ReportNazioniToolStripMenuItem"
        Me.ReportNazioniToolStripMenuItem.Tag = "frontespizio_nazioni"
        '
        'ReportPresidenteToolStripMenuItem
        '
        Me.ReportPresidenteToolStripMenuItem.Name = "ReportPresidenteToolStripMenuItem"
        Me.ReportPresidenteToolStripMenuItem.Tag = "presidente"
        '
        'ReportJuryToolStripMenuItem
        '
        Me.ReportJuryToolStripMenuItem.Name = "ReportJuryToolStripMenuItem"
        Me.ReportJuryToolStripMenuItem.Tag = "jury"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        '
        'ParataToolStripMenuItem
        '
        Me.ParataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AperturaToolStripMenuItem, Me.ParataFinaleToolStripMenuItem})
        Me.ParataToolStripMenuItem.Name = "ParataToolStripMenuItem"
        '
        'AperturaToolStripMenuItem
        '
        Me.AperturaToolStripMenuItem.Name = "AperturaToolStripMenuItem"
        '
        'ParataFinaleToolStripMenuItem
        '
        Me.ParataFinaleToolStripMenuItem.Name = "ParataFinaleToolStripMenuItem"
        '
        'EmailToolStripMenuItem
        '
        Me.EmailToolStripMenuItem.Name = "EmailToolStripMenuItem"
        '
        'LiveToolStripMenuItem
        '
        Me.LiveToolStripMenuItem.Name = "LiveToolStripMenuItem"
        '
        'ConcentratoreToolStripMenuItem
        '
        Me.ConcentratoreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DCRisultatiToolStripMenuItem, Me.DCSquadreToolStripMenuItem, Me.DCSincroToolStripMenuItem})
        Me.ConcentratoreToolStripMenuItem.Name = "ConcentratoreToolStripMenuItem"
        '
        'DCRisultatiToolStripMenuItem
        '
        Me.DCRisultatiToolStripMenuItem.Name = "DCRisultatiToolStripMenuItem"
        '
        'DCSquadreToolStripMenuItem
        '
        Me.DCSquadreToolStripMenuItem.Name = "DCSquadreToolStripMenuItem"
        '
        'DCSincroToolStripMenuItem
        '
        Me.DCSincroToolStripMenuItem.Name = "DCSincroToolStripMenuItem"
        '
        'MonitorsToolStripMenuItem
        '
        Me.MonitorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonitorSalaToolStripMenuItem, Me.TabelloniToolStripMenuItem, Me.TrasmettitoriToolStripMenuItem, Me.FGSToolStripMenuItem})
        Me.MonitorsToolStripMenuItem.Name = "MonitorsToolStripMenuItem"
        '
        'MonitorSalaToolStripMenuItem
        '
        Me.MonitorSalaToolStripMenuItem.Name = "MonitorSalaToolStripMenuItem"
        '
        'TabelloniToolStripMenuItem
        '
        Me.TabelloniToolStripMenuItem.Name = "TabelloniToolStripMenuItem"
        '
        'TrasmettitoriToolStripMenuItem
        '
        Me.TrasmettitoriToolStripMenuItem.Name = "TrasmettitoriToolStripMenuItem"
        '
        'FGSToolStripMenuItem
        '
        Me.FGSToolStripMenuItem.Name = "FGSToolStripMenuItem"
        '
        'ChipToolStripMenuItem
        '
        Me.ChipToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChipSetupToolStripMenuItem, Me.ChipArchivioToolStripMenuItem, Me.ChipBanditiToolStripMenuItem, Me.ChipReportsToolStripMenuItem, Me.ChipPrezziToolStripMenuItem, Me.ChipChargingToolStripMenuItem, Me.ChipImpostazioniToolStripMenuItem, Me.ChipCauzioneToolStripMenuItem})
        Me.ChipToolStripMenuItem.Name = "ChipToolStripMenuItem"
        '
        'ChipSetupToolStripMenuItem
        '
        Me.ChipSetupToolStripMenuItem.Name = "ChipSetupToolStripMenuItem"
        '
        'ChipArchivioToolStripMenuItem
        '
        Me.ChipArchivioToolStripMenuItem.Name = "ChipArchivioToolStripMenuItem"
        '
        'ChipBanditiToolStripMenuItem
        '
        Me.ChipBanditiToolStripMenuItem.Name = "ChipBanditiToolStripMenuItem"
        '
        'ChipReportsToolStripMenuItem
        '
        Me.ChipReportsToolStripMenuItem.Name = "ChipReportsToolStripMenuItem"
        '
        'ChipPrezziToolStripMenuItem
        '
        Me.ChipPrezziToolStripMenuItem.Name = "ChipPrezziToolStripMenuItem"
        '
        'ChipChargingToolStripMenuItem
        '
        Me.ChipChargingToolStripMenuItem.Name = "ChipChargingToolStripMenuItem"
        '
        'ChipImpostazioniToolStripMenuItem
        '
        Me.ChipImpostazioniToolStripMenuItem.Name = "ChipImpostazioniToolStripMenuItem"
        '
        'ChipCauzioneToolStripMenuItem
        '
        Me.ChipCauzioneToolStripMenuItem.Name = "ChipCauzioneToolStripMenuItem"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.AddRange(New System.Windows.Forms.Control() {Me.C_Maschera_Campo1, Me.C_Maschera_Campo2, Me.C_Maschera_Campo3, Me.C_Maschera_Campo4, Me.C_Maschera_Campo5, Me.C_Maschera_Campo6, Me.C_Maschera_Campo7, Me.C_Maschera_Campo8, Me.C_Maschera_Campo9, Me.C_Maschera_Campo10, Me.C_Maschera_Campo11, Me.C_Maschera_Campo12})
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(1200, 601)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'C_Maschera_Campo1
        '
        Me.C_Maschera_Campo1.Name = "C_Maschera_Campo1"
        Me.C_Maschera_Campo1.NumeroCampo = "1"
        Me.C_Maschera_Campo1.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo1.TabIndex = 0
        Me.C_Maschera_Campo1.Visible = False
        '
        'C_Maschera_Campo2
        '
        Me.C_Maschera_Campo2.Name = "C_Maschera_Campo2"
        Me.C_Maschera_Campo2.NumeroCampo = "2"
        Me.C_Maschera_Campo2.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo2.TabIndex = 1
        Me.C_Maschera_Campo2.Visible = False
        '
        'C_Maschera_Campo3
        '
        Me.C_Maschera_Campo3.Name = "C_Maschera_Campo3"
        Me.C_Maschera_Campo3.NumeroCampo = "3"
        Me.C_Maschera_Campo3.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo3.TabIndex = 2
        Me.C_Maschera_Campo3.Visible = False
        '
        'C_Maschera_Campo4
        '
        Me.C_Maschera_Campo4.Name = "C_Maschera_Campo4"
        Me.C_Maschera_Campo4.NumeroCampo = "4"
        Me.C_Maschera_Campo4.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo4.TabIndex = 3
        Me.C_Maschera_Campo4.Visible = False
        '
        'C_Maschera_Campo5
        '
        Me.C_Maschera_Campo5.Name = "C_Maschera_Campo5"
        Me.C_Maschera_Campo5.NumeroCampo = "5"
        Me.C_Maschera_Campo5.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo5.TabIndex = 4
        Me.C_Maschera_Campo5.Visible = False
        '
        'C_Maschera_Campo6
        '
        Me.C_Maschera_Campo6.Name = "C_Maschera_Campo6"
        Me.C_Maschera_Campo6.NumeroCampo = "6"
        Me.C_Maschera_Campo6.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo6.TabIndex = 5
        Me.C_Maschera_Campo6.Visible = False
        '
        'C_Maschera_Campo7
        '
        Me.C_Maschera_Campo7.Name = "C_Maschera_Campo7"
        Me.C_Maschera_Campo7.NumeroCampo = "7"
        Me.C_Maschera_Campo7.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo7.TabIndex = 6
        Me.C_Maschera_Campo7.Visible = False
        '
        'C_Maschera_Campo8
        '
        Me.C_Maschera_Campo8.Name = "C_Maschera_Campo8"
        Me.C_Maschera_Campo8.NumeroCampo = "8"
        Me.C_Maschera_Campo8.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo8.TabIndex = 7
        Me.C_Maschera_Campo8.Visible = False
        '
        'C_Maschera_Campo9
        '
        Me.C_Maschera_Campo9.Name = "C_Maschera_Campo9"
        Me.C_Maschera_Campo9.NumeroCampo = "9"
        Me.C_Maschera_Campo9.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo9.TabIndex = 8
        Me.C_Maschera_Campo9.Visible = False
        '
        'C_Maschera_Campo10
        '
        Me.C_Maschera_Campo10.Name = "C_Maschera_Campo10"
        Me.C_Maschera_Campo10.NumeroCampo = "10"
        Me.C_Maschera_Campo10.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo10.TabIndex = 9
        Me.C_Maschera_Campo10.Visible = False
        '
        'C_Maschera_Campo11
        '
        Me.C_Maschera_Campo11.Name = "C_Maschera_Campo11"
        Me.C_Maschera_Campo11.NumeroCampo = "11"
        Me.C_Maschera_Campo11.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo11.TabIndex = 10
        Me.C_Maschera_Campo11.Visible = False
        '
        'C_Maschera_Campo12
        '
        Me.C_Maschera_Campo12.Name = "C_Maschera_Campo12"
        Me.C_Maschera_Campo12.NumeroCampo = "12"
        Me.C_Maschera_Campo12.Size = New System.Drawing.Size(506, 176)
        Me.C_Maschera_Campo12.TabIndex = 11
        Me.C_Maschera_Campo12.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 625)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(1200, 95)
        Me.ListBox1.TabIndex = 2
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 720)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(1200, 14)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label1.Location = New System.Drawing.Point(0, 734)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1200, 22)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'USB_timer
        '
        Me.USB_timer.Interval = 100
        '
        'epmenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1200, 756)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "epmenu"
        Me.Location = New System.Drawing.Point(0, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Multi-Pull"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ImpostazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SistemaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonitorClassificaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenzaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetGareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetTuttoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImpostazioneGaraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompakToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IscrizioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TiratoriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArchivioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FormazioneSquadreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrdineTiroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GiornoGaraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RisultatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RisultatiSquadraToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RisultatiSingoloToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShootOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassificheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AggiornaClassificheToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClassificheSpecialiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformancesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsaliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TavoliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuCampiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatiniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiplomaGiudiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiplomaTiratoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DiplomaSponsorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatinoBiancoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatinoMedalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OrariToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RiassuntoCampiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportNazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportPresidenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportJuryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AperturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParataFinaleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LiveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConcentratoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DCRisultatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DCSquadreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DCSincroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonitorsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonitorSalaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabelloniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrasmettitoriToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FGSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipArchivioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipBanditiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipPrezziToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipChargingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipImpostazioniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChipCauzioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents C_Maschera_Campo1 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo2 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo3 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo4 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo5 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo6 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo7 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo8 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo9 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo10 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo11 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents C_Maschera_Campo12 As Multi_Pull.C_Maschera_Campo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents USB_timer As System.Windows.Forms.Timer
    Friend WithEvents SerialportDC1 As System.IO.Ports.SerialPort
    Friend WithEvents SerialportDC21 As System.IO.Ports.SerialPort
    Friend WithEvents Serialportchip As System.IO.Ports.SerialPort
End Class
