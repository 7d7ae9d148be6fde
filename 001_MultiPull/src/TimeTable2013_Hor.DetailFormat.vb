Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class TimeTable2013_Hor
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Runs for each detail row before it is printed. It lays out the cells for the column count in
    ''' appo_num2, turns each txttimeN from seconds into hh:mm, and then shows or colours each
    ''' txtcampo/txttime pair from its serie number. The controls are the same objects for every
    ''' row, so a property set here carries over to later rows unless it is set again.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal eArgs As System.EventArgs) Handles Detail1.Format

        'Riga allungata
        Select Case appo_num2
            ' Only 4 and 6 have a layout case here. Any other value, such as 8, matches neither,
            ' so every cell keeps the size and place it already has, which on the first row are
            ' the designer's and on later rows are whatever an earlier row set.
            Case 4
                ' Pairs 5 to 8 stay hidden only because their serie blocks below run just when
                ' appo_num2 is above 4. Those blocks set Visible back to True for any serie from 1
                ' to 8.
                txtcampo_51.Visible = False
                txtcampo_61.Visible = False
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                ' 1.1811024 in is 3 cm. Each time cell starts where its text cell ends, so a pair
                ' is 6 cm wide. Pairs repeat every 2.519685 in (6.4 cm), which leaves 0.4 cm
                ' between them.
                txtcampo_11.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)
                ' Only the width differs between the layouts. The 0.2 in height (about 0.51 cm) is
                ' the same in both, so a row keeps one height whichever layout runs.
                txtcampo_21.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)
                txtcampo_31.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)
                txtcampo_41.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)

                ' txtcampo_11 keeps its designer location, and only its width changes. For
                ' example, txtcampo_21 is at 6.6 cm, txttime2 at 6.6 + 3 = 9.6 cm, and txtcampo_31
                ' at 6.6 + 6.4 = 13.0 cm. Every cell shares the top offset 2.4409449E-02 in.
                txtcampo_21.Location = New System.Drawing.PointF(2.5984251!, 2.4409449E-02!)
                ' txtcampo_31 at 5.11811 in is 13.0 cm and txtcampo_41 at 7.6377954 in is 19.4 cm,
                ' which is 6.6 + 2 × 6.4. Changing the 6.4 cm step means recomputing every
                ' Location in this case, time cells included.
                txtcampo_31.Location = New System.Drawing.PointF(5.11811!, 2.4409449E-02!)
                txtcampo_41.Location = New System.Drawing.PointF(7.6377954!, 2.4409449E-02!)

                ' The time cells of pairs 5 to 8 are hidden together with their text cells, so
                ' neither half of a pair shows alone. They still get hh:mm text further down, but
                ' only Visible decides whether it prints.
                txttime5.Visible = False
                txttime6.Visible = False
                txttime7.Visible = False
                txttime8.Visible = False

                ' Time cells get the same 3 cm width as the text cells, so each pair is two equal
                ' halves.
                txttime1.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)
                txttime2.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)
                txttime3.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)
                txttime4.Size = New System.Drawing.SizeF(1.1811024!, 0.2!)

                ' txttime1 at 1.2598425 in is 3.2 cm. With the other pairs 6.4 cm apart,
                ' txtcampo_11 would start at 6.6 − 6.4 = 0.2 cm, and 0.2 + 3 = 3.2 puts this cell
                ' right after it.
                txttime1.Location = New System.Drawing.PointF(1.2598425!, 2.4409449E-02!)
                ' txttime2 at 3.7795277 in is 9.6 cm and txttime3 at 6.2992125 in is 16.0 cm, each
                ' 6.4 cm after the one before.
                txttime2.Location = New System.Drawing.PointF(3.7795277!, 2.4409449E-02!)
                txttime3.Location = New System.Drawing.PointF(6.2992125!, 2.4409449E-02!)
                ' The last time cell ends at 8.818897 + 1.1811024 = 10.0 in (25.4 cm). A wider
                ' cell or a larger step moves that right edge further out.
                txttime4.Location = New System.Drawing.PointF(8.818897!, 2.4409449E-02!)


            ' Six columns fill about the same span as four. Six 4 cm pairs with five 0.3 cm gaps
            ' cover 24 + 1.5 = 25.5 cm from 0.2 cm, against 4 × 6 + 3 × 0.4 = 25.2 cm for four
            ' columns.
            Case 6
                ' Pairs 7 and 8 stay hidden only while their serie blocks run just when appo_num2
                ' is above 6.
                txtcampo_71.Visible = False
                ' Pairs 5 and 6 are not hidden here, so from this row on they show or hide only by
                ' their serie values.
                txtcampo_81.Visible = False

                ' 0.78740156 in is 2 cm. Pairs are 4 cm wide and repeat every 1.692913 in (4.3
                ' cm). For example, txtcampo_21 is at 4.5 cm, txttime2 at 6.5 cm, and txtcampo_31
                ' at 8.8 cm.
                txtcampo_11.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                ' In this layout all six text cells are resized. Pairs 7 and 8 keep whatever size
                ' they had, because they are hidden.
                txtcampo_21.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txtcampo_31.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txtcampo_41.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txtcampo_51.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txtcampo_61.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)

                ' txtcampo_21 at 1.7716535 in is 4.5 cm, which is 0.2 + 4.3 from the step between
                ' pairs.
                txtcampo_21.Location = New System.Drawing.PointF(1.7716535!, 2.4409449E-02!)
                txtcampo_31.Location = New System.Drawing.PointF(3.464567!, 2.4409449E-02!)
                txtcampo_41.Location = New System.Drawing.PointF(5.1574802!, 2.4409449E-02!)
                ' txtcampo_51 at 6.850394 in is 17.4 cm (4.5 + 3 × 4.3), and txtcampo_61 at
                ' 8.543307 in is 21.7 cm.
                txtcampo_51.Location = New System.Drawing.PointF(6.850394!, 2.4409449E-02!)
                txtcampo_61.Location = New System.Drawing.PointF(8.543307!, 2.4409449E-02!)

                ' Only time cells 7 and 8 are hidden, matching the two text cells hidden above.
                txttime7.Visible = False
                txttime8.Visible = False

                ' Time cells match the 2 cm text width, so each pair is 4 cm as the spacing
                ' expects.
                txttime1.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txttime2.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txttime3.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txttime4.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txttime5.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)
                txttime6.Size = New System.Drawing.SizeF(0.78740156!, 0.2!)

                ' txttime1 at 0.86614174 in is 2.2 cm, which is 2 cm after txtcampo_11 at 0.2 cm.
                ' Each later time cell is 4.3 cm further, for example txttime3 at 4.2519684 in is
                ' 10.8 cm.
                txttime1.Location = New System.Drawing.PointF(0.86614174!, 2.4409449E-02!)
                txttime2.Location = New System.Drawing.PointF(2.559055!, 2.4409449E-02!)
                txttime3.Location = New System.Drawing.PointF(4.2519684!, 2.4409449E-02!)
                txttime4.Location = New System.Drawing.PointF(5.944882!, 2.4409449E-02!)
                ' txttime5 at 7.6377954 in is 19.4 cm, 2 cm after txtcampo_51 at 17.4 cm.
                txttime5.Location = New System.Drawing.PointF(7.6377954!, 2.4409449E-02!)
                ' The last time cell ends at 9.3307085 + 0.78740156 = 10.118 in (25.7 cm).
                txttime6.Location = New System.Drawing.PointF(9.3307085!, 2.4409449E-02!)

        End Select

        ' These six variables are shared by all eight conversions. Each block recomputes all of
        ' them before use.
        Dim orafor As Integer
        Dim minfor As Integer
        Dim secfor As Integer
        Dim orautc As String
        Dim minutc As String
        Dim secutc As String

        ' Val reads the raw seconds now held in Text, and empty or non-numeric text gives 0,
        ' printed as "00:00". Fix truncates: 45300 s gives 12 h (from 12.58), then Fix(2100 / 60)
        ' = 35 min, printed as "12:35". Hours do not wrap at 24, so 90000 gives "25:00".
        orafor = Fix(Val(txttime1.Text) / 3600)
        ' Text still holds the raw seconds here, because txttime1 is overwritten only after all
        ' three values are taken. Val of a decimal such as "90.5" gives 0 hours and Fix(90.5 / 60)
        ' = 1 minute, printed as "00:01".
        minfor = Fix((Val(txttime1.Text) - orafor * 3600) / 60)
        ' secfor is the seconds left after whole hours and minutes. For 45300 it is 45300 − 43200
        ' − 2100 = 0.
        secfor = Val(txttime1.Text) - (orafor * 3600) - (minfor * 60)

        ' Assigning an Integer to a String gives its digits with no padding, so 5 becomes "5" and
        ' 12 stays "12" until the checks below.
        orautc = orafor
        minutc = minfor
        secutc = secfor

        ' This pads single digits, so 7 becomes "07". Values of 10 or more keep their digits.
        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_11.Text = txtcampo_11.Text
        ' This replaces the seconds with hh:mm, so the conversion must run only once per row on
        ' freshly bound data. Val("12:35") reads 12, so a second pass would print "00:00".
        txttime1.Text = orautc & ":" & minutc

        ' Each time cell is read only from its own Text. For example, 3600 in txttime2 gives 1
        ' hour and 0 minutes, printed as "01:00".
        orafor = Fix(Val(txttime2.Text) / 3600)
        minfor = Fix((Val(txttime2.Text) - orafor * 3600) / 60)
        secfor = Val(txttime2.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_21.Text = txtcampo_21.Text
        txttime2.Text = orautc & ":" & minutc

        ' Anything under a minute is lost. 59 s gives Fix(59 / 3600) = 0 and Fix(59 / 60) = 0, so
        ' txttime3 prints "00:00".
        orafor = Fix(Val(txttime3.Text) / 3600)
        minfor = Fix((Val(txttime3.Text) - orafor * 3600) / 60)
        secfor = Val(txttime3.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_31.Text = txtcampo_31.Text
        txttime3.Text = orautc & ":" & minutc

        ' 36000 s gives exactly 10 hours. Since 10 is not below 10, no "0" is added, and txttime4
        ' prints "10:00".
        orafor = Fix(Val(txttime4.Text) / 3600)
        minfor = Fix((Val(txttime4.Text) - orafor * 3600) / 60)
        secfor = Val(txttime4.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_41.Text = txtcampo_41.Text
        txttime4.Text = orautc & ":" & minutc


        ' Pairs 5 to 8 are converted in every layout, even when they are hidden.
        orafor = Fix(Val(txttime5.Text) / 3600)
        minfor = Fix((Val(txttime5.Text) - orafor * 3600) / 60)
        secfor = Val(txttime5.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_51.Text = txtcampo_51.Text
        txttime5.Text = orautc & ":" & minutc

        ' 600 s gives 0 hours and Fix(600 / 60) = 10 minutes, printed as "00:10".
        orafor = Fix(Val(txttime6.Text) / 3600)
        minfor = Fix((Val(txttime6.Text) - orafor * 3600) / 60)
        secfor = Val(txttime6.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_61.Text = txtcampo_61.Text
        txttime6.Text = orautc & ":" & minutc

        ' In the 4- and 6-column layouts txttime7 is hidden by the layout step, so this text is
        ' set but not printed.
        orafor = Fix(Val(txttime7.Text) / 3600)
        minfor = Fix((Val(txttime7.Text) - orafor * 3600) / 60)
        secfor = Val(txttime7.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_71.Text = txtcampo_71.Text
        txttime7.Text = orautc & ":" & minutc

        ' 86399 s gives Fix(23.99...) = 23 hours, then Fix(3599 / 60) = 59 minutes, printed as
        ' "23:59". The last second is dropped.
        orafor = Fix(Val(txttime8.Text) / 3600)
        minfor = Fix((Val(txttime8.Text) - orafor * 3600) / 60)
        secfor = Val(txttime8.Text) - (orafor * 3600) - (minfor * 60)

        orautc = orafor
        minutc = minfor
        secutc = secfor

        If orafor < 10 Then orautc = "0" & orafor
        If minfor < 10 Then minutc = "0" & minfor
        If secfor < 10 Then secutc = "0" & secfor

        txtcampo_81.Text = txtcampo_81.Text

        ' After this line all eight time cells hold hh:mm text. The serie blocks below change only
        ' colour and visibility and never read the time text.
        txttime8.Text = orautc & ":" & minutc


        ' Each pair follows the same serie rule. 0 hides both cells. 1 to 8 shows them with one
        ' colour: 1 Aquamarine, 2 Yellow, 3 LightPink, 4 LightSkyBlue, 5 GreenYellow, 6 Orange, 7
        ' Thistle, 8 Lime. Empty text reads as 0 and hides the pair.
        Select Case Val(TxtSerie1.Text)

            ' Val reads only the leading number. "3" and "3 x" both give 3 and match Case 3, while
            ' "2.5" gives 2.5 and matches no Case.
            Case 0
                ' A 0 leaves the cells hidden for later rows too, which is why every shown case
                ' sets Visible = True again.
                txtcampo_11.Visible = False
                txttime1.Visible = False

            ' A value that is not a whole number from 0 to 8 matches no Case. The pair then keeps
            ' the colour and visibility left by the previous row.
            Case 1
                ' Both cells of the pair get the same colour, so text and time read as one block.
                ' Colour and visibility are both set in every shown case, so nothing from the
                ' previous row's case is left behind.
                txtcampo_11.BackColor = Drawing.Color.Aquamarine
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.Aquamarine
                txttime1.Visible = True


            Case 2
                txtcampo_11.BackColor = Drawing.Color.Yellow
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.Yellow
                txttime1.Visible = True

            Case 3
                txtcampo_11.BackColor = Drawing.Color.LightPink
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.LightPink
                txttime1.Visible = True

            Case 4
                txtcampo_11.BackColor = Drawing.Color.LightSkyBlue
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.LightSkyBlue
                txttime1.Visible = True

            Case 5
                txtcampo_11.BackColor = Drawing.Color.GreenYellow
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.GreenYellow
                txttime1.Visible = True

            Case 6
                txtcampo_11.BackColor = Drawing.Color.Orange
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.Orange
                txttime1.Visible = True

            Case 7
                txtcampo_11.BackColor = Drawing.Color.Thistle
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.Thistle
                txttime1.Visible = True

            Case 8
                txtcampo_11.BackColor = Drawing.Color.Lime
                txtcampo_11.Visible = True
                txttime1.BackColor = Drawing.Color.Lime
                txttime1.Visible = True

        End Select

        ' Same rule as pair 1, applied to pair 2.
        Select Case Val(Txtserie2.Text)

            ' Case 0 changes only Visible. The BackColor from the last shown row stays on the
            ' hidden cells, and any later shown case replaces it before the pair appears again.
            Case 0
                txtcampo_21.Visible = False

                txttime2.Visible = False


            Case 1
                txtcampo_21.BackColor = Drawing.Color.Aquamarine
                txtcampo_21.Visible = True
                txttime2.BackColor = Drawing.Color.Aquamarine
                txttime2.Visible = True

            Case 2
                txtcampo_21.BackColor = Drawing.Color.Yellow
                txtcampo_21.Visible = True
                txttime2.BackColor = Drawing.Color.Yellow
                txttime2.Visible = True

            Case 3
                txtcampo_21.BackColor = Drawing.Color.LightPink
                txtcampo_21.Visible = True
                txttime2.BackColor = Drawing.Color.LightPink
                txttime2.Visible = True

            Case 4
                txtcampo_21.BackColor = Drawing.Color.LightSkyBlue
                txtcampo_21.Visible = True
                txttime2.BackColor = Drawing.Color.LightSkyBlue
                txttime2.Visible = True

            Case 5
                txtcampo_21.BackColor = Drawing.Color.GreenYellow
                txtcampo_21.Visible = True

                txttime2.BackColor = Drawing.Color.GreenYellow
                txttime2.Visible = True

            Case 6
                txtcampo_21.BackColor = Drawing.Color.Orange
                txtcampo_21.Visible = True
                txttime2.BackColor = Drawing.Color.Orange
                txttime2.Visible = True

            Case 7
                txtcampo_21.BackColor = Drawing.Color.Thistle
                txtcampo_21.Visible = True

                txttime2.BackColor = Drawing.Color.Thistle
                txttime2.Visible = True

            Case 8
                txtcampo_21.BackColor = Drawing.Color.Lime
                txtcampo_21.Visible = True

                txttime2.BackColor = Drawing.Color.Lime
                txttime2.Visible = True

        End Select

        ' Same rule, applied to pair 3.
        Select Case Val(TxtSerie3.Text)

            ' For example, if row A has serie 3, the pair is LightPink and visible. If row B then
            ' has serie 9, no Case runs, so the pair prints row B's text still in LightPink and
            ' visible.
            Case 0
                txtcampo_31.Visible = False

                txttime3.Visible = False


            Case 1
                txtcampo_31.BackColor = Drawing.Color.Aquamarine
                txtcampo_31.Visible = True
                txttime3.BackColor = Drawing.Color.Aquamarine
                txttime3.Visible = True

            Case 2
                txtcampo_31.BackColor = Drawing.Color.Yellow
                txtcampo_31.Visible = True
                txttime3.BackColor = Drawing.Color.Yellow
                txttime3.Visible = True

            Case 3
                txtcampo_31.BackColor = Drawing.Color.LightPink
                txtcampo_31.Visible = True
                txttime3.BackColor = Drawing.Color.LightPink
                txttime3.Visible = True

            Case 4
                txtcampo_31.BackColor = Drawing.Color.LightSkyBlue
                txtcampo_31.Visible = True
                txttime3.BackColor = Drawing.Color.LightSkyBlue
                txttime3.Visible = True

            Case 5
                txtcampo_31.BackColor = Drawing.Color.GreenYellow
                txtcampo_31.Visible = True

                txttime3.BackColor = Drawing.Color.GreenYellow
                txttime3.Visible = True

            Case 6
                txtcampo_31.BackColor = Drawing.Color.Orange
                txtcampo_31.Visible = True
                txttime3.BackColor = Drawing.Color.Orange
                txttime3.Visible = True

            Case 7
                txtcampo_31.BackColor = Drawing.Color.Thistle
                txtcampo_31.Visible = True

                txttime3.BackColor = Drawing.Color.Thistle
                txttime3.Visible = True

            Case 8
                txtcampo_31.BackColor = Drawing.Color.Lime
                txtcampo_31.Visible = True

                txttime3.BackColor = Drawing.Color.Lime
                txttime3.Visible = True

        End Select

        ' Same rule, applied to pair 4.
        Select Case Val(Txtserie4.Text)

            ' Pair 4 is the last pair decided for every value of appo_num2, so in the 4-column
            ' layout it is the rightmost pair whose visibility is still set per row.
            Case 0
                txtcampo_41.Visible = False

                txttime4.Visible = False


            Case 1
                txtcampo_41.BackColor = Drawing.Color.Aquamarine
                txtcampo_41.Visible = True
                txttime4.BackColor = Drawing.Color.Aquamarine
                txttime4.Visible = True

            Case 2
                txtcampo_41.BackColor = Drawing.Color.Yellow
                txtcampo_41.Visible = True

                txttime4.BackColor = Drawing.Color.Yellow
                txttime4.Visible = True

            Case 3
                txtcampo_41.BackColor = Drawing.Color.LightPink
                txtcampo_41.Visible = True
                txttime4.BackColor = Drawing.Color.LightPink
                txttime4.Visible = True

            Case 4
                txtcampo_41.BackColor = Drawing.Color.LightSkyBlue
                txtcampo_41.Visible = True

                txttime4.BackColor = Drawing.Color.LightSkyBlue
                txttime4.Visible = True

            Case 5
                txtcampo_41.BackColor = Drawing.Color.GreenYellow
                txtcampo_41.Visible = True

                txttime4.BackColor = Drawing.Color.GreenYellow
                txttime4.Visible = True

            Case 6
                txtcampo_41.BackColor = Drawing.Color.Orange
                txtcampo_41.Visible = True
                txttime4.BackColor = Drawing.Color.Orange
                txttime4.Visible = True

            Case 7
                txtcampo_41.BackColor = Drawing.Color.Thistle
                txtcampo_41.Visible = True

                txttime4.BackColor = Drawing.Color.Thistle
                txttime4.Visible = True

            Case 8
                txtcampo_41.BackColor = Drawing.Color.Lime
                txtcampo_41.Visible = True

                txttime4.BackColor = Drawing.Color.Lime
                txttime4.Visible = True
        End Select

        ' Pairs 5 and 6 exist only in the 6- and 8-column layouts. Skipping them for 4 columns
        ' keeps the Visible = False set by the layout step. Moving these blocks out of this If
        ' would bring hidden cells back whenever their serie is not 0.
        If appo_num2 > 4 Then

            ' With appo_num2 = 6, pairs 5 and 6 were sized and placed above and are decided here
            ' per row. With 8 they are decided here but keep the geometry they already had, since
            ' no layout case runs for 8.
            Select Case Val(Txtserie5.Text)

                ' A 0 here hides pair 5 for this row only until a later row's serie 5 is 1 to 8.
                ' For 4 columns this block does not run, so the layout step's hiding stays.
                Case 0
                    txtcampo_51.Visible = False

                    txttime5.Visible = False


                Case 1
                    txtcampo_51.BackColor = Drawing.Color.Aquamarine
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Drawing.Color.Aquamarine
                    txttime5.Visible = True

                Case 2
                    txtcampo_51.BackColor = Drawing.Color.Yellow
                    txtcampo_51.Visible = True

                    txttime5.BackColor = Drawing.Color.Yellow
                    txttime5.Visible = True


                Case 3
                    txtcampo_51.BackColor = Drawing.Color.LightPink
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Drawing.Color.LightPink
                    txttime5.Visible = True

                Case 4
                    txtcampo_51.BackColor = Drawing.Color.LightSkyBlue
                    txtcampo_51.Visible = True

                    txttime5.BackColor = Drawing.Color.LightSkyBlue
                    txttime5.Visible = True

                Case 5
                    txtcampo_51.BackColor = Drawing.Color.GreenYellow
                    txtcampo_51.Visible = True

                    txttime5.BackColor = Drawing.Color.GreenYellow
                    txttime5.Visible = True

                Case 6
                    txtcampo_51.BackColor = Drawing.Color.Orange
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Drawing.Color.Orange
                    txttime5.Visible = True

                Case 7
                    txtcampo_51.BackColor = Drawing.Color.Thistle
                    txtcampo_51.Visible = True

                    txttime5.BackColor = Drawing.Color.Thistle
                    txttime5.Visible = True

                Case 8
                    txtcampo_51.BackColor = Drawing.Color.Lime
                    txtcampo_51.Visible = True
                    txttime5.BackColor = Drawing.Color.Lime
                    txttime5.Visible = True

            End Select

            ' Txtserie6 follows the same rule as pair 5, inside the same appo_num2 > 4 condition.
            Select Case Val(Txtserie6.Text)

                Case 0
                    txtcampo_61.Visible = False

                    txttime6.Visible = False


                Case 1
                    txtcampo_61.BackColor = Drawing.Color.Aquamarine
                    txtcampo_61.Visible = True

                    txttime6.BackColor = Drawing.Color.Aquamarine
                    txttime6.Visible = True


                Case 2
                    txtcampo_61.BackColor = Drawing.Color.Yellow
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Drawing.Color.Yellow
                    txttime6.Visible = True

                Case 3
                    txtcampo_61.BackColor = Drawing.Color.LightPink
                    txtcampo_61.Visible = True

                    txttime6.BackColor = Drawing.Color.LightPink
                    txttime6.Visible = True

                Case 4
                    txtcampo_61.BackColor = Drawing.Color.LightSkyBlue
                    txtcampo_61.Visible = True

                    txttime6.BackColor = Drawing.Color.LightSkyBlue
                    txttime6.Visible = True

                Case 5
                    txtcampo_61.BackColor = Drawing.Color.GreenYellow
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Drawing.Color.GreenYellow
                    txttime6.Visible = True

                Case 6
                    txtcampo_61.BackColor = Drawing.Color.Orange
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Drawing.Color.Orange
                    txttime6.Visible = True

                Case 7
                    txtcampo_61.BackColor = Drawing.Color.Thistle
                    txtcampo_61.Visible = True
                    txttime6.BackColor = Drawing.Color.Thistle
                    txttime6.Visible = True

                Case 8
                    txtcampo_61.BackColor = Drawing.Color.Lime


                    txtcampo_61.Visible = True
                    txttime6.BackColor = Drawing.Color.Lime
                    txttime6.Visible = True

            End Select
        End If

        ' Pairs 7 and 8 are handled only for more than six columns, for the same reason as pairs 5
        ' and 6.
        If appo_num2 > 6 Then
            ' With appo_num2 = 6 this block is skipped, so the Visible = False set by the Case 6
            ' layout step stays for pairs 7 and 8. With 8 columns they are decided here and keep
            ' whatever size and place they already have.
            Select Case Val(Txtserie7.Text)

                Case 0
                    txtcampo_71.Visible = False

                    txttime7.Visible = False

                Case 1
                    txtcampo_71.BackColor = Drawing.Color.Aquamarine
                    txtcampo_71.Visible = True

                    txttime7.BackColor = Drawing.Color.Aquamarine
                    txttime7.Visible = True

                Case 2
                    txtcampo_71.BackColor = Drawing.Color.Yellow
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Drawing.Color.Yellow
                    txttime7.Visible = True

                Case 3
                    txtcampo_71.BackColor = Drawing.Color.LightPink
                    txtcampo_71.Visible = True

                    txttime7.BackColor = Drawing.Color.LightPink
                    txttime7.Visible = True

                Case 4
                    txtcampo_71.BackColor = Drawing.Color.LightSkyBlue
                    txtcampo_71.Visible = True

                    txttime7.BackColor = Drawing.Color.LightSkyBlue
                    txttime7.Visible = True

                Case 5
                    txtcampo_71.BackColor = Drawing.Color.GreenYellow
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Drawing.Color.GreenYellow
                    txttime7.Visible = True

                Case 6
                    txtcampo_71.BackColor = Drawing.Color.Orange
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Drawing.Color.Orange
                    txttime7.Visible = True

                Case 7
                    txtcampo_71.BackColor = Drawing.Color.Thistle
                    txtcampo_71.Visible = True
                    txttime7.BackColor = Drawing.Color.Thistle
                    txttime7.Visible = True

                Case 8
                    txtcampo_71.BackColor = Drawing.Color.Lime


                    txtcampo_71.Visible = True
                    txttime7.BackColor = Drawing.Color.Lime
                    txttime7.Visible = True

            End Select

            ' Pair 8 is the last pair shown or hidden. With appo_num2 = 8, its text and time cells
            ' use the geometry they already have.
            Select Case Val(Txtserie8.Text)

                Case 0
                    txtcampo_81.Visible = False

                    txttime8.Visible = False


                Case 1
                    txtcampo_81.BackColor = Drawing.Color.Aquamarine
                    txtcampo_81.Visible = True

                    txttime8.BackColor = Drawing.Color.Aquamarine
                    txttime8.Visible = True

                Case 2
                    txtcampo_81.BackColor = Drawing.Color.Yellow
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Drawing.Color.Yellow
                    txttime8.Visible = True

                Case 3
                    txtcampo_81.BackColor = Drawing.Color.LightPink
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Drawing.Color.LightPink
                    txttime8.Visible = True

                Case 4
                    txtcampo_81.BackColor = Drawing.Color.LightSkyBlue
                    txtcampo_81.Visible = True

                    txttime8.BackColor = Drawing.Color.LightSkyBlue
                    txttime8.Visible = True

                Case 5
                    txtcampo_81.BackColor = Drawing.Color.GreenYellow
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Drawing.Color.GreenYellow
                    txttime8.Visible = True

                Case 6
                    txtcampo_81.BackColor = Drawing.Color.Orange
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Drawing.Color.Orange
                    txttime8.Visible = True

                Case 7
                    txtcampo_81.BackColor = Drawing.Color.Thistle
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Drawing.Color.Thistle
                    txttime8.Visible = True

                ' Lime for 8 is the highest colour case. A serie of 9 or more leaves pair 8 as the
                ' previous row set it.
                Case 8
                    txtcampo_81.BackColor = Drawing.Color.Lime
                    txtcampo_81.Visible = True
                    txttime8.BackColor = Drawing.Color.Lime
                    txttime8.Visible = True

            End Select
        End If

    End Sub

End Class
