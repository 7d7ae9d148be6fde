''' <summary>
''' Runs a step-by-step wizard form that either builds a new price list of amounts in
''' tab_gare_iscrizioni or selects an existing one. The list holds one set of amounts or one set per
''' category/qualification criterion. Each step method sets the step number flag_wizard, encodes its
''' whole screen as a semicolon-separated record in stringa, and starts Timer1. The timer fades the
''' form out, passes the decoded fields to aggiorno_form, then fades it back in. Button1 stores the
''' answers for the current step in stringa_wizard and calls the next step; Button2 calls the
''' previous one. The chosen or newly written list code is left in vg_eco_iscrizione.
''' </summary>
Public Class W_1
    ''' <summary>
    ''' Selects the flow. Only "Economical" gets any behaviour in Load, Button1 and Button2, so with
    ''' any other value the form shows no step.
    ''' </summary>
    Private _tipo_wizard As String = String.Empty
    ''' <summary>
    ''' Current opacity during a step change. It falls by 0.05 per tick to 0, then rises back to 1.
    ''' </summary>
    Private dissolvenza As Double
    ''' <summary>
    ''' "scende" while fading out before the controls are swapped, "sale" while fading back in.
    ''' Button1 ignores clicks during "scende".
    ''' </summary>
    Private verso As String
    ''' <summary>
    ''' Row index used by two loops: into dt_criteri_esistenti for per-criterion amounts (step 6),
    ''' and into dt_listini_esistenti when stepping through existing lists (step 7). Each loop's
    ''' entry point sets it to 0.
    ''' </summary>
    Private indice_tipo As Integer
    ''' <summary>
    ''' Criteria read in step 5. Their row order fixes which stringa_wizard slot each criterion's
    ''' amounts use.
    ''' </summary>
    Private dt_criteri_esistenti As DataTable
    ''' <summary>
    ''' Distinct (cod_iscriz, tipologia) pairs, reloaded by eco_apertura every time the flow
    ''' restarts at its first step.
    ''' </summary>
    Private dt_listini_esistenti As DataTable


    Sub New(ByVal tipo_wizard As String)
        InitializeComponent()
        _tipo_wizard = tipo_wizard
    End Sub
    Private Sub W_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new

        Timer1.Enabled = False

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        Button1.Text = ">>"
        Button2.Text = "<<"
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Esci

        Dim s As String = ""
        ' The path is relative to the program folder, so if wizard.gif is absent Image.FromFile
        ' throws and Load fails.
        s = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/wizard.gif")
        PictureBox1.Image = Image.FromFile(s)

        ' F1 help uses the Italian file for vg_lingua 1 and the English file otherwise. If that
        ' file is absent, no help is attached to the form.
        Select Case vg_lingua
            Case Is = 1
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    HelpProvider1.SetHelpKeyword(Me, TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_WIZARD)
                End If
            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    HelpProvider1.SetHelpKeyword(Me, TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___WIZARD)
                End If
        End Select

        ' The first step has nothing to go back to, so Back starts disabled here. Every later
        ' screen resets it from record field 24 through aggiorno_form.
        If flag_wizard = 1 Then
            Button2.Enabled = False
        Else
            Button2.Enabled = True
        End If

        Me.Text = "Wizard - " & _tipo_wizard

        Select Case _tipo_wizard
            Case Is = "Economical"
                ' Re-dimensioning clears answers from any earlier run. Slot layout: 1 is the list
                ' name and 2 the selection mode. Slots 3..7 and 308 hold the single-set amounts;
                ' in per-criterion mode, 3 holds the criterion count instead. Per criterion there
                ' are blocks of 50 slots: 8, 58, 108, 158 and 208 for the five amounts, 258 for
                ' the criterion name, and 309 for the finals amount.
                ReDim stringa_wizard(360)
                eco_apertura()
            Case Is = ""
        End Select
    End Sub

    ''' <summary>
    ''' Dispatches on flag_wizard, the step currently on screen. It checks that step's input, copies
    ''' it into stringa_wizard, and either calls the method that draws the next step or saves and
    ''' closes on the last one.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Until the fade-out ends, the controls still belong to the previous step.
        If Timer1.Enabled AndAlso verso = "scende" Then
            Exit Sub
        End If
        Select Case _tipo_wizard
            Case Is = "Economical"
                Select Case flag_wizard
                    Case Is = 1
                        ' Step 1: new list or copy of an existing one. A click with neither choice
                        ' selected is ignored.
                        If RadioButton1.Checked = False And RadioButton2.Checked = False Then
                            Exit Sub
                        End If
                        If RadioButton1.Checked = True Then
                            'nuovo
                            eco_scelta_nome_listino_nuovo()
                        Else
                            ' The walk through existing lists starts at their first row.
                            indice_tipo = 0
                            eco_scelta_vecchio_listino()
                        End If
                    Case Is = 2
                        ' Step 2: the name is required. It is kept in slot 1 so that Back can
                        ' refill TextBox1.
                        If TextBox1.Text = "" Then
                            Exit Sub
                        End If
                        stringa_wizard(1) = TextBox1.Text
                        eco_scelta_tipologia()
                    Case Is = 3
                        ' Step 3: mode 0 means one set of amounts. Mode 1 is only a marker until
                        ' step 5 replaces it with 2, 3 or 4.
                        If RadioButton1.Checked = False And RadioButton2.Checked = False Then
                            Exit Sub
                        End If
                        If RadioButton1.Checked = True Then
                            'selezione unica
                            stringa_wizard(2) = 0
                            eco_selezione_unica()
                        Else
                            'selezione per tipologia
                            stringa_wizard(2) = 1
                            eco_selezione_tipologia()
                        End If
                    Case Is = 4
                        ' Step 4: only TextBox2 must be non-empty; the other amounts are stored as
                        ' typed, even if empty. When TextBox2 is empty the form closes without
                        ' writing anything.
                        If TextBox2.Text <> "" Then
                            stringa_wizard(3) = TextBox2.Text
                            stringa_wizard(4) = TextBox3.Text
                            stringa_wizard(5) = TextBox4.Text
                            stringa_wizard(6) = TextBox5.Text
                            stringa_wizard(7) = TextBox6.Text
                            stringa_wizard(308) = TextBox7.Text
                            eco_salvo_nuovo_listino_su_tab()
                        End If
                        MyBase.Close()
                    Case Is = 5
                        ' RadioButton3 is hidden on this screen, so the combined
                        ' category/qualification option sits on RadioButton4.
                        If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton4.Checked = False Then
                            Exit Sub
                        End If
                        If RadioButton1.Checked = True Then
                            'pari categoria
                            stringa_wizard(2) = 2
                        End If
                        If RadioButton2.Checked = True Then
                            'pari qualifica
                            stringa_wizard(2) = 3
                        End If
                        If RadioButton4.Checked = True Then
                            'pari cat/qua
                            stringa_wizard(2) = 4
                        End If
                        ' Mode 2 loads CAT criteria, 3 loads QUA criteria, and 4 loads both. Each
                        ' set is sorted by criterio.
                        Select Case stringa_wizard(2)
                            Case Is = 2
                                dt_criteri_esistenti = GetTable("SELECT * FROM tab_gare_criteri WHERE tipo_criterio='CAT' ORDER BY criterio ASC")
                            Case Is = 3
                                dt_criteri_esistenti = GetTable("SELECT * FROM tab_gare_criteri WHERE tipo_criterio='QUA' ORDER BY criterio ASC")
                            Case Else
                                dt_criteri_esistenti = GetTable("SELECT * FROM tab_gare_criteri WHERE tipo_criterio='QUA' OR tipo_criterio='CAT' ORDER BY criterio ASC")
                        End Select
                        If dt_criteri_esistenti.Rows.Count > 0 Then
                            ' Each per-criterion field has a block of 50 slots, so the count is
                            ' capped at 50. With 73 criteria, for example, only rows 0..49 get a
                            ' screen.
                            If dt_criteri_esistenti.Rows.Count > 50 Then
                                stringa_wizard(3) = 50
                            Else
                                stringa_wizard(3) = dt_criteri_esistenti.Rows.Count
                            End If
                            indice_tipo = 0
                            eco_prezzo_tipologia()
                        Else
                            ' When no criteria of the chosen kind exist, the flow switches to
                            ' single-set mode and its screen.
                            stringa_wizard(2) = 0
                            eco_selezione_unica()
                        End If
                    Case Is = 6
                        ' Step 6 stores the amounts of criterion indice_tipo at that offset in
                        ' each block. For example, index 2 uses slots 10, 60, 110, 160, 210, 260
                        ' and 311.
                        If TextBox2.Text = "" Then
                            Exit Sub
                        End If
                        stringa_wizard(8 + indice_tipo) = TextBox2.Text
                        stringa_wizard(58 + indice_tipo) = TextBox3.Text
                        stringa_wizard(108 + indice_tipo) = TextBox4.Text
                        stringa_wizard(158 + indice_tipo) = TextBox5.Text
                        stringa_wizard(208 + indice_tipo) = TextBox6.Text
                        ' The criterion name comes from the table row, not from a box, so the row
                        ' order loaded in step 5 must not change between screens.
                        stringa_wizard(258 + indice_tipo) = dt_criteri_esistenti.Rows(indice_tipo).Item("criterio")
                        stringa_wizard(309 + indice_tipo) = TextBox7.Text
                        indice_tipo += 1
                        ' Once stringa_wizard(3) criteria have been filled, the list is written
                        ' and the form closes.
                        If indice_tipo >= stringa_wizard(3) Then
                            eco_salvo_nuovo_listino_su_tab()
                            MyBase.Close()
                            Exit Sub
                        End If
                        eco_prezzo_tipologia()
                    Case Is = 7
                        'vecchio
                        If RadioButton1.Checked = False And RadioButton2.Checked = False Then
                            Exit Sub
                        End If
                        ' Step 7: RadioButton1 moves on to the next existing list, wrapping from
                        ' the last row back to row 0. RadioButton2 takes the shown list's code and
                        ' closes without writing anything.
                        If RadioButton1.Checked = True Then
                            indice_tipo += 1
                            If indice_tipo >= dt_listini_esistenti.Rows.Count Then
                                indice_tipo = 0
                            End If
                            eco_scelta_vecchio_listino()
                        Else
                            vg_eco_iscrizione = dt_listini_esistenti.Rows(indice_tipo).Item("cod_iscriz")
                            MyBase.Close()
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Back redraws the previous step chosen by flag_wizard. Answers already stored stay in
    ''' stringa_wizard. Only the name step, and TextBox4/TextBox5 in step 6, are refilled from them.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Select Case _tipo_wizard
            Case Is = "Economical"
                Select Case flag_wizard
                    ' Going back from the name step reruns eco_apertura, which queries again. With
                    ' no existing lists it lands on the name step again.
                    Case Is = 2, 16
                        flag_wizard = 1
                        eco_apertura()
                        Exit Sub
                    Case Is = 3
                        eco_scelta_nome_listino_nuovo()
                    Case Is = 4, 5
                        eco_scelta_tipologia()
                    Case Is = 6
                        ' At the first criterion Back returns to the mode choice. Otherwise it
                        ' redraws the previous criterion, whose amounts must be typed again apart
                        ' from the prefill done in eco_prezzo_tipologia.
                        If indice_tipo = 0 Then
                            eco_scelta_tipologia()
                        Else
                            indice_tipo -= 1
                            eco_prezzo_tipologia()
                        End If
                    Case Is = 7
                        If indice_tipo = 0 Then
                            'se e la prima volta torno ad inizio wizard
                            flag_wizard = 1
                            eco_apertura()
                            Exit Sub
                        Else
                            indice_tipo -= 1
                            eco_scelta_vecchio_listino()
                        End If
                End Select

        End Select
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' 9999 lies outside the step numbers 1..7 used by the step methods, so after this exit the
        ' flag names no step.
        flag_wizard = 9999
        MyBase.Close()
    End Sub

    Private Sub eco_apertura()
        'controllo se ci sono listini definiti
        dt_listini_esistenti = GetTable("SELECT DISTINCT cod_iscriz, tipologia FROM tab_gare_iscrizioni ORDER BY cod_iscriz ASC")
        If dt_listini_esistenti.Rows.Count > 0 Then
            'se uno o piu chiedo se devo fare un nuovo listino, oppure se voglio copiare da uno esistente
            eco_vecchio_nuovo()
        Else
            '----devo fare un nuovo listino
            eco_scelta_nome_listino_nuovo()
        End If
    End Sub

    ''' <summary>
    ''' Step 1 screen. Every step method builds the same 28-field record: 0 question, 1-8 radio
    ''' texts, 9 preselected radio, 10-15 and 26 box labels, 16-21 and 27 box texts, 22 progress, 23
    ''' focus box, 24 Back enabled, 25 note. Here fields 1-2 hold the two choices, radio 1 is
    ''' preselected, progress is 2, focus is 0 (Button1) and Back is off.
    ''' </summary>
    Private Sub eco_vecchio_nuovo()
        flag_wizard = 1
        stringa = Resources.Master.Resources.stringhe.wizard_listino1
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.wizard_listino2
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.wizard_listino3
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + "1"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "2;" & "0;" & "0"
        stringa = stringa + ";"
        stringa = stringa & ";" & ";"
        verso = "scende"
        ' Starting at 0.05 instead of 1 means the first tick already reaches 0 and swaps the
        ' controls, so this screen appears with almost no fade-out.
        dissolvenza = 0.05
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Step 2 shows only TextBox1: label from field 10, text from field 16, focus from field 23 =
    ''' 1, progress 10.
    ''' </summary>
    Private Sub eco_scelta_nome_listino_nuovo()
        flag_wizard = 2
        stringa = Resources.Master.Resources.stringhe.F_G_Gare_Eco_msg1
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "0"
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.wizard_listino2 & ";" & ";" & ";" & ";" & ";"
        ' Appending "" turns a slot that was never set (first visit) into empty text.
        stringa = stringa & ";" & Replace(stringa_wizard(1) & "", ";", ChrW(31)) & ";" & ";" & ";" & ";" & ";"
        stringa = stringa & ";" & "10;1;" & "1"
        stringa = stringa + ";"
        stringa = stringa & ";" & ";"
        attiva_timer1()
    End Sub
    ''' <summary>
    ''' Step 3: two choices on radio 1 and 2, the first preselected, progress 20, Back enabled.
    ''' </summary>
    Private Sub eco_scelta_tipologia()
        flag_wizard = 3
        stringa = Resources.Master.Resources.stringhe.wizard_listino13
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.DC_Squadre_msg4
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.DC_Squadre_msg5
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + "1"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "20;" & "0;" & "1"
        stringa = stringa + ";"
        stringa = stringa & ";" & ";"
        attiva_timer1()
    End Sub
    ''' <summary>
    ''' Step 4: field 10 is empty, so TextBox1 stays hidden and TextBox2..TextBox6 get the five
    ''' amount labels. Field 26 labels TextBox7, field 25 fills the note Label8, focus goes to
    ''' TextBox2 (field 23 = 2), and progress is 50.
    ''' </summary>
    Private Sub eco_selezione_unica()
        flag_wizard = 4
        stringa = Resources.Master.Resources.stringhe.wizard_listino4 & " - " & vg_valuta
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "0"
        stringa = stringa & ";" & ";" & Resources.Master.Resources.stringhe.Generic_Iscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ReIscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ServCampo & ";" & Resources.Master.Resources.stringhe.Generic_Cauzione & ";" & Resources.Master.Resources.stringhe.Generic_Reintegro
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "50;" & "2;" & "1"
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.wizard_listino7 & vbCrLf & Resources.Master.Resources.stringhe.wizard_listino9 & vbCrLf & Resources.Master.Resources.stringhe.wizard_listino11
        stringa = stringa + ";" & Resources.Master.Resources.stringhe.Generic_Finale & ";"
        attiva_timer1()
    End Sub
    ''' <summary>
    ''' Step 5: field 3 is left empty, so RadioButton3 is hidden and the combined option appears on
    ''' RadioButton4. Progress is 65.
    ''' </summary>
    Private Sub eco_selezione_tipologia()
        flag_wizard = 5
        stringa = Resources.Master.Resources.stringhe.wizard_listino14
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.Generic_Categoria
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.Generic_Qualifica & ";"
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.intest_cat & "/" & Resources.Master.Resources.stringhe.intest_qua & ";" & ";" & ";" & ";"
        stringa = stringa + ";" + "1"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "65;" & "0;" & "1"
        stringa = stringa + ";"
        stringa = stringa & ";" & ";"
        attiva_timer1()
    End Sub
    ''' <summary>
    ''' Step 6, drawn once per criterion. The question shows row indice_tipo of
    ''' dt_criteri_esistenti, and the boxes match step 4.
    ''' </summary>
    Private Sub eco_prezzo_tipologia()
        flag_wizard = 6
        stringa = Resources.Master.Resources.stringhe.wizard_listino17 & ": " & dt_criteri_esistenti.Rows(indice_tipo).Item("tipo_criterio") & " - " & dt_criteri_esistenti.Rows(indice_tipo).Item("criterio") & " / " & dt_criteri_esistenti.Rows(indice_tipo).Item("descrizione")
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" & "0"
        stringa = stringa & ";" & ";" & Resources.Master.Resources.stringhe.Generic_Iscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ReIscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ServCampo & ";" & Resources.Master.Resources.stringhe.Generic_Cauzione & ";" & Resources.Master.Resources.stringhe.Generic_Reintegro
        ' From the second criterion on, fields 19 and 20 prefill TextBox4 and TextBox5 with the
        ' previous criterion's values, since slot 107 + i equals 108 + (i - 1).
        If indice_tipo = 0 Then
            stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        Else
            stringa = stringa + ";" + ";" + ";" + ";" + stringa_wizard(107 + indice_tipo) + ";" + stringa_wizard(157 + indice_tipo) + ";"
        End If
        ' Progress runs from 70 up to below 100. For example, 4 criteria at index 2 give 70 + 0.5
        ' * 30 = 85. The division is floating point, and Timer1_Tick turns the text back into a
        ' number with Val.
        stringa = stringa & ";" & (70 + (indice_tipo / stringa_wizard(3)) * 30) & ";2;1"
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.wizard_listino7 & vbCrLf & Resources.Master.Resources.stringhe.wizard_listino9 & vbCrLf & Resources.Master.Resources.stringhe.wizard_listino11
        stringa = stringa + ";" & Resources.Master.Resources.stringhe.Generic_Finale & ";"
        attiva_timer1()
    End Sub
    ''' <summary>
    ''' Step 7 asks about existing list indice_tipo, showing its tipologia followed by " ?". Radio 1
    ''' is preselected and progress is 60.
    ''' </summary>
    Private Sub eco_scelta_vecchio_listino()
        flag_wizard = 7
        stringa = Replace(dt_listini_esistenti.Rows(indice_tipo).Item("tipologia") & " ?", ";", ChrW(31))
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.DC_Squadre_msg4
        stringa = stringa & ";" & Resources.Master.Resources.stringhe.DC_Squadre_msg5
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + "1"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + ";" + ";" + ";" + ";" + ";"
        stringa = stringa + ";" + "60;" + "0;" + "1"
        stringa = stringa + ";"
        stringa = stringa + ";" + ";"
        attiva_timer1()
    End Sub
    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a '...' SQL literal; for example,
    ''' l'anno becomes l''anno.
    ''' </summary>
    Private Function testo_sql(ByVal valore As String) As String
        Return Replace(valore, "'", "''")
    End Function
    ''' <summary>
    ''' Writes the new list in four steps. It first removes lists with the same name, then picks a
    ''' free code. It then inserts one row in mode 0 or one row per criterion. Finally it puts the
    ''' code in vg_eco_iscrizione.
    ''' </summary>
    Private Sub eco_salvo_nuovo_listino_su_tab()
        Dim par As New parametri_operate_db
        Dim dt_campionato As DataTable
        dt_campionato = GetTable("SELECT DISTINCT cod_iscriz, tipologia FROM tab_gare_iscrizioni")
        If dt_campionato.Rows.Count > 0 Then
            For r As Integer = 0 To dt_campionato.Rows.Count - 1
                ' A list whose tipologia equals the new name is replaced: all rows with its code
                ' are deleted.
                If dt_campionato.Rows(r).Item("tipologia") = stringa_wizard(1) Then
                    par.query_operate = "DELETE FROM tab_gare_iscrizioni WHERE cod_iscriz = " & dt_campionato.Rows(r).Item("cod_iscriz")
                    operate_db_multi(par)
                End If
            Next
        End If
        Dim flay As Integer
        Dim trovato As Integer
        Dim cont_codice_nuovo As Integer
        ' Picks the smallest positive code missing from the codes read above. Codes 1, 2, 4 give
        ' 3; codes 1, 2, 3 let the loop finish with flay = 4, one past its end value. The table
        ' was read before the deletes, so a replaced list's code still counts as taken.
        If dt_campionato.Rows.Count > 0 Then
            For flay = 1 To dt_campionato.Rows.Count
                trovato = 0
                For t As Integer = 0 To dt_campionato.Rows.Count - 1
                    If dt_campionato.Rows(t).Item("cod_iscriz") = flay Then
                        trovato = 1
                        Exit For
                    End If
                Next
                If trovato = 0 Then
                    Exit For
                End If
            Next
            cont_codice_nuovo = flay
        Else
            cont_codice_nuovo = 1
        End If

        Dim par_ As New parametri_operate_db
        ' Mode 0 writes one row. Its attributo is the Iscrizione resource text, cat_qua is 0, and
        ' finali comes from slot 308.
        If stringa_wizard(2) = 0 Then
            par_.query_operate = "INSERT INTO tab_gare_iscrizioni (attributo, iscrizione, reiscrizione1, serviziocampo, cauzione, reintegro, cod_iscriz, tipologia, cat_qua, finali) values ('" & testo_sql(Resources.Master.Resources.stringhe.Generic_Iscrizione) & "' ,'" & testo_sql(stringa_wizard(3)) & "' ,'" & testo_sql(stringa_wizard(4)) & "' ,'" & testo_sql(stringa_wizard(5)) & "' ,'" & testo_sql(stringa_wizard(6)) & "' ,'" & testo_sql(stringa_wizard(7)) & "' ," & cont_codice_nuovo & " ,'" & testo_sql(stringa_wizard(1)) & "', " & 0 & ",'" & testo_sql(stringa_wizard(308)) & "')"
            operate_db_multi(par_)
        Else
            ' Per-criterion modes write one row for each criterion slot that has a name. Attributo
            ' holds the criterion, cat_qua holds mode 2, 3 or 4, and all rows share the new code.
            For tu As Integer = 1 To stringa_wizard(3)
                If stringa_wizard(tu - 1 + 258) <> "" Then
                    par_.query_operate = "INSERT INTO tab_gare_iscrizioni (attributo, iscrizione, reiscrizione1, serviziocampo, cauzione, reintegro, cod_iscriz, tipologia, cat_qua, finali) values ('" & testo_sql(stringa_wizard(tu - 1 + 258)) & "' ,'" & testo_sql(stringa_wizard(tu - 1 + 8)) & "' ,'" & testo_sql(stringa_wizard(tu - 1 + 58)) & "' ,'" & testo_sql(stringa_wizard(tu - 1 + 108)) & "' ,'" & testo_sql(stringa_wizard(tu - 1 + 158)) & "' ,'" & testo_sql(stringa_wizard(tu - 1 + 208)) & "' ," & cont_codice_nuovo & " ,'" & testo_sql(stringa_wizard(1)) & "', " & stringa_wizard(2) & ",'" & testo_sql(stringa_wizard(tu - 1 + 309)) & "')"
                    operate_db_multi(par_)
                End If
            Next
        End If
        If stringa_wizard(14) > 0 Then
        End If
        ' Step 7 sets this same variable for an existing list, so both paths end with the chosen
        ' code in it.
        vg_eco_iscrizione = cont_codice_nuovo
    End Sub
    ''' <summary>
    ''' Starts a full fade-out from opacity 1. stringa must already hold the next screen, because
    ''' the timer reads it only when opacity reaches 0.
    ''' </summary>
    Private Sub attiva_timer1()
        verso = "scende"
        dissolvenza = 1
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Each tick moves opacity by 0.05, so a full fade-out or fade-in takes about 20 ticks.
    ''' Controls are rebuilt only at opacity 0; then the direction flips, and the timer stops once
    ''' the form is fully opaque.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If verso = "scende" Then
            dissolvenza -= 0.05
            Me.Opacity = dissolvenza
            If dissolvenza <= 0 Then
                ' Fields 26 and 27 belong to TextBox7 and are passed out of order. Every step
                ' string needs at least 28 fields. A semicolon inside a field text is written as
                ' ChrW(31) and restored here, or all later fields would shift.
                Dim vettore_() As String = Split(stringa, ";")
                For i As Integer = 0 To vettore_.Length - 1
                    vettore_(i) = vettore_(i).Replace(ChrW(31), ";")
                Next
                ' Val returns 0 for an empty field. An empty preselect, progress, focus or Back
                ' field therefore means no radio, 0, Button1 and Back disabled.
                aggiorno_form(vettore_(0), vettore_(1), vettore_(2), vettore_(3), vettore_(4), vettore_(5), vettore_(6), vettore_(7), vettore_(8), Val(vettore_(9)), vettore_(10), vettore_(11), vettore_(12), vettore_(13), vettore_(14), vettore_(15), vettore_(26), vettore_(16), vettore_(17), vettore_(18), vettore_(19), vettore_(20), vettore_(21), vettore_(27), Val(vettore_(22)), Val(vettore_(23)), Val(vettore_(24)), vettore_(25))
                verso = "sale"
            End If
        Else
            dissolvenza += 0.05
            Me.Opacity = dissolvenza
            If dissolvenza >= 1 Then
                Timer1.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Redraws the one shared set of controls for a step. Everything is hidden first and the texts
    ''' are assigned. A control is then shown only when its text, or for a box its label, is
    ''' non-empty.
    ''' </summary>
    Private Sub aggiorno_form(ByVal domanda_principale As String, ByVal rb1 As String, ByVal rb2 As String, ByVal rb3 As String, ByVal rb4 As String, ByVal rb5 As String, ByVal rb6 As String, ByVal rb7 As String, ByVal rb8 As String, ByVal rb_select As Integer, ByVal txt1_lab As String, ByVal txt2_lab As String, ByVal txt3_lab As String, ByVal txt4_lab As String, ByVal txt5_lab As String, ByVal txt6_lab As String, ByVal txt7_lab As String, ByVal txt1_txt As String, ByVal txt2_txt As String, ByVal txt3_txt As String, ByVal txt4_txt As String, ByVal txt5_txt As String, ByVal txt6_txt As String, ByVal txt7_txt As String, ByVal barra As Integer, ByVal setto_focus_txt As Integer, ByVal back As Integer, ByVal txt8_lab As String)
        Label1.Text = domanda_principale
        RadioButton1.Visible = False
        RadioButton2.Visible = False
        RadioButton3.Visible = False
        RadioButton4.Visible = False
        RadioButton5.Visible = False
        RadioButton6.Visible = False
        RadioButton7.Visible = False
        RadioButton8.Visible = False
        RadioButton1.Text = rb1
        RadioButton2.Text = rb2
        RadioButton3.Text = rb3
        RadioButton4.Text = rb4
        RadioButton5.Text = rb5
        RadioButton6.Text = rb6
        RadioButton7.Text = rb7
        RadioButton8.Text = rb8
        If rb1 <> "" Then
            RadioButton1.Visible = True
        End If
        If rb2 <> "" Then
            RadioButton2.Visible = True
        End If
        If rb3 <> "" Then
            RadioButton3.Visible = True
        End If
        If rb4 <> "" Then
            RadioButton4.Visible = True
        End If
        If rb5 <> "" Then
            RadioButton5.Visible = True
        End If
        If rb6 <> "" Then
            RadioButton6.Visible = True
        End If
        If rb7 <> "" Then
            RadioButton7.Visible = True
        End If
        If rb8 <> "" Then
            RadioButton8.Visible = True
        End If

        ' All radios are cleared first, so rb_select 1..8 leaves exactly that radio checked and
        ' any other value leaves none checked.
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        RadioButton7.Checked = False
        RadioButton8.Checked = False
        Select Case rb_select
            Case Is = 1
                RadioButton1.Checked = True
            Case Is = 2
                RadioButton2.Checked = True
            Case Is = 3
                RadioButton3.Checked = True
            Case Is = 4
                RadioButton4.Checked = True
            Case Is = 5
                RadioButton5.Checked = True
            Case Is = 6
                RadioButton6.Checked = True
            Case Is = 7
                RadioButton7.Checked = True
            Case Is = 8
                RadioButton8.Checked = True
        End Select

        Label7.Visible = False
        TextBox1.Visible = False
        Label2.Visible = False
        TextBox2.Visible = False
        Label3.Visible = False
        TextBox3.Visible = False
        Label4.Visible = False
        TextBox4.Visible = False
        Label5.Visible = False
        TextBox5.Visible = False
        Label6.Visible = False
        TextBox6.Visible = False
        Label9.Visible = False
        TextBox7.Visible = False

        Label7.Text = txt1_lab
        Label2.Text = txt2_lab
        Label3.Text = txt3_lab
        Label4.Text = txt4_lab
        Label5.Text = txt5_lab
        Label6.Text = txt6_lab
        Label9.Text = txt7_lab
        TextBox1.Text = txt1_txt
        TextBox2.Text = txt2_txt
        TextBox3.Text = txt3_txt
        TextBox4.Text = txt4_txt
        TextBox5.Text = txt5_txt
        TextBox6.Text = txt6_txt
        TextBox7.Text = txt7_txt

        ' A box is shown together with its label. A box whose label is empty stays hidden even if
        ' it was given text.
        If txt1_lab <> "" Then
            Label7.Visible = True
            TextBox1.Visible = True
        End If
        If txt2_lab <> "" Then
            Label2.Visible = True
            TextBox2.Visible = True
        End If
        If txt3_lab <> "" Then
            Label3.Visible = True
            TextBox3.Visible = True
        End If
        If txt4_lab <> "" Then
            Label4.Visible = True
            TextBox4.Visible = True
        End If
        If txt5_lab <> "" Then
            Label5.Visible = True
            TextBox5.Visible = True
        End If
        If txt6_lab <> "" Then
            Label6.Visible = True
            TextBox6.Visible = True
        End If
        If txt7_lab <> "" Then
            Label9.Visible = True
            TextBox7.Visible = True
        End If
        Label8.Visible = False
        Label8.Text = txt8_lab
        If txt8_lab <> "" Then
            Label8.Visible = True
        End If

        ' The step methods pass values from 2 up to below 100.
        ProgressBar1.Value = barra
        ' Focus value 7 has no case, so TextBox7 is never focused from here. 0 and every unlisted
        ' value select Button1.
        Select Case setto_focus_txt
            Case Is = 1
                If TextBox1.CanSelect Then TextBox1.Select()
            Case Is = 2
                If TextBox2.CanSelect Then TextBox2.Select()
            Case Is = 3
                If TextBox3.CanSelect Then TextBox3.Select()
            Case Is = 4
                If TextBox4.CanSelect Then TextBox4.Select()
            Case Is = 5
                If TextBox5.CanSelect Then TextBox5.Select()
            Case Is = 6
                If TextBox6.CanSelect Then TextBox6.Select()
            Case Else
                If Button1.CanSelect Then Button1.Select()
        End Select

        ' A Back flag of 0 disables Button2 for this screen; any other value enables it.
        If back = 0 Then
            Button2.Enabled = False
        Else
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Limits TextBox2 (slot 3, or block 8 per criterion) to digits and one kind of decimal mark: a
    ''' comma when vg_sep is 0, a dot otherwise. Backspace always passes. Repeated marks are not
    ''' blocked here; the Leave handler normalises the result.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        Dim validKey1 As String = "0123456789"
        Dim validKey2 As String = "0123456789,"
        Dim validKey3 As String = "0123456789."

        '-- Bypassare il tasto backspace
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        '-- Controlla la lista di caratteri permessi
        'rendo visibile solo la virgola
        If vg_sep = 0 Then
            If Not validKey2.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        Else
            If Not validKey3.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        End If

    End Sub
    ''' <summary>
    ''' Any text that IsNumeric rejects, empty text included, becomes 0. The value is then rewritten
    ''' with two decimals and the current culture's group mark; under a dot-decimal culture, 1234.5
    ''' shows as 1,234.50.
    ''' </summary>
    Private Sub TextBox2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Leave
        If Not IsNumeric(TextBox2.Text) Then
            TextBox2.Text = 0
        End If
        Dim u As Double = TextBox2.Text

        TextBox2.Text = String.Format("{0:n2}", u)

    End Sub
    ''' <summary>
    ''' Same filter as TextBox2_KeyPress, for TextBox3 (slot 4, or block 58).
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        Dim validKey1 As String = "0123456789"
        Dim validKey2 As String = "0123456789,"
        Dim validKey3 As String = "0123456789."

        '-- Bypassare il tasto backspace
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        '-- Controlla la lista di caratteri permessi
        'rendo visibile solo la virgola
        If vg_sep = 0 Then
            If Not validKey2.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        Else
            If Not validKey3.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox2_Leave.
    ''' </summary>
    Private Sub TextBox3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.Leave
        If Not IsNumeric(TextBox3.Text) Then
            TextBox3.Text = 0
        End If
        Dim u As Double = TextBox3.Text

        TextBox3.Text = String.Format("{0:n2}", u)

    End Sub
    ''' <summary>
    ''' Same filter, for TextBox4 (slot 5, or block 108). In step 6 this box may arrive prefilled
    ''' from the previous criterion.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        Dim validKey1 As String = "0123456789"
        Dim validKey2 As String = "0123456789,"
        Dim validKey3 As String = "0123456789."

        '-- Bypassare il tasto backspace
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        '-- Controlla la lista di caratteri permessi
        'rendo visibile solo la virgola
        If vg_sep = 0 Then
            If Not validKey2.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        Else
            If Not validKey3.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox2_Leave, also applied to a prefilled value once the box loses
    ''' focus.
    ''' </summary>
    Private Sub TextBox4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.Leave
        If Not IsNumeric(TextBox4.Text) Then
            TextBox4.Text = 0
        End If
        Dim u As Double = TextBox4.Text

        TextBox4.Text = String.Format("{0:n2}", u)

    End Sub
    ''' <summary>
    ''' Same filter, for TextBox5 (slot 6, or block 158). In step 6 it may also arrive prefilled.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        Dim validKey1 As String = "0123456789"
        Dim validKey2 As String = "0123456789,"
        Dim validKey3 As String = "0123456789."

        '-- Bypassare il tasto backspace
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        '-- Controlla la lista di caratteri permessi
        'rendo visibile solo la virgola
        If vg_sep = 0 Then
            If Not validKey2.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        Else
            If Not validKey3.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox2_Leave.
    ''' </summary>
    Private Sub TextBox5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.Leave
        If Not IsNumeric(TextBox5.Text) Then
            TextBox5.Text = 0
        End If
        Dim u As Double = TextBox5.Text

        TextBox5.Text = String.Format("{0:n2}", u)

    End Sub
    ''' <summary>
    ''' Same filter, for TextBox6 (slot 7, or block 208).
    ''' </summary>
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        Dim validKey1 As String = "0123456789"
        Dim validKey2 As String = "0123456789,"
        Dim validKey3 As String = "0123456789."

        '-- Bypassare il tasto backspace
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        '-- Controlla la lista di caratteri permessi
        'rendo visibile solo la virgola
        If vg_sep = 0 Then
            If Not validKey2.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        Else
            If Not validKey3.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox2_Leave.
    ''' </summary>
    Private Sub TextBox6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.Leave
        If Not IsNumeric(TextBox6.Text) Then
            TextBox6.Text = 0
        End If
        Dim u As Double = TextBox6.Text

        TextBox6.Text = String.Format("{0:n2}", u)

    End Sub
    ''' <summary>
    ''' Same filter, for TextBox7, the finals amount (slot 308, or block 309).
    ''' </summary>
    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        Dim validKey1 As String = "0123456789"
        Dim validKey2 As String = "0123456789,"
        Dim validKey3 As String = "0123456789."

        '-- Bypassare il tasto backspace
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If

        '-- Controlla la lista di caratteri permessi
        'rendo visibile solo la virgola
        If vg_sep = 0 Then
            If Not validKey2.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        Else
            If Not validKey3.Contains(e.KeyChar) Then
                e.KeyChar = ChrW(3) 'carattere non valido

            End If
        End If

    End Sub
    ''' <summary>
    ''' Same normalisation as TextBox2_Leave.
    ''' </summary>
    Private Sub TextBox7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox7.Leave
        If Not IsNumeric(TextBox7.Text) Then
            TextBox7.Text = 0
        End If
        Dim u As Double = TextBox7.Text

        TextBox7.Text = String.Format("{0:n2}", u)

    End Sub

    ''' <summary>
    ''' Opens the same help file and topic that Load attaches for F1, chosen by vg_lingua. Nothing
    ''' opens if the file is absent.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim h As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_WIZARD)
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, h)
            End If
        Else
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim h As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___WIZARD)
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, h)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes Nothing for PictureBox1, which holds the image opened from disk with Image.FromFile
    ''' in Load, then disposes the form while it closes.
    ''' </summary>
    Private Sub W_1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Generiche_Tutte.sostituisco_immagine(PictureBox1, Nothing)
        MyBase.Dispose()
    End Sub
End Class
