''' <summary>
''' A single clickable target marker. Each click moves one shot's recorded value to the next state
''' in a fixed cycle, then refreshes and saves the totals for that shooter.
''' </summary>
Public Class C_Target1
    Public Property valore_piattello As String
    Public Property tipo_disciplina_trap_DT1 As String
    Public Property riga As Integer
    Public Property valore_macchina As String
    ''' <summary>
    ''' Position of this marker within its shooter's result string, counted from 1. With discipline
    ''' type 1 it is the character index. With type 2 it picks the pair that starts at character
    ''' (n_posizione - 1) * 2 + 1, so position 3 covers characters 5 and 6.
    ''' </summary>
    Public Property n_posizione As Integer

    ''' <summary>
    ''' The edit step must run before the save step, because totals and saving read the string
    ''' modified here.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        ' The shooter is chosen by the Tag of the container that holds the marker, not by the
        ' marker itself. The marker must therefore sit inside a parent whose Tag is set to one of
        ' 501 to 507.
        Dim ctrl As Control
        ' The Tag is read twice in each click, once to pick the string to edit and once to pick
        ' the row to save. Moving the marker to a different container between those reads is not
        ' expected.
        ctrl = Me.Parent
        ' The first block only edits the shared result string, and the second block shows and
        ' saves it. Any other discipline type changes nothing, but the save below still runs with
        ' the unchanged string.
        Select Case tipo_disciplina_form
            ' tipo_disciplina_form is outside state that is read fresh on every click. Type 1
            ' stores one character per target and type 2 stores two characters per target, so the
            ' same n_posizione addresses different characters in the two encodings.
            Case 1
                'twin trap
                Select Case ctrl.Tag
                    Case 501
                        ' One character per position, with n_posizione counted from 1. The digit
                        ' cycles 2 -> 1 -> 0 -> 2 on each click, and a digit outside 0 to 2
                        ' matches no case and stays unchanged.
                        Select Case Mid(stringa_piattelli1, n_posizione, 1)
                            ' Mid returns a one-character String. The numeric Case values and the
                            ' numbers assigned below reach it through Visual Basic's implicit
                            ' conversion, so assigning 1 writes the character "1".
                            Case 2
                                ' The Mid statement overwrites characters inside the existing
                                ' string without changing its length, so the position must already
                                ' exist in the string.
                                Mid(stringa_piattelli1, n_posizione, 1) = 1
                            ' Select Case runs only the first matching branch. A "2" turned into
                            ' "1" above is not seen again by this Case in the same click, so each
                            ' click advances exactly one step. For example, "2210" at position 3
                            ' reads "1" and becomes "2200".
                            Case 1
                                Mid(stringa_piattelli1, n_posizione, 1) = 0
                            Case 0
                                ' Setting 0 back to 2 closes the loop, so three clicks on one
                                ' marker return its character to where it started.
                                Mid(stringa_piattelli1, n_posizione, 1) = 2
                        End Select
                    ' The same cycle as Tag 501, applied to the second shooter's string.
                    Case 502
                        Select Case Mid(stringa_piattelli2, n_posizione, 1)
                            Case 2
                                Mid(stringa_piattelli2, n_posizione, 1) = 1
                            Case 1
                                Mid(stringa_piattelli2, n_posizione, 1) = 0
                            Case 0
                                Mid(stringa_piattelli2, n_posizione, 1) = 2
                        End Select
                    ' The third shooter's string, with the same cycle and the same unchanged
                    ' result for any other character.
                    Case 503
                        Select Case Mid(stringa_piattelli3, n_posizione, 1)
                            Case 2
                                Mid(stringa_piattelli3, n_posizione, 1) = 1
                            Case 1
                                Mid(stringa_piattelli3, n_posizione, 1) = 0
                            Case 0
                                Mid(stringa_piattelli3, n_posizione, 1) = 2
                        End Select
                    ' The fourth shooter's string, with the same cycle.
                    Case 504
                        Select Case Mid(stringa_piattelli4, n_posizione, 1)
                            Case 2
                                Mid(stringa_piattelli4, n_posizione, 1) = 1
                            Case 1
                                Mid(stringa_piattelli4, n_posizione, 1) = 0
                            Case 0
                                Mid(stringa_piattelli4, n_posizione, 1) = 2
                        End Select
                    ' The fifth shooter's string, with the same cycle.
                    Case 505
                        Select Case Mid(stringa_piattelli5, n_posizione, 1)
                            Case 2
                                Mid(stringa_piattelli5, n_posizione, 1) = 1
                            Case 1
                                Mid(stringa_piattelli5, n_posizione, 1) = 0
                            Case 0
                                Mid(stringa_piattelli5, n_posizione, 1) = 2
                        End Select
                    ' The sixth shooter's string, with the same cycle.
                    Case 506
                        Select Case Mid(stringa_piattelli6, n_posizione, 1)
                            Case 2
                                Mid(stringa_piattelli6, n_posizione, 1) = 1
                            Case 1
                                Mid(stringa_piattelli6, n_posizione, 1) = 0
                            Case 0
                                Mid(stringa_piattelli6, n_posizione, 1) = 2
                        End Select
                    ' Tag 507 edits stringa_piattelli1, the same string as Tag 501, so a marker
                    ' under either container changes the first shooter's record.
                    Case 507
                        Select Case Mid(stringa_piattelli1, n_posizione, 1)
                            Case 2
                                Mid(stringa_piattelli1, n_posizione, 1) = 1
                            Case 1
                                Mid(stringa_piattelli1, n_posizione, 1) = 0
                            Case 0
                                Mid(stringa_piattelli1, n_posizione, 1) = 2
                        End Select
                End Select
            ' Type 2 records two characters per target and cycles through five states: 22 -> 11 ->
            ' 10 -> 01 -> 00 -> 22. A pair that is not one of these five matches no case and is
            ' left unchanged.
            Case 2
                ' The Tag-to-string mapping is the same as for type 1: 501 to 506 select strings 1
                ' to 6, and 507 falls back to string 1.
                Select Case ctrl.Tag
                    Case 501
                        'modifico stringa piattelli1
                        Select Case Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                ' The Mid statement replaces exactly two characters here. The
                                ' string must already hold at least n_posizione * 2 characters, or
                                ' the pair read above would be shorter and match no case.
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                ' "10" moves to "01" in a single step, so the two characters are
                                ' not toggled one at a time. Only the pair as a whole follows the
                                ' five-state cycle.
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "00"

                            ' "00" wraps back to "22", so five clicks restore the original pair.
                            Case "00"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                    ' The second shooter's string, with the same pair cycle and the same offset
                    ' formula.
                    Case 502
                        'modifico stringa piattelli_x
                        Select Case Mid(stringa_piattelli2, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                Mid(stringa_piattelli2, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli2, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                Mid(stringa_piattelli2, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli2, (n_posizione - 1) * 2 + 1, 2) = "00"

                            Case "00"
                                Mid(stringa_piattelli2, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                    ' The third shooter's string, with the same pair cycle.
                    Case 503
                        'modifico stringa piattelli_x
                        Select Case Mid(stringa_piattelli3, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                Mid(stringa_piattelli3, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli3, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                Mid(stringa_piattelli3, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli3, (n_posizione - 1) * 2 + 1, 2) = "00"

                            Case "00"
                                Mid(stringa_piattelli3, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                    ' The fourth shooter's string, with the same pair cycle.
                    Case 504
                        'modifico stringa piattelli_x
                        Select Case Mid(stringa_piattelli4, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                Mid(stringa_piattelli4, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli4, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                Mid(stringa_piattelli4, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli4, (n_posizione - 1) * 2 + 1, 2) = "00"

                            Case "00"
                                Mid(stringa_piattelli4, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                    ' The fifth shooter's string, with the same pair cycle.
                    Case 505
                        'modifico stringa piattelli_x
                        Select Case Mid(stringa_piattelli5, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                Mid(stringa_piattelli5, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli5, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                Mid(stringa_piattelli5, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli5, (n_posizione - 1) * 2 + 1, 2) = "00"

                            Case "00"
                                Mid(stringa_piattelli5, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                    ' The sixth shooter's string, with the same pair cycle.
                    Case 506
                        'modifico stringa piattelli_x
                        Select Case Mid(stringa_piattelli6, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                Mid(stringa_piattelli6, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli6, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                Mid(stringa_piattelli6, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli6, (n_posizione - 1) * 2 + 1, 2) = "00"

                            Case "00"
                                Mid(stringa_piattelli6, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                    ' As in type 1, Tag 507 edits the first shooter's pair string rather than a
                    ' seventh string.
                    Case 507
                        'modifico stringa piattelli1
                        Select Case Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2)
                            Case "22"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "11"
                            Case "11"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "10"
                            Case "10"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "01"
                            Case "01"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "00"

                            Case "00"
                                Mid(stringa_piattelli1, (n_posizione - 1) * 2 + 1, 2) = "22"
                        End Select
                End Select
        End Select
        'salvo risultati
        Select Case flag_aggiorna_risultati_squadra_singolo
            ' Team event: Tag 501 to 506 maps to row 1 to 6, masks C_Mask3 to C_Mask8 and total
            ' labels Label25 to Label30. A Tag outside 501 to 506 saves nothing.
            Case 2
                '2 -->gara squadra aperta
                Select Case ctrl.Tag
                    Case 501
                        ' Row 1 of the results form receives the row number, the visible target
                        ' count, the discipline type and code, and both of that shooter's strings.
                        ' The shot string passed here already carries this click's edit.
                        GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(1, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli1, stringa_macchine1, codifica_disciplina_perfo)
                        ' calcolo_totale is given the edited string and n_piatti_visibili. Its
                        ' result goes into the mask, which the label sum below reads back as text.
                        GenericRisultati.getF_G_Risultati_Fitasc().C_Mask3.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli1, n_piatti_visibili)
                        ' These discipline codes get their total from aggiorno_totale_2022. All
                        ' others add this series to the value already shown in the matching label.
                        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
                            GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_totale_2022()
                        Else
                            ' The total label is set from the mask text written just above, so
                            ' these two lines must keep this order. Val reads empty or non-numeric
                            ' text as 0. For example, Label15 "72" and a mask of "23" give "95".
                            GenericRisultati.getF_G_Risultati_Fitasc().Label25.Text = Val(GenericRisultati.getF_G_Risultati_Fitasc().Label15.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().C_Mask3.MaskedTextBox1.Text)

                        End If

                        ' The save call runs only after the display has been updated for this row.
                        GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(1)


                    Case 502
                        ' Row 2 mirrors row 1, using C_Mask4, Label19 and Label26.
                        GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(2, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli2, stringa_macchine2, codifica_disciplina_perfo)
                        GenericRisultati.getF_G_Risultati_Fitasc().C_Mask4.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli2, n_piatti_visibili)

                        ' The four codes are compared with exact string equality. Any other code,
                        ' including an empty one, takes the Else branch and adds the series to the
                        ' label.
                        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
                            GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_totale_2022()
                        Else
                            ' As in row 1, the mask for row 2 is filled on the line above before
                            ' this sum reads it. Label19 supplies the earlier value and Label26
                            ' receives the result.
                            GenericRisultati.getF_G_Risultati_Fitasc().Label26.Text = Val(GenericRisultati.getF_G_Risultati_Fitasc().Label19.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().C_Mask4.MaskedTextBox1.Text)

                        End If
                        ' The row number 2 passed to salva_risultati must match the 2 given to
                        ' aggiorno_risultati at the top of this case. Remapping a row means
                        ' changing both numbers together.
                        GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(2)

                    Case 503
                        ' Row 3 mirrors row 1, using C_Mask5, Label20 and Label27.
                        GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(3, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli3, stringa_macchine3, codifica_disciplina_perfo)
                        ' The third row's mask is filled from stringa_piattelli3 before either
                        ' total path runs.
                        GenericRisultati.getF_G_Risultati_Fitasc().C_Mask5.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli3, n_piatti_visibili)

                        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
                            GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_totale_2022()
                        Else
                            ' Label20 supplies the earlier value and Label27 shows the sum for row
                            ' 3.
                            GenericRisultati.getF_G_Risultati_Fitasc().Label27.Text = Val(GenericRisultati.getF_G_Risultati_Fitasc().Label20.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().C_Mask5.MaskedTextBox1.Text)

                        End If
                        ' The row index 3 matches the aggiorno_risultati call for this Tag.
                        GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(3)

                    Case 504
                        ' Row 4 mirrors row 1, using C_Mask6, Label21 and Label28.
                        GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(4, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli4, stringa_macchine4, codifica_disciplina_perfo)
                        ' The fourth row's mask is filled from stringa_piattelli4 before either
                        ' total path runs.
                        GenericRisultati.getF_G_Risultati_Fitasc().C_Mask6.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli4, n_piatti_visibili)

                        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
                            GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_totale_2022()
                        Else
                            ' Label21 supplies the earlier value and Label28 shows the sum for row
                            ' 4.
                            GenericRisultati.getF_G_Risultati_Fitasc().Label28.Text = Val(GenericRisultati.getF_G_Risultati_Fitasc().Label21.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().C_Mask6.MaskedTextBox1.Text)

                        End If
                        ' The row index 4 matches the aggiorno_risultati call for this Tag.
                        GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(4)

                    Case 505
                        ' Row 5 mirrors row 1, using C_Mask7, Label22 and Label29.
                        GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(5, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli5, stringa_macchine5, codifica_disciplina_perfo)
                        ' The fifth row's mask is filled from stringa_piattelli5 before either
                        ' total path runs.
                        GenericRisultati.getF_G_Risultati_Fitasc().C_Mask7.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli5, n_piatti_visibili)

                        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
                            GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_totale_2022()
                        Else
                            ' Label22 supplies the earlier value and Label29 shows the sum for row
                            ' 5.
                            GenericRisultati.getF_G_Risultati_Fitasc().Label29.Text = Val(GenericRisultati.getF_G_Risultati_Fitasc().Label22.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().C_Mask7.MaskedTextBox1.Text)

                        End If
                        ' The row index 5 matches the aggiorno_risultati call for this Tag.
                        GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(5)


                    Case 506
                        ' Row 6 mirrors row 1, using C_Mask8, Label23 and Label30.
                        GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(6, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli6, stringa_macchine6, codifica_disciplina_perfo)
                        ' The sixth row's mask is filled from stringa_piattelli6 before either
                        ' total path runs.
                        GenericRisultati.getF_G_Risultati_Fitasc().C_Mask8.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli6, n_piatti_visibili)

                        If codifica_disciplina_perfo = "MF" Or codifica_disciplina_perfo = "FT" Or codifica_disciplina_perfo = "EF" Or codifica_disciplina_perfo = "KT" Then
                            GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_totale_2022()
                        Else
                            ' Label23 supplies the earlier value and Label30 shows the sum for row
                            ' 6.
                            GenericRisultati.getF_G_Risultati_Fitasc().Label30.Text = Val(GenericRisultati.getF_G_Risultati_Fitasc().Label23.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().C_Mask8.MaskedTextBox1.Text)

                        End If
                        ' The row index 6 matches the aggiorno_risultati call for this Tag, and
                        ' this is the last row the team branch saves.
                        GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(6)


                End Select
            ' Individual event: the Tag is not consulted here. The first result string and slot 7
            ' are always used, whatever row the marker sits in.
            Case 1
                '1 -->gara squadra singola
                F_G_Risultati_Singolo_Fitasc.aggiorno_risultati_singolo(7, n_piatti_visibili, tipo_disciplina_form, stringa_piattelli1, stringa_macchine1, codifica_disciplina_perfo)
                ' Fills the mask from the freshly edited string before the save call below.
                F_G_Risultati_Singolo_Fitasc.C_Mask3.MaskedTextBox1.Text = GenericRisultati.calcolo_totale(stringa_piattelli1, n_piatti_visibili)
                ' salva_risultati_singolo takes no row or string argument. It is called last,
                ' after slot 7 and C_Mask3 have been refreshed from stringa_piattelli1 for this
                ' click.
                F_G_Risultati_Singolo_Fitasc.salva_risultati_singolo()
        End Select
    End Sub
End Class
