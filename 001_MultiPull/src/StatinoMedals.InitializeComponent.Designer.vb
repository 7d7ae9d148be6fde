Partial Public Class StatinoMedals
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As New System.Resources.ResourceManager(GetType(StatinoMedals))
		Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
		Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape4 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape3 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape2 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape1 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Picture1 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Picture8 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtdata1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.txttimeint1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtn_campo1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtmedal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape6 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape7 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape8 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape9 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
		Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape27 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape29 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape52 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape225 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape171 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape117 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape63 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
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
		Me.Shape11 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape12 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape13 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape14 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape16 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape17 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape18 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape19 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape20 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape21 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape22 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape23 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape24 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape25 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape26 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape37 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape38 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape39 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape40 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape42 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape43 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape44 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape45 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape46 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape47 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape48 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape49 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape50 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape51 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line9 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape64 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape65 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape66 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape67 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape68 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape69 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape70 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape71 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape73 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape74 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape75 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape76 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape77 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape78 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape79 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape80 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape91 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape92 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape93 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape94 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape95 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape96 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape97 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape98 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape99 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape100 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape101 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape102 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape103 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape104 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape105 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape106 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Line10 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line12 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line14 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line16 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Label75 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label76 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label77 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label78 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label79 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label80 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label81 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label82 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label83 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label85 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label86 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label87 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label88 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label89 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label90 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label91 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label92 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label93 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label94 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label95 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label96 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label97 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label98 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label99 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape119 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape120 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape121 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape122 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape123 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape124 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape125 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape126 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape127 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape128 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape129 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape130 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape131 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape132 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape133 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape134 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape135 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape136 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape137 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape138 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape139 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape140 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape141 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape142 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape143 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape144 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape145 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape146 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape147 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape148 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape149 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape150 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape151 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape152 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape153 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape154 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape155 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape156 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape157 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape158 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape159 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape160 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape161 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape162 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape163 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape164 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape165 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape166 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape167 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape168 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape169 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape170 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Line17 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line18 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line19 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line20 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line21 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line23 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Label100 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label101 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label102 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label103 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label104 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label105 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label106 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label107 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label108 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label109 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label110 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label111 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label112 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label113 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label114 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label115 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label116 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label117 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label118 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label119 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label120 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label121 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label122 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label123 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label124 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Shape173 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape174 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape175 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape176 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape177 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape178 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape179 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape180 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape181 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape182 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape183 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape184 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape185 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape186 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape187 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape188 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape189 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape190 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape191 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape192 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape193 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape194 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape195 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape196 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape197 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape198 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape199 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape200 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape201 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape202 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape203 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape204 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape205 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape206 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape207 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape208 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape209 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape210 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape211 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape212 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape213 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape214 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape215 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape216 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape217 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape218 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape219 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape220 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape221 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape222 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape223 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape224 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Line24 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line25 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line26 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line27 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line28 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line29 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Shape28 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape30 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape31 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape32 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape33 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape34 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape35 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Line11 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line8 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line13 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line30 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line31 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line32 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line33 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line34 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line15 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Shape15 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Shape41 = New GrapeCity.ActiveReports.SectionReportModel.Shape()
		Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
		Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Picture2 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.ReportInfo1 = New GrapeCity.ActiveReports.SectionReportModel.ReportInfo()
		Me.Picture4 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture5 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture6 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture7 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture10 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture11 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture12 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture9 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Picture3 = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.SponsorUnico = New GrapeCity.ActiveReports.SectionReportModel.Picture()
		CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtdata1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txttimeint1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtn_campo1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtmedal, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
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
		CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label75, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label77, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label78, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label79, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label81, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label82, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label83, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label85, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label86, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label87, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label88, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label89, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label90, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label91, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label92, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label93, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label94, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label95, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label96, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label97, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label98, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label99, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label100, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label101, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label102, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label103, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label104, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label105, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label106, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label107, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label108, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label109, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label110, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label111, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label112, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label113, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label114, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label115, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label116, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label117, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label118, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label119, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label120, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label121, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label122, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label123, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label124, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ReportInfo1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture11, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture12, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Picture3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.SponsorUnico, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label14, Me.Label13, Me.Label12, Me.Shape4, Me.Shape3, Me.Shape2, Me.Label2, Me.Shape1, Me.Picture1, Me.Label1, Me.Picture8, Me.Label3, Me.Label4, Me.Label6, Me.Label7, Me.txtdata1, Me.Label10, Me.Label17, Me.Label18, Me.Label19, Me.Label21, Me.Line2, Me.txttimeint1, Me.txtn_campo1, Me.txtmedal, Me.Label22, Me.Label23, Me.Label24, Me.Label46, Me.Shape6, Me.Shape7, Me.Shape8, Me.Shape9})
		Me.PageHeader1.Height = 2.165354!
		Me.PageHeader1.Name = "PageHeader1"
		Me.Label14.Height = 0.2216532!
		Me.Label14.HyperLink = Nothing
		Me.Label14.Left = 4.92126!
		Me.Label14.Name = "Label14"
		Me.Label14.Style = "text-align: center; vertical-align: middle"
		Me.Label14.Text = "3"
		Me.Label14.Top = 1.919291!
		Me.Label14.Width = 0.9842521!
		Me.Label13.Height = 0.2216532!
		Me.Label13.HyperLink = Nothing
		Me.Label13.Left = 3.937008!
		Me.Label13.Name = "Label13"
		Me.Label13.Style = "text-align: center; vertical-align: middle"
		Me.Label13.Text = "2"
		Me.Label13.Top = 1.919291!
		Me.Label13.Width = 0.9842521!
		Me.Label12.Height = 0.2216532!
		Me.Label12.HyperLink = Nothing
		Me.Label12.Left = 2.952756!
		Me.Label12.Name = "Label12"
		Me.Label12.Style = "text-align: center; vertical-align: middle"
		Me.Label12.Text = "1"
		Me.Label12.Top = 1.919291!
		Me.Label12.Width = 0.9842521!
		Me.Shape4.Height = 0.2212599!
		Me.Shape4.Left = 4.92126!
		Me.Shape4.Name = "Shape4"
		Me.Shape4.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape4.Top = 1.919291!
		Me.Shape4.Width = 0.9842521!
		Me.Shape3.Height = 0.2212599!
		Me.Shape3.Left = 3.937008!
		Me.Shape3.Name = "Shape3"
		Me.Shape3.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape3.Top = 1.919291!
		Me.Shape3.Width = 0.9842521!
		Me.Shape2.Height = 0.2212598!
		Me.Shape2.Left = 2.952756!
		Me.Shape2.Name = "Shape2"
		Me.Shape2.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape2.Top = 1.919291!
		Me.Shape2.Width = 0.9842521!
		Me.Label2.Height = 0.438189!
		Me.Label2.HyperLink = Nothing
		Me.Label2.Left = 0.3688977!
		Me.Label2.Name = "Label2"
		Me.Label2.Style = "font-size: 18pt; font-weight: bold; text-align: center; vertical-align: middle"
		Me.Label2.Text = "Nome della gara"
		Me.Label2.Top = 0.8610236!
		Me.Label2.Width = 9.448819!
		Me.Shape1.Height = 0.438189!
		Me.Shape1.Left = 0!
		Me.Shape1.Name = "Shape1"
		Me.Shape1.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape1.Top = 0.8610236!
		Me.Shape1.Width = 9.965355!
		Me.Picture1.Height = 0.8118111!
		Me.Picture1.HyperLink = Nothing
		Me.Picture1.ImageData = Nothing
		Me.Picture1.Left = 0.1228347!
		Me.Picture1.Name = "Picture1"
		Me.Picture1.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
		Me.Picture1.Top = 0!
		Me.Picture1.Width = 0.8610236!
		Me.Label1.Height = 0.648!
		Me.Label1.HyperLink = Nothing
		Me.Label1.Left = 1.402362!
		Me.Label1.Name = "Label1"
		Me.Label1.Style = "font-size: 20.25pt; font-weight: bold; text-align: center; ddo-char-set: 0"
		Me.Label1.Text = "FEDERATION INTERNATIONALE DE TIR AUX ARMES SPORTIVES DE CHASSE"
		Me.Label1.Top = 0!
		Me.Label1.Width = 7.086618!
		Me.Picture8.Height = 0.8118111!
		Me.Picture8.HyperLink = Nothing
		Me.Picture8.ImageData = Nothing
		Me.Picture8.Left = 9.055119!
		Me.Picture8.Name = "Picture8"
		Me.Picture8.SizeMode = GrapeCity.ActiveReports.SectionReportModel.SizeModes.Zoom
		Me.Picture8.Top = 0!
		Me.Picture8.Width = 0.8610236!
		Me.Label3.Height = 0.3937007!
		Me.Label3.HyperLink = Nothing
		Me.Label3.Left = 0!
		Me.Label3.MultiLine = False
		Me.Label3.Name = "Label3"
		Me.Label3.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: right; vertical" &
    "-align: middle"
		Me.Label3.Text = "Range:"
		Me.Label3.Top = 1.377953!
		Me.Label3.Width = 1.377953!
		Me.Label4.Height = 0.3937007!
		Me.Label4.HyperLink = Nothing
		Me.Label4.Left = 1.845276!
		Me.Label4.MultiLine = False
		Me.Label4.Name = "Label4"
		Me.Label4.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: center; vertic" &
    "al-align: middle"
		Me.Label4.Text = "Medal Match: Bronze"
		Me.Label4.Top = 1.377953!
		Me.Label4.Width = 3.887795!
		Me.Label6.Height = 0.3937007!
		Me.Label6.HyperLink = Nothing
		Me.Label6.Left = 5.831494!
		Me.Label6.MultiLine = False
		Me.Label6.Name = "Label6"
		Me.Label6.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: right; vertica" &
    "l-align: middle"
		Me.Label6.Text = "Date:"
		Me.Label6.Top = 1.377953!
		Me.Label6.Width = 0.8614166!
		Me.Label7.Height = 0.3937007!
		Me.Label7.HyperLink = Nothing
		Me.Label7.Left = 8.144483!
		Me.Label7.MultiLine = False
		Me.Label7.Name = "Label7"
		Me.Label7.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: right; vertica" &
    "l-align: middle"
		Me.Label7.Text = "Time:"
		Me.Label7.Top = 1.377953!
		Me.Label7.Width = 0.9842521!
		Me.txtdata1.DataField = "data"
		Me.txtdata1.Height = 0.3937007!
		Me.txtdata1.Left = 6.742126!
		Me.txtdata1.MultiLine = False
		Me.txtdata1.Name = "txtdata1"
		Me.txtdata1.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: left; vertical" &
    "-align: middle"
		Me.txtdata1.Text = "22/12/2011"
		Me.txtdata1.Top = 1.377953!
		Me.txtdata1.Width = 1.377953!
		Me.Label10.Height = 0.2!
		Me.Label10.HyperLink = Nothing
		Me.Label10.Left = 0.2952761!
		Me.Label10.Name = "Label10"
		Me.Label10.Style = "font-size: 9.75pt; font-weight: bold"
		Me.Label10.Text = "Shooter"
		Me.Label10.Top = 1.919291!
		Me.Label10.Width = 1.156299!
		Me.Label17.Height = 0.2!
		Me.Label17.HyperLink = Nothing
		Me.Label17.Left = 7.874016!
		Me.Label17.Name = "Label17"
		Me.Label17.Style = "font-size: 9.75pt; font-weight: bold; text-align: center; vertical-align: middle"
		Me.Label17.Text = "ZERO/OK"
		Me.Label17.Top = 1.919291!
		Me.Label17.Width = 0.7874014!
		Me.Label18.Height = 0.2!
		Me.Label18.HyperLink = Nothing
		Me.Label18.Left = 8.858274!
		Me.Label18.Name = "Label18"
		Me.Label18.Style = "text-align: center"
		Me.Label18.Text = "Signature"
		Me.Label18.Top = 1.919291!
		Me.Label18.Width = 0.7625979!
		Me.Label19.Height = 0.3937007!
		Me.Label19.HyperLink = Nothing
		Me.Label19.Left = 1.377953!
		Me.Label19.MultiLine = False
		Me.Label19.Name = "Label19"
		Me.Label19.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: left; vertical" &
    "-align: middle"
		Me.Label19.Text = "- A"
		Me.Label19.Top = 1.377953!
		Me.Label19.Width = 0.4677165!
		Me.Label21.Height = 0.3937007!
		Me.Label21.HyperLink = Nothing
		Me.Label21.Left = 9.128741!
		Me.Label21.MultiLine = False
		Me.Label21.Name = "Label21"
		Me.Label21.Style = "color: MediumBlue; font-size: 18pt; font-weight: bold; text-align: left; vertical" &
    "-align: middle"
		Me.Label21.Text = "hh:mm"
		Me.Label21.Top = 1.377953!
		Me.Label21.Width = 0.8366145!
		Me.Line2.Height = 0!
		Me.Line2.Left = 0!
		Me.Line2.LineWeight = 1.0!
		Me.Line2.Name = "Line2"
		Me.Line2.Top = 1.771654!
		Me.Line2.Width = 9.891733!
		Me.Line2.X1 = 0!
		Me.Line2.X2 = 9.891733!
		Me.Line2.Y1 = 1.771654!
		Me.Line2.Y2 = 1.771654!
		Me.txttimeint1.DataField = "timeint"
		Me.txttimeint1.Height = 0.2!
		Me.txttimeint1.Left = 7.750788!
		Me.txttimeint1.Name = "txttimeint1"
		Me.txttimeint1.Text = "txttimeint1"
		Me.txttimeint1.Top = 0.6397638!
		Me.txttimeint1.Width = 1.0!
		Me.txtn_campo1.DataField = "n_campo"
		Me.txtn_campo1.Height = 0.3937007!
		Me.txtn_campo1.Left = 1.427166!
		Me.txtn_campo1.MultiLine = False
		Me.txtn_campo1.Name = "txtn_campo1"
		Me.txtn_campo1.Style = "color: MediumBlue; font-size: 9.75pt; font-weight: normal; text-align: center; ve" &
    "rtical-align: middle"
		Me.txtn_campo1.Text = "A"
		Me.txtn_campo1.Top = 0.5905512!
		Me.txtn_campo1.Width = 0.3937007!
		Me.txtmedal.DataField = "batteria"
		Me.txtmedal.Height = 0.2!
		Me.txtmedal.Left = 7.923229!
		Me.txtmedal.Name = "txtmedal"
		Me.txtmedal.Text = "txtmedal"
		Me.txtmedal.Top = 0.3688977!
		Me.txtmedal.Visible = False
		Me.txtmedal.Width = 1.0!
		Me.Label22.Height = 0.2216536!
		Me.Label22.HyperLink = Nothing
		Me.Label22.Left = 5.31496!
		Me.Label22.Name = "Label22"
		Me.Label22.Style = "text-align: center; vertical-align: middle"
		Me.Label22.Text = "4"
		Me.Label22.Top = 1.91929!
		Me.Label22.Width = 0.7874016!
		Me.Label23.Height = 0.2216536!
		Me.Label23.HyperLink = Nothing
		Me.Label23.Left = 4.527559!
		Me.Label23.Name = "Label23"
		Me.Label23.Style = "text-align: center; vertical-align: middle"
		Me.Label23.Text = "3"
		Me.Label23.Top = 1.91929!
		Me.Label23.Width = 0.7874016!
		Me.Label24.Height = 0.2216532!
		Me.Label24.HyperLink = Nothing
		Me.Label24.Left = 3.740159!
		Me.Label24.Name = "Label24"
		Me.Label24.Style = "text-align: center; vertical-align: middle"
		Me.Label24.Text = "2"
		Me.Label24.Top = 1.91929!
		Me.Label24.Width = 0.7874016!
		Me.Label46.Height = 0.2216532!
		Me.Label46.HyperLink = Nothing
		Me.Label46.Left = 2.952756!
		Me.Label46.Name = "Label46"
		Me.Label46.Style = "text-align: center; vertical-align: middle"
		Me.Label46.Text = "1"
		Me.Label46.Top = 1.919291!
		Me.Label46.Width = 0.7874016!
		Me.Shape6.Height = 0.2212598!
		Me.Shape6.Left = 5.314961!
		Me.Shape6.Name = "Shape6"
		Me.Shape6.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape6.Top = 1.919291!
		Me.Shape6.Width = 0.7874016!
		Me.Shape7.Height = 0.2212598!
		Me.Shape7.Left = 4.527561!
		Me.Shape7.Name = "Shape7"
		Me.Shape7.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape7.Top = 1.919291!
		Me.Shape7.Width = 0.7874016!
		Me.Shape8.Height = 0.2212599!
		Me.Shape8.Left = 3.740159!
		Me.Shape8.Name = "Shape8"
		Me.Shape8.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape8.Top = 1.919291!
		Me.Shape8.Width = 0.7874016!
		Me.Shape9.Height = 0.2212598!
		Me.Shape9.Left = 2.952757!
		Me.Shape9.Name = "Shape9"
		Me.Shape9.RoundingRadius = New GrapeCity.ActiveReports.Controls.CornersRadius(9.999999!, Nothing, Nothing, Nothing, Nothing)
		Me.Shape9.Top = 1.919291!
		Me.Shape9.Width = 0.7874016!
        InitializeFirstAndSecondTargetRowLayout()
        InitializeSecondAndThirdTargetRowLayout()
        InitializeThirdAndFourthTargetRowLayout()
        InitializeShootOffAndPageFooterLayout()
    End Sub

End Class
