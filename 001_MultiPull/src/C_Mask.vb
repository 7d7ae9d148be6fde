''' <summary>
''' A numeric input box built around MaskedTextBox1 that filters keystrokes, pads the value and,
''' when focus leaves, runs an action chosen by tipo. Enter clears a zero value and records the
''' starting text in valore_ingresso. KeyPress admits only digits and one decimal separator, a comma
''' or a point depending on vg_sep, within the ncifre_int and ncifre_dec limits. Leave first
''' left-pads the integer part with zeros when cifre_fisse is 1, then, by tipo, clamps the value to
''' a range, checks it against tab_squadre rows, or calls update, save and disable methods on other
''' forms. Row-result tipos go through aggiorna_risultati_fitasc, which turns the count into a hit
''' string and pushes it to the results forms. The properties have to be set before the user edits
''' the box, since the handlers read them.
''' </summary>
Public Class C_Mask

    ''' <summary>
    ''' Runs in two stages: optional zero padding of the integer part, then the tipo-specific
    ''' action. Padding comes first, so the actions see the padded text.
    ''' </summary>
    Private Sub MaskedTextBox1_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox1.Leave

        Dim x As Integer
        If _cifre_fisse = 1 Then
            If _ncifre_dec = 0 Then
                ' Integer-only: pads to ncifre_int digits. For example, ncifre_int 3 and "7" give
                ' x = 2 and "007". Text that already has enough digits is left alone.
                If MaskedTextBox1.TextLength < _ncifre_int Then
                    x = _ncifre_int - MaskedTextBox1.TextLength
                End If
            Else
                ' With decimals, the integer width is the position of the first comma or point
                ' minus one. For ncifre_int 3 and "5,25" the separator is at n = 2, so x = 2 and
                ' the text becomes "005,25". Text without a separator gets no padding.
                For n As Integer = 1 To MaskedTextBox1.TextLength
                    If Mid(MaskedTextBox1.Text, n, 1) = "," Or Mid(MaskedTextBox1.Text, n, 1) = "." Then
                        If n <= _ncifre_int Then
                            x = _ncifre_int - (n - 1)
                        End If
                        Exit For
                    End If
                Next
            End If
            ' x stays 0 when no padding is due, so this loop does not run.
            For n As Integer = 1 To x
                MaskedTextBox1.Text = "0" + MaskedTextBox1.Text
            Next
        End If

        Select Case _tipo
            ' Series target count: a zero or empty value becomes 25, and a value above 20 per
            ' vg_n_piatt_ind is capped. With vg_n_piatt_ind 5, 150 gives 30 > 20 and becomes 100.
            ' The result is copied to vg_n_piatt_serie before the Gare form is flagged for saving
            ' and its help label is refreshed.
            Case 2
                If Val(MaskedTextBox1.Text) = 0 Then
                    MaskedTextBox1.Text = 25
                End If

                If MaskedTextBox1.Text / vg_n_piatt_ind > 20 Then
                    MaskedTextBox1.Text = vg_n_piatt_ind * 20
                End If
                vg_n_piatt_serie = CInt(MaskedTextBox1.Text)
                F_G_Gare_Fitasc.flag_salva_a_1()
                F_G_Gare_Fitasc.label_help()
            ' Cases 3 to 6 mark the Gare form as needing a save, then refresh the field tied to
            ' this box.
            Case 3
                F_G_Gare_Fitasc.flag_salva_a_1()
                F_G_Gare_Fitasc.aggiorno_giorni()
            Case 4
                F_G_Gare_Fitasc.flag_salva_a_1()
                F_G_Gare_Fitasc.aggiorno_primo()
            Case 5
                F_G_Gare_Fitasc.flag_salva_a_1()
                F_G_Gare_Fitasc.aggiorno_secondo()
            Case 6
                F_G_Gare_Fitasc.flag_salva_a_1()
                F_G_Gare_Fitasc.aggiorno_terzo()
            Case 17
                ' Outside the two disciplines nome_disciplina(9) and nome_disciplina(15), a value
                ' outside 1 to 6 is reset to 3. For those two disciplines any value is kept.
                If vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                    If MaskedTextBox1.Text < 1 Or MaskedTextBox1.Text > 6 Then
                        MaskedTextBox1.Text = 3
                    End If
                End If
            Case 18
                ' Rows come back in descending squadra order, so row 0 holds the highest team
                ' number of series 1 in the selected competition. The value is raised to at least
                ' one above it; for example, a highest team of 4 forces at least 5. With no rows
                ' the value is kept.
                Dim table_piattelli_passati As DataTable = U_OpenDB.GetTable("SELECT DISTINCT squadra FROM tab_squadre WHERE gara=" & vg_gara_sel & " AND serie = '" & 1 & "' ORDER by squadra DESC")
                If table_piattelli_passati.Rows.Count > 0 Then
                    If MaskedTextBox1.Text < (table_piattelli_passati.Rows(0).Item("squadra") + 1) Then
                        MaskedTextBox1.Text = table_piattelli_passati.Rows(0).Item("squadra") + 1
                    End If
                End If
            Case 20
                ' Counts the distinct teams of series 1. With 4 teams, 5 is kept, but 6 or more
                ' becomes 4.
                Dim table_piattelli_passati As DataTable = U_OpenDB.GetTable("SELECT DISTINCT squadra FROM tab_squadre WHERE gara=" & vg_gara_sel & " AND serie = '" & 1 & "'")
                If MaskedTextBox1.Text > (table_piattelli_passati.Rows.Count + 1) Then
                    MaskedTextBox1.Text = table_piattelli_passati.Rows.Count
                End If
            Case 200
                F_G_ODT_Fitasc.aggiusto_mask3()
            Case 201
                F_G_ODT_Fitasc.aggiusto_mask2()
            ' Cases 21 to 26 turn the count for rows 1 to 6 into a result string only when
            ' vg_gestigare is 0, and an empty box counts as 0. The beep follows the call even when
            ' aggiorna_risultati_fitasc rejects the value and returns early.
            Case 21
                If vg_gestigare = 0 Then
                    If MaskedTextBox1.Text = "" Then
                        MaskedTextBox1.Text = 0
                    End If
                    Call aggiorna_risultati_fitasc(1)
                    Beep()
                End If
            Case 22
                If vg_gestigare = 0 Then
                    If MaskedTextBox1.Text = "" Then
                        MaskedTextBox1.Text = 0
                    End If
                    Call aggiorna_risultati_fitasc(2)
                    Beep()
                End If
            Case 23
                If vg_gestigare = 0 Then
                    If MaskedTextBox1.Text = "" Then
                        MaskedTextBox1.Text = 0
                    End If
                    Call aggiorna_risultati_fitasc(3)
                    Beep()
                End If
            Case 24
                If vg_gestigare = 0 Then
                    If MaskedTextBox1.Text = "" Then
                        MaskedTextBox1.Text = 0
                    End If
                    Call aggiorna_risultati_fitasc(4)
                    Beep()
                End If
            Case 25
                If vg_gestigare = 0 Then
                    If MaskedTextBox1.Text = "" Then
                        MaskedTextBox1.Text = 0
                    End If
                    Call aggiorna_risultati_fitasc(5)
                    Beep()
                End If
            Case 26
                If vg_gestigare = 0 Then
                    If MaskedTextBox1.Text = "" Then
                        MaskedTextBox1.Text = 0
                    End If
                    Call aggiorna_risultati_fitasc(6)
                    Beep()
                End If
            ' Cases 27, 28, 128, 29 and 129 clamp the value to fixed ranges (1 to 6, 1 to 24, 0 to
            ' 60), after turning an empty box into the lower bound.
            Case 27
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If
                If MaskedTextBox1.Text > 6 Then
                    MaskedTextBox1.Text = 6
                End If
                If MaskedTextBox1.Text < 1 Then
                    MaskedTextBox1.Text = 1
                End If
            Case 28
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If
                If MaskedTextBox1.Text > 24 Then
                    MaskedTextBox1.Text = 24
                End If
                If MaskedTextBox1.Text < 1 Then
                    MaskedTextBox1.Text = 1
                End If
            Case 29
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 0
                End If
                If MaskedTextBox1.Text > 60 Then
                    MaskedTextBox1.Text = 60
                End If
                If MaskedTextBox1.Text < 0 Then
                    MaskedTextBox1.Text = 0
                End If
            Case (128)
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If
                If MaskedTextBox1.Text > 24 Then
                    MaskedTextBox1.Text = 24
                End If
                If MaskedTextBox1.Text < 1 Then
                    MaskedTextBox1.Text = 1
                End If
            Case (129)
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 0
                End If
                If MaskedTextBox1.Text > 60 Then
                    MaskedTextBox1.Text = 60
                End If
                If MaskedTextBox1.Text < 0 Then
                    MaskedTextBox1.Text = 0
                End If
            ' tipo 30 takes no action, and any tipo without a case only gets the padding above.
            Case 30
                Exit Select
            ' Unlike cases 21 to 26, row 7 feeds the single-results form and does not depend on
            ' vg_gestigare.
            Case 31
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 0
                End If
                Call aggiorna_risultati_fitasc(7)
                Beep()
            Case 32
                ' Compares with the text saved on Enter; any change disables the team results.
                If MaskedTextBox1.Text <> valore_ingresso Then
                    GenericRisultati.getF_G_Risultati_Fitasc().disabilito_risultati_squadra()
                End If
            Case 33
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 0
                End If
                ' Enter blanks a zero value, so a box that held 0 and is left empty ends as "0"
                ' with valore_ingresso empty. That pair is not treated as a change.
                If MaskedTextBox1.Text <> valore_ingresso And Not (valore_ingresso = "" And MaskedTextBox1.Text = "0") Then
                    F_G_Risultati_Singolo_Fitasc.disabilito_risultati()
                End If
            ' Same rule as tipo 33, applied to the SH results form with argument 1.
            Case (333)
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 0
                End If
                If MaskedTextBox1.Text <> valore_ingresso And Not (valore_ingresso = "" And MaskedTextBox1.Text = "0") Then
                    F_G_Risultati_SH_Fitasc.disabilito_risultati(1)
                End If
            Case 34
                F_G_Classifiche_Fitasc.ricerca_campo_finale()
            Case 35
                F_G_Gare_Class_Team_Intern.modifica_aggiungi_team()
            Case 36
                ' Cases 36, 361 and 362 default an empty box to 1 before the matching form saves
                ' the series.
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If
                F_G_FormaSquadre_ISSF_Rot.salvo_serie()
            Case (361)
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If
                F_G_FormaSquadre_Fitasc_Compak13.salvo_serie()
            Case (362)
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If
                F_G_FormaSquadre_Fitasc_Rot.salvo_serie()
            Case 37
                If MaskedTextBox1.Text = "" Then
                    MaskedTextBox1.Text = 1
                End If

                ' A value of 0 also becomes 1, so the result lies between 1 and 6.
                If MaskedTextBox1.Text = 0 Then
                    MaskedTextBox1.Text = 1
                End If
                If MaskedTextBox1.Text > 6 Then
                    MaskedTextBox1.Text = 6
                End If
            ' Cases 380 to 389 each save mask k and then check series k, where k is tipo minus
            ' 379.
            Case (380)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_1()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(1)
            Case (381)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_2()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(2)
            Case (382)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_3()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(3)
            Case (383)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_4()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(4)
            Case (384)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_5()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(5)
            Case (385)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_6()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(6)
            Case (386)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_7()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(7)
            Case (387)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_8()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(8)
            Case (388)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_9()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(9)
            Case (389)
                F_G_FormaSquadre_ISSF_Rot_diverse.salva_mask_10()
                F_G_FormaSquadre_ISSF_Rot_diverse.controllo_serie(10)
        End Select
    End Sub
    ''' <summary>
    ''' Converts the hit count in the box into a string of 0 and 1 flags for row riga. It stores the
    ''' string in the matching stringa_piattelli variable and hands it, with the matching
    ''' stringa_macchine, to a results form that updates and saves that row.
    ''' </summary>
    Private Sub aggiorna_risultati_fitasc(ByVal riga As Integer)
        Dim tipo_cat As Integer
        Dim n_piattelli_sq As Integer
        Dim stringa_pia As String

        ' A tipo_disciplina_form of 2 doubles the target count; for example, 25 visible targets
        ' allow up to 50.
        n_piattelli_sq = n_piatti_visibili
        If tipo_disciplina_form = 2 Then
            n_piattelli_sq = n_piattelli_sq * 2
        End If

        ' A count above the target total shows a warning, empties the box and returns focus to it,
        ' so nothing is stored.
        If Val(MaskedTextBox1.Text) > n_piattelli_sq Then
            Dim frm_msg As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg23, "")
            frm_msg.ShowDialog()
            MaskedTextBox1.Text = ""

            If MaskedTextBox1.CanSelect Then
                MaskedTextBox1.Select()
            End If
            Exit Sub
        End If

        ' The Mid statement overwrites characters in place and never changes the length, so the
        ' string keeps the length of piattelli_vuota. Misses fill the front and hits fill the
        ' back: with 25 targets and 22 typed, positions 1 to 3 become 0 and positions 4 to 25
        ' become 1.
        stringa_pia = piattelli_vuota
        For x As Integer = 1 To n_piattelli_sq
            If x <= (n_piattelli_sq - MaskedTextBox1.Text) Then
                Mid(stringa_pia, x, 1) = 0
            Else
                Mid(stringa_pia, x, 1) = 1
            End If
        Next

        ' tipo_cat decides below whether the total label is recomputed when serie_setting is F.
        tipo_cat = estrai_tipo_disciplina(vg_discipline_atene)
        Select Case riga
            Case 1
                stringa_piattelli1 = stringa_pia
                'aggiorno la form 
                GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(1, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine1, "NN")
                GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(1)
                ' For SF and SQ the label shows the row count with a leading plus sign.
                If serie_setting = "SF" Or serie_setting = "SQ" Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label25.Text = "+" & MaskedTextBox1.Text
                End If

                ' When serie_setting is not F, or is F with category 1 or 3, the label becomes
                ' this row's count plus the value in Label15. For example, 22 and 18 give 40.
                If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label25.Text = Val(MaskedTextBox1.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().Label15.Text)
                End If

            ' Rows 2 to 6 repeat row 1 with their own string, machine string and label pair, from
            ' Label26/Label19 up to Label30/Label23.
            Case 2
                stringa_piattelli2 = stringa_pia
                GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(2, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine2, "NN")
                GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(2)
                If serie_setting = "SF" Or serie_setting = "SQ" Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label26.Text = "+" & MaskedTextBox1.Text
                End If

                If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label26.Text = Val(MaskedTextBox1.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().Label19.Text)
                End If

            Case 3
                stringa_piattelli3 = stringa_pia
                GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(3, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine3, "NN")
                GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(3)
                If serie_setting = "SF" Or serie_setting = "SQ" Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label27.Text = "+" & MaskedTextBox1.Text
                End If

                If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label27.Text = Val(MaskedTextBox1.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().Label20.Text)
                End If

            Case 4
                stringa_piattelli4 = stringa_pia
                GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(4, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine4, "NN")
                GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(4)
                If serie_setting = "SF" Or serie_setting = "SQ" Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label28.Text = "+" & MaskedTextBox1.Text
                End If
                If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label28.Text = Val(MaskedTextBox1.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().Label21.Text)
                End If

            Case 5
                stringa_piattelli5 = stringa_pia
                GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(5, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine5, "NN")
                GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(5)
                If serie_setting = "SF" Or serie_setting = "SQ" Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label29.Text = "+" & MaskedTextBox1.Text
                End If
                If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label29.Text = Val(MaskedTextBox1.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().Label22.Text)
                End If

            Case 6
                stringa_piattelli6 = stringa_pia
                GenericRisultati.getF_G_Risultati_Fitasc().aggiorno_risultati(6, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine6, "NN")
                GenericRisultati.getF_G_Risultati_Fitasc().salva_risultati(6)
                If serie_setting = "SF" Or serie_setting = "SQ" Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label30.Text = "+" & MaskedTextBox1.Text
                End If
                If serie_setting <> "F" Or (serie_setting = "F" And (tipo_cat = 1 Or tipo_cat = 3)) Then
                    GenericRisultati.getF_G_Risultati_Fitasc().Label30.Text = Val(MaskedTextBox1.Text) + Val(GenericRisultati.getF_G_Risultati_Fitasc().Label23.Text)
                End If

            ' Row 7 reuses stringa_piattelli1 and stringa_macchine1 but goes to the single-results
            ' form, with no label update.
            Case 7
                stringa_piattelli1 = stringa_pia
                'aggiorno la form 
                F_G_Risultati_Singolo_Fitasc.aggiorno_risultati_singolo(7, n_piatti_visibili, tipo_disciplina_form, stringa_pia, stringa_macchine1, "NN")
                F_G_Risultati_Singolo_Fitasc.salva_risultati_singolo()
        End Select
    End Sub
    ''' <summary>
    ''' Filters each typed character. A refused key is replaced with the Cancel control character
    ''' rather than marked as handled, and Backspace always passes.
    ''' </summary>
    Private Sub MaskBox_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles MaskedTextBox1.KeyPress
        Dim numeri As String = "0123456789"
        Dim numerivirgola As String = "0123456789,"
        Dim numeripunto As String = "0123456789."
        Dim x As Integer
        Dim virg As Integer = 0


        If e.KeyChar <> ChrW(Keys.Back) Then
            If _ncifre_dec = 0 Then
                If numeri.Contains(e.KeyChar) = False Then
                    e.KeyChar = ChrW(Keys.Cancel)
                Else
                    ' At the digit limit, a digit is still accepted when the whole text is
                    ' selected, since typing then replaces it.
                    If MaskedTextBox1.TextLength >= _ncifre_int And MaskedTextBox1.SelectedText <> MaskedTextBox1.Text Then
                        e.KeyChar = ChrW(Keys.Cancel)
                    Else

                    End If
                End If
            Else
                ' A vg_sep of 0 selects the comma as the separator; any other value selects the
                ' point.
                If vg_sep = 0 Then
                    If numerivirgola.Contains(e.KeyChar) = False Then
                        e.KeyChar = ChrW(Keys.Cancel)
                        Exit Sub
                    End If
                    ' virg becomes 1 when the text already has a comma, and x then holds its
                    ' position.
                    For x = 1 To MaskedTextBox1.TextLength
                        If Mid(MaskedTextBox1.Text, x, 1) = "," Then

                            virg = 1
                            Exit For
                        End If
                    Next

                    If e.KeyChar = "," Then
                        If virg = 1 Then
                            e.KeyChar = ChrW(Keys.Cancel)
                        Else
                            ' A virg of 2 marks a first separator being typed, which skips both
                            ' limits below.
                            virg = 2

                        End If
                    End If
                    ' Before a separator exists, a digit beyond ncifre_int is refused. With
                    ' ncifre_int 3 and "123", a fourth digit is refused but a comma passes. Both
                    ' limits look only at the text length, not at the caret position.
                    If virg = 0 Then
                        If (MaskedTextBox1.TextLength + 1) > _ncifre_int Then
                            e.KeyChar = ChrW(Keys.Cancel)
                        End If
                    End If
                    If virg = 1 Then
                        ' TextLength - x counts the decimals after the comma. With ncifre_dec 1,
                        ' "2,5" gives 3 - 2 = 1, so another digit is refused.
                        If (MaskedTextBox1.TextLength - x) >= _ncifre_dec Then
                            e.KeyChar = ChrW(Keys.Cancel)
                        End If
                    End If
                Else
                    ' The point branch mirrors the comma branch.
                    If numeripunto.Contains(e.KeyChar) = False Then
                        e.KeyChar = ChrW(Keys.Cancel)
                        Exit Sub
                    End If

                    For x = 1 To MaskedTextBox1.TextLength
                        If Mid(MaskedTextBox1.Text, x, 1) = "." Then
                            virg = 1
                            Exit For
                        End If
                    Next

                    If e.KeyChar = "." Then
                        If virg = 1 Then
                            e.KeyChar = ChrW(Keys.Cancel)
                        Else
                            virg = 2
                        End If
                    End If
                    If virg = 0 Then
                        If (MaskedTextBox1.TextLength + 1) > _ncifre_int Then

                            e.KeyChar = ChrW(Keys.Cancel)
                        End If
                    End If
                    If virg = 1 Then
                        ' x is the position of the point, so TextLength - x is the number of
                        ' decimals typed. Example: ncifre_dec = 2 and "1.45" give 4 - 2 = 2, so
                        ' the key is refused.
                        If (MaskedTextBox1.TextLength - x) >= _ncifre_dec Then
                            e.KeyChar = ChrW(Keys.Cancel)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Text at the moment of Enter, after a zero value has been blanked. Cases 32, 33 and 333
    ''' compare against it.
    ''' </summary>
    Private valore_ingresso As String
    Private Sub MaskedTextBox1_Enter(sender As Object, e As EventArgs) Handles MaskedTextBox1.Enter
        ' A zero value is cleared so the user types into an empty box. On Leave, several tipos put
        ' 0 or a default back.
        If Val(MaskedTextBox1.Text) = 0 Then
            MaskedTextBox1.Text = ""
        End If
        valore_ingresso = MaskedTextBox1.Text
    End Sub

    ''' <summary>
    ''' Maximum number of integer digits accepted by KeyPress, and the padding width used on Leave.
    ''' </summary>
    Private _ncifre_int As Integer
    Property ncifre_int() As Integer
        Get
            Return _ncifre_int
        End Get
        Set(ByVal value As Integer)
            _ncifre_int = value
        End Set
    End Property
    ''' <summary>
    ''' Maximum number of decimal digits; 0 makes the box integer-only, with no separator accepted.
    ''' </summary>
    Private _ncifre_dec As Integer
    Property ncifre_dec() As Integer
        Get
            Return _ncifre_dec
        End Get
        Set(ByVal value As Integer)
            _ncifre_dec = value
        End Set
    End Property
    ''' <summary>
    ''' When 1, Leave left-pads the integer part with zeros up to ncifre_int.
    ''' </summary>
    Private _cifre_fisse As Integer
    Property cifre_fisse() As Integer
        Get
            Return _cifre_fisse
        End Get
        Set(ByVal value As Integer)
            _cifre_fisse = value
        End Set
    End Property
    ''' <summary>
    ''' Selects the action run in MaskedTextBox1_Leave.
    ''' </summary>
    Private _tipo As Integer
    Property tipo() As Integer
        Get
            Return _tipo
        End Get
        Set(ByVal value As Integer)
            _tipo = value
        End Set
    End Property
    ''' <summary>
    ''' Names of tipo values that some designers set. None of them selects a case in
    ''' MaskedTextBox1_Leave, so such a box only pads its digits.
    ''' </summary>
    Public Enum TipoMaschera
        Solo_numero_intero
        Solo_numero_interno_obbligatorio
    End Enum
    ''' <summary>
    ''' Its members have the values 0 and 1, which also match no case in MaskedTextBox1_Leave.
    ''' </summary>
    Public Enum Tipo_Mask
        Numero_Intero
        Intero1
    End Enum
    ''' <summary>
    ''' num_ro has the value 0, which matches no case in MaskedTextBox1_Leave.
    ''' </summary>
    Public Enum Tipo_gruppo
        num_ro
    End Enum
End Class
