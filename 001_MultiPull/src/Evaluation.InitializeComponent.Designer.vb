Partial Public Class Evaluation
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Evaluation))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportInfo2 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L1Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L2Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L3Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L4Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L5Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L6Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Tir9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.L7Squ9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape5 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape10 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape15 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.ReportHeader1 = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
        Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Picture13 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        Me.ReportFooter1 = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L1Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L2Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L3Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L4Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L5Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L6Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Tir9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.L7Squ9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.ReportInfo2, Me.Label4})
        Me.PageHeader1.Height = 0.7874016!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.2165354!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "color: MediumBlue; font-size: 12pt; font-weight: bold; text-align: center; verti" &
    "cal-align: middle"
        Me.Label3.Text = "Evaluation of Competition"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 6.771654!
        '
        'ReportInfo2
        '
        Me.ReportInfo2.FormatString = "Page {PageNumber} of {PageCount}"
        Me.ReportInfo2.Height = 0.2!
        Me.ReportInfo2.Left = 5.905512!
        Me.ReportInfo2.Name = "ReportInfo2"
        Me.ReportInfo2.Style = "font-size: 6.75pt"
        Me.ReportInfo2.Top = 0.0!
        Me.ReportInfo2.Width = 0.8767716!
        '
        'Label4
        '
        Me.Label4.Height = 0.492126!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 12pt; font-weight: bold; text-align: center"
        Me.Label4.Text = "Label4"
        Me.Label4.Top = 0.2952756!
        Me.Label4.Width = 6.766536!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.L1Tir1, Me.L1Tir2, Me.L1Tir3, Me.L1Tir4, Me.L1Tir5, Me.L1Tir6, Me.L1Tir7, Me.L1Tir8, Me.L1Tir9, Me.L1Squ1, Me.L1Squ2, Me.L1Squ3, Me.L1Squ4, Me.L1Squ5, Me.L1Squ6, Me.L1Squ7, Me.L1Squ8, Me.L1Squ9, Me.L2Tir1, Me.L2Tir2, Me.L2Tir3, Me.L2Tir4, Me.L2Tir5, Me.L2Tir6, Me.L2Tir7, Me.L2Tir8, Me.L2Tir9, Me.L2Squ1, Me.L2Squ2, Me.L2Squ3, Me.L2Squ4, Me.L2Squ5, Me.L2Squ6, Me.L2Squ7, Me.L2Squ8, Me.L2Squ9, Me.L3Tir1, Me.L3Tir2, Me.L3Tir3, Me.L3Tir4, Me.L3Tir5, Me.L3Tir6, Me.L3Tir7, Me.L3Tir8, Me.L3Tir9, Me.L3Squ1, Me.L3Squ2, Me.L3Squ3, Me.L3Squ4, Me.L3Squ5, Me.L3Squ6, Me.L3Squ7, Me.L3Squ8, Me.L3Squ9, Me.L4Tir1, Me.L4Tir2, Me.L4Tir3, Me.L4Tir4, Me.L4Tir5, Me.L4Tir6, Me.L4Tir7, Me.L4Tir8, Me.L4Tir9, Me.L4Squ1, Me.L4Squ2, Me.L4Squ3, Me.L4Squ4, Me.L4Squ5, Me.L4Squ6, Me.L4Squ7, Me.L4Squ8, Me.L4Squ9, Me.L5Tir1, Me.L5Tir2, Me.L5Tir3, Me.L5Tir4, Me.L5Tir5, Me.L5Tir6, Me.L5Tir7, Me.L5Tir8, Me.L5Tir9, Me.L5Squ3, Me.L5Squ5, Me.L5Squ2, Me.L5Squ7, Me.L5Squ4, Me.L5Squ1, Me.L5Squ6, Me.L5Squ8, Me.L5Squ9, Me.L6Tir1, Me.L6Tir2, Me.L6Tir3, Me.L6Tir4, Me.L6Tir5, Me.L6Tir6, Me.L6Tir7, Me.L6Tir8, Me.L6Tir9, Me.L6Squ1, Me.L6Squ2, Me.L6Squ3, Me.L6Squ4, Me.L6Squ5, Me.L6Squ6, Me.L6Squ7, Me.L6Squ8, Me.L6Squ9, Me.L7Tir1, Me.L7Tir2, Me.L7Tir3, Me.L7Tir4, Me.L7Tir5, Me.L7Tir6, Me.L7Tir7, Me.L7Tir8, Me.L7Tir9, Me.L7Squ1, Me.L7Squ2, Me.L7Squ3, Me.L7Squ4, Me.L7Squ5, Me.L7Squ6, Me.L7Squ7, Me.L7Squ8, Me.L7Squ9, Me.Label42, Me.Shape2, Me.Shape3, Me.Shape4, Me.Shape5, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9, Me.Shape10, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape15, Me.Shape16})
        Me.Detail1.Height = 7.480315!
        Me.Detail1.Name = "Detail1"
        '
        'Label5
        '
        Me.Label5.Height = 0.1968504!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.062992!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label5.Text = "Label5"
        Me.Label5.Top = 0.3937008!
        Me.Label5.Width = 0.6299213!
        '
        'Label6
        '
        Me.Label6.Height = 0.1968504!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 1.692914!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label6.Text = "Label6"
        Me.Label6.Top = 0.3937008!
        Me.Label6.Width = 0.6299213!
        '
        'Label7
        '
        Me.Label7.Height = 0.1968504!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 2.322835!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label7.Text = "Label7"
        Me.Label7.Top = 0.3937008!
        Me.Label7.Width = 0.6299213!
        '
        'Label8
        '
        Me.Label8.Height = 0.1968504!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.952756!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label8.Text = "Label8"
        Me.Label8.Top = 0.3937008!
        Me.Label8.Width = 0.6299213!
        '
        'Label9
        '
        Me.Label9.Height = 0.1968504!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.582677!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "background-color: Yellow; font-size: 9.75pt; font-weight: bold; text-align: cent" &
    "er"
        Me.Label9.Text = "Label9"
        Me.Label9.Top = 0.3937008!
        Me.Label9.Width = 0.6299213!
        '
        'Label10
        '
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.212598!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label10.Text = "Label10"
        Me.Label10.Top = 0.3937008!
        Me.Label10.Width = 0.6299213!
        '
        'Label11
        '
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 4.84252!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label11.Text = "Label11"
        Me.Label11.Top = 0.3937008!
        Me.Label11.Width = 0.6299213!
        '
        'Label12
        '
        Me.Label12.Height = 0.1968504!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 5.472441!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label12.Text = "Label12"
        Me.Label12.Top = 0.3937008!
        Me.Label12.Width = 0.6299213!
        '
        'Label13
        '
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 6.102362!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label13.Text = "Label13"
        Me.Label13.Top = 0.3937008!
        Me.Label13.Width = 0.6299213!
        '
        'Label14
        '
        Me.Label14.Height = 0.3149606!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 0.0!
        Me.Label14.MultiLine = False
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label14.Text = "Tiratori: L14"
        Me.Label14.Top = 0.6299213!
        Me.Label14.Width = 0.984252!
        '
        'Label15
        '
        Me.Label15.Height = 0.3149606!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 0.0!
        Me.Label15.MultiLine = False
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label15.Text = "Tiratori: L15"
        Me.Label15.Top = 1.574803!
        Me.Label15.Width = 0.9842521!
        '
        'Label16
        '
        Me.Label16.Height = 0.3149606!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 0.0!
        Me.Label16.MultiLine = False
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label16.Text = "Tiratori: L16"
        Me.Label16.Top = 2.519685!
        Me.Label16.Width = 0.9842521!
        '
        'Label17
        '
        Me.Label17.Height = 0.3149606!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 0.0!
        Me.Label17.MultiLine = False
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label17.Text = "Tiratori: L17"
        Me.Label17.Top = 3.464567!
        Me.Label17.Width = 0.9842521!
        '
        'Label18
        '
        Me.Label18.Height = 0.3149606!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 0.0!
        Me.Label18.MultiLine = False
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label18.Text = "Tiratori: L18"
        Me.Label18.Top = 4.409449!
        Me.Label18.Width = 0.9842521!
        '
        'Label19
        '
        Me.Label19.Height = 0.3149606!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 0.0!
        Me.Label19.MultiLine = False
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label19.Text = "Tiratori: L19"
        Me.Label19.Top = 5.354331!
        Me.Label19.Width = 0.9842521!
        '
        'Label20
        '
        Me.Label20.Height = 0.3149606!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 0.0!
        Me.Label20.MultiLine = False
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "color: Red; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label20.Text = "Tiratori: L20"
        Me.Label20.Top = 6.299213!
        Me.Label20.Width = 0.9842521!
        '
        'Label21
        '
        Me.Label21.Height = 0.3149606!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 0.0!
        Me.Label21.MultiLine = False
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label21.Text = "Squad: L21"
        Me.Label21.Top = 0.9448819!
        Me.Label21.Width = 0.9842521!
        '
        'Label22
        '
        Me.Label22.Height = 0.3149606!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 0.0!
        Me.Label22.MultiLine = False
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label22.Text = "Squad: L22"
        Me.Label22.Top = 1.889764!
        Me.Label22.Width = 0.9842521!
        '
        'Label23
        '
        Me.Label23.Height = 0.3149606!
        Me.Label23.HyperLink = Nothing
        Me.Label23.Left = 0.0!
        Me.Label23.MultiLine = False
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label23.Text = "Squad: L23"
        Me.Label23.Top = 2.834646!
        Me.Label23.Width = 0.9842521!
        '
        'Label24
        '
        Me.Label24.Height = 0.3149606!
        Me.Label24.HyperLink = Nothing
        Me.Label24.Left = 0.0!
        Me.Label24.MultiLine = False
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label24.Text = "Squad: L24"
        Me.Label24.Top = 3.779528!
        Me.Label24.Width = 0.9842521!
        '
        'Label25
        '
        Me.Label25.Height = 0.3149606!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 0.0!
        Me.Label25.MultiLine = False
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label25.Text = "Squad: L25"
        Me.Label25.Top = 4.72441!
        Me.Label25.Width = 0.9842521!
        '
        'Label26
        '
        Me.Label26.Height = 0.3149606!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 0.0!
        Me.Label26.MultiLine = False
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label26.Text = "Squad: L26"
        Me.Label26.Top = 5.669291!
        Me.Label26.Width = 0.9842521!
        '
        'Label27
        '
        Me.Label27.Height = 0.3149606!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 0.0!
        Me.Label27.MultiLine = False
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "color: Blue; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-a" &
    "lign: middle"
        Me.Label27.Text = "Squad: L27"
        Me.Label27.Top = 6.614173!
        Me.Label27.Width = 0.9842521!
        '
        'Label28
        '
        Me.Label28.Height = 0.3149606!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 0.0!
        Me.Label28.MultiLine = False
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label28.Text = "Durat: L28"
        Me.Label28.Top = 1.259843!
        Me.Label28.Width = 0.9842521!
        '
        'Label29
        '
        Me.Label29.Height = 0.3149606!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 0.0!
        Me.Label29.MultiLine = False
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label29.Text = "Durat: L29"
        Me.Label29.Top = 2.204724!
        Me.Label29.Width = 0.9842521!
        '
        'Label30
        '
        Me.Label30.Height = 0.3149606!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 0.0!
        Me.Label30.MultiLine = False
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label30.Text = "Durat: L30"
        Me.Label30.Top = 3.149606!
        Me.Label30.Width = 0.9842521!
        '
        'Label31
        '
        Me.Label31.Height = 0.3149606!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 0.0!
        Me.Label31.MultiLine = False
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label31.Text = "Durat: L31"
        Me.Label31.Top = 4.094488!
        Me.Label31.Width = 0.9842521!
        '
        'Label32
        '
        Me.Label32.Height = 0.3149606!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 0.0!
        Me.Label32.MultiLine = False
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label32.Text = "Durat: L32"
        Me.Label32.Top = 5.03937!
        Me.Label32.Width = 0.9842521!
        '
        'Label33
        '
        Me.Label33.Height = 0.3149606!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 0.0!
        Me.Label33.MultiLine = False
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label33.Text = "Durat: L33"
        Me.Label33.Top = 5.984252!
        Me.Label33.Width = 0.9842521!
        '
        'Label34
        '
        Me.Label34.Height = 0.3149606!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 0.0!
        Me.Label34.MultiLine = False
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "color: Black; font-size: 11.25pt; font-weight: bold; text-align: right; vertical-" &
    "align: middle"
        Me.Label34.Text = "Durat: L34"
        Me.Label34.Top = 6.929134!
        Me.Label34.Width = 0.9842521!
        '
        'Label35
        '
        Me.Label35.Height = 0.3149606!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 1.062992!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "text-align: center; vertical-align: middle"
        Me.Label35.Text = "Label35"
        Me.Label35.Top = 1.259843!
        Me.Label35.Width = 5.669291!
        '
        'Label36
        '
        Me.Label36.Height = 0.3149606!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 1.062992!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "text-align: center; vertical-align: middle"
        Me.Label36.Text = "Label36"
        Me.Label36.Top = 2.204724!
        Me.Label36.Width = 5.669291!
        '
        'Label37
        '
        Me.Label37.Height = 0.3149606!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 1.062992!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "text-align: center; vertical-align: middle"
        Me.Label37.Text = "Label37"
        Me.Label37.Top = 3.149606!
        Me.Label37.Width = 5.669291!
        '
        'Label38
        '
        Me.Label38.Height = 0.3149606!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 1.062992!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "background-color: Yellow; font-size: 9.75pt; font-weight: bold; text-align: cente" &
    "r; vertical-align: middle"
        Me.Label38.Text = "Label38"
        Me.Label38.Top = 4.094488!
        Me.Label38.Width = 5.669291!
        '
        'Label39
        '
        Me.Label39.Height = 0.3149606!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 1.062992!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "text-align: center; vertical-align: middle"
        Me.Label39.Text = "Label39"
        Me.Label39.Top = 5.03937!
        Me.Label39.Width = 5.669291!
        '
        'Label40
        '
        Me.Label40.Height = 0.3149606!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 1.062992!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "text-align: center; vertical-align: middle"
        Me.Label40.Text = "Label40"
        Me.Label40.Top = 5.984252!
        Me.Label40.Width = 5.669291!
        '
        'Label41
        '
        Me.Label41.Height = 0.3149606!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 1.062992!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "text-align: center; vertical-align: middle"
        Me.Label41.Text = "Label41"
        Me.Label41.Top = 6.929134!
        Me.Label41.Width = 5.669291!
        '
        'L1Tir1
        '
        Me.L1Tir1.Height = 0.3149606!
        Me.L1Tir1.HyperLink = Nothing
        Me.L1Tir1.Left = 1.062992!
        Me.L1Tir1.MultiLine = False
        Me.L1Tir1.Name = "L1Tir1"
        Me.L1Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir1.Text = "L1Tir1"
        Me.L1Tir1.Top = 0.6299213!
        Me.L1Tir1.Width = 0.6299213!
        '
        'L1Tir2
        '
        Me.L1Tir2.Height = 0.3149606!
        Me.L1Tir2.HyperLink = Nothing
        Me.L1Tir2.Left = 1.692914!
        Me.L1Tir2.MultiLine = False
        Me.L1Tir2.Name = "L1Tir2"
        Me.L1Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir2.Text = "L1Tir2"
        Me.L1Tir2.Top = 0.6299213!
        Me.L1Tir2.Width = 0.6299213!
        '
        'L1Tir3
        '
        Me.L1Tir3.Height = 0.3149606!
        Me.L1Tir3.HyperLink = Nothing
        Me.L1Tir3.Left = 2.322835!
        Me.L1Tir3.MultiLine = False
        Me.L1Tir3.Name = "L1Tir3"
        Me.L1Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir3.Text = "L1Tir3"
        Me.L1Tir3.Top = 0.6299213!
        Me.L1Tir3.Width = 0.6299213!
        '
        'L1Tir4
        '
        Me.L1Tir4.Height = 0.3149606!
        Me.L1Tir4.HyperLink = Nothing
        Me.L1Tir4.Left = 2.952756!
        Me.L1Tir4.MultiLine = False
        Me.L1Tir4.Name = "L1Tir4"
        Me.L1Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir4.Text = "L1Tir4"
        Me.L1Tir4.Top = 0.6299213!
        Me.L1Tir4.Width = 0.6299213!
        '
        'L1Tir5
        '
        Me.L1Tir5.Height = 0.3149606!
        Me.L1Tir5.HyperLink = Nothing
        Me.L1Tir5.Left = 3.59252!
        Me.L1Tir5.MultiLine = False
        Me.L1Tir5.Name = "L1Tir5"
        Me.L1Tir5.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir5.Text = "L1Tir5"
        Me.L1Tir5.Top = 0.6397638!
        Me.L1Tir5.Width = 0.6299213!
        '
        'L1Tir6
        '
        Me.L1Tir6.Height = 0.3149606!
        Me.L1Tir6.HyperLink = Nothing
        Me.L1Tir6.Left = 4.20748!
        Me.L1Tir6.MultiLine = False
        Me.L1Tir6.Name = "L1Tir6"
        Me.L1Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir6.Text = "L1Tir6"
        Me.L1Tir6.Top = 0.6397638!
        Me.L1Tir6.Width = 0.6299213!
        '
        'L1Tir7
        '
        Me.L1Tir7.Height = 0.3149606!
        Me.L1Tir7.HyperLink = Nothing
        Me.L1Tir7.Left = 4.84252!
        Me.L1Tir7.MultiLine = False
        Me.L1Tir7.Name = "L1Tir7"
        Me.L1Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir7.Text = "L1Tir7"
        Me.L1Tir7.Top = 0.6299213!
        Me.L1Tir7.Width = 0.6299213!
        '
        'L1Tir8
        '
        Me.L1Tir8.Height = 0.3149606!
        Me.L1Tir8.HyperLink = Nothing
        Me.L1Tir8.Left = 5.472441!
        Me.L1Tir8.MultiLine = False
        Me.L1Tir8.Name = "L1Tir8"
        Me.L1Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir8.Text = "L1Tir8"
        Me.L1Tir8.Top = 0.6299213!
        Me.L1Tir8.Width = 0.6299213!
        '
        'L1Tir9
        '
        Me.L1Tir9.Height = 0.3149606!
        Me.L1Tir9.HyperLink = Nothing
        Me.L1Tir9.Left = 6.102362!
        Me.L1Tir9.MultiLine = False
        Me.L1Tir9.Name = "L1Tir9"
        Me.L1Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L1Tir9.Text = "L1Tir9"
        Me.L1Tir9.Top = 0.6299213!
        Me.L1Tir9.Width = 0.6299213!
        '
        'L1Squ1
        '
        Me.L1Squ1.Height = 0.3149606!
        Me.L1Squ1.HyperLink = Nothing
        Me.L1Squ1.Left = 1.062992!
        Me.L1Squ1.MultiLine = False
        Me.L1Squ1.Name = "L1Squ1"
        Me.L1Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ1.Text = "L1Squ1"
        Me.L1Squ1.Top = 0.9448819!
        Me.L1Squ1.Width = 0.6299213!
        '
        'L1Squ2
        '
        Me.L1Squ2.Height = 0.3149606!
        Me.L1Squ2.HyperLink = Nothing
        Me.L1Squ2.Left = 1.692913!
        Me.L1Squ2.MultiLine = False
        Me.L1Squ2.Name = "L1Squ2"
        Me.L1Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ2.Text = "L1Squ2"
        Me.L1Squ2.Top = 0.9448819!
        Me.L1Squ2.Width = 0.6299213!
        '
        'L1Squ3
        '
        Me.L1Squ3.Height = 0.3149606!
        Me.L1Squ3.HyperLink = Nothing
        Me.L1Squ3.Left = 2.322834!
        Me.L1Squ3.MultiLine = False
        Me.L1Squ3.Name = "L1Squ3"
        Me.L1Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ3.Text = "L1Squ3"
        Me.L1Squ3.Top = 0.9448819!
        Me.L1Squ3.Width = 0.6299213!
        '
        'L1Squ4
        '
        Me.L1Squ4.Height = 0.3149606!
        Me.L1Squ4.HyperLink = Nothing
        Me.L1Squ4.Left = 2.952756!
        Me.L1Squ4.MultiLine = False
        Me.L1Squ4.Name = "L1Squ4"
        Me.L1Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ4.Text = "L1Squ4"
        Me.L1Squ4.Top = 0.9448819!
        Me.L1Squ4.Width = 0.6299213!
        '
        'L1Squ5
        '
        Me.L1Squ5.Height = 0.3149606!
        Me.L1Squ5.HyperLink = Nothing
        Me.L1Squ5.Left = 3.582677!
        Me.L1Squ5.MultiLine = False
        Me.L1Squ5.Name = "L1Squ5"
        Me.L1Squ5.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ5.Text = "L1Squ5"
        Me.L1Squ5.Top = 0.9448819!
        Me.L1Squ5.Width = 0.6299213!
        '
        'L1Squ6
        '
        Me.L1Squ6.Height = 0.3149606!
        Me.L1Squ6.HyperLink = Nothing
        Me.L1Squ6.Left = 4.212599!
        Me.L1Squ6.MultiLine = False
        Me.L1Squ6.Name = "L1Squ6"
        Me.L1Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ6.Text = "L1Squ6"
        Me.L1Squ6.Top = 0.9448819!
        Me.L1Squ6.Width = 0.6299213!
        '
        'L1Squ7
        '
        Me.L1Squ7.Height = 0.3149606!
        Me.L1Squ7.HyperLink = Nothing
        Me.L1Squ7.Left = 4.84252!
        Me.L1Squ7.MultiLine = False
        Me.L1Squ7.Name = "L1Squ7"
        Me.L1Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ7.Text = "L1Squ7"
        Me.L1Squ7.Top = 0.9448819!
        Me.L1Squ7.Width = 0.6299213!
        '
        'L1Squ8
        '
        Me.L1Squ8.Height = 0.3149606!
        Me.L1Squ8.HyperLink = Nothing
        Me.L1Squ8.Left = 5.47244!
        Me.L1Squ8.MultiLine = False
        Me.L1Squ8.Name = "L1Squ8"
        Me.L1Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ8.Text = "L1Squ8"
        Me.L1Squ8.Top = 0.9448819!
        Me.L1Squ8.Width = 0.6299213!
        '
        'L1Squ9
        '
        Me.L1Squ9.Height = 0.3149606!
        Me.L1Squ9.HyperLink = Nothing
        Me.L1Squ9.Left = 6.102362!
        Me.L1Squ9.MultiLine = False
        Me.L1Squ9.Name = "L1Squ9"
        Me.L1Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L1Squ9.Text = "L1Squ9"
        Me.L1Squ9.Top = 0.9448819!
        Me.L1Squ9.Width = 0.6299213!
        '
        'L2Tir1
        '
        Me.L2Tir1.Height = 0.3149606!
        Me.L2Tir1.HyperLink = Nothing
        Me.L2Tir1.Left = 1.062992!
        Me.L2Tir1.MultiLine = False
        Me.L2Tir1.Name = "L2Tir1"
        Me.L2Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir1.Text = "L2Tir1"
        Me.L2Tir1.Top = 1.574803!
        Me.L2Tir1.Width = 0.6299213!
        '
        'L2Tir2
        '
        Me.L2Tir2.Height = 0.3149606!
        Me.L2Tir2.HyperLink = Nothing
        Me.L2Tir2.Left = 1.692913!
        Me.L2Tir2.MultiLine = False
        Me.L2Tir2.Name = "L2Tir2"
        Me.L2Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir2.Text = "L2Tir2"
        Me.L2Tir2.Top = 1.574803!
        Me.L2Tir2.Width = 0.6299213!
        '
        'L2Tir3
        '
        Me.L2Tir3.Height = 0.3149606!
        Me.L2Tir3.HyperLink = Nothing
        Me.L2Tir3.Left = 2.322834!
        Me.L2Tir3.MultiLine = False
        Me.L2Tir3.Name = "L2Tir3"
        Me.L2Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir3.Text = "L2Tir3"
        Me.L2Tir3.Top = 1.574803!
        Me.L2Tir3.Width = 0.6299213!
        '
        'L2Tir4
        '
        Me.L2Tir4.Height = 0.3149606!
        Me.L2Tir4.HyperLink = Nothing
        Me.L2Tir4.Left = 2.952756!
        Me.L2Tir4.MultiLine = False
        Me.L2Tir4.Name = "L2Tir4"
        Me.L2Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir4.Text = "L2Tir4"
        Me.L2Tir4.Top = 1.574803!
        Me.L2Tir4.Width = 0.6299213!
        '
        'L2Tir5
        '
        Me.L2Tir5.Height = 0.3149606!
        Me.L2Tir5.HyperLink = Nothing
        Me.L2Tir5.Left = 3.582677!
        Me.L2Tir5.MultiLine = False
        Me.L2Tir5.Name = "L2Tir5"
        Me.L2Tir5.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir5.Text = "L2Tir5"
        Me.L2Tir5.Top = 1.574803!
        Me.L2Tir5.Width = 0.6299213!
        '
        'L2Tir6
        '
        Me.L2Tir6.Height = 0.3149606!
        Me.L2Tir6.HyperLink = Nothing
        Me.L2Tir6.Left = 4.212599!
        Me.L2Tir6.MultiLine = False
        Me.L2Tir6.Name = "L2Tir6"
        Me.L2Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir6.Text = "L2Tir6"
        Me.L2Tir6.Top = 1.574803!
        Me.L2Tir6.Width = 0.6299213!
        '
        'L2Tir7
        '
        Me.L2Tir7.Height = 0.3149606!
        Me.L2Tir7.HyperLink = Nothing
        Me.L2Tir7.Left = 4.84252!
        Me.L2Tir7.MultiLine = False
        Me.L2Tir7.Name = "L2Tir7"
        Me.L2Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir7.Text = "L2Tir7"
        Me.L2Tir7.Top = 1.574803!
        Me.L2Tir7.Width = 0.6299213!
        '
        'L2Tir8
        '
        Me.L2Tir8.Height = 0.3149606!
        Me.L2Tir8.HyperLink = Nothing
        Me.L2Tir8.Left = 5.47244!
        Me.L2Tir8.MultiLine = False
        Me.L2Tir8.Name = "L2Tir8"
        Me.L2Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir8.Text = "L2Tir8"
        Me.L2Tir8.Top = 1.574803!
        Me.L2Tir8.Width = 0.6299213!
        '
        'L2Tir9
        '
        Me.L2Tir9.Height = 0.3149606!
        Me.L2Tir9.HyperLink = Nothing
        Me.L2Tir9.Left = 6.102362!
        Me.L2Tir9.MultiLine = False
        Me.L2Tir9.Name = "L2Tir9"
        Me.L2Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L2Tir9.Text = "L2Tir9"
        Me.L2Tir9.Top = 1.574803!
        Me.L2Tir9.Width = 0.6299213!
        '
        'L2Squ1
        '
        Me.L2Squ1.Height = 0.3149606!
        Me.L2Squ1.HyperLink = Nothing
        Me.L2Squ1.Left = 1.062992!
        Me.L2Squ1.MultiLine = False
        Me.L2Squ1.Name = "L2Squ1"
        Me.L2Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ1.Text = "L2Squ1"
        Me.L2Squ1.Top = 1.889764!
        Me.L2Squ1.Width = 0.6299213!
        '
        'L2Squ2
        '
        Me.L2Squ2.Height = 0.3149606!
        Me.L2Squ2.HyperLink = Nothing
        Me.L2Squ2.Left = 1.692913!
        Me.L2Squ2.MultiLine = False
        Me.L2Squ2.Name = "L2Squ2"
        Me.L2Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ2.Text = "L2Squ2"
        Me.L2Squ2.Top = 1.889764!
        Me.L2Squ2.Width = 0.6299213!
        '
        'L2Squ3
        '
        Me.L2Squ3.Height = 0.3149606!
        Me.L2Squ3.HyperLink = Nothing
        Me.L2Squ3.Left = 2.322834!
        Me.L2Squ3.MultiLine = False
        Me.L2Squ3.Name = "L2Squ3"
        Me.L2Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ3.Text = "L2Squ3"
        Me.L2Squ3.Top = 1.889764!
        Me.L2Squ3.Width = 0.6299213!
        '
        'L2Squ4
        '
        Me.L2Squ4.Height = 0.3149606!
        Me.L2Squ4.HyperLink = Nothing
        Me.L2Squ4.Left = 2.952756!
        Me.L2Squ4.MultiLine = False
        Me.L2Squ4.Name = "L2Squ4"
        Me.L2Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ4.Text = "L2Squ4"
        Me.L2Squ4.Top = 1.889764!
        Me.L2Squ4.Width = 0.6299213!
        '
        'L2Squ5
        '
        Me.L2Squ5.Height = 0.3149606!
        Me.L2Squ5.HyperLink = Nothing
        Me.L2Squ5.Left = 3.582677!
        Me.L2Squ5.MultiLine = False
        Me.L2Squ5.Name = "L2Squ5"
        Me.L2Squ5.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ5.Text = "L2Squ5"
        Me.L2Squ5.Top = 1.889764!
        Me.L2Squ5.Width = 0.6299213!
        '
        'L2Squ6
        '
        Me.L2Squ6.Height = 0.3149606!
        Me.L2Squ6.HyperLink = Nothing
        Me.L2Squ6.Left = 4.212599!
        Me.L2Squ6.MultiLine = False
        Me.L2Squ6.Name = "L2Squ6"
        Me.L2Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ6.Text = "L2Squ6"
        Me.L2Squ6.Top = 1.889764!
        Me.L2Squ6.Width = 0.6299213!
        '
        'L2Squ7
        '
        Me.L2Squ7.Height = 0.3149606!
        Me.L2Squ7.HyperLink = Nothing
        Me.L2Squ7.Left = 4.84252!
        Me.L2Squ7.MultiLine = False
        Me.L2Squ7.Name = "L2Squ7"
        Me.L2Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ7.Text = "L2Squ7"
        Me.L2Squ7.Top = 1.889764!
        Me.L2Squ7.Width = 0.6299213!
        '
        'L2Squ8
        '
        Me.L2Squ8.Height = 0.3149606!
        Me.L2Squ8.HyperLink = Nothing
        Me.L2Squ8.Left = 5.47244!
        Me.L2Squ8.MultiLine = False
        Me.L2Squ8.Name = "L2Squ8"
        Me.L2Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ8.Text = "L2Squ8"
        Me.L2Squ8.Top = 1.889764!
        Me.L2Squ8.Width = 0.6299213!
        '
        'L2Squ9
        '
        Me.L2Squ9.Height = 0.3149606!
        Me.L2Squ9.HyperLink = Nothing
        Me.L2Squ9.Left = 6.102362!
        Me.L2Squ9.MultiLine = False
        Me.L2Squ9.Name = "L2Squ9"
        Me.L2Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L2Squ9.Text = "L2Squ9"
        Me.L2Squ9.Top = 1.889764!
        Me.L2Squ9.Width = 0.6299213!
        '
        'L3Tir1
        '
        Me.L3Tir1.Height = 0.3149606!
        Me.L3Tir1.HyperLink = Nothing
        Me.L3Tir1.Left = 1.062992!
        Me.L3Tir1.MultiLine = False
        Me.L3Tir1.Name = "L3Tir1"
        Me.L3Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir1.Text = "L3Tir1"
        Me.L3Tir1.Top = 2.519685!
        Me.L3Tir1.Width = 0.6299213!
        '
        'L3Tir2
        '
        Me.L3Tir2.Height = 0.3149606!
        Me.L3Tir2.HyperLink = Nothing
        Me.L3Tir2.Left = 1.692913!
        Me.L3Tir2.MultiLine = False
        Me.L3Tir2.Name = "L3Tir2"
        Me.L3Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir2.Text = "L3Tir2"
        Me.L3Tir2.Top = 2.519685!
        Me.L3Tir2.Width = 0.6299213!
        '
        'L3Tir3
        '
        Me.L3Tir3.Height = 0.3149606!
        Me.L3Tir3.HyperLink = Nothing
        Me.L3Tir3.Left = 2.322834!
        Me.L3Tir3.MultiLine = False
        Me.L3Tir3.Name = "L3Tir3"
        Me.L3Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir3.Text = "L3Tir3"
        Me.L3Tir3.Top = 2.519685!
        Me.L3Tir3.Width = 0.6299213!
        '
        'L3Tir4
        '
        Me.L3Tir4.Height = 0.3149606!
        Me.L3Tir4.HyperLink = Nothing
        Me.L3Tir4.Left = 2.952756!
        Me.L3Tir4.MultiLine = False
        Me.L3Tir4.Name = "L3Tir4"
        Me.L3Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir4.Text = "L3Tir4"
        Me.L3Tir4.Top = 2.519685!
        Me.L3Tir4.Width = 0.6299213!
        '
        'L3Tir5
        '
        Me.L3Tir5.Height = 0.3149606!
        Me.L3Tir5.HyperLink = Nothing
        Me.L3Tir5.Left = 3.582677!
        Me.L3Tir5.MultiLine = False
        Me.L3Tir5.Name = "L3Tir5"
        Me.L3Tir5.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir5.Text = "L3Tir5"
        Me.L3Tir5.Top = 2.519685!
        Me.L3Tir5.Width = 0.6299213!
        '
        'L3Tir6
        '
        Me.L3Tir6.Height = 0.3149606!
        Me.L3Tir6.HyperLink = Nothing
        Me.L3Tir6.Left = 4.212599!
        Me.L3Tir6.MultiLine = False
        Me.L3Tir6.Name = "L3Tir6"
        Me.L3Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir6.Text = "L3Tir6"
        Me.L3Tir6.Top = 2.519685!
        Me.L3Tir6.Width = 0.6299213!
        '
        'L3Tir7
        '
        Me.L3Tir7.Height = 0.3149606!
        Me.L3Tir7.HyperLink = Nothing
        Me.L3Tir7.Left = 4.84252!
        Me.L3Tir7.MultiLine = False
        Me.L3Tir7.Name = "L3Tir7"
        Me.L3Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir7.Text = "L3Tir7"
        Me.L3Tir7.Top = 2.519685!
        Me.L3Tir7.Width = 0.6299213!
        '
        'L3Tir8
        '
        Me.L3Tir8.Height = 0.3149606!
        Me.L3Tir8.HyperLink = Nothing
        Me.L3Tir8.Left = 5.47244!
        Me.L3Tir8.MultiLine = False
        Me.L3Tir8.Name = "L3Tir8"
        Me.L3Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir8.Text = "L3Tir8"
        Me.L3Tir8.Top = 2.519685!
        Me.L3Tir8.Width = 0.6299213!
        '
        'L3Tir9
        '
        Me.L3Tir9.Height = 0.3149606!
        Me.L3Tir9.HyperLink = Nothing
        Me.L3Tir9.Left = 6.102362!
        Me.L3Tir9.MultiLine = False
        Me.L3Tir9.Name = "L3Tir9"
        Me.L3Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L3Tir9.Text = "L3Tir9"
        Me.L3Tir9.Top = 2.519685!
        Me.L3Tir9.Width = 0.6299213!
        '
        'L3Squ1
        '
        Me.L3Squ1.Height = 0.3149606!
        Me.L3Squ1.HyperLink = Nothing
        Me.L3Squ1.Left = 1.062992!
        Me.L3Squ1.MultiLine = False
        Me.L3Squ1.Name = "L3Squ1"
        Me.L3Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ1.Text = "L3Squ1"
        Me.L3Squ1.Top = 2.834646!
        Me.L3Squ1.Width = 0.6299213!
        '
        'L3Squ2
        '
        Me.L3Squ2.Height = 0.3149606!
        Me.L3Squ2.HyperLink = Nothing
        Me.L3Squ2.Left = 1.692913!
        Me.L3Squ2.MultiLine = False
        Me.L3Squ2.Name = "L3Squ2"
        Me.L3Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ2.Text = "L3Squ2"
        Me.L3Squ2.Top = 2.834646!
        Me.L3Squ2.Width = 0.6299213!
        '
        'L3Squ3
        '
        Me.L3Squ3.Height = 0.3149606!
        Me.L3Squ3.HyperLink = Nothing
        Me.L3Squ3.Left = 2.322834!
        Me.L3Squ3.MultiLine = False
        Me.L3Squ3.Name = "L3Squ3"
        Me.L3Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ3.Text = "L3Squ3"
        Me.L3Squ3.Top = 2.834646!
        Me.L3Squ3.Width = 0.6299213!
        '
        'L3Squ4
        '
        Me.L3Squ4.Height = 0.3149606!
        Me.L3Squ4.HyperLink = Nothing
        Me.L3Squ4.Left = 2.952756!
        Me.L3Squ4.MultiLine = False
        Me.L3Squ4.Name = "L3Squ4"
        Me.L3Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ4.Text = "L3Squ4"
        Me.L3Squ4.Top = 2.834646!
        Me.L3Squ4.Width = 0.6299213!
        '
        'L3Squ5
        '
        Me.L3Squ5.Height = 0.3149606!
        Me.L3Squ5.HyperLink = Nothing
        Me.L3Squ5.Left = 3.59252!
        Me.L3Squ5.MultiLine = False
        Me.L3Squ5.Name = "L3Squ5"
        Me.L3Squ5.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ5.Text = "L3Squ5"
        Me.L3Squ5.Top = 2.829528!
        Me.L3Squ5.Width = 0.6299213!
        '
        'L3Squ6
        '
        Me.L3Squ6.Height = 0.3149606!
        Me.L3Squ6.HyperLink = Nothing
        Me.L3Squ6.Left = 4.212599!
        Me.L3Squ6.MultiLine = False
        Me.L3Squ6.Name = "L3Squ6"
        Me.L3Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ6.Text = "L3Squ6"
        Me.L3Squ6.Top = 2.834646!
        Me.L3Squ6.Width = 0.6299213!
        '
        'L3Squ7
        '
        Me.L3Squ7.Height = 0.3149606!
        Me.L3Squ7.HyperLink = Nothing
        Me.L3Squ7.Left = 4.84252!
        Me.L3Squ7.MultiLine = False
        Me.L3Squ7.Name = "L3Squ7"
        Me.L3Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ7.Text = "L3Squ7"
        Me.L3Squ7.Top = 2.834646!
        Me.L3Squ7.Width = 0.6299213!
        '
        'L3Squ8
        '
        Me.L3Squ8.Height = 0.3149606!
        Me.L3Squ8.HyperLink = Nothing
        Me.L3Squ8.Left = 5.47244!
        Me.L3Squ8.MultiLine = False
        Me.L3Squ8.Name = "L3Squ8"
        Me.L3Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ8.Text = "L3Squ8"
        Me.L3Squ8.Top = 2.834646!
        Me.L3Squ8.Width = 0.6299213!
        '
        'L3Squ9
        '
        Me.L3Squ9.Height = 0.3149606!
        Me.L3Squ9.HyperLink = Nothing
        Me.L3Squ9.Left = 6.102362!
        Me.L3Squ9.MultiLine = False
        Me.L3Squ9.Name = "L3Squ9"
        Me.L3Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L3Squ9.Text = "L3Squ9"
        Me.L3Squ9.Top = 2.834646!
        Me.L3Squ9.Width = 0.6299213!
        '
        'L4Tir1
        '
        Me.L4Tir1.Height = 0.3149606!
        Me.L4Tir1.HyperLink = Nothing
        Me.L4Tir1.Left = 1.062992!
        Me.L4Tir1.MultiLine = False
        Me.L4Tir1.Name = "L4Tir1"
        Me.L4Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir1.Text = "L4Tir1"
        Me.L4Tir1.Top = 3.464567!
        Me.L4Tir1.Width = 0.6299213!
        '
        'L4Tir2
        '
        Me.L4Tir2.Height = 0.3149606!
        Me.L4Tir2.HyperLink = Nothing
        Me.L4Tir2.Left = 1.692913!
        Me.L4Tir2.MultiLine = False
        Me.L4Tir2.Name = "L4Tir2"
        Me.L4Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir2.Text = "L4Tir2"
        Me.L4Tir2.Top = 3.464567!
        Me.L4Tir2.Width = 0.6299213!
        '
        'L4Tir3
        '
        Me.L4Tir3.Height = 0.3149606!
        Me.L4Tir3.HyperLink = Nothing
        Me.L4Tir3.Left = 2.322834!
        Me.L4Tir3.MultiLine = False
        Me.L4Tir3.Name = "L4Tir3"
        Me.L4Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir3.Text = "L4Tir3"
        Me.L4Tir3.Top = 3.464567!
        Me.L4Tir3.Width = 0.6299212!
        '
        'L4Tir4
        '
        Me.L4Tir4.Height = 0.3149606!
        Me.L4Tir4.HyperLink = Nothing
        Me.L4Tir4.Left = 2.952756!
        Me.L4Tir4.MultiLine = False
        Me.L4Tir4.Name = "L4Tir4"
        Me.L4Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir4.Text = "L4Tir4"
        Me.L4Tir4.Top = 3.464567!
        Me.L4Tir4.Width = 0.6299212!
        '
        'L4Tir5
        '
        Me.L4Tir5.Height = 0.3149606!
        Me.L4Tir5.HyperLink = Nothing
        Me.L4Tir5.Left = 3.582677!
        Me.L4Tir5.MultiLine = False
        Me.L4Tir5.Name = "L4Tir5"
        Me.L4Tir5.Style = "background-color: Yellow; font-size: 9.75pt; font-weight: bold; text-align: cent" &
    "er; vertical-align: middle"
        Me.L4Tir5.Text = "L4Tir5"
        Me.L4Tir5.Top = 3.464567!
        Me.L4Tir5.Width = 0.6299214!
        '
        'L4Tir6
        '
        Me.L4Tir6.Height = 0.3149606!
        Me.L4Tir6.HyperLink = Nothing
        Me.L4Tir6.Left = 4.20748!
        Me.L4Tir6.MultiLine = False
        Me.L4Tir6.Name = "L4Tir6"
        Me.L4Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir6.Text = "L4Tir6"
        Me.L4Tir6.Top = 3.469292!
        Me.L4Tir6.Width = 0.6299214!
        '
        'L4Tir7
        '
        Me.L4Tir7.Height = 0.3149606!
        Me.L4Tir7.HyperLink = Nothing
        Me.L4Tir7.Left = 4.84252!
        Me.L4Tir7.MultiLine = False
        Me.L4Tir7.Name = "L4Tir7"
        Me.L4Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir7.Text = "L4Tir7"
        Me.L4Tir7.Top = 3.464567!
        Me.L4Tir7.Width = 0.6299214!
        '
        'L4Tir8
        '
        Me.L4Tir8.Height = 0.3149606!
        Me.L4Tir8.HyperLink = Nothing
        Me.L4Tir8.Left = 5.47244!
        Me.L4Tir8.MultiLine = False
        Me.L4Tir8.Name = "L4Tir8"
        Me.L4Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir8.Text = "L4Tir8"
        Me.L4Tir8.Top = 3.464567!
        Me.L4Tir8.Width = 0.6299214!
        '
        'L4Tir9
        '
        Me.L4Tir9.Height = 0.3149606!
        Me.L4Tir9.HyperLink = Nothing
        Me.L4Tir9.Left = 6.102362!
        Me.L4Tir9.MultiLine = False
        Me.L4Tir9.Name = "L4Tir9"
        Me.L4Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L4Tir9.Text = "L4Tir9"
        Me.L4Tir9.Top = 3.464567!
        Me.L4Tir9.Width = 0.6299214!
        '
        'L4Squ1
        '
        Me.L4Squ1.Height = 0.3149606!
        Me.L4Squ1.HyperLink = Nothing
        Me.L4Squ1.Left = 1.062992!
        Me.L4Squ1.MultiLine = False
        Me.L4Squ1.Name = "L4Squ1"
        Me.L4Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ1.Text = "L4Squ1"
        Me.L4Squ1.Top = 3.779528!
        Me.L4Squ1.Width = 0.6299213!
        '
        'L4Squ2
        '
        Me.L4Squ2.Height = 0.3149606!
        Me.L4Squ2.HyperLink = Nothing
        Me.L4Squ2.Left = 1.692913!
        Me.L4Squ2.MultiLine = False
        Me.L4Squ2.Name = "L4Squ2"
        Me.L4Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ2.Text = "L4Squ2"
        Me.L4Squ2.Top = 3.779528!
        Me.L4Squ2.Width = 0.6299212!
        '
        'L4Squ3
        '
        Me.L4Squ3.Height = 0.3149606!
        Me.L4Squ3.HyperLink = Nothing
        Me.L4Squ3.Left = 2.322834!
        Me.L4Squ3.MultiLine = False
        Me.L4Squ3.Name = "L4Squ3"
        Me.L4Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ3.Text = "L4Squ3"
        Me.L4Squ3.Top = 3.779528!
        Me.L4Squ3.Width = 0.6299212!
        '
        'L4Squ4
        '
        Me.L4Squ4.Height = 0.3149606!
        Me.L4Squ4.HyperLink = Nothing
        Me.L4Squ4.Left = 2.952756!
        Me.L4Squ4.MultiLine = False
        Me.L4Squ4.Name = "L4Squ4"
        Me.L4Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ4.Text = "L4Squ4"
        Me.L4Squ4.Top = 3.779528!
        Me.L4Squ4.Width = 0.6299212!
        '
        'L4Squ5
        '
        Me.L4Squ5.Height = 0.3149606!
        Me.L4Squ5.HyperLink = Nothing
        Me.L4Squ5.Left = 3.582677!
        Me.L4Squ5.MultiLine = False
        Me.L4Squ5.Name = "L4Squ5"
        Me.L4Squ5.Style = "background-color: Yellow; font-size: 9.75pt; font-weight: bold; text-align: cent" &
    "er; vertical-align: middle"
        Me.L4Squ5.Text = "L4Squ5"
        Me.L4Squ5.Top = 3.779528!
        Me.L4Squ5.Width = 0.6299214!
        '
        'L4Squ6
        '
        Me.L4Squ6.Height = 0.3149606!
        Me.L4Squ6.HyperLink = Nothing
        Me.L4Squ6.Left = 4.212599!
        Me.L4Squ6.MultiLine = False
        Me.L4Squ6.Name = "L4Squ6"
        Me.L4Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ6.Text = "L4Squ6"
        Me.L4Squ6.Top = 3.779528!
        Me.L4Squ6.Width = 0.6299214!
        '
        'L4Squ7
        '
        Me.L4Squ7.Height = 0.3149606!
        Me.L4Squ7.HyperLink = Nothing
        Me.L4Squ7.Left = 4.84252!
        Me.L4Squ7.MultiLine = False
        Me.L4Squ7.Name = "L4Squ7"
        Me.L4Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ7.Text = "L4Squ7"
        Me.L4Squ7.Top = 3.779528!
        Me.L4Squ7.Width = 0.6299214!
        '
        'L4Squ8
        '
        Me.L4Squ8.Height = 0.3149606!
        Me.L4Squ8.HyperLink = Nothing
        Me.L4Squ8.Left = 5.47244!
        Me.L4Squ8.MultiLine = False
        Me.L4Squ8.Name = "L4Squ8"
        Me.L4Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ8.Text = "L4Squ8"
        Me.L4Squ8.Top = 3.779528!
        Me.L4Squ8.Width = 0.6299214!
        '
        'L4Squ9
        '
        Me.L4Squ9.Height = 0.3149606!
        Me.L4Squ9.HyperLink = Nothing
        Me.L4Squ9.Left = 6.102362!
        Me.L4Squ9.MultiLine = False
        Me.L4Squ9.Name = "L4Squ9"
        Me.L4Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L4Squ9.Text = "L4Squ9"
        Me.L4Squ9.Top = 3.779528!
        Me.L4Squ9.Width = 0.6299214!
        '
        'L5Tir1
        '
        Me.L5Tir1.Height = 0.3149606!
        Me.L5Tir1.HyperLink = Nothing
        Me.L5Tir1.Left = 1.062992!
        Me.L5Tir1.MultiLine = False
        Me.L5Tir1.Name = "L5Tir1"
        Me.L5Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir1.Text = "L5Tir1"
        Me.L5Tir1.Top = 4.409449!
        Me.L5Tir1.Width = 0.6299213!
        '
        'L5Tir2
        '
        Me.L5Tir2.Height = 0.3149606!
        Me.L5Tir2.HyperLink = Nothing
        Me.L5Tir2.Left = 1.692913!
        Me.L5Tir2.MultiLine = False
        Me.L5Tir2.Name = "L5Tir2"
        Me.L5Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir2.Text = "L5Tir2"
        Me.L5Tir2.Top = 4.409449!
        Me.L5Tir2.Width = 0.6299213!
        '
        'L5Tir3
        '
        Me.L5Tir3.Height = 0.3149606!
        Me.L5Tir3.HyperLink = Nothing
        Me.L5Tir3.Left = 2.322834!
        Me.L5Tir3.MultiLine = False
        Me.L5Tir3.Name = "L5Tir3"
        Me.L5Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir3.Text = "L5Tir3"
        Me.L5Tir3.Top = 4.409449!
        Me.L5Tir3.Width = 0.6299213!
        '
        'L5Tir4
        '
        Me.L5Tir4.Height = 0.3149606!
        Me.L5Tir4.HyperLink = Nothing
        Me.L5Tir4.Left = 2.952756!
        Me.L5Tir4.MultiLine = False
        Me.L5Tir4.Name = "L5Tir4"
        Me.L5Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir4.Text = "L5Tir4"
        Me.L5Tir4.Top = 4.409449!
        Me.L5Tir4.Width = 0.6299213!
        '
        'L5Tir5
        '
        Me.L5Tir5.Height = 0.3149606!
        Me.L5Tir5.HyperLink = Nothing
        Me.L5Tir5.Left = 3.582677!
        Me.L5Tir5.MultiLine = False
        Me.L5Tir5.Name = "L5Tir5"
        Me.L5Tir5.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir5.Text = "L5Tir5"
        Me.L5Tir5.Top = 4.409449!
        Me.L5Tir5.Width = 0.6299213!
        '
        'L5Tir6
        '
        Me.L5Tir6.Height = 0.3149606!
        Me.L5Tir6.HyperLink = Nothing
        Me.L5Tir6.Left = 4.212599!
        Me.L5Tir6.MultiLine = False
        Me.L5Tir6.Name = "L5Tir6"
        Me.L5Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir6.Text = "L5Tir6"
        Me.L5Tir6.Top = 4.409449!
        Me.L5Tir6.Width = 0.6299213!
        '
        'L5Tir7
        '
        Me.L5Tir7.Height = 0.3149606!
        Me.L5Tir7.HyperLink = Nothing
        Me.L5Tir7.Left = 4.84252!
        Me.L5Tir7.MultiLine = False
        Me.L5Tir7.Name = "L5Tir7"
        Me.L5Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir7.Text = "L5Tir7"
        Me.L5Tir7.Top = 4.409449!
        Me.L5Tir7.Width = 0.6299213!
        '
        'L5Tir8
        '
        Me.L5Tir8.Height = 0.3149606!
        Me.L5Tir8.HyperLink = Nothing
        Me.L5Tir8.Left = 5.47244!
        Me.L5Tir8.MultiLine = False
        Me.L5Tir8.Name = "L5Tir8"
        Me.L5Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir8.Text = "L5Tir8"
        Me.L5Tir8.Top = 4.409449!
        Me.L5Tir8.Width = 0.6299213!
        '
        'L5Tir9
        '
        Me.L5Tir9.Height = 0.3149606!
        Me.L5Tir9.HyperLink = Nothing
        Me.L5Tir9.Left = 6.102362!
        Me.L5Tir9.MultiLine = False
        Me.L5Tir9.Name = "L5Tir9"
        Me.L5Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L5Tir9.Text = "L5Tir9"
        Me.L5Tir9.Top = 4.409449!
        Me.L5Tir9.Width = 0.6299213!
        '
        'L5Squ3
        '
        Me.L5Squ3.Height = 0.3149606!
        Me.L5Squ3.HyperLink = Nothing
        Me.L5Squ3.Left = 2.322834!
        Me.L5Squ3.MultiLine = False
        Me.L5Squ3.Name = "L5Squ3"
        Me.L5Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ3.Text = "L5Squ3"
        Me.L5Squ3.Top = 4.72441!
        Me.L5Squ3.Width = 0.6299213!
        '
        'L5Squ5
        '
        Me.L5Squ5.Height = 0.3149606!
        Me.L5Squ5.HyperLink = Nothing
        Me.L5Squ5.Left = 3.582677!
        Me.L5Squ5.MultiLine = False
        Me.L5Squ5.Name = "L5Squ5"
        Me.L5Squ5.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ5.Text = "L5Squ5"
        Me.L5Squ5.Top = 4.72441!
        Me.L5Squ5.Width = 0.6299213!
        '
        'L5Squ2
        '
        Me.L5Squ2.Height = 0.3149606!
        Me.L5Squ2.HyperLink = Nothing
        Me.L5Squ2.Left = 1.692913!
        Me.L5Squ2.MultiLine = False
        Me.L5Squ2.Name = "L5Squ2"
        Me.L5Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ2.Text = "L5Squ2"
        Me.L5Squ2.Top = 4.72441!
        Me.L5Squ2.Width = 0.6299213!
        '
        'L5Squ7
        '
        Me.L5Squ7.Height = 0.3149606!
        Me.L5Squ7.HyperLink = Nothing
        Me.L5Squ7.Left = 4.84252!
        Me.L5Squ7.MultiLine = False
        Me.L5Squ7.Name = "L5Squ7"
        Me.L5Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ7.Text = "L5Squ7"
        Me.L5Squ7.Top = 4.72441!
        Me.L5Squ7.Width = 0.6299213!
        '
        'L5Squ4
        '
        Me.L5Squ4.Height = 0.3149606!
        Me.L5Squ4.HyperLink = Nothing
        Me.L5Squ4.Left = 2.952756!
        Me.L5Squ4.MultiLine = False
        Me.L5Squ4.Name = "L5Squ4"
        Me.L5Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ4.Text = "L5Squ4"
        Me.L5Squ4.Top = 4.72441!
        Me.L5Squ4.Width = 0.6299213!
        '
        'L5Squ1
        '
        Me.L5Squ1.Height = 0.3149606!
        Me.L5Squ1.HyperLink = Nothing
        Me.L5Squ1.Left = 1.062992!
        Me.L5Squ1.MultiLine = False
        Me.L5Squ1.Name = "L5Squ1"
        Me.L5Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ1.Text = "L5Squ1"
        Me.L5Squ1.Top = 4.72441!
        Me.L5Squ1.Width = 0.6299213!
        '
        'L5Squ6
        '
        Me.L5Squ6.Height = 0.3149606!
        Me.L5Squ6.HyperLink = Nothing
        Me.L5Squ6.Left = 4.212599!
        Me.L5Squ6.MultiLine = False
        Me.L5Squ6.Name = "L5Squ6"
        Me.L5Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ6.Text = "L5Squ6"
        Me.L5Squ6.Top = 4.72441!
        Me.L5Squ6.Width = 0.6299213!
        '
        'L5Squ8
        '
        Me.L5Squ8.Height = 0.3149606!
        Me.L5Squ8.HyperLink = Nothing
        Me.L5Squ8.Left = 5.47244!
        Me.L5Squ8.MultiLine = False
        Me.L5Squ8.Name = "L5Squ8"
        Me.L5Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ8.Text = "L5Squ8"
        Me.L5Squ8.Top = 4.72441!
        Me.L5Squ8.Width = 0.6299213!
        '
        'L5Squ9
        '
        Me.L5Squ9.Height = 0.3149606!
        Me.L5Squ9.HyperLink = Nothing
        Me.L5Squ9.Left = 6.102362!
        Me.L5Squ9.MultiLine = False
        Me.L5Squ9.Name = "L5Squ9"
        Me.L5Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L5Squ9.Text = "L5Squ9"
        Me.L5Squ9.Top = 4.72441!
        Me.L5Squ9.Width = 0.6299213!
        '
        'L6Tir1
        '
        Me.L6Tir1.Height = 0.3149606!
        Me.L6Tir1.HyperLink = Nothing
        Me.L6Tir1.Left = 1.062992!
        Me.L6Tir1.MultiLine = False
        Me.L6Tir1.Name = "L6Tir1"
        Me.L6Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir1.Text = "L6Tir1"
        Me.L6Tir1.Top = 5.354331!
        Me.L6Tir1.Width = 0.6299213!
        '
        'L6Tir2
        '
        Me.L6Tir2.Height = 0.3149606!
        Me.L6Tir2.HyperLink = Nothing
        Me.L6Tir2.Left = 1.692913!
        Me.L6Tir2.MultiLine = False
        Me.L6Tir2.Name = "L6Tir2"
        Me.L6Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir2.Text = "L6Tir2"
        Me.L6Tir2.Top = 5.354331!
        Me.L6Tir2.Width = 0.6299213!
        '
        'L6Tir3
        '
        Me.L6Tir3.Height = 0.3149606!
        Me.L6Tir3.HyperLink = Nothing
        Me.L6Tir3.Left = 2.322834!
        Me.L6Tir3.MultiLine = False
        Me.L6Tir3.Name = "L6Tir3"
        Me.L6Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir3.Text = "L6Tir3"
        Me.L6Tir3.Top = 5.354331!
        Me.L6Tir3.Width = 0.6299213!
        '
        'L6Tir4
        '
        Me.L6Tir4.Height = 0.3149606!
        Me.L6Tir4.HyperLink = Nothing
        Me.L6Tir4.Left = 2.952756!
        Me.L6Tir4.MultiLine = False
        Me.L6Tir4.Name = "L6Tir4"
        Me.L6Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir4.Text = "L6Tir4"
        Me.L6Tir4.Top = 5.354331!
        Me.L6Tir4.Width = 0.6299213!
        '
        'L6Tir5
        '
        Me.L6Tir5.Height = 0.3149606!
        Me.L6Tir5.HyperLink = Nothing
        Me.L6Tir5.Left = 3.582677!
        Me.L6Tir5.MultiLine = False
        Me.L6Tir5.Name = "L6Tir5"
        Me.L6Tir5.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir5.Text = "L6Tir5"
        Me.L6Tir5.Top = 5.354331!
        Me.L6Tir5.Width = 0.6299213!
        '
        'L6Tir6
        '
        Me.L6Tir6.Height = 0.3149606!
        Me.L6Tir6.HyperLink = Nothing
        Me.L6Tir6.Left = 4.212599!
        Me.L6Tir6.MultiLine = False
        Me.L6Tir6.Name = "L6Tir6"
        Me.L6Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir6.Text = "L6Tir6"
        Me.L6Tir6.Top = 5.354331!
        Me.L6Tir6.Width = 0.6299213!
        '
        'L6Tir7
        '
        Me.L6Tir7.Height = 0.3149606!
        Me.L6Tir7.HyperLink = Nothing
        Me.L6Tir7.Left = 4.84252!
        Me.L6Tir7.MultiLine = False
        Me.L6Tir7.Name = "L6Tir7"
        Me.L6Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir7.Text = "L6Tir7"
        Me.L6Tir7.Top = 5.354331!
        Me.L6Tir7.Width = 0.6299213!
        '
        'L6Tir8
        '
        Me.L6Tir8.Height = 0.3149606!
        Me.L6Tir8.HyperLink = Nothing
        Me.L6Tir8.Left = 5.47244!
        Me.L6Tir8.MultiLine = False
        Me.L6Tir8.Name = "L6Tir8"
        Me.L6Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir8.Text = "L6Tir8"
        Me.L6Tir8.Top = 5.354331!
        Me.L6Tir8.Width = 0.6299213!
        '
        'L6Tir9
        '
        Me.L6Tir9.Height = 0.3149606!
        Me.L6Tir9.HyperLink = Nothing
        Me.L6Tir9.Left = 6.102362!
        Me.L6Tir9.MultiLine = False
        Me.L6Tir9.Name = "L6Tir9"
        Me.L6Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L6Tir9.Text = "L6Tir9"
        Me.L6Tir9.Top = 5.354331!
        Me.L6Tir9.Width = 0.6299213!
        '
        'L6Squ1
        '
        Me.L6Squ1.Height = 0.3149606!
        Me.L6Squ1.HyperLink = Nothing
        Me.L6Squ1.Left = 1.062992!
        Me.L6Squ1.MultiLine = False
        Me.L6Squ1.Name = "L6Squ1"
        Me.L6Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ1.Text = "L6Squ1"
        Me.L6Squ1.Top = 5.669291!
        Me.L6Squ1.Width = 0.6299213!
        '
        'L6Squ2
        '
        Me.L6Squ2.Height = 0.3149606!
        Me.L6Squ2.HyperLink = Nothing
        Me.L6Squ2.Left = 1.692913!
        Me.L6Squ2.MultiLine = False
        Me.L6Squ2.Name = "L6Squ2"
        Me.L6Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ2.Text = "L6Squ2"
        Me.L6Squ2.Top = 5.669291!
        Me.L6Squ2.Width = 0.6299213!
        '
        'L6Squ3
        '
        Me.L6Squ3.Height = 0.3149606!
        Me.L6Squ3.HyperLink = Nothing
        Me.L6Squ3.Left = 2.322834!
        Me.L6Squ3.MultiLine = False
        Me.L6Squ3.Name = "L6Squ3"
        Me.L6Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ3.Text = "L6Squ3"
        Me.L6Squ3.Top = 5.669291!
        Me.L6Squ3.Width = 0.6299213!
        '
        'L6Squ4
        '
        Me.L6Squ4.Height = 0.3149606!
        Me.L6Squ4.HyperLink = Nothing
        Me.L6Squ4.Left = 2.952756!
        Me.L6Squ4.MultiLine = False
        Me.L6Squ4.Name = "L6Squ4"
        Me.L6Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ4.Text = "L6Squ4"
        Me.L6Squ4.Top = 5.669291!
        Me.L6Squ4.Width = 0.6299213!
        '
        'L6Squ5
        '
        Me.L6Squ5.Height = 0.3149606!
        Me.L6Squ5.HyperLink = Nothing
        Me.L6Squ5.Left = 3.582677!
        Me.L6Squ5.MultiLine = False
        Me.L6Squ5.Name = "L6Squ5"
        Me.L6Squ5.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ5.Text = "L6Squ5"
        Me.L6Squ5.Top = 5.669291!
        Me.L6Squ5.Width = 0.6299213!
        '
        'L6Squ6
        '
        Me.L6Squ6.Height = 0.3149606!
        Me.L6Squ6.HyperLink = Nothing
        Me.L6Squ6.Left = 4.212599!
        Me.L6Squ6.MultiLine = False
        Me.L6Squ6.Name = "L6Squ6"
        Me.L6Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ6.Text = "L6Squ6"
        Me.L6Squ6.Top = 5.669291!
        Me.L6Squ6.Width = 0.6299213!
        '
        'L6Squ7
        '
        Me.L6Squ7.Height = 0.3149606!
        Me.L6Squ7.HyperLink = Nothing
        Me.L6Squ7.Left = 4.84252!
        Me.L6Squ7.MultiLine = False
        Me.L6Squ7.Name = "L6Squ7"
        Me.L6Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ7.Text = "L6Squ7"
        Me.L6Squ7.Top = 5.669291!
        Me.L6Squ7.Width = 0.6299213!
        '
        'L6Squ8
        '
        Me.L6Squ8.Height = 0.3149606!
        Me.L6Squ8.HyperLink = Nothing
        Me.L6Squ8.Left = 5.47244!
        Me.L6Squ8.MultiLine = False
        Me.L6Squ8.Name = "L6Squ8"
        Me.L6Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ8.Text = "L6Squ8"
        Me.L6Squ8.Top = 5.669291!
        Me.L6Squ8.Width = 0.6299213!
        '
        'L6Squ9
        '
        Me.L6Squ9.Height = 0.3149606!
        Me.L6Squ9.HyperLink = Nothing
        Me.L6Squ9.Left = 6.102362!
        Me.L6Squ9.MultiLine = False
        Me.L6Squ9.Name = "L6Squ9"
        Me.L6Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L6Squ9.Text = "L6Squ9"
        Me.L6Squ9.Top = 5.669291!
        Me.L6Squ9.Width = 0.6299213!
        '
        'L7Tir1
        '
        Me.L7Tir1.Height = 0.3149606!
        Me.L7Tir1.HyperLink = Nothing
        Me.L7Tir1.Left = 1.062992!
        Me.L7Tir1.MultiLine = False
        Me.L7Tir1.Name = "L7Tir1"
        Me.L7Tir1.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir1.Text = "L7Tir1"
        Me.L7Tir1.Top = 6.299212!
        Me.L7Tir1.Width = 0.6299213!
        '
        'L7Tir2
        '
        Me.L7Tir2.Height = 0.3149606!
        Me.L7Tir2.HyperLink = Nothing
        Me.L7Tir2.Left = 1.692913!
        Me.L7Tir2.MultiLine = False
        Me.L7Tir2.Name = "L7Tir2"
        Me.L7Tir2.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir2.Text = "L7Tir2"
        Me.L7Tir2.Top = 6.299212!
        Me.L7Tir2.Width = 0.6299213!
        '
        'L7Tir3
        '
        Me.L7Tir3.Height = 0.3149606!
        Me.L7Tir3.HyperLink = Nothing
        Me.L7Tir3.Left = 2.322834!
        Me.L7Tir3.MultiLine = False
        Me.L7Tir3.Name = "L7Tir3"
        Me.L7Tir3.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir3.Text = "L7Tir3"
        Me.L7Tir3.Top = 6.299212!
        Me.L7Tir3.Width = 0.6299213!
        '
        'L7Tir4
        '
        Me.L7Tir4.Height = 0.3149606!
        Me.L7Tir4.HyperLink = Nothing
        Me.L7Tir4.Left = 2.952756!
        Me.L7Tir4.MultiLine = False
        Me.L7Tir4.Name = "L7Tir4"
        Me.L7Tir4.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir4.Text = "L7Tir4"
        Me.L7Tir4.Top = 6.299212!
        Me.L7Tir4.Width = 0.6299213!
        '
        'L7Tir5
        '
        Me.L7Tir5.Height = 0.3149606!
        Me.L7Tir5.HyperLink = Nothing
        Me.L7Tir5.Left = 3.582677!
        Me.L7Tir5.MultiLine = False
        Me.L7Tir5.Name = "L7Tir5"
        Me.L7Tir5.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir5.Text = "L7Tir5"
        Me.L7Tir5.Top = 6.299212!
        Me.L7Tir5.Width = 0.6299213!
        '
        'L7Tir6
        '
        Me.L7Tir6.Height = 0.3149606!
        Me.L7Tir6.HyperLink = Nothing
        Me.L7Tir6.Left = 4.212599!
        Me.L7Tir6.MultiLine = False
        Me.L7Tir6.Name = "L7Tir6"
        Me.L7Tir6.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir6.Text = "L7Tir6"
        Me.L7Tir6.Top = 6.299212!
        Me.L7Tir6.Width = 0.6299213!
        '
        'L7Tir7
        '
        Me.L7Tir7.Height = 0.3149606!
        Me.L7Tir7.HyperLink = Nothing
        Me.L7Tir7.Left = 4.84252!
        Me.L7Tir7.MultiLine = False
        Me.L7Tir7.Name = "L7Tir7"
        Me.L7Tir7.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir7.Text = "L7Tir7"
        Me.L7Tir7.Top = 6.299212!
        Me.L7Tir7.Width = 0.6299213!
        '
        'L7Tir8
        '
        Me.L7Tir8.Height = 0.3149606!
        Me.L7Tir8.HyperLink = Nothing
        Me.L7Tir8.Left = 5.47244!
        Me.L7Tir8.MultiLine = False
        Me.L7Tir8.Name = "L7Tir8"
        Me.L7Tir8.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir8.Text = "L7Tir8"
        Me.L7Tir8.Top = 6.299212!
        Me.L7Tir8.Width = 0.6299213!
        '
        'L7Tir9
        '
        Me.L7Tir9.Height = 0.3149606!
        Me.L7Tir9.HyperLink = Nothing
        Me.L7Tir9.Left = 6.102362!
        Me.L7Tir9.MultiLine = False
        Me.L7Tir9.Name = "L7Tir9"
        Me.L7Tir9.Style = "text-align: center; vertical-align: middle"
        Me.L7Tir9.Text = "L7Tir9"
        Me.L7Tir9.Top = 6.299212!
        Me.L7Tir9.Width = 0.6299213!
        '
        'L7Squ1
        '
        Me.L7Squ1.Height = 0.3149606!
        Me.L7Squ1.HyperLink = Nothing
        Me.L7Squ1.Left = 1.062992!
        Me.L7Squ1.MultiLine = False
        Me.L7Squ1.Name = "L7Squ1"
        Me.L7Squ1.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ1.Text = "L7Squ1"
        Me.L7Squ1.Top = 6.614173!
        Me.L7Squ1.Width = 0.6299213!
        '
        'L7Squ2
        '
        Me.L7Squ2.Height = 0.3149606!
        Me.L7Squ2.HyperLink = Nothing
        Me.L7Squ2.Left = 1.692913!
        Me.L7Squ2.MultiLine = False
        Me.L7Squ2.Name = "L7Squ2"
        Me.L7Squ2.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ2.Text = "L7Squ2"
        Me.L7Squ2.Top = 6.614173!
        Me.L7Squ2.Width = 0.6299213!
        '
        'L7Squ3
        '
        Me.L7Squ3.Height = 0.3149606!
        Me.L7Squ3.HyperLink = Nothing
        Me.L7Squ3.Left = 2.322834!
        Me.L7Squ3.MultiLine = False
        Me.L7Squ3.Name = "L7Squ3"
        Me.L7Squ3.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ3.Text = "L7Squ3"
        Me.L7Squ3.Top = 6.614173!
        Me.L7Squ3.Width = 0.6299213!
        '
        'L7Squ4
        '
        Me.L7Squ4.Height = 0.3149606!
        Me.L7Squ4.HyperLink = Nothing
        Me.L7Squ4.Left = 2.952756!
        Me.L7Squ4.MultiLine = False
        Me.L7Squ4.Name = "L7Squ4"
        Me.L7Squ4.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ4.Text = "L7Squ4"
        Me.L7Squ4.Top = 6.614173!
        Me.L7Squ4.Width = 0.6299213!
        '
        'L7Squ5
        '
        Me.L7Squ5.Height = 0.3149606!
        Me.L7Squ5.HyperLink = Nothing
        Me.L7Squ5.Left = 3.582677!
        Me.L7Squ5.MultiLine = False
        Me.L7Squ5.Name = "L7Squ5"
        Me.L7Squ5.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ5.Text = "L7Squ5"
        Me.L7Squ5.Top = 6.614173!
        Me.L7Squ5.Width = 0.6299213!
        '
        'L7Squ6
        '
        Me.L7Squ6.Height = 0.3149606!
        Me.L7Squ6.HyperLink = Nothing
        Me.L7Squ6.Left = 4.212599!
        Me.L7Squ6.MultiLine = False
        Me.L7Squ6.Name = "L7Squ6"
        Me.L7Squ6.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ6.Text = "L7Squ6"
        Me.L7Squ6.Top = 6.614173!
        Me.L7Squ6.Width = 0.6299213!
        '
        'L7Squ7
        '
        Me.L7Squ7.Height = 0.3149606!
        Me.L7Squ7.HyperLink = Nothing
        Me.L7Squ7.Left = 4.84252!
        Me.L7Squ7.MultiLine = False
        Me.L7Squ7.Name = "L7Squ7"
        Me.L7Squ7.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ7.Text = "L7Squ7"
        Me.L7Squ7.Top = 6.614173!
        Me.L7Squ7.Width = 0.6299213!
        '
        'L7Squ8
        '
        Me.L7Squ8.Height = 0.3149606!
        Me.L7Squ8.HyperLink = Nothing
        Me.L7Squ8.Left = 5.47244!
        Me.L7Squ8.MultiLine = False
        Me.L7Squ8.Name = "L7Squ8"
        Me.L7Squ8.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ8.Text = "L7Squ8"
        Me.L7Squ8.Top = 6.614173!
        Me.L7Squ8.Width = 0.6299213!
        '
        'L7Squ9
        '
        Me.L7Squ9.Height = 0.3149606!
        Me.L7Squ9.HyperLink = Nothing
        Me.L7Squ9.Left = 6.102362!
        Me.L7Squ9.MultiLine = False
        Me.L7Squ9.Name = "L7Squ9"
        Me.L7Squ9.Style = "text-align: center; vertical-align: middle"
        Me.L7Squ9.Text = "L7Squ9"
        Me.L7Squ9.Top = 6.614173!
        Me.L7Squ9.Width = 0.6299213!
        '
        'Label42
        '
        Me.Label42.Height = 0.3149606!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 1.062992!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; vertical-align: middle" &
    ""
        Me.Label42.Text = "Label42"
        Me.Label42.Top = 0.0!
        Me.Label42.Width = 5.669291!
        '
        'Shape2
        '
        Me.Shape2.Height = 0.6299213!
        Me.Shape2.Left = 1.062992!
        Me.Shape2.LineWeight = 3.0!
        Me.Shape2.Name = "Shape2"
        Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape2.Top = 0.0!
        Me.Shape2.Width = 5.669291!
        '
        'Shape3
        '
        Me.Shape3.Height = 0.9448819!
        Me.Shape3.Left = 1.062992!
        Me.Shape3.LineWeight = 3.0!
        Me.Shape3.Name = "Shape3"
        Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape3.Top = 0.6299213!
        Me.Shape3.Width = 5.669291!
        '
        'Shape4
        '
        Me.Shape4.Height = 0.9448819!
        Me.Shape4.Left = 0.0!
        Me.Shape4.LineWeight = 3.0!
        Me.Shape4.Name = "Shape4"
        Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape4.Top = 0.6299213!
        Me.Shape4.Width = 1.062992!
        '
        'Shape5
        '
        Me.Shape5.Height = 0.944882!
        Me.Shape5.Left = 1.062992!
        Me.Shape5.LineWeight = 3.0!
        Me.Shape5.Name = "Shape5"
        Me.Shape5.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape5.Top = 1.574803!
        Me.Shape5.Width = 5.669291!
        '
        'Shape6
        '
        Me.Shape6.Height = 0.9448819!
        Me.Shape6.Left = 0.0!
        Me.Shape6.LineWeight = 3.0!
        Me.Shape6.Name = "Shape6"
        Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape6.Top = 1.574803!
        Me.Shape6.Width = 1.062992!
        '
        'Shape7
        '
        Me.Shape7.Height = 0.9448819!
        Me.Shape7.Left = 0.0!
        Me.Shape7.LineWeight = 3.0!
        Me.Shape7.Name = "Shape7"
        Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape7.Top = 2.519685!
        Me.Shape7.Width = 1.062992!
        '
        'Shape8
        '
        Me.Shape8.Height = 0.9448819!
        Me.Shape8.Left = 0.0!
        Me.Shape8.LineWeight = 3.0!
        Me.Shape8.Name = "Shape8"
        Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape8.Top = 3.464567!
        Me.Shape8.Width = 1.062992!
        '
        'Shape9
        '
        Me.Shape9.Height = 0.9448819!
        Me.Shape9.Left = 0.0!
        Me.Shape9.LineWeight = 3.0!
        Me.Shape9.Name = "Shape9"
        Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape9.Top = 4.409449!
        Me.Shape9.Width = 1.062992!
        '
        'Shape10
        '
        Me.Shape10.Height = 0.9448819!
        Me.Shape10.Left = 0.0!
        Me.Shape10.LineWeight = 3.0!
        Me.Shape10.Name = "Shape10"
        Me.Shape10.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape10.Top = 5.354331!
        Me.Shape10.Width = 1.062992!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.9448819!
        Me.Shape11.Left = 0.0!
        Me.Shape11.LineWeight = 3.0!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 6.299212!
        Me.Shape11.Width = 1.062992!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.944882!
        Me.Shape12.Left = 1.062992!
        Me.Shape12.LineWeight = 3.0!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 2.519685!
        Me.Shape12.Width = 5.669291!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.944882!
        Me.Shape13.Left = 1.062992!
        Me.Shape13.LineWeight = 3.0!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 3.464567!
        Me.Shape13.Width = 5.669291!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.944882!
        Me.Shape14.Left = 1.062992!
        Me.Shape14.LineWeight = 3.0!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 4.409449!
        Me.Shape14.Width = 5.669291!
        '
        'Shape15
        '
        Me.Shape15.Height = 0.944882!
        Me.Shape15.Left = 1.062992!
        Me.Shape15.LineWeight = 3.0!
        Me.Shape15.Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape15.Top = 5.354331!
        Me.Shape15.Width = 5.669291!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.944882!
        Me.Shape16.Left = 1.062992!
        Me.Shape16.LineWeight = 3.0!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 6.299212!
        Me.Shape16.Width = 5.669291!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture9, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture3, Me.SponsorUnico})
        Me.PageFooter1.Height = 0.6673229!
        Me.PageFooter1.Name = "PageFooter1"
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
        Me.ReportInfo1.Top = 0.4673229!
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
        Me.Picture4.Top = 0.09842519!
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
        Me.Picture5.Top = 0.09842519!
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
        Me.Picture6.Top = 0.09842519!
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
        Me.Picture7.Top = 0.09842519!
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
        Me.Picture9.Top = 0.09842519!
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
        Me.Picture10.Top = 0.09842519!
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
        Me.Picture11.Top = 0.09842519!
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
        Me.Picture12.Top = 0.09842519!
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
        Me.Picture3.Top = 0.09842519!
        Me.Picture3.Width = 0.511811!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label2, Me.Shape1, Me.Picture1, Me.Label1, Me.Picture13})
        Me.ReportHeader1.Height = 1.181102!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label2
        '
        Me.Label2.Height = 0.3149606!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.3937007!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 14.25pt; font-weight: bold; text-align: center; vertical-align: middl" &
    "e"
        Me.Label2.Text = "Nome della gara"
        Me.Label2.Top = 0.7381889!
        Me.Label2.Width = 5.905513!
        '
        'Shape1
        '
        Me.Shape1.Height = 0.3149606!
        Me.Shape1.Left = 0.0!
        Me.Shape1.Name = "Shape1"
        Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape1.Top = 0.7381889!
        Me.Shape1.Width = 6.771654!
        '
        'Picture1
        '
        Me.Picture1.Height = 0.6397638!
        Me.Picture1.HyperLink = Nothing
        Me.Picture1.ImageData = Nothing
        Me.Picture1.Left = 0.0!
        Me.Picture1.Name = "Picture1"
        Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture1.Top = 0.0!
        Me.Picture1.Width = 0.565748!
        '
        'Label1
        '
        Me.Label1.Height = 0.648!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.6641732!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 18pt; font-weight: bold; text-align: center; ddo-char-set: 0"
        Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 5.364174!
        '
        'Picture13
        '
        Me.Picture13.Height = 0.6496062!
        Me.Picture13.HyperLink = Nothing
        Me.Picture13.ImageData = Nothing
        Me.Picture13.Left = 6.151576!
        Me.Picture13.Name = "Picture13"
        Me.Picture13.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.Picture13.Top = 0.0!
        Me.Picture13.Width = 0.6496062!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.0!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'SponsorUnico
        '
        Me.SponsorUnico.Height = 0.511811!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        Me.SponsorUnico.Left = 1.526!
        Me.SponsorUnico.Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        Me.SponsorUnico.Top = 0.078!
        Me.SponsorUnico.Visible = False
        Me.SponsorUnico.Width = 4.626!
        '
        'Evaluation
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
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: nor" &
            "mal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportInfo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L1Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L2Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L3Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L4Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L5Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L6Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Tir9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.L7Squ9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Picture13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
