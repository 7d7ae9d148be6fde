''' <summary>
''' Lets the user give each team already formed for the selected competition a series count per
''' competition day, ten teams at a time, and flags teams whose counts over all days do not add up
''' to the required total. Load works out that total, fills the day list, builds a sorted list of
''' distinct team numbers from ds_squadre and then calls scrivo_serie to draw the first page. The
''' shared fields giorno_lavorazione and serie_lavorazione choose the day and the page, and every
''' team number is derived as slot + (page - 1) * 10. Values are read from and written to
''' tab_gare_giorni_diversi, keyed by gara, giorno and squadra: salvo_situazione_generica writes one
''' value, and controllo_serie_generica checks sums across all days. flag_load stops the day list's
''' change handler from redrawing until Load has finished its first draw.
''' </summary>
Public Class F_G_FormaSquadre_ISSF_Rot_diverse
    'questa finestra controlla la numerazione delle serie sulla base della formazione di squadre 
    'che la precede, essendo delle serie le serie "alla spagnola" dalla 1 alla X come spiega la congiunzione
    'questa finestra va quindi a operare con una unica tabella "tab_gare_giorni_diversi"
    'che conterrà il numero delle serie
    Dim numero_di_serie As Integer

    ''' <summary>
    ''' The day being edited, as the 1-based position chosen in ComboBox1. It is part of the key for
    ''' every read and write in tab_gare_giorni_diversi, but controllo_serie_generica ignores it
    ''' because it sums over every day.
    ''' </summary>
    Dim giorno_lavorazione As Integer
    ''' <summary>
    ''' The page of ten teams on screen, starting at 1. Slot X on page P is team X + (P - 1) * 10,
    ''' so page 3 shows teams 21 to 30. Button3 and Button4 keep it between 1 and 200.
    ''' </summary>
    Dim serie_lavorazione As Integer

    ''' <summary>
    ''' Distinct team numbers formed for the selected competition, in ascending order. scrivo_serie
    ''' filters it in memory to decide which slots can be edited. It stays Nothing when the
    ''' competition has no teams in ds_squadre.
    ''' </summary>
    Dim dt_squadre_fatte As DataTable
    ''' <summary>
    ''' Stays 1 while Load runs, so that setting ComboBox1.SelectedIndex does not redraw before
    ''' dt_squadre_fatte has been built.
    ''' </summary>
    Dim flag_load As Integer = 1

    Private Sub F_G_FormaSquadre_ISSF_Rot_diverse_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Button1.Image = Immagine_Pulsante_Help(Button1.Width, Button1.Height)

        Label1.Text = Resources.Master.Resources.stringhe.Generic_Giorno
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Serie

        '------------------------------------------------------------------------
        'CONFIGURAZIONE NAME SPACE
        '------------------------------------------------------------------------
        Select Case vg_lingua
            ' Language 1 selects the Italian help file and topic, and any other value falls back
            ' to the English ones. Help is wired only when the file exists on disk, so a missing
            ' file leaves the form without F1 help instead of raising an error.
            Case 1
                If IO.File.Exists(IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim index As TopicIds_ita.HelpTopicIds_ita
                    index = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_ISSF_2
                    HelpProvider1.SetHelpKeyword(Me, index)
                End If
            Case Else
                If IO.File.Exists(IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim index As TopicIds_eng.HelpTopicIds_eng
                    index = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_ISSF_COMPETITION_2
                    HelpProvider1.SetHelpKeyword(Me, index)
                End If
        End Select


        ' The total number of series each team must have across all days, which
        ' controllo_serie_generica compares against. Int floors the quotient, so for example 130 /
        ' 25 = 5.2 gives 5.
        numero_di_serie = Int(vg_n_piatt_serie / vg_n_piatt_ind)


        ComboBox1.Items.Clear() 'mi assicuro che sia vuota
        Dim dt_giorni As DataTable
        ' Only the row count is used. The list offers positions 1 to N, not the giorno values
        ' stored in the rows, so three rows give the choices 1, 2 and 3.
        dt_giorni = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")


        If dt_giorni.Rows.Count > 0 Then
            For i = 0 To dt_giorni.Rows.Count - 1
                ComboBox1.Items.Add(i + 1)
            Next
        Else
            ' With no days defined, a single day is still offered, so the form can be used and
            ' ComboBox1.Text reads "1" as it would in the other branch.
            ComboBox1.Items.Add("1") 'se nn ci sta nessun giorno assegnato assegno almeno il primo
        End If


        giorno_lavorazione = 1
        ' Setting the index raises SelectedIndexChanged, which returns at once because flag_load
        ' is still 1. This is why giorno_lavorazione is set directly above instead of by the
        ' handler.
        ComboBox1.SelectedIndex = 0
        serie_lavorazione = 1

        'riempio le squadre fatte
        Dim dr_squadre_fatte() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel)

        ' CopyToDataTable throws when it is given no rows, so the copy is tried only when the
        ' filter found at least one.
        If dr_squadre_fatte.Length > 0 Then
            Dim dt_squadre As DataTable
            dt_squadre = dr_squadre_fatte.CopyToDataTable

            Dim dt_squadre_distinct As DataTable
            ' Reduces the rows to the squadra column with duplicates removed, so a team that has
            ' several rows in ds_squadre appears only once.
            dt_squadre_distinct = dt_squadre.DefaultView.ToTable(True, "squadra")
            'l'ultima e¨ un'opzione che se impostata su vero fa eliminare i duplicati b

            Dim dw As DataView = dt_squadre_distinct.DefaultView
            'alla vista applichiamo il sort ascending
            dw.Sort = "squadra ASC"
            dt_squadre_fatte = dw.ToTable 'creo la datatable ordinata ascending
        End If

        If dt_squadre_fatte Is Nothing OrElse dt_squadre_fatte.Rows.Count = 0 Then
            Dim msg_fin As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 3, Resources.Master.Resources.stringhe.Generic_Squadreincomplete, "")
            msg_fin.ShowDialog()

            ' BeginInvoke posts the close to run after Load returns, so the form is not closed
            ' from inside its own Load handler.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            ' dt_squadre_fatte is Nothing exactly when the competition has no teams. This Exit Sub
            ' is what keeps scrivo_serie from reading it once the window has been told to close.
            If dt_squadre_fatte Is Nothing Then Exit Sub
        End If


        ' The first draw shows day 1, page 1, which means teams 1 to 10.
        scrivo_serie()

        ' Cleared only after the first draw. On the Exit Sub path above it stays 1, so later day
        ' changes never redraw.
        flag_load = 0
    End Sub

    ''' <summary>
    ''' Redraws the ten slots for the current day and page. For each slot it checks whether the team
    ''' exists in dt_squadre_fatte. If it does, the slot is enabled, filled with the stored serie
    ''' for this day (or 0 when there is none) and checked by controllo_serie. If it does not, the
    ''' slot is disabled, set to 0 and its warning is hidden.
    ''' </summary>
    Private Sub scrivo_serie()
        ' The captions show team numbers even for slots whose team does not exist. Those slots are
        ' disabled further down.
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (1 + (serie_lavorazione - 1) * 10)
        Label4.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (2 + (serie_lavorazione - 1) * 10)
        Label5.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (3 + (serie_lavorazione - 1) * 10)
        Label6.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (4 + (serie_lavorazione - 1) * 10)
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (5 + (serie_lavorazione - 1) * 10)
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (6 + (serie_lavorazione - 1) * 10)
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (7 + (serie_lavorazione - 1) * 10)
        Label10.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (8 + (serie_lavorazione - 1) * 10)
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (9 + (serie_lavorazione - 1) * 10)
        Label12.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & (10 + (serie_lavorazione - 1) * 10)

        Dim dt_formazione As DataTable
        ' Read once per redraw for the current day and then filtered in memory for each slot. The
        ' check in controllo_serie still queries the database once per enabled slot.
        dt_formazione = GetTable("SELECT * FROM tab_gare_giorni_diversi WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno_lavorazione)


        ' In VB, & binds more loosely than + and *, so the arithmetic is done first: on page 3
        ' this builds the filter "squadra=21".
        Dim dr_squadre_giorno() As DataRow = dt_squadre_fatte.Select("squadra=" & 1 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno.Length > 0 Then
            Label3.Enabled = True
            C_Mask1.Enabled = True

            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 1 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    ' Only the first match is shown if several rows share the same day and team.
                    C_Mask1.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    ' A team with no row for this day shows 0. Nothing is written to the table
                    ' until a salva_mask routine runs for the slot.
                    C_Mask1.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask1.MaskedTextBox1.Text = 0
            End If
            ' Called after the box is filled. Slot 1's warning label is Label22.
            controllo_serie(1)
        Else
            ' A missing team is disabled, so salva_mask_1 skips it, and its warning is hidden
            ' without querying the database.
            Label3.Enabled = False
            C_Mask1.Enabled = False
            C_Mask1.MaskedTextBox1.Text = 0
            Label22.Visible = False
        End If

        ' Slots 2 to 10 repeat the slot 1 pattern. The caption, box and warning labels pair up in
        ' reverse order: Label4, C_Mask2 and Label21 for slot 2, down to Label12, C_Mask10 and
        ' Label13 for slot 10.
        Dim dr_squadre_giorno2() As DataRow = dt_squadre_fatte.Select("squadra=" & 2 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno2.Length > 0 Then
            Label4.Enabled = True
            C_Mask2.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 2 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask2.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask2.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask2.MaskedTextBox1.Text = 0
            End If
            controllo_serie(2)
        Else
            Label4.Enabled = False
            C_Mask2.Enabled = False
            C_Mask2.MaskedTextBox1.Text = 0
            Label21.Visible = False
        End If

        Dim dr_squadre_giorno3() As DataRow = dt_squadre_fatte.Select("squadra=" & 3 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno3.Length > 0 Then
            Label5.Enabled = True
            C_Mask3.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 3 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask3.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask3.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask3.MaskedTextBox1.Text = 0
            End If
            controllo_serie(3)
        Else
            Label5.Enabled = False
            C_Mask3.Enabled = False
            C_Mask3.MaskedTextBox1.Text = 0
            Label20.Visible = False
        End If

        Dim dr_squadre_giorno4() As DataRow = dt_squadre_fatte.Select("squadra=" & 4 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno4.Length > 0 Then
            Label6.Enabled = True
            C_Mask4.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 4 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask4.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask4.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask4.MaskedTextBox1.Text = 0
            End If
            controllo_serie(4)
        Else
            Label6.Enabled = False
            C_Mask4.Enabled = False
            C_Mask4.MaskedTextBox1.Text = 0
            Label19.Visible = False
        End If

        Dim dr_squadre_giorno5() As DataRow = dt_squadre_fatte.Select("squadra=" & 5 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno5.Length > 0 Then
            Label7.Enabled = True
            C_Mask5.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 5 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask5.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask5.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask5.MaskedTextBox1.Text = 0
            End If
            controllo_serie(5)
        Else
            Label7.Enabled = False
            C_Mask5.Enabled = False
            C_Mask5.MaskedTextBox1.Text = 0
            Label18.Visible = False
        End If

        Dim dr_squadre_giorno6() As DataRow = dt_squadre_fatte.Select("squadra=" & 6 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno6.Length > 0 Then
            Label8.Enabled = True
            C_Mask6.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 6 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask6.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask6.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask6.MaskedTextBox1.Text = 0
            End If
            controllo_serie(6)
        Else
            Label8.Enabled = False
            C_Mask6.Enabled = False
            C_Mask6.MaskedTextBox1.Text = 0
            Label17.Visible = False
        End If

        Dim dr_squadre_giorno7() As DataRow = dt_squadre_fatte.Select("squadra=" & 7 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno7.Length > 0 Then
            Label9.Enabled = True
            C_Mask7.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 7 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask7.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask7.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask7.MaskedTextBox1.Text = 0
            End If
            controllo_serie(7)
        Else
            Label9.Enabled = False
            C_Mask7.Enabled = False
            C_Mask7.MaskedTextBox1.Text = 0
            Label16.Visible = False
        End If

        Dim dr_squadre_giorno8() As DataRow = dt_squadre_fatte.Select("squadra=" & 8 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno8.Length > 0 Then
            Label10.Enabled = True
            C_Mask8.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 8 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask8.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask8.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask8.MaskedTextBox1.Text = 0
            End If
            controllo_serie(8)
        Else
            Label10.Enabled = False
            C_Mask8.Enabled = False
            C_Mask8.MaskedTextBox1.Text = 0
            Label15.Visible = False
        End If

        Dim dr_squadre_giorno9() As DataRow = dt_squadre_fatte.Select("squadra=" & 9 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno9.Length > 0 Then
            Label11.Enabled = True
            C_Mask9.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 9 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask9.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask9.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask9.MaskedTextBox1.Text = 0
            End If
            controllo_serie(9)
        Else
            Label11.Enabled = False
            C_Mask9.Enabled = False
            C_Mask9.MaskedTextBox1.Text = 0
            Label14.Visible = False
        End If

        Dim dr_squadre_giorno10() As DataRow = dt_squadre_fatte.Select("squadra=" & 10 + (serie_lavorazione - 1) * 10) ' così mi evito una select che chiama il db
        If dr_squadre_giorno10.Length > 0 Then
            Label12.Enabled = True
            C_Mask10.Enabled = True


            If dt_formazione.Rows.Count > 0 Then
                Dim dr_tab() As DataRow = dt_formazione.Select("squadra=" & 10 + (serie_lavorazione - 1) * 10)
                If dr_tab.Length > 0 Then
                    C_Mask10.MaskedTextBox1.Text = dr_tab(0).Item("serie")
                Else
                    C_Mask10.MaskedTextBox1.Text = 0
                End If
            Else
                C_Mask10.MaskedTextBox1.Text = 0
            End If
            controllo_serie(10)
        Else
            Label12.Enabled = False
            C_Mask10.Enabled = False
            C_Mask10.MaskedTextBox1.Text = 0
            Label13.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Moves back one page and stops at page 1. The day stays the same.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If serie_lavorazione > 1 Then
            serie_lavorazione -= 1
            scrivo_serie()
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' A cap of 200 pages allows teams up to number 2000. Pages past the last formed team are
        ' drawn with every slot disabled.
        If serie_lavorazione < 200 Then
            serie_lavorazione += 1
            scrivo_serie()
        End If
    End Sub

    ''' <summary>
    ''' Saves slot 1 for the current day and page. It uses Label3.Enabled as the sign that the team
    ''' exists, so disabled slots are never written. Empty text is stored as 0.
    ''' </summary>
    Sub salva_mask_1()
        Dim serie As Integer = 0
        If Label3.Enabled Then
            If C_Mask1.MaskedTextBox1.Text <> "" Then
                ' CType parses the text as a number. Text that is not numeric raises an exception
                ' here.
                serie = CType(C_Mask1.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 1)
        End If
    End Sub

    ''' <summary>
    ''' Slots 2 to 10 repeat salva_mask_1, each with its own caption label (Label4 to Label12) and
    ''' box (C_Mask2 to C_Mask10).
    ''' </summary>
    Sub salva_mask_2()
        Dim serie As Integer = 0
        If Label4.Enabled Then
            If C_Mask2.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask2.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 2)
        End If
    End Sub

    Sub salva_mask_3()
        Dim serie As Integer = 0
        If Label5.Enabled Then
            If C_Mask3.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask3.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 3)
        End If
    End Sub

    Sub salva_mask_4()
        Dim serie As Integer = 0
        If Label6.Enabled Then
            If C_Mask4.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask4.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 4)
        End If
    End Sub

    Sub salva_mask_5()
        Dim serie As Integer = 0
        If Label7.Enabled Then
            If C_Mask5.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask5.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 5)
        End If
    End Sub

    Sub salva_mask_6()
        Dim serie As Integer = 0
        If Label8.Enabled Then
            If C_Mask6.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask6.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 6)
        End If
    End Sub

    Sub salva_mask_7()
        Dim serie As Integer = 0
        If Label9.Enabled Then
            If C_Mask7.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask7.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 7)
        End If
    End Sub

    Sub salva_mask_8()
        Dim serie As Integer = 0
        If Label10.Enabled Then
            If C_Mask8.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask8.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 8)
        End If
    End Sub

    Sub salva_mask_9()
        Dim serie As Integer = 0
        If Label11.Enabled Then
            If C_Mask9.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask9.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 9)
        End If
    End Sub

    ''' <summary>
    ''' With Label12 and C_Mask10, this is the last slot. On page P it writes team 10 * P.
    ''' </summary>
    Sub salva_mask_10()
        Dim serie As Integer = 0
        If Label12.Enabled Then
            If C_Mask10.MaskedTextBox1.Text <> "" Then
                serie = CType(C_Mask10.MaskedTextBox1.Text, Integer)
            Else
                serie = 0
            End If
            salvo_situazione_generica(serie, 10)
        End If
    End Sub

    ''' <summary>
    ''' Shows the warning label of slot X when controllo_serie_generica reports a problem and hides
    ''' it otherwise. X outside 1 to 10 matches no case and changes nothing.
    ''' </summary>
    Sub controllo_serie(X As Integer)
        Dim N As Integer = controllo_serie_generica(X)

        If N = 0 Then
            Select Case X
                Case = 1
                    Label22.Visible = False
                Case = 2
                    Label21.Visible = False
                Case = 3
                    Label20.Visible = False
                Case = 4
                    Label19.Visible = False
                Case = 5
                    Label18.Visible = False
                Case = 6
                    Label17.Visible = False
                Case = 7
                    Label16.Visible = False
                Case = 8
                    Label15.Visible = False
                Case = 9
                    Label14.Visible = False
                Case = 10
                    Label13.Visible = False
            End Select

        Else
            Select Case X
                Case = 1
                    Label22.Visible = True
                Case = 2
                    Label21.Visible = True
                Case = 3
                    Label20.Visible = True
                Case = 4
                    Label19.Visible = True
                Case = 5
                    Label18.Visible = True
                Case = 6
                    Label17.Visible = True
                Case = 7
                    Label16.Visible = True
                Case = 8
                    Label15.Visible = True
                Case = 9
                    Label14.Visible = True
                Case = 10
                    Label13.Visible = True
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Writes one serie value for a team on the current day, updating the row if one exists and
    ''' inserting one if not. This keeps at most one row for each gara, day and team combination, as
    ''' long as only this routine writes them.
    ''' </summary>
    Private Sub salvo_situazione_generica(serie As Integer, X As Integer)
        Dim dbmanage_insert = New parametri_operate_db
        Dim dbmanage_update = New parametri_operate_db
        Dim dt As DataTable
        ' Builds the same key as the update and insert below. For example, page 2, slot 4 gives
        ' squadra 14.
        dt = GetTable("SELECT * FROM tab_gare_giorni_diversi WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno_lavorazione & " AND squadra=" & X + (serie_lavorazione - 1) * 10)

        If dt.Rows.Count > 0 Then
            ' A value of 0 is still stored as a row. Zero is never a reason to delete a row.
            dbmanage_update.query_operate = "UPDATE tab_gare_giorni_diversi SET serie = " & serie & " WHERE gara =" & vg_gara_sel & " AND giorno= " & giorno_lavorazione & " AND squadra=" & X + (serie_lavorazione - 1) * 10
            operate_db_multi(dbmanage_update)

        Else
            dbmanage_insert.query_operate = "INSERT INTO tab_gare_giorni_diversi (gara, giorno, squadra, serie) values (" & vg_gara_sel & ", " & giorno_lavorazione & ", " & X + (serie_lavorazione - 1) * 10 & ", " & serie & ")"
            operate_db_multi(dbmanage_insert)
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when the team's serie values for this competition, summed over every day, equal
    ''' numero_di_serie, and 1 otherwise.
    ''' </summary>
    Private Function controllo_serie_generica(X As Integer)
        Dim n_errore As Integer = 0
        'acquisisco tutti i record 
        Dim dt As DataTable
        dt = GetTable("SELECT * FROM tab_gare_giorni_diversi WHERE gara=" & vg_gara_sel & " AND squadra=" & X + (serie_lavorazione - 1) * 10)
        If dt.Rows.Count > 0 Then
            Dim count As Integer = 0
            ' For example, with numero_di_serie = 5, rows of 3 on day 1 and 2 on day 2 sum to 5
            ' and pass, while 3 alone fails.
            For k = 0 To dt.Rows.Count - 1
                count += dt.Rows(k).Item("serie")
            Next
            'per ivce i turni è obbligatorio che la numerazione delle serie sia compltaa
            If count <> numero_di_serie Then
                n_errore = 1
            End If

        Else
            ' A team with no rows on any day has never been assigned, so it is flagged.
            n_errore = 1
        End If
        Return n_errore
    End Function

    ''' <summary>
    ''' Switching day resets to page 1 and redraws. Changes made during Load are ignored through
    ''' flag_load.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        If flag_load = 1 Then Exit Sub
        ' The text is converted to an Integer, so the day stored is the 1-based position shown in
        ' the list.
        giorno_lavorazione = ComboBox1.Text
        serie_lavorazione = 1
        scrivo_serie()
    End Sub

    ''' <summary>
    ''' Opens the help file for the current language at the same topic that Load wires to F1, and
    ''' does nothing if the file is missing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim ID As String
                    ' The enum value is converted to a String so it can be passed as the topic
                    ' parameter of Help.ShowHelp.
                    ID = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_GARE_ISSF_2
                    Help.ShowHelp(Me, IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, ID)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim ID As String
                    ID = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_ISSF_COMPETITION_2
                    Help.ShowHelp(Me, IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, ID)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The form is disposed as it closes, so the same instance cannot be shown again.
    ''' </summary>
    Private Sub F_G_FormaSquadre_ISSF_Rot_diverse_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.Dispose()
    End Sub
End Class
