Partial Public Class StatinoMedals
    Inherits GrapeCity.ActiveReports.SectionReport

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeShootOffAndPageFooterLayout()
        CType(Me.Shape210,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape211,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape211,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.118113!
        CType(Me.Shape211,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape211"
        Me.Shape211.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape211,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape211,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape212,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape212,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.314963!
        CType(Me.Shape212,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape212"
        Me.Shape212.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape212,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape212,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape213,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape213,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.511812!
        CType(Me.Shape213,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape213"
        Me.Shape213.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape213,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape213,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape214,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape214,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.708664!
        CType(Me.Shape214,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape214"
        Me.Shape214.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape214,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape214,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape215,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape215,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.905515!
        CType(Me.Shape215,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape215"
        Me.Shape215.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape215,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape215,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape216,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape216,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.102366!
        CType(Me.Shape216,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape216"
        Me.Shape216.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape216,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape216,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape217,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape217,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.299214!
        CType(Me.Shape217,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape217"
        Me.Shape217.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape217,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape217,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape218,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape218,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.496065!
        CType(Me.Shape218,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape218"
        Me.Shape218.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape218,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape218,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape219,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape219,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.692916!
        CType(Me.Shape219,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape219"
        Me.Shape219.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape219,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape219,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape220,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape220,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.889766!
        CType(Me.Shape220,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape220"
        Me.Shape220.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape220,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape220,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape221,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape221,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.08662!
        CType(Me.Shape221,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape221"
        Me.Shape221.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape221,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape221,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape222,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape222,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.283467!
        CType(Me.Shape222,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape222"
        Me.Shape222.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape222,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape222,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape223,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape223,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.480321!
        CType(Me.Shape223,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape223"
        Me.Shape223.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape223,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape223,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape224,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape224,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.677169!
        CType(Me.Shape224,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape224"
        Me.Shape224.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape224,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Shape224,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Line24,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511811!
        CType(Me.Line24,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.93701!
        Me.Line24.LineWeight = 4!
        CType(Me.Line24,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line24"
        CType(Me.Line24,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Line24,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line24.X1 = 3.93701!
        Me.Line24.X2 = 3.93701!
        Me.Line24.Y1 = 2.558662!
        Me.Line24.Y2 = 3.109843!
        CType(Me.Line25,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511811!
        CType(Me.Line25,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 4.921261!
        Me.Line25.LineWeight = 4!
        CType(Me.Line25,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line25"
        CType(Me.Line25,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Line25,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line25.X1 = 4.921261!
        Me.Line25.X2 = 4.921261!
        Me.Line25.Y1 = 2.558662!
        Me.Line25.Y2 = 3.109843!
        CType(Me.Line26,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511811!
        CType(Me.Line26,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.905515!
        Me.Line26.LineWeight = 4!
        CType(Me.Line26,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line26"
        CType(Me.Line26,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Line26,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line26.X1 = 5.905515!
        Me.Line26.X2 = 5.905515!
        Me.Line26.Y1 = 2.558662!
        Me.Line26.Y2 = 3.109843!
        CType(Me.Line27,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511811!
        CType(Me.Line27,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.889766!
        Me.Line27.LineWeight = 4!
        CType(Me.Line27,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line27"
        CType(Me.Line27,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Line27,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line27.X1 = 6.889766!
        Me.Line27.X2 = 6.889766!
        Me.Line27.Y1 = 2.558662!
        Me.Line27.Y2 = 3.109843!
        CType(Me.Line28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511811!
        CType(Me.Line28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.874016!
        Me.Line28.LineWeight = 4!
        CType(Me.Line28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line28"
        CType(Me.Line28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.558662!
        CType(Me.Line28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line28.X1 = 7.874016!
        Me.Line28.X2 = 7.874016!
        Me.Line28.Y1 = 2.558662!
        Me.Line28.Y2 = 3.109843!
        CType(Me.Line29,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0!
        CType(Me.Line29,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.952758!
        Me.Line29.LineWeight = 1!
        CType(Me.Line29,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line29"
        CType(Me.Line29,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 2.932677!
        CType(Me.Line29,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 4.921258!
        Me.Line29.X1 = 2.952758!
        Me.Line29.X2 = 7.874016!
        Me.Line29.Y1 = 2.932677!
        Me.Line29.Y2 = 2.932677!
        CType(Me.Shape28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.3543307!
        CType(Me.Shape28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.905512!
        CType(Me.Shape28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape28"
        Me.Shape28.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.1968504!
        CType(Me.Shape28,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.3543307!
        CType(Me.Shape30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.905512!
        CType(Me.Shape30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape30"
        Me.Shape30.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.738189!
        CType(Me.Shape30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2212598!
        CType(Me.Shape31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.952757!
        CType(Me.Shape31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape31"
        Me.Shape31.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Shape31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.9842521!
        CType(Me.Shape32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2212599!
        CType(Me.Shape32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.937009!
        CType(Me.Shape32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape32"
        Me.Shape32.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Shape32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.9842521!
        CType(Me.Shape33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2212599!
        CType(Me.Shape33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 4.921261!
        CType(Me.Shape33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape33"
        Me.Shape33.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Shape33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.9842521!
        CType(Me.Shape34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2212599!
        CType(Me.Shape34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.905513!
        CType(Me.Shape34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape34"
        Me.Shape34.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Shape34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.9842521!
        CType(Me.Shape35,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2212599!
        CType(Me.Shape35,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.889764!
        CType(Me.Shape35,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape35"
        Me.Shape35.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape35,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Shape35,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.9842521!
        CType(Me.Line11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511814!
        CType(Me.Line11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 4.92126!
        Me.Line11.LineWeight = 4!
        CType(Me.Line11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line11"
        CType(Me.Line11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5413386!
        CType(Me.Line11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line11.X1 = 4.92126!
        Me.Line11.X2 = 4.92126!
        Me.Line11.Y1 = 0.5413386!
        Me.Line11.Y2 = 1.09252!
        CType(Me.Label5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.3937007!
        Me.Label5.HyperLink = Nothing
        CType(Me.Label5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0!
        Me.Label5.MultiLine = false
        CType(Me.Label5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label5"
        Me.Label5.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: center; verti"& _ 
    "cal-align: middle"
        Me.Label5.Text = "Shoot Off"
        CType(Me.Label5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.377953!
        CType(Me.Label5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 3.001969!
        CType(Me.Line6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511814!
        CType(Me.Line6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.905512!
        Me.Line6.LineWeight = 4!
        CType(Me.Line6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line6"
        CType(Me.Line6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5413386!
        CType(Me.Line6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line6.X1 = 5.905512!
        Me.Line6.X2 = 5.905512!
        Me.Line6.Y1 = 0.5413386!
        Me.Line6.Y2 = 1.09252!
        CType(Me.Line8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.551181!
        CType(Me.Line8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.740158!
        Me.Line8.LineWeight = 4!
        CType(Me.Line8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line8"
        CType(Me.Line8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.Line8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line8.X1 = 3.740158!
        Me.Line8.X2 = 3.740158!
        Me.Line8.Y1 = 0!
        Me.Line8.Y2 = 0.551181!
        CType(Me.Line13,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511814!
        CType(Me.Line13,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.740158!
        Me.Line13.LineWeight = 4!
        CType(Me.Line13,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line13"
        CType(Me.Line13,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5413386!
        CType(Me.Line13,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line13.X1 = 3.740158!
        Me.Line13.X2 = 3.740158!
        Me.Line13.Y1 = 0.5413386!
        Me.Line13.Y2 = 1.09252!
        CType(Me.Line30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.551181!
        CType(Me.Line30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 4.527559!
        Me.Line30.LineWeight = 4!
        CType(Me.Line30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line30"
        CType(Me.Line30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.Line30,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line30.X1 = 4.527559!
        Me.Line30.X2 = 4.527559!
        Me.Line30.Y1 = 0!
        Me.Line30.Y2 = 0.551181!
        CType(Me.Line31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511814!
        CType(Me.Line31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 4.527559!
        Me.Line31.LineWeight = 4!
        CType(Me.Line31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line31"
        CType(Me.Line31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5413386!
        CType(Me.Line31,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line31.X1 = 4.527559!
        Me.Line31.X2 = 4.527559!
        Me.Line31.Y1 = 0.5413386!
        Me.Line31.Y2 = 1.09252!
        CType(Me.Line32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.551181!
        CType(Me.Line32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.314961!
        Me.Line32.LineWeight = 4!
        CType(Me.Line32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line32"
        CType(Me.Line32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.Line32,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line32.X1 = 5.314961!
        Me.Line32.X2 = 5.314961!
        Me.Line32.Y1 = 0!
        Me.Line32.Y2 = 0.551181!
        CType(Me.Line33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.5511814!
        CType(Me.Line33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.314961!
        Me.Line33.LineWeight = 4!
        CType(Me.Line33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line33"
        CType(Me.Line33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.5413386!
        CType(Me.Line33,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0!
        Me.Line33.X1 = 5.314961!
        Me.Line33.X2 = 5.314961!
        Me.Line33.Y1 = 0.5413386!
        Me.Line33.Y2 = 1.09252!
        CType(Me.Line34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0!
        CType(Me.Line34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.952756!
        Me.Line34.LineWeight = 1!
        CType(Me.Line34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line34"
        CType(Me.Line34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3740157!
        CType(Me.Line34,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 2.952756!
        Me.Line34.X1 = 2.952756!
        Me.Line34.X2 = 5.905512!
        Me.Line34.Y1 = 0.3740157!
        Me.Line34.Y2 = 0.3740157!
        CType(Me.Line15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0!
        CType(Me.Line15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.952756!
        Me.Line15.LineWeight = 1!
        CType(Me.Line15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line15"
        CType(Me.Line15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.9153544!
        CType(Me.Line15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 2.952756!
        Me.Line15.X1 = 2.952756!
        Me.Line15.X2 = 5.905512!
        Me.Line15.Y1 = 0.9153544!
        Me.Line15.Y2 = 0.9153544!
        CType(Me.Shape15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.3543307!
        CType(Me.Shape15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.543307!
        CType(Me.Shape15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape15"
        Me.Shape15.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.1968504!
        CType(Me.Shape15,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Shape41,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.1968504!
        CType(Me.Shape41,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.543307!
        CType(Me.Shape41,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Shape41"
        Me.Shape41.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
        CType(Me.Shape41,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.Shape41,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.1968504!
        CType(Me.Label8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2!
        Me.Label8.HyperLink = Nothing
        CType(Me.Label8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.923224!
        CType(Me.Label8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label8"
        Me.Label8.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; vertical-align: middle"
        Me.Label8.Text = "ZERO/OK"
        CType(Me.Label8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Label8,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7874014!
        CType(Me.Label16,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2!
        Me.Label16.HyperLink = Nothing
        CType(Me.Label16,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 8.907481!
        CType(Me.Label16,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label16"
        Me.Label16.Style = "text-align: center"
        Me.Label16.Text = "Signature"
        CType(Me.Label16,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.74685!
        CType(Me.Label16,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7625979!
        CType(Me.Label20,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2!
        Me.Label20.HyperLink = Nothing
        CType(Me.Label20,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0.2704725!
        CType(Me.Label20,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label20"
        Me.Label20.Style = "font-size: 9.75pt; font-weight: bold"
        Me.Label20.Text = "Shooter"
        CType(Me.Label20,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 1.771654!
        CType(Me.Label20,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 1.156299!
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Line1, Me.Picture2, Me.ReportInfo1, Me.Picture4, Me.Picture5, Me.Picture6, Me.Picture7, Me.Picture10, Me.Picture11, Me.Picture12, Me.Picture9, Me.Picture3, Me.Label9, Me.SponsorUnico})
        Me.PageFooter1.Height = 1.220472!
        CType(Me.PageFooter1,GrapeCity.ActiveReports.SectionReportModel.Section).Name = "PageFooter1"
        CType(Me.Line1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0!
        CType(Me.Line1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0!
        Me.Line1.LineWeight = 1!
        CType(Me.Line1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Line1"
        CType(Me.Line1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.2212599!
        CType(Me.Line1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 9.817718!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 9.817718!
        Me.Line1.Y1 = 0.2212599!
        Me.Line1.Y2 = 0.2212599!
        CType(Me.Picture2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.551181!
        Me.Picture2.HyperLink = Nothing
        Me.Picture2.ImageData = Nothing
        CType(Me.Picture2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0!
        CType(Me.Picture2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture2"
        Me.Picture2.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.4181102!
        CType(Me.Picture2,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 1.968504!
        Me.ReportInfo1.FormatString = "{RunDateTime:dd/MM/yyyy  HH:mm}"
        CType(Me.ReportInfo1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2!
        CType(Me.ReportInfo1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0!
        Me.ReportInfo1.MultiLine = false
        CType(Me.ReportInfo1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "ReportInfo1"
        Me.ReportInfo1.Style = "font-size: 6.75pt; vertical-align: middle"
        CType(Me.ReportInfo1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.9594486!
        CType(Me.ReportInfo1,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 1.968504!
        CType(Me.Picture4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture4.HyperLink = Nothing
        Me.Picture4.ImageData = Nothing
        CType(Me.Picture4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.042126!
        CType(Me.Picture4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture4"
        Me.Picture4.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture4,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture5.HyperLink = Nothing
        Me.Picture5.ImageData = Nothing
        CType(Me.Picture5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.927953!
        CType(Me.Picture5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture5"
        Me.Picture5.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture5,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture6.HyperLink = Nothing
        Me.Picture6.ImageData = Nothing
        CType(Me.Picture6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 3.81378!
        CType(Me.Picture6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture6"
        Me.Picture6.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture6,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture7,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture7.HyperLink = Nothing
        Me.Picture7.ImageData = Nothing
        CType(Me.Picture7,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 4.699606!
        CType(Me.Picture7,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture7"
        Me.Picture7.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture7,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture7,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture10,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture10.HyperLink = Nothing
        Me.Picture10.ImageData = Nothing
        CType(Me.Picture10,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 5.585433!
        CType(Me.Picture10,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture10"
        Me.Picture10.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture10,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture10,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture11.HyperLink = Nothing
        Me.Picture11.ImageData = Nothing
        CType(Me.Picture11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 6.47126!
        CType(Me.Picture11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture11"
        Me.Picture11.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture11,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture12,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture12.HyperLink = Nothing
        Me.Picture12.ImageData = Nothing
        CType(Me.Picture12,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 7.357087!
        CType(Me.Picture12,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture12"
        Me.Picture12.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture12,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture12,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture9.HyperLink = Nothing
        Me.Picture9.ImageData = Nothing
        CType(Me.Picture9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 8.242914!
        CType(Me.Picture9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture9"
        Me.Picture9.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Picture3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.7086611!
        Me.Picture3.HyperLink = Nothing
        Me.Picture3.ImageData = Nothing
        CType(Me.Picture3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 9.079528!
        CType(Me.Picture3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Picture3"
        Me.Picture3.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.Picture3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.3196851!
        CType(Me.Picture3,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 0.7086611!
        CType(Me.Label9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.2!
        Me.Label9.HyperLink = Nothing
        CType(Me.Label9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 0.02440945!
        CType(Me.Label9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "Label9"
        Me.Label9.Style = ""
        Me.Label9.Text = "REFEREE:"
        CType(Me.Label9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0!
        CType(Me.Label9,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 1.501181!
        CType(Me.SponsorUnico,GrapeCity.ActiveReports.SectionReportModel.ARControl).Height = 0.709!
        Me.SponsorUnico.HyperLink = Nothing
        Me.SponsorUnico.ImageData = Nothing
        CType(Me.SponsorUnico,GrapeCity.ActiveReports.SectionReportModel.ARControl).Left = 2.104725!
        CType(Me.SponsorUnico,GrapeCity.ActiveReports.SectionReportModel.ARControl).Name = "SponsorUnico"
        Me.SponsorUnico.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
        CType(Me.SponsorUnico,GrapeCity.ActiveReports.SectionReportModel.ARControl).Top = 0.2559055!
        CType(Me.SponsorUnico,GrapeCity.ActiveReports.SectionReportModel.ARControl).Visible = false
        CType(Me.SponsorUnico,GrapeCity.ActiveReports.SectionReportModel.ARControl).Width = 6.847001!
        Me.MasterReport = false
        Me.PageSettings.DefaultPaperSize = false
        Me.PageSettings.Margins.Bottom = 0.2362205!
        Me.PageSettings.Margins.Left = 0.7086614!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.Orientation = GrapeCity.ActiveReports.Document.Section.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 10.0625!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma"& _ 
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita"& _ 
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label14,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label13,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtdata1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label17,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label18,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label19,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label21,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txttimeint1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtn_campo1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtmedal,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label22,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label23,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label24,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label46,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label40,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label45,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label44,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label41,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label42,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label43,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label39,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label25,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label26,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label27,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label28,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label29,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label30,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label31,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label32,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label33,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label34,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label35,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label36,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label37,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label38,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label50,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label51,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label52,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label53,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label54,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label55,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label56,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label57,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label58,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label59,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label60,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label61,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label62,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label63,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label64,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label75,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label76,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label77,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label78,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label79,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label80,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label81,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label82,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label83,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label84,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label85,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label86,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label87,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label88,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label89,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label90,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label91,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label92,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label93,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label94,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label95,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label96,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label97,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label98,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label99,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label100,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label101,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label102,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label103,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label104,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label105,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label106,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label107,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label108,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label109,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label110,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label111,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label112,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label113,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label114,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label115,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label116,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label117,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label118,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label119,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label120,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label121,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label122,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label123,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label124,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label16,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label20,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ReportInfo1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture10,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture11,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture12,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Picture3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SponsorUnico,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit
    End Sub

End Class
