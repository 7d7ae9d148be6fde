' Formats each detail row of an ActiveReports section report that has up to eight cells. Each cell
' pairs a code box (TxtSerie1 to Txtserie8) with a display box (txtcampo_11 to txtcampo_81). The
' one Format handler works in three passes that must stay in this order. First it replaces display
' text for letter codes, then it resizes and moves the display boxes according to appo_num2, then
' it sets each display box's colour and visibility from the numeric value of its code box. The
' code boxes are only read, never written, so the last pass still sees the original codes after
' the display text has been replaced.
Partial Public Class TimeTable
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Raised by ActiveReports for each detail record before it is rendered, after bound fields
    ''' have filled the text boxes, so TxtSerieN.Text already holds this record's code. The display
    ''' boxes are the same control objects on every record. Any Size, Location, Visible or BackColor
    ''' set here carries into later records unless a later pass sets it again.
    ''' </summary>
    Private Sub Detail1_Format(sender As System.Object, eArgs As System.EventArgs) Handles Detail1.Format

        'scambio le parole di normal qualifier con quelle in inglese in caso di finale, barrage e heel 
        If TxtSerie1.Text = "RT" Then
            ' RT is the only code given a fixed English literal; every other code below takes its
            ' label from the resource class.
            txtcampo_11.Text = "Reporting Time"
        End If
        ' Each display box follows only its own code box: box N1 reads code box N. The blocks are
        ' independent Ifs, not ElseIf. One Text can equal only one literal, so at most one block
        ' fires per cell. A code outside RT, FA, SH and FB to FF leaves the bound display text
        ' untouched.
        If Txtserie2.Text = "RT" Then
            txtcampo_21.Text = "Reporting Time"
        End If
        If TxtSerie3.Text = "RT" Then
            txtcampo_31.Text = "Reporting Time"
        End If
        If Txtserie4.Text = "RT" Then
            txtcampo_41.Text = "Reporting Time"
        End If
        If Txtserie5.Text = "RT" Then
            txtcampo_51.Text = "Reporting Time"
        End If
        If Txtserie6.Text = "RT" Then
            txtcampo_61.Text = "Reporting Time"
        End If
        If Txtserie7.Text = "RT" Then
            txtcampo_71.Text = "Reporting Time"
        End If
        If Txtserie8.Text = "RT" Then
            txtcampo_81.Text = "Reporting Time"
        End If

        If TxtSerie1.Text = "FA" Then
            ' FA takes the localized finale string as it is. FB to FF below reuse the same string
            ' with a suffix, so changing Generic_Finale changes all six labels at once.
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If Txtserie2.Text = "FA" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If TxtSerie3.Text = "FA" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If Txtserie4.Text = "FA" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If Txtserie5.Text = "FA" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If Txtserie6.Text = "FA" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If Txtserie7.Text = "FA" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If
        If Txtserie8.Text = "FA" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Finale
        End If

        If TxtSerie1.Text = "SH" Then
            ' SH uses the localized barrage string; like the finale labels it comes from the
            ' resources, not from a literal.
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If Txtserie2.Text = "SH" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If TxtSerie3.Text = "SH" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If Txtserie4.Text = "SH" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If Txtserie5.Text = "SH" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If Txtserie6.Text = "SH" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If Txtserie7.Text = "SH" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If
        If Txtserie8.Text = "SH" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Barrage
        End If

        If TxtSerie1.Text = "FB" Then
            ' Suffixes are joined with a leading space. If the finale string were "Finale", this
            ' would give "Finale M", FC "Finale W", FD "Finale MJ", FE "Finale WJ" and FF "Finale
            ' Mix".
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If Txtserie2.Text = "FB" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If TxtSerie3.Text = "FB" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If Txtserie4.Text = "FB" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If Txtserie5.Text = "FB" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If Txtserie6.Text = "FB" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If Txtserie7.Text = "FB" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If
        If Txtserie8.Text = "FB" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Finale & " M"
        End If

        If TxtSerie1.Text = "FC" Then
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If Txtserie2.Text = "FC" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If TxtSerie3.Text = "FC" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If Txtserie4.Text = "FC" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If Txtserie5.Text = "FC" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If Txtserie6.Text = "FC" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If Txtserie7.Text = "FC" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If
        If Txtserie8.Text = "FC" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Finale & " W"
        End If

        If TxtSerie1.Text = "FD" Then
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If Txtserie2.Text = "FD" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If TxtSerie3.Text = "FD" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If Txtserie4.Text = "FD" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If Txtserie5.Text = "FD" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If Txtserie6.Text = "FD" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If Txtserie7.Text = "FD" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If
        If Txtserie8.Text = "FD" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Finale & " MJ"
        End If

        If TxtSerie1.Text = "FE" Then
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If Txtserie2.Text = "FE" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If TxtSerie3.Text = "FE" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If Txtserie4.Text = "FE" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If Txtserie5.Text = "FE" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If Txtserie6.Text = "FE" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If Txtserie7.Text = "FE" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If
        If Txtserie8.Text = "FE" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Finale & " WJ"
        End If

        If TxtSerie1.Text = "FF" Then
            txtcampo_11.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If Txtserie2.Text = "FF" Then
            txtcampo_21.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If TxtSerie3.Text = "FF" Then
            txtcampo_31.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If Txtserie4.Text = "FF" Then
            txtcampo_41.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If Txtserie5.Text = "FF" Then
            txtcampo_51.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If Txtserie6.Text = "FF" Then
            txtcampo_61.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If Txtserie7.Text = "FF" Then
            txtcampo_71.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If
        If Txtserie8.Text = "FF" Then
            txtcampo_81.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Mix"
        End If

        ' Chooses the column layout from appo_num2: 1 to 4 give four wide columns, 5 or 6 give six
        ' narrower ones. Any other value (0, negative, 7 or more) matches no Case, so sizes,
        ' positions and visibility stay as the designer or an earlier record left them.
        ' txtcampo_11 never gets a new Location in any branch, so it anchors the row at its
        ' designed left edge.
        Select Case appo_num2


            ' Cases 1 to 4 have identical bodies written out separately, so a change to the
            ' four-column layout has to be repeated in all four to keep them alike.
            Case = 1
                ' Boxes 5 to 8 are hidden here. Their colouring passes further down are skipped
                ' when appo_num2 is 4 or less, so nothing makes them visible again in this record.
                txtcampo_51.Visible = False
                txtcampo_61.Visible = False
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                ' All four boxes get width 1.496063 and height 0.2, in the section report's units
                ' (inches).
                txtcampo_11.Size = New SizeF(1.496063, 0.2)
                txtcampo_21.Size = New SizeF(1.496063, 0.2)
                txtcampo_31.Size = New SizeF(1.496063, 0.2)
                txtcampo_41.Size = New SizeF(1.496063, 0.2)

                ' Left edges step by 1.5748031 (2.1653543, 3.7401574, 5.3149605): the box width
                ' plus a gap of 0.0787401. The fourth box ends at 5.3149605 + 1.496063 =
                ' 6.8110235. The spacing is even only if box 1 sits one step left of box 2, at
                ' about 0.5905512.
                txtcampo_21.Location = New PointF(2.1653543, 0.024409449)
                txtcampo_31.Location = New PointF(3.7401574, 0.024409449)
                txtcampo_41.Location = New PointF(5.3149605, 0.024409449)


            Case = 2
                ' Same as case 1: hide boxes 5 to 8 and apply the four-column sizes and positions.
                txtcampo_51.Visible = False
                txtcampo_61.Visible = False
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                txtcampo_11.Size = New SizeF(1.496063, 0.2)
                txtcampo_21.Size = New SizeF(1.496063, 0.2)
                txtcampo_31.Size = New SizeF(1.496063, 0.2)
                txtcampo_41.Size = New SizeF(1.496063, 0.2)

                txtcampo_21.Location = New PointF(2.1653543, 0.024409449)
                txtcampo_31.Location = New PointF(3.7401574, 0.024409449)
                txtcampo_41.Location = New PointF(5.3149605, 0.024409449)

            Case = 3
                txtcampo_51.Visible = False
                txtcampo_61.Visible = False
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                txtcampo_11.Size = New SizeF(1.496063, 0.2)
                txtcampo_21.Size = New SizeF(1.496063, 0.2)
                txtcampo_31.Size = New SizeF(1.496063, 0.2)
                txtcampo_41.Size = New SizeF(1.496063, 0.2)

                txtcampo_21.Location = New PointF(2.1653543, 0.024409449)
                txtcampo_31.Location = New PointF(3.7401574, 0.024409449)
                txtcampo_41.Location = New PointF(5.3149605, 0.024409449)

            Case = 4
                txtcampo_51.Visible = False
                txtcampo_61.Visible = False
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                txtcampo_11.Size = New SizeF(1.496063, 0.2)
                txtcampo_21.Size = New SizeF(1.496063, 0.2)
                txtcampo_31.Size = New SizeF(1.496063, 0.2)
                txtcampo_41.Size = New SizeF(1.496063, 0.2)

                txtcampo_21.Location = New PointF(2.1653543, 0.024409449)
                txtcampo_31.Location = New PointF(3.7401574, 0.024409449)
                txtcampo_41.Location = New PointF(5.3149605, 0.024409449)

            Case = 5
                ' Six columns: only boxes 7 and 8 are hidden. Their colouring pass runs only when
                ' appo_num2 exceeds 6, so they stay hidden for 5 and 6.
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                ' Width drops to 1.0511811 so six boxes fit in about the same span as the four
                ' wider ones.
                txtcampo_11.Size = New SizeF(1.0511811, 0.2)
                txtcampo_21.Size = New SizeF(1.0511811, 0.2)
                txtcampo_31.Size = New SizeF(1.0511811, 0.2)
                txtcampo_41.Size = New SizeF(1.0511811, 0.2)
                txtcampo_51.Size = New SizeF(1.0511811, 0.2)
                txtcampo_61.Size = New SizeF(1.0511811, 0.2)

                ' Left edges step by 1.0905513 (1.6811024, 2.7716537, 3.8622048, 4.952756,
                ' 6.0433073): the width plus a gap of 0.0393702, half the four-column gap. The
                ' sixth box ends at 6.0433073 + 1.0511811 = 7.0944884. One step left of box 2 is
                ' again about 0.5905512, so both layouts fit the same box 1 position.
                txtcampo_21.Location = New PointF(1.6811024, 0.024409449)
                txtcampo_31.Location = New PointF(2.7716537, 0.024409449)
                txtcampo_41.Location = New PointF(3.8622048, 0.024409449)
                txtcampo_51.Location = New PointF(4.952756, 0.024409449)
                txtcampo_61.Location = New PointF(6.0433073, 0.024409449)


            Case = 6
                ' Case 6 repeats case 5 exactly.
                txtcampo_71.Visible = False
                txtcampo_81.Visible = False

                txtcampo_11.Size = New SizeF(1.0511811, 0.2)
                txtcampo_21.Size = New SizeF(1.0511811, 0.2)
                txtcampo_31.Size = New SizeF(1.0511811, 0.2)
                txtcampo_41.Size = New SizeF(1.0511811, 0.2)
                txtcampo_51.Size = New SizeF(1.0511811, 0.2)
                txtcampo_61.Size = New SizeF(1.0511811, 0.2)

                txtcampo_21.Location = New PointF(1.6811024, 0.024409449)
                txtcampo_31.Location = New PointF(2.7716537, 0.024409449)
                txtcampo_41.Location = New PointF(3.8622048, 0.024409449)
                txtcampo_51.Location = New PointF(4.952756, 0.024409449)
                txtcampo_61.Location = New PointF(6.0433073, 0.024409449)

        End Select


        ' Val reads only leading digits, so every letter code, an empty string and "0" all give 0.
        ' "2222" gives 2222 and "3abc" gives 3. Values not listed here, such as 9, leave the
        ' cell's visibility and background colour as they were.
        txtcampo_11.ForeColor = Color.Black
        ' The black reset just above is needed because only the red and green branches set white
        ' text. Without it, white text from an earlier record would carry into a record whose code
        ' picks a light background such as Yellow.
        Select Case Val(TxtSerie1.Text)
            Case 0
                ' Only the eight codes relabelled by the first pass are shown at zero value, on
                ' red with white text. This list must match the codes handled by the first pass,
                ' or a relabelled box would be hidden.
                If TxtSerie1.Text = "FA" Or TxtSerie1.Text = "FB" Or TxtSerie1.Text = "FC" Or
                        TxtSerie1.Text = "FD" Or TxtSerie1.Text = "FE" Or TxtSerie1.Text = "FF" Or TxtSerie1.Text = "RT" Or TxtSerie1.Text = "SH" Then
                    txtcampo_11.BackColor = Color.Red
                    txtcampo_11.ForeColor = Color.White
                    txtcampo_11.Visible = True
                Else
                    ' Any other zero-valued code, such as an empty box, "0" or an unlisted code
                    ' like "XX", hides the box so no label is drawn for that cell.
                    txtcampo_11.Visible = False
                End If

            ' Values 1 to 8 each pick a different background and show the box with the black text
            ' set above. For example "3" gives LightPink and "8" gives Lime.
            Case 1
                txtcampo_11.BackColor = Color.Aquamarine
                txtcampo_11.Visible = True
            Case 2
                txtcampo_11.BackColor = Color.Yellow
                txtcampo_11.Visible = True
            Case 3
                txtcampo_11.BackColor = Color.LightPink
                txtcampo_11.Visible = True
            Case 4
                txtcampo_11.BackColor = Color.LightSkyBlue
                txtcampo_11.Visible = True
            Case 5
                txtcampo_11.BackColor = Color.GreenYellow
                txtcampo_11.Visible = True
            Case 6
                txtcampo_11.BackColor = Color.Orange
                txtcampo_11.Visible = True
            Case 7
                txtcampo_11.BackColor = Color.Thistle
                txtcampo_11.Visible = True
            Case 8
                txtcampo_11.BackColor = Color.Lime
                txtcampo_11.Visible = True
            ' 2222 and 1111 are the only values that also call elimino_note_per_missing. They
            ' differ only in background: green for 2222, red for 1111, both with white text.
            Case 2222

                txtcampo_11.BackColor = Color.Green
                txtcampo_11.ForeColor = Color.White
                txtcampo_11.Visible = True

                ' The call is made once for each cell holding 2222 or 1111, so a record with three
                ' such cells calls it three times in one Format event, in column order.
                elimino_note_per_missing()


            ' Red with white text is also what the zero branch uses for the relabelled letter
            ' codes, so on the page a 1111 cell looks the same as those codes apart from its text.
            Case 1111
                txtcampo_11.BackColor = Color.Red
                txtcampo_11.ForeColor = Color.White
                txtcampo_11.Visible = True
                elimino_note_per_missing()


        End Select

        ' Boxes 2 to 4 repeat the box 1 logic with their own code boxes. They are coloured
        ' whatever appo_num2 is, since neither layout hides them.
        txtcampo_21.ForeColor = Color.Black
        Select Case Val(Txtserie2.Text)
            Case 0
                If Txtserie2.Text = "FA" Or Txtserie2.Text = "FB" Or Txtserie2.Text = "FC" Or
                        Txtserie2.Text = "FD" Or Txtserie2.Text = "FE" Or Txtserie2.Text = "FF" Or Txtserie2.Text = "RT" Or Txtserie2.Text = "SH" Then
                    txtcampo_21.BackColor = Color.Red
                    txtcampo_21.ForeColor = Color.White
                    txtcampo_21.Visible = True
                Else
                    ' Hiding is decided per record: a box hidden here for an empty code is shown
                    ' again on a later record whose code matches any other case.
                    txtcampo_21.Visible = False
                End If
            Case 1
                txtcampo_21.BackColor = Color.Aquamarine
                txtcampo_21.Visible = True
            Case 2
                txtcampo_21.BackColor = Color.Yellow
                txtcampo_21.Visible = True
            Case 3
                txtcampo_21.BackColor = Color.LightPink
                txtcampo_21.Visible = True
            Case 4
                txtcampo_21.BackColor = Color.LightSkyBlue
                txtcampo_21.Visible = True
            Case 5
                txtcampo_21.BackColor = Color.GreenYellow
                txtcampo_21.Visible = True
            Case 6
                txtcampo_21.BackColor = Color.Orange
                txtcampo_21.Visible = True
            Case 7
                txtcampo_21.BackColor = Color.Thistle
                txtcampo_21.Visible = True
            Case 8
                txtcampo_21.BackColor = Color.Lime
                txtcampo_21.Visible = True
            Case 2222
                txtcampo_21.BackColor = Color.Green
                txtcampo_21.ForeColor = Color.White
                txtcampo_21.Visible = True
                ' The call happens whether or not box 1 already triggered it in this record.
                elimino_note_per_missing()


            Case 1111
                txtcampo_21.BackColor = Color.Red
                txtcampo_21.ForeColor = Color.White
                txtcampo_21.Visible = True
                elimino_note_per_missing()


        End Select

        ' Third column, same value-to-colour mapping as the first two.
        txtcampo_31.ForeColor = Color.Black
        Select Case Val(TxtSerie3.Text)
            Case 0

                If TxtSerie3.Text = "FA" Or TxtSerie3.Text = "FB" Or TxtSerie3.Text = "FC" Or
                        TxtSerie3.Text = "FD" Or TxtSerie3.Text = "FE" Or TxtSerie3.Text = "FF" Or TxtSerie3.Text = "RT" Or TxtSerie3.Text = "SH" Then
                    txtcampo_31.BackColor = Color.Red
                    txtcampo_31.ForeColor = Color.White
                    txtcampo_31.Visible = True
                Else
                    txtcampo_31.Visible = False
                End If
            Case 1
                txtcampo_31.BackColor = Color.Aquamarine
                txtcampo_31.Visible = True
            Case 2
                txtcampo_31.BackColor = Color.Yellow
                txtcampo_31.Visible = True
            Case 3
                txtcampo_31.BackColor = Color.LightPink
                txtcampo_31.Visible = True
            Case 4
                txtcampo_31.BackColor = Color.LightSkyBlue
                txtcampo_31.Visible = True
            Case 5
                txtcampo_31.BackColor = Color.GreenYellow
                txtcampo_31.Visible = True
            Case 6
                txtcampo_31.BackColor = Color.Orange
                txtcampo_31.Visible = True
            Case 7
                txtcampo_31.BackColor = Color.Thistle
                txtcampo_31.Visible = True
            Case 8
                txtcampo_31.BackColor = Color.Lime
                txtcampo_31.Visible = True
            Case 2222
                txtcampo_31.BackColor = Color.Green
                txtcampo_31.ForeColor = Color.White
                txtcampo_31.Visible = True
                elimino_note_per_missing()


            Case 1111
                txtcampo_31.BackColor = Color.Red
                txtcampo_31.ForeColor = Color.White
                txtcampo_31.Visible = True
                elimino_note_per_missing()

        End Select

        ' Fourth column, the last one coloured for every appo_num2.
        txtcampo_41.ForeColor = Color.Black
        Select Case Val(Txtserie4.Text)
            Case 0
                If Txtserie4.Text = "FA" Or Txtserie4.Text = "FB" Or Txtserie4.Text = "FC" Or
                        Txtserie4.Text = "FD" Or Txtserie4.Text = "FE" Or Txtserie4.Text = "FF" Or Txtserie4.Text = "RT" Or Txtserie4.Text = "SH" Then
                    txtcampo_41.BackColor = Color.Red
                    txtcampo_41.ForeColor = Color.White
                    txtcampo_41.Visible = True
                Else
                    txtcampo_41.Visible = False
                End If
            Case 1
                txtcampo_41.BackColor = Color.Aquamarine
                txtcampo_41.Visible = True
            Case 2
                txtcampo_41.BackColor = Color.Yellow
                txtcampo_41.Visible = True
            Case 3
                txtcampo_41.BackColor = Color.LightPink
                txtcampo_41.Visible = True
            Case 4
                txtcampo_41.BackColor = Color.LightSkyBlue
                txtcampo_41.Visible = True
            Case 5
                txtcampo_41.BackColor = Color.GreenYellow
                txtcampo_41.Visible = True
            Case 6
                txtcampo_41.BackColor = Color.Orange
                txtcampo_41.Visible = True
            Case 7
                txtcampo_41.BackColor = Color.Thistle
                txtcampo_41.Visible = True
            Case 8
                txtcampo_41.BackColor = Color.Lime
                txtcampo_41.Visible = True
            Case 2222
                txtcampo_41.BackColor = Color.Green
                txtcampo_41.ForeColor = Color.White
                txtcampo_41.Visible = True
                elimino_note_per_missing()


            Case 1111
                txtcampo_41.BackColor = Color.Red
                txtcampo_41.ForeColor = Color.White
                txtcampo_41.Visible = True
                elimino_note_per_missing()


        End Select


        ' Columns 5 and 6 are coloured only when appo_num2 is greater than 4. For 1 to 4 the
        ' layout switch hid them, and this guard keeps a Case below from setting Visible back to
        ' True. For 0 or a negative value they keep whatever colour and visibility they already
        ' had.
        If appo_num2 > 4 Then

            ' The black reset is inside the guard. On a four-column record, the hidden box keeps
            ' any white foreground it had from an earlier six-column record until a later record
            ' passes the guard again.
            txtcampo_51.ForeColor = Color.Black
            Select Case Val(Txtserie5.Text)
                Case 0
                    If Txtserie5.Text = "FA" Or Txtserie5.Text = "FB" Or Txtserie5.Text = "FC" Or
                        Txtserie5.Text = "FD" Or Txtserie5.Text = "FE" Or Txtserie5.Text = "FF" Or Txtserie5.Text = "RT" Or Txtserie5.Text = "SH" Then
                        txtcampo_51.BackColor = Color.Red
                        txtcampo_51.ForeColor = Color.White
                        txtcampo_51.Visible = True
                    Else
                        txtcampo_51.Visible = False
                    End If
                Case 1
                    txtcampo_51.BackColor = Color.Aquamarine
                    txtcampo_51.Visible = True
                Case 2
                    txtcampo_51.BackColor = Color.Yellow
                    txtcampo_51.Visible = True
                Case 3
                    txtcampo_51.BackColor = Color.LightPink
                    txtcampo_51.Visible = True
                Case 4
                    txtcampo_51.BackColor = Color.LightSkyBlue
                    txtcampo_51.Visible = True
                Case 5
                    txtcampo_51.BackColor = Color.GreenYellow
                    txtcampo_51.Visible = True
                Case 6
                    txtcampo_51.BackColor = Color.Orange
                    txtcampo_51.Visible = True
                Case 7
                    txtcampo_51.BackColor = Color.Thistle
                    txtcampo_51.Visible = True
                Case 8
                    txtcampo_51.BackColor = Color.Lime
                    txtcampo_51.Visible = True
                Case 2222
                    txtcampo_51.BackColor = Color.Green
                    txtcampo_51.ForeColor = Color.White
                    txtcampo_51.Visible = True
                    elimino_note_per_missing()


                Case 1111
                    txtcampo_51.BackColor = Color.Red
                    txtcampo_51.ForeColor = Color.White
                    txtcampo_51.Visible = True
                    elimino_note_per_missing()


            End Select
            ' Column 6 sits under the same guard as column 5, matching the layout switch, which
            ' shows or hides both together.
            txtcampo_61.ForeColor = Color.Black
            Select Case Val(Txtserie6.Text)
                Case 0
                    If Txtserie6.Text = "FA" Or Txtserie6.Text = "FB" Or Txtserie6.Text = "FC" Or
                        Txtserie6.Text = "FD" Or Txtserie6.Text = "FE" Or Txtserie6.Text = "FF" Or Txtserie6.Text = "RT" Or Txtserie6.Text = "SH" Then
                        txtcampo_61.BackColor = Color.Red
                        txtcampo_61.ForeColor = Color.White
                        txtcampo_61.Visible = True
                    Else
                        txtcampo_61.Visible = False
                    End If
                Case 1
                    txtcampo_61.BackColor = Color.Aquamarine
                    txtcampo_61.Visible = True
                Case 2
                    txtcampo_61.BackColor = Color.Yellow
                    txtcampo_61.Visible = True
                Case 3
                    txtcampo_61.BackColor = Color.LightPink
                    txtcampo_61.Visible = True
                Case 4
                    txtcampo_61.BackColor = Color.LightSkyBlue
                    txtcampo_61.Visible = True
                Case 5
                    txtcampo_61.BackColor = Color.GreenYellow
                    txtcampo_61.Visible = True
                Case 6
                    txtcampo_61.BackColor = Color.Orange
                    txtcampo_61.Visible = True
                Case 7
                    txtcampo_61.BackColor = Color.Thistle
                    txtcampo_61.Visible = True
                Case 8
                    txtcampo_61.BackColor = Color.Lime
                    txtcampo_61.Visible = True
                Case 2222
                    txtcampo_61.BackColor = Color.Green
                    txtcampo_61.ForeColor = Color.White
                    txtcampo_61.Visible = True
                    elimino_note_per_missing()


                Case 1111
                    txtcampo_61.BackColor = Color.Red
                    txtcampo_61.ForeColor = Color.White
                    txtcampo_61.Visible = True
                    elimino_note_per_missing()


            End Select

        End If

        ' Columns 7 and 8 are coloured only when appo_num2 is 7 or more. No layout Case covers
        ' those values, so such a record keeps the sizes and positions left by earlier records.
        ' Boxes hidden earlier become visible only through one of the showing branches below. A
        ' zero-valued code outside the relabelled list keeps them hidden.
        If appo_num2 > 6 Then
            txtcampo_71.ForeColor = Color.Black
            Select Case Val(Txtserie7.Text)
                Case 0
                    If Txtserie7.Text = "FA" Or Txtserie7.Text = "FB" Or Txtserie7.Text = "FC" Or
                        Txtserie7.Text = "FD" Or Txtserie7.Text = "FE" Or Txtserie7.Text = "FF" Or Txtserie7.Text = "RT" Or Txtserie7.Text = "SH" Then
                        txtcampo_71.BackColor = Color.Red
                        txtcampo_71.ForeColor = Color.White
                        txtcampo_71.Visible = True
                    Else
                        txtcampo_71.Visible = False
                    End If
                Case 1
                    txtcampo_71.BackColor = Color.Aquamarine
                    txtcampo_71.Visible = True
                Case 2
                    txtcampo_71.BackColor = Color.Yellow
                    txtcampo_71.Visible = True
                Case 3
                    txtcampo_71.BackColor = Color.LightPink
                    txtcampo_71.Visible = True
                Case 4
                    txtcampo_71.BackColor = Color.LightSkyBlue
                    txtcampo_71.Visible = True
                Case 5
                    txtcampo_71.BackColor = Color.GreenYellow
                    txtcampo_71.Visible = True
                Case 6
                    txtcampo_71.BackColor = Color.Orange
                    txtcampo_71.Visible = True
                Case 7
                    txtcampo_71.BackColor = Color.Thistle
                    txtcampo_71.Visible = True
                Case 8
                    txtcampo_71.BackColor = Color.Lime
                    txtcampo_71.Visible = True
                Case 2222
                    txtcampo_71.BackColor = Color.Green
                    txtcampo_71.ForeColor = Color.White
                    txtcampo_71.Visible = True
                    elimino_note_per_missing()


                Case 1111
                    txtcampo_71.BackColor = Color.Red
                    txtcampo_71.ForeColor = Color.White
                    txtcampo_71.Visible = True
                    elimino_note_per_missing()


            End Select

            ' Column 8 shares the guard with column 7.
            txtcampo_81.ForeColor = Color.Black
            Select Case Val(Txtserie8.Text)
                Case 0
                    If Txtserie8.Text = "FA" Or Txtserie8.Text = "FB" Or Txtserie8.Text = "FC" Or
                        Txtserie8.Text = "FD" Or Txtserie8.Text = "FE" Or Txtserie8.Text = "FF" Or Txtserie8.Text = "RT" Or Txtserie8.Text = "SH" Then
                        txtcampo_81.BackColor = Color.Red
                        txtcampo_81.ForeColor = Color.White
                        txtcampo_81.Visible = True
                    Else
                        txtcampo_81.Visible = False
                    End If
                Case 1
                    txtcampo_81.BackColor = Color.Aquamarine
                    txtcampo_81.Visible = True
                Case 2
                    txtcampo_81.BackColor = Color.Yellow
                    txtcampo_81.Visible = True
                Case 3
                    txtcampo_81.BackColor = Color.LightPink
                    txtcampo_81.Visible = True
                Case 4
                    txtcampo_81.BackColor = Color.LightSkyBlue
                    txtcampo_81.Visible = True
                Case 5
                    txtcampo_81.BackColor = Color.GreenYellow
                    txtcampo_81.Visible = True
                Case 6
                    txtcampo_81.BackColor = Color.Orange
                    txtcampo_81.Visible = True
                Case 7
                    txtcampo_81.BackColor = Color.Thistle
                    txtcampo_81.Visible = True
                Case 8
                    txtcampo_81.BackColor = Color.Lime
                    txtcampo_81.Visible = True
                Case 2222
                    txtcampo_81.BackColor = Color.Green
                    txtcampo_81.ForeColor = Color.White
                    txtcampo_81.Visible = True
                    elimino_note_per_missing()


                ' As in every column, 1111 means a red background with white text plus a call to
                ' elimino_note_per_missing after the box is shown.
                Case 1111
                    txtcampo_81.BackColor = Color.Red
                    txtcampo_81.ForeColor = Color.White
                    txtcampo_81.Visible = True
                    elimino_note_per_missing()
            End Select
        End If


    End Sub

End Class
