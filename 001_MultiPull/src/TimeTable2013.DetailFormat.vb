' Lays out and colours one timetable row each time the report formats its detail section. A row
' shows up to eight pairs, each a campo box followed by a time box. The handler first picks a
' column layout from appo_num2: it packs four or six pairs evenly across the row and hides the
' surplus boxes. It then rewrites every time box through GestioneClassifiche.calcolo_time and
' bolds every campo box. Last, each pair's TxtSerie/Txtserie value either hides the pair or gives
' both boxes one background colour; pairs five to eight are only re-evaluated when appo_num2 is
' large enough. The handler reads appo_num2 on every row, so it must hold the intended pair count
' before any detail row is formatted.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.SectionReportModel
Partial Public Class TimeTable2013
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' The controls are fields of the report, so property changes made here stay on them until this
    ''' handler changes them again. A setting made for one row is therefore still in force when the
    ''' next row is formatted.
    ''' </summary>
    Private Sub Detail1_Format(sender As Object, eArgs As EventArgs) Handles Detail1.Format
        ' Only 4 and 6 get a dedicated layout; any other value leaves sizes and positions as the
        ' designer set them. campo_11's location is never set here, while txttime1 is placed
        ' exactly one box width from the left, so the row lines up when campo_11 sits at 0.
        Select Case appo_num2
            ' Four pairs: boxes five to eight are hidden here. The Txtserie5 to Txtserie8 checks
            ' below only run when appo_num2 exceeds 4, so these boxes stay hidden for every row.
            Case 4
                txtcampo_51.Visible = False
                txtcampo_61.Visible = False
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False
                txttime5.Visible = False
                txttime6.Visible = False
                txttime7.Visible = False
                txttime8.Visible = False
                ' Each box is 0.8267717 wide and 0.2 high, in the inch units of a section report,
                ' so a campo and time pair spans 1.6535434.
                txtcampo_11.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txtcampo_21.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txtcampo_31.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txtcampo_41.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txttime1.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txttime2.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txttime3.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)
                txttime4.Size = New System.Drawing.SizeF(0.8267717F, 0.2F)

                ' Pair starts step by 1.7322835, the pair width 1.6535434 plus a gap of 0.0787401.
                ' For example, campo_41 sits at 3 × 1.7322835 = 5.1968503, and the last box,
                ' txttime4, ends at 6.023622 + 0.8267717 = 6.8503937. Every box shares the
                ' vertical offset 0.024409449.
                txtcampo_21.Location = New System.Drawing.PointF(1.7322835F, 0.024409449F)
                txtcampo_31.Location = New System.Drawing.PointF(3.464567F, 0.024409449F)
                txtcampo_41.Location = New System.Drawing.PointF(5.1968503F, 0.024409449F)
                ' Each time box starts exactly where its campo box ends: txttime2 at 1.7322835 +
                ' 0.8267717 = 2.559055.
                txttime1.Location = New System.Drawing.PointF(0.8267717F, 0.024409449F)
                txttime2.Location = New System.Drawing.PointF(2.559055F, 0.024409449F)
                txttime3.Location = New System.Drawing.PointF(4.2913384F, 0.024409449F)
                txttime4.Location = New System.Drawing.PointF(6.023622F, 0.024409449F)

            ' Six pairs: only boxes seven and eight are hidden. The Txtserie7 and Txtserie8 checks
            ' are then skipped because appo_num2 is not above 6.
            Case 6
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False
                txttime7.Visible = False
                txttime8.Visible = False
                ' The narrower width 0.57086617 fits six pairs in the row; a pair now spans
                ' 1.14173234.
                txtcampo_11.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txtcampo_21.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txtcampo_31.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txtcampo_41.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txtcampo_51.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txtcampo_61.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txttime1.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txttime2.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txttime3.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txttime4.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txttime5.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)
                txttime6.Size = New System.Drawing.SizeF(0.57086617F, 0.2F)

                ' Pair starts step by 1.1811024, the pair width plus a gap of 0.0393701, half the
                ' four-pair gap. campo_61 lands at 5 × 1.1811024 = 5.905512, and txttime6 ends at
                ' 6.476378 + 0.57086617 = 7.0472442, slightly wider than the four-pair row.
                txtcampo_21.Location = New System.Drawing.PointF(1.1811024F, 0.024409449F)
                txtcampo_31.Location = New System.Drawing.PointF(2.3622048F, 0.024409449F)
                txtcampo_41.Location = New System.Drawing.PointF(3.543307F, 0.024409449F)
                txtcampo_51.Location = New System.Drawing.PointF(4.7244096F, 0.024409449F)
                txtcampo_61.Location = New System.Drawing.PointF(5.905512F, 0.024409449F)
                ' As in the four-pair layout, each time box begins at its campo box's start plus
                ' one width, e.g. txttime3 at 2.3622048 + 0.57086617 = 2.933071.
                txttime1.Location = New System.Drawing.PointF(0.57086617F, 0.024409449F)
                txttime2.Location = New System.Drawing.PointF(1.7519685F, 0.024409449F)
                txttime3.Location = New System.Drawing.PointF(2.933071F, 0.024409449F)
                txttime4.Location = New System.Drawing.PointF(4.1141734F, 0.024409449F)
                txttime5.Location = New System.Drawing.PointF(5.2952757F, 0.024409449F)
                txttime6.Location = New System.Drawing.PointF(6.476378F, 0.024409449F)
        End Select

        ' The time box's own number is divided by 60 and rounded by CInt, then
        ' GestioneClassifiche.calcolo_time's result overwrites the same box. CInt rounds halves to
        ' even: 3725 gives 62.083 and so 62, 90 gives 1.5 and so 2, and 150 gives 2.5 and so 2.
        ' Val reads only a leading number, so empty or non-numeric text becomes 0. All eight time
        ' boxes are converted whether visible or not, so calcolo_time runs eight times per row.
        txttime1.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime1.Text) / 60)))
        ' The Font(Font, FontStyle) constructor builds a font of the same family and size whose
        ' style is exactly Bold, so any italic or underline set in the designer is dropped. A new
        ' Font object is created for each campo box on each row.
        txtcampo_11.Font = New Font(txtcampo_11.Font, FontStyle.Bold)
        txttime2.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime2.Text) / 60)))
        txtcampo_21.Font = New Font(txtcampo_21.Font, FontStyle.Bold)
        txttime3.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime3.Text) / 60)))
        txtcampo_31.Font = New Font(txtcampo_31.Font, FontStyle.Bold)
        txttime4.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime4.Text) / 60)))
        txtcampo_41.Font = New Font(txtcampo_41.Font, FontStyle.Bold)
        txttime5.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime5.Text) / 60)))
        txtcampo_51.Font = New Font(txtcampo_51.Font, FontStyle.Bold)
        txttime6.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime6.Text) / 60)))
        txtcampo_61.Font = New Font(txtcampo_61.Font, FontStyle.Bold)
        txttime7.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime7.Text) / 60)))
        txtcampo_71.Font = New Font(txtcampo_71.Font, FontStyle.Bold)
        txttime8.Text = CStr(GestioneClassifiche.calcolo_time(CInt(Val(txttime8.Text) / 60)))
        txtcampo_81.Font = New Font(txtcampo_81.Font, FontStyle.Bold)
        ' The series value decides the pair's state: 0 hides both boxes, while 1 to 8 colour both
        ' boxes alike and show them. Val returns a Double, so only whole values match. A value
        ' such as 9 or 1.5 matches no case, and the pair keeps whatever visibility and colour an
        ' earlier row or the designer left.
        Select Case Val(TxtSerie1.Text)
            ' Val of empty text is 0, so a blank series value hides the pair.
            Case 0
                txtcampo_11.Visible = False
                txttime1.Visible = False
            ' Visible is set back to True in every coloured case because an earlier row may have
            ' taken the Case 0 branch and hidden this pair.
            Case 1
                txtcampo_11.BackColor = Color.Aquamarine
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.Aquamarine
                txttime1.Visible = True
            Case 2
                txtcampo_11.BackColor = Color.Yellow
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.Yellow
                txttime1.Visible = True
            Case 3
                txtcampo_11.BackColor = Color.LightPink
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.LightPink
                txttime1.Visible = True
            Case 4
                txtcampo_11.BackColor = Color.LightSkyBlue
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.LightSkyBlue
                txttime1.Visible = True
            Case 5
                txtcampo_11.BackColor = Color.GreenYellow
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.GreenYellow
                txttime1.Visible = True
            Case 6
                txtcampo_11.BackColor = Color.Orange
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.Orange
                txttime1.Visible = True
            Case 7
                txtcampo_11.BackColor = Color.Thistle
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.Thistle
                txttime1.Visible = True
            Case 8
                txtcampo_11.BackColor = Color.Lime
                txtcampo_11.Visible = True
                txttime1.BackColor = Color.Lime
                txttime1.Visible = True

        End Select

        ' The second pair follows the same mapping, driven by Txtserie2. Every pair uses one
        ' series-to-colour list (1 Aquamarine, 2 Yellow, 3 LightPink, 4 LightSkyBlue, 5
        ' GreenYellow, 6 Orange, 7 Thistle, 8 Lime), so a given series number shows the same
        ' colour in any column.
        Select Case Val(Txtserie2.Text)
            Case 0
                txtcampo_21.Visible = False
                txttime2.Visible = False
            Case 1
                txtcampo_21.BackColor = Color.Aquamarine
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.Aquamarine
                txttime2.Visible = True
            Case 2
                txtcampo_21.BackColor = Color.Yellow
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.Yellow
                txttime2.Visible = True
            Case 3
                txtcampo_21.BackColor = Color.LightPink
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.LightPink
                txttime2.Visible = True
            Case 4
                txtcampo_21.BackColor = Color.LightSkyBlue
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.LightSkyBlue
                txttime2.Visible = True
            Case 5
                txtcampo_21.BackColor = Color.GreenYellow
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.GreenYellow
                txttime2.Visible = True
            Case 6
                txtcampo_21.BackColor = Color.Orange
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.Orange
                txttime2.Visible = True
            Case 7
                txtcampo_21.BackColor = Color.Thistle
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.Thistle
                txttime2.Visible = True
            Case 8
                txtcampo_21.BackColor = Color.Lime
                txtcampo_21.Visible = True
                txttime2.BackColor = Color.Lime
                txttime2.Visible = True

        End Select
        ' The third pair, from TxtSerie3, keeps the same rules: 0 hides, 1 to 8 colour and show,
        ' and other values leave the pair unchanged.
        Select Case Val(TxtSerie3.Text)
            Case 0
                txtcampo_31.Visible = False
                txttime3.Visible = False
            Case 1
                txtcampo_31.BackColor = Color.Aquamarine
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.Aquamarine
                txttime3.Visible = True
            Case 2
                txtcampo_31.BackColor = Color.Yellow
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.Yellow
                txttime3.Visible = True
            Case 3
                txtcampo_31.BackColor = Color.LightPink
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.LightPink
                txttime3.Visible = True
            Case 4
                txtcampo_31.BackColor = Color.LightSkyBlue
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.LightSkyBlue
                txttime3.Visible = True
            Case 5
                txtcampo_31.BackColor = Color.GreenYellow
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.GreenYellow
                txttime3.Visible = True
            Case 6
                txtcampo_31.BackColor = Color.Orange
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.Orange
                txttime3.Visible = True
            Case 7
                txtcampo_31.BackColor = Color.Thistle
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.Thistle
                txttime3.Visible = True
            Case 8
                txtcampo_31.BackColor = Color.Lime
                txtcampo_31.Visible = True
                txttime3.BackColor = Color.Lime
                txttime3.Visible = True
        End Select
        ' The fourth pair reads Txtserie4. Pairs one to four are evaluated for every value of
        ' appo_num2, including the four-pair layout.
        Select Case Val(Txtserie4.Text)
            Case 0
                txtcampo_41.Visible = False
                txttime4.Visible = False
            Case 1
                txtcampo_41.BackColor = Color.Aquamarine
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.Aquamarine
                txttime4.Visible = True
            Case 2
                txtcampo_41.BackColor = Color.Yellow
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.Yellow
                txttime4.Visible = True
            Case 3
                txtcampo_41.BackColor = Color.LightPink
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.LightPink
                txttime4.Visible = True
            Case 4
                txtcampo_41.BackColor = Color.LightSkyBlue
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.LightSkyBlue
                txttime4.Visible = True
            Case 5
                txtcampo_41.BackColor = Color.GreenYellow
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.GreenYellow
                txttime4.Visible = True
            Case 6
                txtcampo_41.BackColor = Color.Orange
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.Orange
                txttime4.Visible = True
            Case 7
                txtcampo_41.BackColor = Color.Thistle
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.Thistle
                txttime4.Visible = True
            Case 8
                txtcampo_41.BackColor = Color.Lime
                txtcampo_41.Visible = True
                txttime4.BackColor = Color.Lime
                txttime4.Visible = True

        End Select
        ' Pairs five and six are only considered when appo_num2 is above 4, so in the four-pair
        ' layout a non-zero Txtserie5 or Txtserie6 cannot undo the Visible = False set at the top.
        ' With a value such as 5 or 8, no layout case runs, and these pairs keep their designer
        ' size and position while still being coloured or hidden here.
        If appo_num2 > 4 Then

            ' The fifth pair, from Txtserie5, uses the same colour list as the first four.
            Select Case Val(Txtserie5.Text)
                Case 0
                    txtcampo_51.Visible = False
                    txttime5.Visible = False
                Case 1
                    txtcampo_51.BackColor = Color.Aquamarine
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.Aquamarine
                    txttime5.Visible = True
                Case 2
                    txtcampo_51.BackColor = Color.Yellow
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.Yellow
                    txttime5.Visible = True
                Case 3
                    txtcampo_51.BackColor = Color.LightPink
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.LightPink
                    txttime5.Visible = True
                Case 4
                    txtcampo_51.BackColor = Color.LightSkyBlue
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.LightSkyBlue
                    txttime5.Visible = True
                Case 5
                    txtcampo_51.BackColor = Color.GreenYellow
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.GreenYellow
                    txttime5.Visible = True
                Case 6
                    txtcampo_51.BackColor = Color.Orange
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.Orange
                    txttime5.Visible = True
                Case 7
                    txtcampo_51.BackColor = Color.Thistle
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.Thistle
                    txttime5.Visible = True
                Case 8
                    txtcampo_51.BackColor = Color.Lime
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Color.Lime
                    txttime5.Visible = True

            End Select

            ' The sixth pair reads Txtserie6. With appo_num2 at 6, this is the last pair the
            ' six-pair layout places.
            Select Case Val(Txtserie6.Text)
                Case 0
                    txtcampo_61.Visible = False
                    txttime6.Visible = False
                Case 1
                    txtcampo_61.BackColor = Color.Aquamarine
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.Aquamarine
                    txttime6.Visible = True
                Case 2
                    txtcampo_61.BackColor = Color.Yellow
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.Yellow
                    txttime6.Visible = True
                Case 3
                    txtcampo_61.BackColor = Color.LightPink
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.LightPink
                    txttime6.Visible = True
                Case 4
                    txtcampo_61.BackColor = Color.LightSkyBlue
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.LightSkyBlue
                    txttime6.Visible = True
                Case 5
                    txtcampo_61.BackColor = Color.GreenYellow
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.GreenYellow
                    txttime6.Visible = True
                Case 6
                    txtcampo_61.BackColor = Color.Orange
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.Orange
                    txttime6.Visible = True
                Case 7
                    txtcampo_61.BackColor = Color.Thistle
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.Thistle
                    txttime6.Visible = True
                Case 8
                    txtcampo_61.BackColor = Color.Lime
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Color.Lime
                    txttime6.Visible = True

            End Select
        End If
        ' Pairs seven and eight need appo_num2 above 6. Neither layout case places them, so when
        ' shown they keep their designer size and position.
        If appo_num2 > 6 Then
            ' The seventh pair, from Txtserie7, follows the same rules: 0 hides, and 1 to 8 colour
            ' and show.
            Select Case Val(Txtserie7.Text)
                Case 0
                    txtcampo_71.Visible = False
                    txttime7.Visible = False
                Case 1
                    txtcampo_71.BackColor = Color.Aquamarine
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.Aquamarine
                    txttime7.Visible = True
                Case 2
                    txtcampo_71.BackColor = Color.Yellow
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.Yellow
                    txttime7.Visible = True
                Case 3
                    txtcampo_71.BackColor = Color.LightPink
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.LightPink
                    txttime7.Visible = True
                Case 4
                    txtcampo_71.BackColor = Color.LightSkyBlue
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.LightSkyBlue
                    txttime7.Visible = True
                Case 5
                    txtcampo_71.BackColor = Color.GreenYellow
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.GreenYellow
                    txttime7.Visible = True
                Case 6
                    txtcampo_71.BackColor = Color.Orange
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.Orange
                    txttime7.Visible = True
                Case 7
                    txtcampo_71.BackColor = Color.Thistle
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.Thistle
                    txttime7.Visible = True
                Case 8
                    txtcampo_71.BackColor = Color.Lime
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Color.Lime
                    txttime7.Visible = True

            End Select
            ' The eighth pair reads Txtserie8. As for every pair, a series value outside 0 to 8
            ' leaves its boxes as the previous row left them.
            Select Case Val(Txtserie8.Text)
                Case 0
                    txtcampo_81.Visible = False
                    txttime8.Visible = False
                Case 1
                    txtcampo_81.BackColor = Color.Aquamarine
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.Aquamarine
                    txttime8.Visible = True
                Case 2
                    txtcampo_81.BackColor = Color.Yellow
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.Yellow
                    txttime8.Visible = True
                Case 3
                    txtcampo_81.BackColor = Color.LightPink
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.LightPink
                    txttime8.Visible = True
                Case 4
                    txtcampo_81.BackColor = Color.LightSkyBlue
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.LightSkyBlue
                    txttime8.Visible = True
                Case 5
                    txtcampo_81.BackColor = Color.GreenYellow
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.GreenYellow
                    txttime8.Visible = True
                Case 6
                    txtcampo_81.BackColor = Color.Orange
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.Orange
                    txttime8.Visible = True
                Case 7
                    txtcampo_81.BackColor = Color.Thistle
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.Thistle
                    txttime8.Visible = True
                Case 8
                    txtcampo_81.BackColor = Color.Lime
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Color.Lime
                    txttime8.Visible = True

            End Select
        End If
    End Sub

End Class
