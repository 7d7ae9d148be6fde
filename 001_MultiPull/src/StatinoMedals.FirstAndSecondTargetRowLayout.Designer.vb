Partial Public Class StatinoMedals
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFirstAndSecondTargetRowLayout()
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label11, Me.Shape27, Me.Label40, Me.Shape29, Me.Label45, Me.Label44, Me.Label41, Me.Label42, Me.Label43, Me.Label39, Me.Shape52, Me.Shape225, Me.Shape171, Me.Shape117, Me.Shape63, Me.Label25, Me.Label26, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Shape11, Me.Shape12, Me.Shape13, Me.Shape14, Me.Shape16, Me.Shape17, Me.Shape18, Me.Shape19, Me.Shape20, Me.Shape21, Me.Shape22, Me.Shape23, Me.Shape24, Me.Shape25, Me.Shape26, Me.Shape37, Me.Shape38, Me.Shape39, Me.Shape40, Me.Shape42, Me.Shape43, Me.Shape44, Me.Shape45, Me.Shape46, Me.Shape47, Me.Shape48, Me.Shape49, Me.Shape50, Me.Shape51, Me.Line3, Me.Line4, Me.Line5, Me.Line7, Me.Line9, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label63, Me.Label64, Me.Shape64, Me.Shape65, Me.Shape66, Me.Shape67, Me.Shape68, Me.Shape69, Me.Shape70, Me.Shape71, Me.Shape73, Me.Shape74, Me.Shape75, Me.Shape76, Me.Shape77, Me.Shape78, Me.Shape79, Me.Shape80, Me.Shape91, Me.Shape92, Me.Shape93, Me.Shape94, Me.Shape95, Me.Shape96, Me.Shape97, Me.Shape98, Me.Shape99, Me.Shape100, Me.Shape101, Me.Shape102, Me.Shape103, Me.Shape104, Me.Shape105, Me.Shape106, Me.Line10, Me.Line12, Me.Line14, Me.Line16, Me.Label75, Me.Label76, Me.Label77, Me.Label78, Me.Label79, Me.Label80, Me.Label81, Me.Label82, Me.Label83, Me.Label84, Me.Label85, Me.Label86, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.Label93, Me.Label94, Me.Label95, Me.Label96, Me.Label97, Me.Label98, Me.Label99, Me.Shape119, Me.Shape120, Me.Shape121, Me.Shape122, Me.Shape123, Me.Shape124, Me.Shape125, Me.Shape126, Me.Shape127, Me.Shape128, Me.Shape129, Me.Shape130, Me.Shape131, Me.Shape132, Me.Shape133, Me.Shape134, Me.Shape135, Me.Shape136, Me.Shape137, Me.Shape138, Me.Shape139, Me.Shape140, Me.Shape141, Me.Shape142, Me.Shape143, Me.Shape144, Me.Shape145, Me.Shape146, Me.Shape147, Me.Shape148, Me.Shape149, Me.Shape150, Me.Shape151, Me.Shape152, Me.Shape153, Me.Shape154, Me.Shape155, Me.Shape156, Me.Shape157, Me.Shape158, Me.Shape159, Me.Shape160, Me.Shape161, Me.Shape162, Me.Shape163, Me.Shape164, Me.Shape165, Me.Shape166, Me.Shape167, Me.Shape168, Me.Shape169, Me.Shape170, Me.Line17, Me.Line18, Me.Line19, Me.Line20, Me.Line21, Me.Line23, Me.Label100, Me.Label101, Me.Label102, Me.Label103, Me.Label104, Me.Label105, Me.Label106, Me.Label107, Me.Label108, Me.Label109, Me.Label110, Me.Label111, Me.Label112, Me.Label113, Me.Label114, Me.Label115, Me.Label116, Me.Label117, Me.Label118, Me.Label119, Me.Label120, Me.Label121, Me.Label122, Me.Label123, Me.Label124, Me.Shape173, Me.Shape174, Me.Shape175, Me.Shape176, Me.Shape177, Me.Shape178, Me.Shape179, Me.Shape180, Me.Shape181, Me.Shape182, Me.Shape183, Me.Shape184, Me.Shape185, Me.Shape186, Me.Shape187, Me.Shape188, Me.Shape189, Me.Shape190, Me.Shape191, Me.Shape192, Me.Shape193, Me.Shape194, Me.Shape195, Me.Shape196, Me.Shape197, Me.Shape198, Me.Shape199, Me.Shape200, Me.Shape201, Me.Shape202, Me.Shape203, Me.Shape204, Me.Shape205, Me.Shape206, Me.Shape207, Me.Shape208, Me.Shape209, Me.Shape210, Me.Shape211, Me.Shape212, Me.Shape213, Me.Shape214, Me.Shape215, Me.Shape216, Me.Shape217, Me.Shape218, Me.Shape219, Me.Shape220, Me.Shape221, Me.Shape222, Me.Shape223, Me.Shape224, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Shape28, Me.Shape30, Me.Shape31, Me.Shape32, Me.Shape33, Me.Shape34, Me.Shape35, Me.Line11, Me.Label5, Me.Line6, Me.Line8, Me.Line13, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line34, Me.Line15, Me.Shape15, Me.Shape41, Me.Label8, Me.Label16, Me.Label20})
        Me.Detail1.Height = 3.149606!
        Me.Detail1.Name = "Detail1"
        '
        'Label11
        '
        Me.Label11.Height = 0.1968504!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.905512!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label11.Text = "16"
        Me.Label11.Top = 0.0!
        Me.Label11.Width = 0.1968504!
        '
        'Shape27
        '
        Me.Shape27.Height = 0.1968504!
        Me.Shape27.Left = 5.905512!
        Me.Shape27.Name = "Shape27"
        Me.Shape27.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape27.Top = 4.61936E-07!
        Me.Shape27.Width = 0.1968504!
        '
        'Label40
        '
        Me.Label40.Height = 0.1968504!
        Me.Label40.HyperLink = Nothing
        Me.Label40.Left = 5.905512!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label40.Text = "16"
        Me.Label40.Top = 0.5413386!
        Me.Label40.Width = 0.1968504!
        '
        'Shape29
        '
        Me.Shape29.Height = 0.1968504!
        Me.Shape29.Left = 5.905512!
        Me.Shape29.Name = "Shape29"
        Me.Shape29.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape29.Top = 0.5413386!
        Me.Shape29.Width = 0.1968504!
        '
        'Label45
        '
        Me.Label45.Height = 0.2216532!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 6.889764!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "text-align: center; vertical-align: middle"
        Me.Label45.Text = "5"
        Me.Label45.Top = 1.74685!
        Me.Label45.Width = 0.9842521!
        '
        'Label44
        '
        Me.Label44.Height = 0.2216532!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 5.905513!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "text-align: center; vertical-align: middle"
        Me.Label44.Text = "4"
        Me.Label44.Top = 1.74685!
        Me.Label44.Width = 0.9842521!
        '
        'Label41
        '
        Me.Label41.Height = 0.2216532!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 2.952757!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "text-align: center; vertical-align: middle"
        Me.Label41.Text = "1"
        Me.Label41.Top = 1.74685!
        Me.Label41.Width = 0.9842521!
        '
        'Label42
        '
        Me.Label42.Height = 0.2216532!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 3.937009!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "text-align: center; vertical-align: middle"
        Me.Label42.Text = "2"
        Me.Label42.Top = 1.74685!
        Me.Label42.Width = 0.9842521!
        '
        'Label43
        '
        Me.Label43.Height = 0.2216532!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 4.921261!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "text-align: center; vertical-align: middle"
        Me.Label43.Text = "3"
        Me.Label43.Top = 1.74685!
        Me.Label43.Width = 0.9842521!
        '
        'Label39
        '
        Me.Label39.Height = 0.1968504!
        Me.Label39.HyperLink = Nothing
        Me.Label39.Left = 5.708662!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label39.Text = "15"
        Me.Label39.Top = 0.0!
        Me.Label39.Width = 0.1968504!
        '
        'Shape52
        '
        Me.Shape52.Height = 0.1968504!
        Me.Shape52.Left = 5.708662!
        Me.Shape52.Name = "Shape52"
        Me.Shape52.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape52.Top = 0.0!
        Me.Shape52.Width = 0.1968504!
        '
        'Shape225
        '
        Me.Shape225.Height = 0.551181!
        Me.Shape225.Left = 1.907349E-06!
        Me.Shape225.Name = "Shape225"
        Me.Shape225.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape225.Top = 2.558662!
        Me.Shape225.Width = 2.952756!
        '
        'Shape171
        '
        Me.Shape171.Height = 0.551181!
        Me.Shape171.Left = 1.907349E-06!
        Me.Shape171.Name = "Shape171"
        Me.Shape171.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape171.Top = 2.017323!
        Me.Shape171.Width = 2.952756!
        '
        'Shape117
        '
        Me.Shape117.Height = 0.551181!
        Me.Shape117.Left = 9.536743E-07!
        Me.Shape117.Name = "Shape117"
        Me.Shape117.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape117.Top = 0.5413386!
        Me.Shape117.Width = 2.952756!
        '
        'Shape63
        '
        Me.Shape63.Height = 0.551181!
        Me.Shape63.Left = 0.0!
        Me.Shape63.Name = "Shape63"
        Me.Shape63.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape63.Top = 0.0!
        Me.Shape63.Width = 2.952756!
        '
        'Label25
        '
        Me.Label25.Height = 0.1968504!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 2.952756!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label25.Text = "1"
        Me.Label25.Top = 0.0!
        Me.Label25.Width = 0.1968504!
        '
        'Label26
        '
        Me.Label26.Height = 0.1968504!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 3.149606!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label26.Text = "2"
        Me.Label26.Top = 0.0!
        Me.Label26.Width = 0.1968504!
        '
        'Label27
        '
        Me.Label27.Height = 0.1968504!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 3.346457!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label27.Text = "3"
        Me.Label27.Top = 0.0!
        Me.Label27.Width = 0.1968504!
        '
        'Label28
        '
        Me.Label28.Height = 0.1968504!
        Me.Label28.HyperLink = Nothing
        Me.Label28.Left = 3.543307!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label28.Text = "4"
        Me.Label28.Top = 0.0!
        Me.Label28.Width = 0.1968504!
        '
        'Label29
        '
        Me.Label29.Height = 0.1968504!
        Me.Label29.HyperLink = Nothing
        Me.Label29.Left = 3.740158!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label29.Text = "5"
        Me.Label29.Top = 0.0!
        Me.Label29.Width = 0.1968504!
        '
        'Label30
        '
        Me.Label30.Height = 0.1968504!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 3.937008!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label30.Text = "6"
        Me.Label30.Top = 0.0!
        Me.Label30.Width = 0.1968504!
        '
        'Label31
        '
        Me.Label31.Height = 0.1968504!
        Me.Label31.HyperLink = Nothing
        Me.Label31.Left = 4.133858!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label31.Text = "7"
        Me.Label31.Top = 0.0!
        Me.Label31.Width = 0.1968504!
        '
        'Label32
        '
        Me.Label32.Height = 0.1968504!
        Me.Label32.HyperLink = Nothing
        Me.Label32.Left = 4.330709!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label32.Text = "8"
        Me.Label32.Top = 0.0!
        Me.Label32.Width = 0.1968504!
        '
        'Label33
        '
        Me.Label33.Height = 0.1968504!
        Me.Label33.HyperLink = Nothing
        Me.Label33.Left = 4.527559!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label33.Text = "9"
        Me.Label33.Top = 0.0!
        Me.Label33.Width = 0.1968504!
        '
        'Label34
        '
        Me.Label34.Height = 0.1968504!
        Me.Label34.HyperLink = Nothing
        Me.Label34.Left = 4.72441!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label34.Text = "10"
        Me.Label34.Top = 0.0!
        Me.Label34.Width = 0.1968504!
        '
        'Label35
        '
        Me.Label35.Height = 0.1968504!
        Me.Label35.HyperLink = Nothing
        Me.Label35.Left = 4.921259!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label35.Text = "11"
        Me.Label35.Top = 0.0!
        Me.Label35.Width = 0.1968504!
        '
        'Label36
        '
        Me.Label36.Height = 0.1968504!
        Me.Label36.HyperLink = Nothing
        Me.Label36.Left = 5.118111!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label36.Text = "12"
        Me.Label36.Top = 0.0!
        Me.Label36.Width = 0.1968504!
        '
        'Label37
        '
        Me.Label37.Height = 0.1968504!
        Me.Label37.HyperLink = Nothing
        Me.Label37.Left = 5.31496!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label37.Text = "13"
        Me.Label37.Top = 0.0!
        Me.Label37.Width = 0.1968504!
        '
        'Label38
        '
        Me.Label38.Height = 0.1968504!
        Me.Label38.HyperLink = Nothing
        Me.Label38.Left = 5.51181!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label38.Text = "14"
        Me.Label38.Top = 0.0!
        Me.Label38.Width = 0.1968504!
        '
        'Shape11
        '
        Me.Shape11.Height = 0.551181!
        Me.Shape11.Left = 7.874014!
        Me.Shape11.Name = "Shape11"
        Me.Shape11.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape11.Top = 0.0!
        Me.Shape11.Width = 0.7874014!
        '
        'Shape12
        '
        Me.Shape12.Height = 0.551181!
        Me.Shape12.Left = 8.661417!
        Me.Shape12.Name = "Shape12"
        Me.Shape12.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape12.Top = 0.0!
        Me.Shape12.Width = 1.230316!
        '
        'Shape13
        '
        Me.Shape13.Height = 0.3543307!
        Me.Shape13.Left = 3.149606!
        Me.Shape13.Name = "Shape13"
        Me.Shape13.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape13.Top = 0.1968504!
        Me.Shape13.Width = 0.1968504!
        '
        'Shape14
        '
        Me.Shape14.Height = 0.3543307!
        Me.Shape14.Left = 3.346457!
        Me.Shape14.Name = "Shape14"
        Me.Shape14.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape14.Top = 0.1968504!
        Me.Shape14.Width = 0.1968504!
        '
        'Shape16
        '
        Me.Shape16.Height = 0.3543307!
        Me.Shape16.Left = 3.740158!
        Me.Shape16.Name = "Shape16"
        Me.Shape16.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape16.Top = 0.1968504!
        Me.Shape16.Width = 0.1968504!
        '
        'Shape17
        '
        Me.Shape17.Height = 0.3543307!
        Me.Shape17.Left = 3.937008!
        Me.Shape17.Name = "Shape17"
        Me.Shape17.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape17.Top = 0.1968504!
        Me.Shape17.Width = 0.1968504!
        '
        'Shape18
        '
        Me.Shape18.Height = 0.3543307!
        Me.Shape18.Left = 4.133859!
        Me.Shape18.Name = "Shape18"
        Me.Shape18.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape18.Top = 0.1968504!
        Me.Shape18.Width = 0.1968504!
        '
        'Shape19
        '
        Me.Shape19.Height = 0.3543307!
        Me.Shape19.Left = 4.330709!
        Me.Shape19.Name = "Shape19"
        Me.Shape19.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape19.Top = 0.1968504!
        Me.Shape19.Width = 0.1968504!
        '
        'Shape20
        '
        Me.Shape20.Height = 0.3543307!
        Me.Shape20.Left = 4.527559!
        Me.Shape20.Name = "Shape20"
        Me.Shape20.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape20.Top = 0.1968504!
        Me.Shape20.Width = 0.1968504!
        '
        'Shape21
        '
        Me.Shape21.Height = 0.3543307!
        Me.Shape21.Left = 4.72441!
        Me.Shape21.Name = "Shape21"
        Me.Shape21.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape21.Top = 0.1968504!
        Me.Shape21.Width = 0.1968504!
        '
        'Shape22
        '
        Me.Shape22.Height = 0.3543307!
        Me.Shape22.Left = 4.921259!
        Me.Shape22.Name = "Shape22"
        Me.Shape22.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape22.Top = 0.1968504!
        Me.Shape22.Width = 0.1968504!
        '
        'Shape23
        '
        Me.Shape23.Height = 0.3543307!
        Me.Shape23.Left = 5.118111!
        Me.Shape23.Name = "Shape23"
        Me.Shape23.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape23.Top = 0.1968504!
        Me.Shape23.Width = 0.1968504!
        '
        'Shape24
        '
        Me.Shape24.Height = 0.3543307!
        Me.Shape24.Left = 5.314961!
        Me.Shape24.Name = "Shape24"
        Me.Shape24.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape24.Top = 0.1968504!
        Me.Shape24.Width = 0.1968504!
        '
        'Shape25
        '
        Me.Shape25.Height = 0.3543307!
        Me.Shape25.Left = 5.51181!
        Me.Shape25.Name = "Shape25"
        Me.Shape25.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape25.Top = 0.1968504!
        Me.Shape25.Width = 0.1968504!
        '
        'Shape26
        '
        Me.Shape26.Height = 0.3543307!
        Me.Shape26.Left = 5.708662!
        Me.Shape26.Name = "Shape26"
        Me.Shape26.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape26.Top = 0.1968504!
        Me.Shape26.Width = 0.1968504!
        '
        'Shape37
        '
        Me.Shape37.Height = 0.3543307!
        Me.Shape37.Left = 2.952756!
        Me.Shape37.Name = "Shape37"
        Me.Shape37.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape37.Top = 0.1968504!
        Me.Shape37.Width = 0.1968504!
        '
        'Shape38
        '
        Me.Shape38.Height = 0.1968504!
        Me.Shape38.Left = 2.952756!
        Me.Shape38.Name = "Shape38"
        Me.Shape38.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape38.Top = 0.0!
        Me.Shape38.Width = 0.1968504!
        '
        'Shape39
        '
        Me.Shape39.Height = 0.1968504!
        Me.Shape39.Left = 3.149606!
        Me.Shape39.Name = "Shape39"
        Me.Shape39.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape39.Top = 0.0!
        Me.Shape39.Width = 0.1968504!
        '
        'Shape40
        '
        Me.Shape40.Height = 0.1968504!
        Me.Shape40.Left = 3.346457!
        Me.Shape40.Name = "Shape40"
        Me.Shape40.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape40.Top = 0.0!
        Me.Shape40.Width = 0.1968504!
        '
        'Shape42
        '
        Me.Shape42.Height = 0.1968504!
        Me.Shape42.Left = 3.740158!
        Me.Shape42.Name = "Shape42"
        Me.Shape42.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape42.Top = 0.0!
        Me.Shape42.Width = 0.1968504!
        '
        'Shape43
        '
        Me.Shape43.Height = 0.1968504!
        Me.Shape43.Left = 3.937008!
        Me.Shape43.Name = "Shape43"
        Me.Shape43.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape43.Top = 0.0!
        Me.Shape43.Width = 0.1968504!
        '
        'Shape44
        '
        Me.Shape44.Height = 0.1968504!
        Me.Shape44.Left = 4.133859!
        Me.Shape44.Name = "Shape44"
        Me.Shape44.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape44.Top = 0.0!
        Me.Shape44.Width = 0.1968504!
        '
        'Shape45
        '
        Me.Shape45.Height = 0.1968504!
        Me.Shape45.Left = 4.330709!
        Me.Shape45.Name = "Shape45"
        Me.Shape45.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape45.Top = 0.0!
        Me.Shape45.Width = 0.1968504!
        '
        'Shape46
        '
        Me.Shape46.Height = 0.1968504!
        Me.Shape46.Left = 4.527559!
        Me.Shape46.Name = "Shape46"
        Me.Shape46.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape46.Top = 0.0!
        Me.Shape46.Width = 0.1968504!
        '
        'Shape47
        '
        Me.Shape47.Height = 0.1968504!
        Me.Shape47.Left = 4.72441!
        Me.Shape47.Name = "Shape47"
        Me.Shape47.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape47.Top = 0.0!
        Me.Shape47.Width = 0.1968504!
        '
        'Shape48
        '
        Me.Shape48.Height = 0.1968504!
        Me.Shape48.Left = 4.921259!
        Me.Shape48.Name = "Shape48"
        Me.Shape48.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape48.Top = 0.0!
        Me.Shape48.Width = 0.1968504!
        '
        'Shape49
        '
        Me.Shape49.Height = 0.1968504!
        Me.Shape49.Left = 5.118111!
        Me.Shape49.Name = "Shape49"
        Me.Shape49.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape49.Top = 0.0!
        Me.Shape49.Width = 0.1968504!
        '
        'Shape50
        '
        Me.Shape50.Height = 0.1968504!
        Me.Shape50.Left = 5.314961!
        Me.Shape50.Name = "Shape50"
        Me.Shape50.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape50.Top = 0.0!
        Me.Shape50.Width = 0.1968504!
        '
        'Shape51
        '
        Me.Shape51.Height = 0.1968504!
        Me.Shape51.Left = 5.51181!
        Me.Shape51.Name = "Shape51"
        Me.Shape51.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape51.Top = 0.0!
        Me.Shape51.Width = 0.1968504!
        '
        'Line3
        '
        Me.Line3.Height = 0.551181!
        Me.Line3.Left = 3.937008!
        Me.Line3.LineWeight = 4.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 0.0!
        Me.Line3.X1 = 3.937008!
        Me.Line3.X2 = 3.937008!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.551181!
        '
        'Line4
        '
        Me.Line4.Height = 0.551181!
        Me.Line4.Left = 4.921259!
        Me.Line4.LineWeight = 4.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.0!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 4.921259!
        Me.Line4.X2 = 4.921259!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.551181!
        '
        'Line5
        '
        Me.Line5.Height = 0.551181!
        Me.Line5.Left = 5.905513!
        Me.Line5.LineWeight = 4.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.0!
        Me.Line5.Width = 0.0!
        Me.Line5.X1 = 5.905513!
        Me.Line5.X2 = 5.905513!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.551181!
        '
        'Line7
        '
        Me.Line7.Height = 0.551181!
        Me.Line7.Left = 7.874014!
        Me.Line7.LineWeight = 4.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0!
        Me.Line7.Width = 0.0!
        Me.Line7.X1 = 7.874014!
        Me.Line7.X2 = 7.874014!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.551181!
        '
        'Line9
        '
        Me.Line9.Height = 0.0!
        Me.Line9.Left = 2.952756!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.3740157!
        Me.Line9.Width = 3.149606!
        Me.Line9.X1 = 2.952756!
        Me.Line9.X2 = 6.102362!
        Me.Line9.Y1 = 0.3740157!
        Me.Line9.Y2 = 0.3740157!
        '
        'Label50
        '
        Me.Label50.Height = 0.1968504!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 2.952757!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label50.Text = "1"
        Me.Label50.Top = 0.5413386!
        Me.Label50.Width = 0.1968504!
        '
        'Label51
        '
        Me.Label51.Height = 0.1968504!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 3.149607!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label51.Text = "2"
        Me.Label51.Top = 0.5413386!
        Me.Label51.Width = 0.1968504!
        '
        'Label52
        '
        Me.Label52.Height = 0.1968504!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 3.346458!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label52.Text = "3"
        Me.Label52.Top = 0.5413386!
        Me.Label52.Width = 0.1968504!
        '
        'Label53
        '
        Me.Label53.Height = 0.1968504!
        Me.Label53.HyperLink = Nothing
        Me.Label53.Left = 3.543308!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label53.Text = "4"
        Me.Label53.Top = 0.5413386!
        Me.Label53.Width = 0.1968504!
        '
        'Label54
        '
        Me.Label54.Height = 0.1968504!
        Me.Label54.HyperLink = Nothing
        Me.Label54.Left = 3.740159!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label54.Text = "5"
        Me.Label54.Top = 0.5413386!
        Me.Label54.Width = 0.1968504!
        '
        'Label55
        '
        Me.Label55.Height = 0.1968504!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 3.937009!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label55.Text = "6"
        Me.Label55.Top = 0.5413386!
        Me.Label55.Width = 0.1968504!
        '
        'Label56
        '
        Me.Label56.Height = 0.1968504!
        Me.Label56.HyperLink = Nothing
        Me.Label56.Left = 4.133859!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label56.Text = "7"
        Me.Label56.Top = 0.5413386!
        Me.Label56.Width = 0.1968504!
        '
        'Label57
        '
        Me.Label57.Height = 0.1968504!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 4.33071!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label57.Text = "8"
        Me.Label57.Top = 0.5413386!
        Me.Label57.Width = 0.1968504!
        '
        'Label58
        '
        Me.Label58.Height = 0.1968504!
        Me.Label58.HyperLink = Nothing
        Me.Label58.Left = 4.52756!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label58.Text = "9"
        Me.Label58.Top = 0.5413386!
        Me.Label58.Width = 0.1968504!
        '
        'Label59
        '
        Me.Label59.Height = 0.1968504!
        Me.Label59.HyperLink = Nothing
        Me.Label59.Left = 4.724411!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label59.Text = "10"
        Me.Label59.Top = 0.5413386!
        Me.Label59.Width = 0.1968504!
        '
        'Label60
        '
        Me.Label60.Height = 0.1968504!
        Me.Label60.HyperLink = Nothing
        Me.Label60.Left = 4.92126!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label60.Text = "11"
        Me.Label60.Top = 0.5413386!
        Me.Label60.Width = 0.1968504!
        '
        'Label61
        '
        Me.Label61.Height = 0.1968504!
        Me.Label61.HyperLink = Nothing
        Me.Label61.Left = 5.118112!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label61.Text = "12"
        Me.Label61.Top = 0.5413386!
        Me.Label61.Width = 0.1968504!
        '
        'Label62
        '
        Me.Label62.Height = 0.1968504!
        Me.Label62.HyperLink = Nothing
        Me.Label62.Left = 5.31496!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label62.Text = "13"
        Me.Label62.Top = 0.5413386!
        Me.Label62.Width = 0.1968504!
        '
        'Label63
        '
        Me.Label63.Height = 0.1968504!
        Me.Label63.HyperLink = Nothing
        Me.Label63.Left = 5.511811!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label63.Text = "14"
        Me.Label63.Top = 0.5413386!
        Me.Label63.Width = 0.1968504!
        '
        'Label64
        '
        Me.Label64.Height = 0.1968504!
        Me.Label64.HyperLink = Nothing
        Me.Label64.Left = 5.708663!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "font-size: 9pt; text-align: center; vertical-align: middle"
        Me.Label64.Text = "15"
        Me.Label64.Top = 0.5413386!
        Me.Label64.Width = 0.1968504!
        '
        'Shape64
        '
        Me.Shape64.Height = 0.551181!
        Me.Shape64.Left = 7.874016!
        Me.Shape64.Name = "Shape64"
        Me.Shape64.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape64.Top = 0.5413386!
        Me.Shape64.Width = 0.7874014!
        '
        'Shape65
        '
        Me.Shape65.Height = 0.551181!
        Me.Shape65.Left = 8.661419!
        Me.Shape65.Name = "Shape65"
        Me.Shape65.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape65.Top = 0.5413386!
        Me.Shape65.Width = 1.230314!
        '
        'Shape66
        '
        Me.Shape66.Height = 0.3543307!
        Me.Shape66.Left = 3.149607!
        Me.Shape66.Name = "Shape66"
        Me.Shape66.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape66.Top = 0.738189!
        Me.Shape66.Width = 0.1968504!
        '
        'Shape67
        '
        Me.Shape67.Height = 0.3543307!
        Me.Shape67.Left = 3.346458!
        Me.Shape67.Name = "Shape67"
        Me.Shape67.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape67.Top = 0.738189!
        Me.Shape67.Width = 0.1968504!
        '
        'Shape68
        '
        Me.Shape68.Height = 0.3543307!
        Me.Shape68.Left = 3.543308!
        Me.Shape68.Name = "Shape68"
        Me.Shape68.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape68.Top = 0.738189!
        Me.Shape68.Width = 0.1968504!
        '
        'Shape69
        '
        Me.Shape69.Height = 0.3543307!
        Me.Shape69.Left = 3.740159!
        Me.Shape69.Name = "Shape69"
        Me.Shape69.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape69.Top = 0.738189!
        Me.Shape69.Width = 0.1968504!
        '
        'Shape70
        '
        Me.Shape70.Height = 0.3543307!
        Me.Shape70.Left = 3.937009!
        Me.Shape70.Name = "Shape70"
        Me.Shape70.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        Me.Shape70.Top = 0.738189!
        Me.Shape70.Width = 0.1968504!
        '
        'Shape71
        '
        Me.Shape71.Height = 0.3543307!
        Me.Shape71.Left = 4.13386!
        Me.Shape71.Name = "Shape71"
    End Sub

End Class
