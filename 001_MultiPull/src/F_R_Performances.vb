''' <summary>
''' Shows one shooter's per-target results for one round of the selected competition and prints them
''' for every round. Load lists the competitions and calls aggiorno_form_con_gara_sel, which fills
''' the roster grid. A double-click on the grid sets valore_pett and runs estraggo_performances then
''' mostro_perfo. estraggo_performances fills the round strings, the schema fields and the
''' module-level discipline values through estraggo_perfo_serie. mostro_perfo reads those strings
''' for shot n_tiro, so the round and shot buttons only re-run these two methods on the state held
''' in the fields.
''' </summary>
Public Class F_R_Performances
    ''' <summary>
    ''' Round shown, from 1 up to the round count that Button4 computes; it is not reset when the
    ''' competition or the shooter changes.
    ''' </summary>
    Dim serie_corrente As Integer = 1
    ''' <summary>
    ''' Trap schema number written by estraggo_perfo_serie; 0 means no schema, and then
    ''' cavo_da_stringhe leaves the trap text untouched.
    ''' </summary>
    Dim n_schema As Integer = 0
    Dim sigla_disciplina As String = ""
    ''' <summary>
    ''' The five round strings below start at their module-wide empty forms, and mostro_perfo and
    ''' cavo_da_stringhe compare against those forms to tell data from no data.
    ''' </summary>
    Dim stringa_piattelli1 As String = piattelli_vuota
    Dim stringa_macchine1 As String = macchine_vuota
    Dim delay1 As String = delay_vuota
    Dim rt11 As String = rt_vuota
    Dim rt21 As String = rt_vuota
    ''' <summary>
    ''' Bib number of the shooter on screen; 0 means none is chosen, which the round buttons and
    ''' Button2 check before reading results.
    ''' </summary>
    Dim valore_pett As Integer = 0
    ''' <summary>
    ''' Shot shown, kept between 1 and max_tiri by Button7 and Button8; it indexes 4-character slots
    ''' in the round strings.
    ''' </summary>
    Dim n_tiro As Integer = 1
    Dim max_tiri As Integer = 25

    ''' <summary>
    ''' Raised once for every call to estraggo_performances, with a semicolon-separated message
    ''' built from the round just read.
    ''' </summary>
    Public Event aggiorno_risultato(sender As Object, e As epmenu.AggiornaRisultatiEvArgs)

    ''' <summary>
    ''' Localizes the captions, binds context help to the .chm file for the current language if it
    ''' exists, and fills the competition list.
    ''' </summary>
    Private Sub F_R_Performances_Load(sender As Object, e As EventArgs) Handles Me.Load

        Me.Text = Resources.Master.Resources.stringhe.epmenu_Performances
        Me.Icon = My.Resources.cerchi_new

        Button1.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button1.Width, Button1.Height)

        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Gara
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Descrizione
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Elencoiscritti
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Tiratore
        Label6.Text = Resources.Master.Resources.stringhe.Generic_Datadinascita & ":"
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Pettorale & ":"
        Label9.Text = Resources.Master.Resources.stringhe.intest_cat & ":"
        Label10.Text = Resources.Master.Resources.stringhe.intest_naz & ":"
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Serie & ":"
        Label12.Text = serie_corrente
        Label13.Text = Resources.Master.Resources.stringhe.Generic_Schema & ":"
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Stampa
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Piattello
        Label22.Visible = False


        Me.ToolTip1.SetToolTip(Me.ComboBox1, Resources.Master.Resources.stringhe.F_G_Class_load11)
        Me.ToolTip1.SetToolTip(Me.GroupBox2, Resources.Master.Resources.stringhe.F_G_Tiratori_load22)
        PictureBox6.Visible = False
        RectangleShape1.Visible = False

        ' Language 1 picks the Italian help file and topic; every other value falls back to the
        ' English one.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)

                    Dim Id As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PRESTAZIONI
                    Me.HelpProvider1.SetHelpKeyword(Me, Id)
                End If
            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Id As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_PERFORMANCES
                    Me.HelpProvider1.SetHelpKeyword(Me, Id)
                End If
        End Select

        ComboBox1.Items.Clear()

        ' Each competition is listed as "code - description", and the one equal to vg_gara_sel
        ' becomes the selected item, so ComboBox1_SelectionChangeCommitted can split the code back
        ' out at the first "-".
        If dt_gare_ddg.Rows.Count > 0 Then

            For index = 0 To dt_gare_ddg.Rows.Count - 1
                ComboBox1.Items.Add(dt_gare_ddg.Rows(index).Item("gara") & " - " & dt_gare_ddg.Rows(index).Item("desgara"))
                If dt_gare_ddg.Rows(index).Item("gara") = vg_gara_sel Then
                    ComboBox1.SelectedIndex = index
                End If
            Next
            aggiorno_form_con_gara_sel()
        Else
            ' With no competitions, a placeholder item is shown along with a warning before the
            ' form closes.
            ComboBox1.Items.Add(Resources.Master.Resources.stringhe.DC_Squadre_msg4 & " " & Resources.Master.Resources.stringhe.Generic_Gara)
            ComboBox1.SelectedIndex = 0
            Dim h As U_MsgBox_ok = New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msgattenzione, 3, Resources.Master.Resources.stringhe.F_G_Class_msg1, "")
            h.ShowDialog()

            ' Close is posted with BeginInvoke instead of being called here, so it runs after the
            ' Load handler has returned.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
        End If
    End Sub
    ''' <summary>
    ''' Called from Load and after the combo box has stored a new vg_gara_sel, so the roster is
    ''' always read for the competition held in that global.
    ''' </summary>
    Private Sub aggiorno_form_con_gara_sel()
        ' The shooter chosen belongs to the competition left, so none is chosen in the new one.
        valore_pett = 0
        pulisci_perfo()
        carico_iscritti()

    End Sub
    ''' <summary>
    ''' Empties every shooter and shot label and hides the flag, the chart and the face picture, so
    ''' nothing from the previous shooter or competition stays visible.
    ''' </summary>
    Private Sub pulisci_perfo()
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label7.Text = ""
        Label14.Text = ""
        Label16.Text = ""
        Label17.Text = ""
        Label13.Text = ""
        Label15.Text = ""
        Label19.Text = ""
        Label20.Text = ""
        Label21.Text = ""
        Label18.Text = ""
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Piattello
        PictureBox1.Visible = False
        Chart1.Visible = False
        PictureBox6.Visible = False
        RectangleShape1.Visible = False


    End Sub
    ''' <summary>
    ''' Rebuilds the roster grid for vg_gara_sel, with the third column chosen by vg_flag_vis
    ''' (values n and n+10 give the same layout).
    ''' </summary>
    Private Sub carico_iscritti()

        DataGridView1.Columns.Clear()
        Dim num_colonne As Integer = 3
        Dim testo_int_campi As String = ""
        Dim testo_intest_col As String = ""
        Dim sizes As String = ""
        ' Each case gives the field names, the headers and the widths as parallel semicolon lists;
        ' pettorale is always fourth, with width 0 and an empty header.
        Select Case vg_flag_vis
            Case 0, 10
                testo_int_campi = "bib;nome;cat;pettorale"
                testo_intest_col = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & "-" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";"
                sizes = "35;130;60;0"
                Label9.Text = Resources.Master.Resources.stringhe.intest_cat & ":"
            Case 1, 11
                testo_int_campi = "bib;nome;qua;pettorale"
                testo_intest_col = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & "-" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";"
                sizes = "35;130;60;0"
                Label9.Text = Resources.Master.Resources.stringhe.intest_qua & ":"
            Case 2, 12
                testo_int_campi = "bib;nome;catqua;pettorale"
                testo_intest_col = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & "-" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cq & ";"
                sizes = "35;120;70;0"
                Label9.Text = Resources.Master.Resources.stringhe.intest_cq & ":"
            Case 3, 13
                testo_int_campi = "bib;nome;naz;pettorale"
                testo_intest_col = Resources.Master.Resources.stringhe.intest_dor & ";" & Resources.Master.Resources.stringhe.Generic_Cognome & "-" & Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_naz & ";"
                sizes = "35;130;60;0"
                Label9.Text = Resources.Master.Resources.stringhe.intest_cq & ":"
        End Select
        ' Columns are created from the field lists before the data is bound, so the grid maps its
        ' columns by these field names.
        U_UtilitaGrid.crea_colonne(DataGridView1, num_colonne, testo_int_campi, testo_intest_col, sizes, 1)
        Dim table As New DataTable
        table.Clear()
        ' When no shooter is entered for the competition, table stays a new empty DataTable with
        ' no columns, and the grid then shows no rows.
        Dim AllRows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel)
        If AllRows.Length > 0 Then
            table = AllRows.CopyToDataTable
        End If

        ' catqua is not a stored column; it is added here so the layout for vg_flag_vis 2/12 has a
        ' field to bind to.
        If table.Columns.Contains("catqua") = False Then
            table.Columns.Add("catqua")
        End If
        If table.Rows.Count > 0 Then
            For index = 0 To table.Rows.Count - 1
                ' Combines category and qualification with a slash, for example "A" and "B" give
                ' "A/B".
                table.Rows(index).Item("catqua") = table.Rows(index).Item("cat") & "/" & table.Rows(index).Item("qua")
            Next
        End If
        ' The grid is bound to a copy of the selected rows, so edits made in the grid do not reach
        ' ds_tiratori.
        DataGridView1.DataSource = table

    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' Cell index 3 holds pettorale and index 1 holds nome. Every field list in carico_iscritti
        ' keeps them in those positions. A competition with no shooters leaves no current row.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        valore_pett = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value
        Dim nominativo As String = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        If nominativo <> "" Then
            pulisci_perfo()
            Label2.Text = nominativo
            ' The full shooter row is looked up again by competition and bib, because the grid
            ' holds only the displayed fields.
            Dim AllRows() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale = " & valore_pett)
            If AllRows.Length > 0 Then
                ' The birth date is shown again only if it splits into exactly three "/" parts;
                ' otherwise Label7 stays empty from pulisci_perfo.
                Dim data_sep() As String = AllRows(0).Item("data_nascita").ToString.Split("/")
                If data_sep.Count = 3 Then
                    Label7.Text = data_sep(0) & "/" & data_sep(1) & "/" & data_sep(2)
                End If
                If IsDBNull(AllRows(0)("bib")) = False Then
                    Label3.Text = AllRows(0).Item("bib")
                End If
                ' Label4 shows the same field the grid shows in its third column, picked by the
                ' same vg_flag_vis cases.
                Select Case vg_flag_vis
                    Case 0, 10
                        If IsDBNull(AllRows(0)("cat")) = False Then
                            Label4.Text = AllRows(0).Item("cat")
                        End If
                    Case 1, 11
                        If IsDBNull(AllRows(0)("qua")) = False Then
                            Label4.Text = AllRows(0).Item("qua")
                        End If
                    Case 2, 12
                        If IsDBNull(AllRows(0)("cat")) = False Then
                            Label4.Text = AllRows(0).Item("cat")
                        End If
                        ' Label4 was cleared by pulisci_perfo, so this test tells whether a
                        ' category was found: category "X" with qualification "Y" gives "X/Y", and
                        ' a missing category gives "Y" alone.
                        If Label4.Text = "" Then
                            If IsDBNull(AllRows(0)("qua")) = False Then
                                Label4.Text = AllRows(0).Item("qua")
                            End If
                        Else
                            If IsDBNull(AllRows(0)("qua")) = False Then
                                Label4.Text = Label4.Text & "/" & AllRows(0).Item("qua")
                            End If

                        End If
                    Case 3, 13
                        If IsDBNull(AllRows(0)("cat")) = False Then
                            Label4.Text = AllRows(0).Item("cat")
                        End If
                        If Label4.Text = "" Then
                            If IsDBNull(AllRows(0)("qua")) = False Then
                                Label4.Text = AllRows(0).Item("qua")
                            End If
                        Else
                            If IsDBNull(AllRows(0)("qua")) = False Then
                                Label4.Text = Label4.Text & "/" & AllRows(0).Item("qua")
                            End If

                        End If
                        If IsDBNull(AllRows(0)("naz")) = False Then
                            Label10.Visible = True
                            Label5.Text = AllRows(0).Item("naz")
                        End If
                        ' The flag is loaded from Flags\<naz>.jpg under the program folder and is
                        ' hidden if that file is absent.
                        Dim file_bandiera As New System.IO.FileInfo(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/", AllRows(0)("naz") & ".jpg"))
                        If file_bandiera.Exists Then
                            PictureBox1.Image = System.Drawing.Image.FromFile(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Flags/", AllRows(0)("naz") & ".jpg"))
                            PictureBox1.Visible = True
                        Else
                            PictureBox1.Visible = False
                        End If
                End Select
                ' The order matters: estraggo_performances must fill the round strings and
                ' n_schema before mostro_perfo reads them.
                vedi_faccia(AllRows(0).Item("issf_id"))
                estraggo_performances(valore_pett)
                mostro_perfo()

            End If

        End If

    End Sub
    ''' <summary>
    ''' Reads round serie_corrente for bib pett into the form's fields and labels, tells listeners,
    ''' and shows the total.
    ''' </summary>
    Private Sub estraggo_performances(pett As Integer)
        ' The round strings are reset first, so the shot display starts from the empty forms when
        ' estraggo_perfo_serie finds no result row.
        stringa_piattelli1 = piattelli_vuota
        stringa_macchine1 = macchine_vuota
        delay1 = delay_vuota
        rt11 = rt_vuota
        rt21 = rt_vuota


        Label13.Text = "" ' schema
        Label14.Text = "" ' 1/Beretta
        Label16.Text = "" ' Trap/25
        Label17.Text = "" ' squadra e batteria
        Label15.Text = "" ' totale
        Label19.Text = "" ' delay
        Label20.Text = "" ' reaction time1
        Label21.Text = "" ' reaction time2
        Label18.Text = "" ' trap
        ' The group caption shows the current shot number, for example "... 7" when n_tiro is 7.
        GroupBox4.Text = Resources.Master.Resources.stringhe.Generic_Piattello & " " & n_tiro
        ' Label .Text properties passed ByRef are written back by Visual Basic when the call
        ' returns, so field, squad, schema and discipline texts land straight in Labels 14, 17, 13
        ' and 16.
        estraggo_perfo_serie(pett, CStr(serie_corrente), Label14.Text, Label17.Text, n_schema, Label13.Text, Label16.Text, stringa_piattelli1, stringa_macchine1, delay1, rt11, rt21, sigla_disciplina)
        ' devo aggiornare il totale...
        Dim msg As String = "for_ris_squad" & ";" & 8 & ";" & stringa_piattelli1 & ";" & stringa_macchine1 & ";" & tipo_disciplina_form & ";" & n_piatti_visibili & ";" & Module1.codifica_disciplina_perfo & ";" & 0
        ' The message is built after estraggo_perfo_serie has run, because tipo_disciplina_form,
        ' n_piatti_visibili and codifica_disciplina_perfo are module values that call sets.
        Dim E As epmenu.AggiornaRisultatiEvArgs = New epmenu.AggiornaRisultatiEvArgs(msg)
        RaiseEvent aggiorno_risultato(Me, E)
        ' The total is computed from the target string and the visible target count of this
        ' round's discipline.
        Label15.Text = calcolo_totale(stringa_piattelli1, n_piatti_visibili)
    End Sub
    ''' <summary>
    ''' Moves the shot marker, fills the shot detail labels for n_tiro and draws both reaction times
    ''' for the whole round.
    ''' </summary>
    Private Sub mostro_perfo()
        ' Each shot is 17 pixels to the right of the one before, and the loop adds 10 more pixels
        ' for every full group of five before it: shot 5 is at 112, shot 6 at 139, shot 7 at 156
        ' and shot 11 at 234.
        Dim start_x As Integer = 44 + (n_tiro - 1) * 17
        Dim tiro_nel_gruppo As Integer = n_tiro
        Do Until tiro_nel_gruppo < 6
            tiro_nel_gruppo = tiro_nel_gruppo - 5
            start_x = start_x + 10
        Loop
        Label22.Location = New Point(start_x, 159)
        Label22.Visible = True

        ' The four labels are Text properties passed ByRef, so cavo_da_stringhe writes the delay,
        ' reaction and trap texts into them.
        cavo_da_stringhe(n_tiro, Label19.Text, Label20.Text, Label21.Text, Label18.Text)
        ' With all three timing strings still in their empty forms there is nothing to plot, so
        ' the chart is hidden.
        If delay1 = delay_vuota And rt11 = rt_vuota And rt21 = rt_vuota Then
            Chart1.Visible = False
        Else

            If tipo_disciplina_form = 1 Then
                ' Series, legends and titles are cleared before adding named ones, because adding
                ' a series or legend whose name is already present would collide with the one from
                ' the previous call.
                Chart1.Series.Clear()
                Chart1.Legends.Clear()
                Chart1.Titles.Clear()

                Chart1.ChartAreas(0).BackColor = System.Drawing.Color.LightYellow
                Chart1.ChartAreas(0).AxisX.LineWidth = 2
                Chart1.ChartAreas(0).AxisY.LineWidth = 2

                Chart1.ChartAreas(0).AxisY.Interval = 0.5

                Chart1.ChartAreas(0).AxisY.Title = "Sec."
                Chart1.Series.Add("Reaction Time 1")
                Chart1.Series("Reaction Time 1").ChartType = DataVisualization.Charting.SeriesChartType.Point
                Chart1.Legends.Add("Reaction Time 1")
                Chart1.Legends("Reaction Time 1").ForeColor = Color.Blue
                Chart1.Legends("Reaction Time 1").BackColor = System.Drawing.SystemColors.Control

                Dim num As Integer = 1
                Dim val1 As Double
                ' t runs 1, 5, ..., 97, so exactly 25 four-character values become points 1 to 25,
                ' one per target in the round.
                For t = 1 To 97 Step 4

                    val1 = Mid(rt11, t, 4)
                    Chart1.Series("Reaction Time 1").Points.AddXY(num, val1)
                    num = num + 1

                Next
                Chart1.Series.Add("Reaction Time 2")
                Chart1.Series("Reaction Time 2").ChartType = DataVisualization.Charting.SeriesChartType.Point

                Chart1.Legends.Add("Reaction Time 2")
                Chart1.Legends("Reaction Time 2").ForeColor = Color.Fuchsia
                Chart1.Legends("Reaction Time 2").BackColor = System.Drawing.SystemColors.Control

                Dim num1 As Integer = 1
                Dim val2 As Double
                For t = 1 To 97 Step 4

                    val2 = Mid(rt21, t, 4)
                    Chart1.Series("Reaction Time 2").Points.AddXY(num1, val2)
                    num1 = num1 + 1

                Next

                Chart1.Visible = True
            Else

            End If
        End If


    End Sub

    ''' <summary>
    ''' Builds the shot detail texts for shot num_tiro from the current round strings; the results
    ''' leave only through the ByRef arguments, and the trap text is left as given when there is no
    ''' machine data or schema.
    ''' </summary>
    Private Function cavo_da_stringhe(num_tiro As Integer, ByRef delay_cavo As String, ByRef rt1_cavo As String, ByRef rt2_cavo As String, ByRef direz_cavo As String)

        If delay1 = delay_vuota Then
            delay_cavo = ""
        Else
            ' Each shot takes four characters, so shot 3 reads characters 9 to 12.
            Dim tempo_scorso As String = Mid(delay1, (num_tiro - 1) * 4 + 1, 4)

            Dim secondi As String
            ' The four characters are kept except for a leading "0" in first place, so "0150"
            ' becomes "150 sec".
            If Mid(tempo_scorso, 1, 1) <> "0" Then
                secondi = Mid(tempo_scorso, 1, 1)
            End If
            secondi = secondi & Mid(tempo_scorso, 2, 1)
            secondi = secondi & Mid(tempo_scorso, 3, 2)
            secondi = secondi & " sec"

            delay_cavo = "Delay Time: " & secondi

        End If

        If rt11 = rt_vuota Then
            rt1_cavo = ""
        Else
            Dim tempo_scorso As String = Mid(rt11, (num_tiro - 1) * 4 + 1, 4)

            Dim secondi1 As String = ""
            secondi1 = tempo_scorso & " sec"


            rt1_cavo = "Reaction Time1: " & secondi1

        End If
        If rt21 = rt_vuota Then
            rt2_cavo = ""
        Else
            Dim tempo_scorso As String = Mid(rt21, (num_tiro - 1) * 4 + 1, 4)

            Dim secondi2 As String = ""
            secondi2 = tempo_scorso & " sec"


            rt2_cavo = "Reaction Time2: " & secondi2
        End If
        ' Trap details need both a machine string and a schema number from estraggo_perfo_serie.
        If stringa_macchine1 <> macchine_vuota And n_schema > 0 Then
            Dim ds_schemi As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_schemi_trap WHERE n_schema=" & n_schema)
            If ds_schemi.Rows.Count > 0 Then
                ' The first two of the shot's four machine characters give the trap number, for
                ' example "03" gives 3.
                Dim trap_attiva As Integer = Val(Mid(stringa_macchine1, (num_tiro - 1) * 4 + 1, 2))

                ' The trap number picks columns in the schema row, so trap 3 reads gradi3,
                ' direzione3 and altezza3.
                direz_cavo = "Trap: " & trap_attiva & "  " & Resources.Master.Resources.stringhe.perfo_direzione & ": " & ds_schemi.Rows(0).Item("gradi" & trap_attiva) & "° - " & ds_schemi.Rows(0).Item("direzione" & trap_attiva) & " - " & ds_schemi.Rows(0).Item("altezza" & trap_attiva)
            End If
        End If

    End Function
    ''' <summary>
    ''' Reacts only to a choice the user commits and reloads only when the competition really
    ''' changes.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted

        ' The text before the first "-" of "code - description" is taken as the competition code.
        Dim val_str() As String = Split(ComboBox1.SelectedItem, "-")

        If val_str(0) = vg_gara_sel Then Exit Sub

        vg_gara_sel = val_str(0)
        ' setto_gara runs before the roster is reloaded, so that work is done for the new
        ' vg_gara_sel.
        setto_gara()
        aggiorno_form_con_gara_sel()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The round count is targets per series divided by targets per round, truncated: 125 and
        ' 25 give 5 rounds, 130 and 25 give 5 too.
        Dim max_serie As Integer = Int(vg_n_piatt_serie / vg_n_piatt_ind)

        If serie_corrente < max_serie Then
            serie_corrente = serie_corrente + 1
            Label12.Text = serie_corrente
            ' With no shooter chosen only the round number changes; nothing is read.
            If valore_pett > 0 Then
                estraggo_performances(valore_pett)
                mostro_perfo()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Steps back one round, never below round 1, and reloads it when a shooter is chosen.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If serie_corrente > 1 Then
            serie_corrente = serie_corrente - 1
            Label12.Text = serie_corrente
            If valore_pett > 0 Then
                estraggo_performances(valore_pett)
                mostro_perfo()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Moving between shots only redraws from the round strings already held, so no data is read
    ''' again.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If n_tiro > 1 Then
            n_tiro = n_tiro - 1
            mostro_perfo()
        End If
    End Sub

    ''' <summary>
    ''' Steps forward one shot, never beyond max_tiri.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        If n_tiro < max_tiri Then
            n_tiro = n_tiro + 1
            mostro_perfo()
        End If
    End Sub
    ''' <summary>
    ''' Shows the shooter's picture, only when vg_live_on_off is above 0; an empty or "---" id is
    ''' first looked up in ISSF_ID.csv.
    ''' </summary>
    Private Sub vedi_faccia(issf_id As String)
        If vg_live_on_off > 0 Then
            Me.Cursor = Cursors.WaitCursor
            If issf_id = "" Or issf_id = "---" Then
                ' se sono vuoti leggo da file csv i dati di id dal nome e dal paese...
                If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/ISSF_ID.csv")) Then
                    Dim ds_issf_ids As DataTable = CsvUtil.GetTableFromCSV(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/ISSF_ID.csv"))
                    If ds_issf_ids.Rows.Count > 0 Then
                        Dim nome As String = Label2.Text
                        ' The name is expected as "SURNAME,NAME" as shown in Label2; without a
                        ' comma the lookup is skipped and the picture hidden.
                        Dim str1() As String = Split(nome, ",")
                        If str1.Length >= 2 Then
                            ' Single quotes are doubled so names such as O'Brien do not break the
                            ' DataTable filter expression.
                            Dim rows_list() As DataRow = ds_issf_ids.Select("FAMILY_NAM='" & str1(0).Replace("'", "''") & "' AND FIRST_NAME='" & str1(1).Replace("'", "''") & "' AND NAT='" & Label5.Text.Replace("'", "''") & "'")
                            If rows_list.Length > 0 Then
                                MultiPullObjectModelSpotLight.helpers.ImageBitmapRetriever.ResizeImage(MultiPullObjectModelSpotLight.helpers.ImageBitmapRetriever.LoadPicture(rows_list(0).Item("issf_id")), PictureBox6, True)
                                PictureBox6.Visible = True
                                RectangleShape1.Visible = True
                                ' For layouts 3 and 13 the id found in the CSV replaces the local
                                ' one.
                                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                                    issf_id = rows_list(0).Item("ISSF_ID")
                                End If


                                ' The CSV birthday replaces the one from the roster whenever it
                                ' has at least three "/" parts.
                                Dim str_data() As String = Split(rows_list(0).Item("BIRTHDAY"), "/")
                                If str_data.Length >= 3 Then
                                    Label7.Text = str_data(0) & "/" & str_data(1) & "/" & str_data(2)
                                End If
                            End If
                        Else
                            PictureBox6.Visible = False
                            RectangleShape1.Visible = False
                        End If


                    End If

                End If
            Else
                MultiPullObjectModelSpotLight.helpers.ImageBitmapRetriever.ResizeImage(MultiPullObjectModelSpotLight.helpers.ImageBitmapRetriever.LoadPicture(issf_id), PictureBox6, True)
                PictureBox6.Visible = True
                RectangleShape1.Visible = True

            End If
            ' The arrow cursor is restored only on this path, after the picture work is done.
            Me.Cursor = Cursors.Arrow
        End If



    End Sub

    ''' <summary>
    ''' Prints every round of the chosen shooter as one report; the nested loop below runs the same
    ''' extraction as the screen into the same form fields.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        ' Nothing can be printed until a shooter is picked with a double-click.
        If valore_pett = 0 Then
            MsgBox(Resources.Master.Resources.stringhe.F_G_TiratDB_load3)

        Else
            Dim dt_stampa As DataTable

            dt_stampa = New DataTable
            ' piatt is typed as Int32 so the report sorts targets by number; every other column
            ' holds text.
            dt_stampa.Columns.Add("piatt", Type.GetType("System.Int32"))
            dt_stampa.Columns.Add("hit_miss")
            dt_stampa.Columns.Add("rt1")
            dt_stampa.Columns.Add("rt2")
            dt_stampa.Columns.Add("delay")
            dt_stampa.Columns.Add("direz_tiro")
            dt_stampa.Columns.Add("serie")
            dt_stampa.Columns.Add("campo")
            dt_stampa.Columns.Add("squadra_batt")
            dt_stampa.Columns.Add("schema_lett")
            dt_stampa.Columns.Add("disc_piatt")
            dt_stampa.Columns.Add("nominativo")
            dt_stampa.Columns.Add("bib")
            dt_stampa.Columns.Add("cat")
            dt_stampa.Columns.Add("naz")
            dt_stampa.Columns.Add("sigla_disciplina")

            ' leggo performace serie per serie...
            Dim max_serie As Double = Int(vg_n_piatt_serie / vg_n_piatt_ind)
            ' One pass per round, from 1 to the same truncated round count Button4 uses.
            For se = 1 To max_serie
                Dim campo_str As String = ""
                Dim squadra_batt As String = ""
                Dim schema_lett As String = ""
                Dim nome_disc_piatt As String = ""
                ' The round number se is passed as serie_perfo and n_schema is overwritten, which
                ' is why the screen round is read again after the loops.
                estraggo_perfo_serie(valore_pett, se, campo_str, squadra_batt, n_schema, schema_lett, nome_disc_piatt, stringa_piattelli1, stringa_macchine1, delay1, rt11, rt21, sigla_disciplina)

                ' Always 25 rows per round, one per target, so 5 rounds give 125 rows.
                For p = 1 To 25

                    Dim dr1 As DataRow = dt_stampa.NewRow
                    dr1("piatt") = p
                    dr1("serie") = se
                    dr1("campo") = campo_str
                    dr1("squadra_batt") = squadra_batt
                    dr1("schema_lett") = schema_lett
                    dr1("disc_piatt") = nome_disc_piatt
                    dr1("nominativo") = Label2.Text
                    dr1("bib") = Label3.Text
                    dr1("cat") = Label4.Text
                    dr1("naz") = Label5.Text
                    dr1("sigla_disciplina") = sigla_disciplina

                    ' Each target's result is the p-th character of the round's target string.
                    dr1("hit_miss") = Mid(stringa_piattelli1, p, 1)
                    dr1("delay") = ""
                    dr1("rt1") = ""
                    dr1("rt2") = ""
                    ' The four shot detail cells start empty, because cavo_da_stringhe leaves the
                    ' trap text as given when there is no schema.
                    dr1("direz_tiro") = ""


                    ' DataRow items are properties, so Visual Basic copies the ByRef results back
                    ' into the row cells when the call returns.
                    cavo_da_stringhe(p, dr1("delay"), dr1("rt1"), dr1("rt2"), dr1("direz_tiro"))


                    dt_stampa.Rows.Add(dr1)

                    dt_stampa.AcceptChanges()
                Next

            Next
            ' The loop left the last printed round in the form's round strings and schema, so the
            ' round on screen is read again for the shot buttons.
            estraggo_performances(valore_pett)
            mostro_perfo()

            ' The report receives the bib and the filled table; the other arguments are empty or
            ' default.
            Dim stampa1 As ReportViewer = New ReportViewer("performance", valore_pett, "", "", "", "", "", "", "", "", dt_stampa, Nothing, 0, False)
            stampa1.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Reads one round of one shooter from the in-memory tables and returns everything through
    ''' ByRef arguments; it also sets the module-wide discipline values n_piatti_visibili and
    ''' codifica_disciplina_perfo.
    ''' </summary>
    Private Function estraggo_perfo_serie(pett_perfo As Integer, serie_perfo As String, ByRef campo_str As String, ByRef squadra_batt As String, ByRef schema_n As Integer, ByRef schema_str As String, ByRef nome_disc_piatt As String, ByRef str_piattelli As String, ByRef str_macchine As String, ByRef str_delay As String, ByRef str_rt1 As String, ByRef str_rt2 As String, ByRef sigla_disc As String)

        ' All outputs are reset first, so a shooter with no squad or no result row for the round
        ' returns the empty forms.
        campo_str = ""
        squadra_batt = ""
        schema_n = 0
        schema_str = ""
        nome_disc_piatt = ""
        str_piattelli = piattelli_vuota
        str_macchine = macchine_vuota
        str_delay = delay_vuota
        str_rt1 = rt_vuota
        str_rt2 = rt_vuota

        Dim codice_disciplina_serie_perfo As Integer = 0

        Dim strdisc As String = ""

        ' The squad entry gives the squad number; serie is compared as a quoted string.
        Dim allRows() As DataRow = ds_squadre.Select("gara=" & vg_gara_sel & " AND pettorale=" & pett_perfo & " AND serie = '" & serie_perfo & "'")
        If allRows.Length > 0 Then
            ' The running order for that squad and round gives its field and battery.
            Dim allRows1() As DataRow = ds_odt.Select("gara=" & vg_gara_sel & " AND squadra=" & allRows(0).Item("squadra") & " AND serie = '" & serie_perfo & "'")
            If allRows1.Length > 0 Then

                ' Fields 1 to 12 are shown by number or, when vg_lett_num is not 0, by letter; any
                ' other value leaves campo_str empty.
                Select Case allRows1(0).Item("campo")
                    Case 1
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 1 /" & vg_nome_campo1
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": A /" & vg_nome_campo1
                        End If

                    Case 2
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 2 /" & vg_nome_campo2
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": B /" & vg_nome_campo2
                        End If

                    Case 3
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 3 /" & vg_nome_campo3
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": C /" & vg_nome_campo3
                        End If

                    Case 4
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 4 /" & vg_nome_campo4
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": D /" & vg_nome_campo4
                        End If
                    Case 5
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 5 /" & vg_nome_campo5
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": E /" & vg_nome_campo5
                        End If

                    Case 6
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 6 /" & vg_nome_campo6
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": F /" & vg_nome_campo6
                        End If

                    Case 7
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 7 /" & vg_nome_campo7
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": G /" & vg_nome_campo7
                        End If

                    Case 8
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 8 /" & vg_nome_campo8
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": H /" & vg_nome_campo8
                        End If

                    Case 9
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 9 /" & vg_nome_campo9
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": I /" & vg_nome_campo9
                        End If

                    Case 10
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 10 /" & vg_nome_campo100
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": L /" & vg_nome_campo100
                        End If

                    Case 11
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 11 /" & vg_nome_campo110
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": M /" & vg_nome_campo110
                        End If

                    Case 12
                        If vg_lett_num = 0 Then
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": 12 /" & vg_nome_campo120
                        Else
                            campo_str = Resources.Master.Resources.stringhe.Generic_Campo & ": N /" & vg_nome_campo120
                        End If

                End Select
                squadra_batt = Resources.Master.Resources.stringhe.Generic_Squadra & ": " & allRows1(0).Item("squadra") & " --- " & Resources.Master.Resources.stringhe.Generic_Batteria & ": " & allRows1(0).Item("batteria")

                ' The discipline is first taken from the competition; a code saved with the result
                ' below can replace it.
                codice_disciplina_serie_perfo = scelgo_codice_disciplina_con_gara(vg_discipline_atene)

                Dim tabcodici_row As String = estraggo_dati_da_tabcodici_con_codice_disciplina(codice_disciplina_serie_perfo)

                ' The code table row is split on ";": item 1 is the name, 2 the visible target
                ' count, 3 the code; item 0 is stored in tipo_disciplina_form only in the
                ' replacement below.
                Dim str_est() As String = Split(tabcodici_row, ";")

                strdisc = str_est(1)
                n_piatti_visibili = str_est(2)
                codifica_disciplina_perfo = str_est(3)
                sigla_disc = codifica_disciplina_perfo

                'schema
                If codifica_disciplina_perfo = "FO" Or codifica_disciplina_perfo = "F3" Then

                    ' A schema is looked up only for codes "FO" and "F3"; the competition day is
                    ' needed because each day has its own schema.
                    Dim giorno As Integer = 1
                    ' leggo numero giorno
                    Dim ds_giorni As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & vg_gara_sel & " ORDER BY giorno")
                    ' Rounds per day add up until they reach the requested round: with days of 2
                    ' and 3 rounds, round 4 gives a running sum of 2 and then 5, so day 2; if none
                    ' reaches it, day stays 1.
                    If ds_giorni.Rows.Count > 0 Then
                        Dim sum_serie As Integer = 0
                        For index = 0 To ds_giorni.Rows.Count - 1
                            sum_serie = sum_serie + ds_giorni.Rows(index).Item("serie")
                            If serie_perfo <= sum_serie Then
                                giorno = ds_giorni.Rows(index).Item("giorno")
                                Exit For
                            End If
                        Next
                    End If
                    Dim ds_schema As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_gare_schemi WHERE gara=" & vg_gara_sel & " AND giorno=" & giorno)
                    If ds_schema.Rows.Count > 0 Then
                        ' The schema row has one column per field, so field 2 reads column campo2
                        ' for both the schema text and its number.
                        schema_str = Resources.Master.Resources.stringhe.Generic_Schema & ": " & ds_schema.Rows(0).Item("campo" & allRows1(0).Item("campo"))
                        schema_n = ds_schema.Rows(0).Item("campo" & allRows1(0).Item("campo"))
                    End If
                End If
            End If

            ' The result row gives the per-target strings; each one that is DBNull keeps the empty
            ' form set at the start.
            Dim AllRows2() As DataRow = ds_risultati.Select("gara=" & vg_gara_sel & " And pettorale= " & pett_perfo & " And serie= '" & serie_perfo & "'")
            If AllRows2.Length > 0 Then
                If IsDBNull(AllRows2(0).Item("piattelli")) = False Then
                    str_piattelli = AllRows2(0).Item("piattelli")
                End If
                If IsDBNull(AllRows2(0).Item("macchine")) = False Then
                    str_macchine = AllRows2(0).Item("macchine")
                End If
                If IsDBNull(AllRows2(0).Item("delay")) = False Then
                    str_delay = AllRows2(0).Item("delay")
                End If
                If IsDBNull(AllRows2(0).Item("rt1")) = False Then
                    str_rt1 = AllRows2(0).Item("rt1")
                End If
                If IsDBNull(AllRows2(0).Item("rt2")) = False Then
                    str_rt2 = AllRows2(0).Item("rt2")
                End If

                ' A different discipline code stored with the result replaces the competition one,
                ' including the discipline type that mostro_perfo tests before drawing the chart.
                If IsDBNull(AllRows2(0).Item("codice_disciplina")) = False Then
                    If codice_disciplina_serie_perfo <> AllRows2(0).Item("codice_disciplina") Then
                        codice_disciplina_serie_perfo = AllRows2(0).Item("codice_disciplina")
                        Dim tabcodici_row As String = estraggo_dati_da_tabcodici_con_codice_disciplina(codice_disciplina_serie_perfo)
                        Dim str_est() As String = Split(tabcodici_row, ";")
                        tipo_disciplina_form = str_est(0)
                        strdisc = str_est(1)
                        n_piatti_visibili = str_est(2)
                        codifica_disciplina_perfo = str_est(3)
                    End If
                End If

                ' The discipline label is set only when a result row exists; otherwise
                ' nome_disc_piatt stays empty.
                nome_disc_piatt = strdisc & " / " & Resources.Master.Resources.stringhe.Generic_Piattelli & ": " & n_piatti_visibili
            End If
        End If
    End Function
    ''' <summary>
    ''' Opens the help topic for this screen in the .chm file for the current language, doing
    ''' nothing if the file is missing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If vg_lingua = 1 Then

            If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim Id As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PRESTAZIONI
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, Id)
            End If
        Else

            If System.IO.File.Exists(System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim Id As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_PERFORMANCES
                Help.ShowHelp(Me, System.IO.Path.Combine(System.AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, Id)
            End If
        End If

    End Sub

    ''' <summary>
    ''' The form is disposed on close, so a new instance has to be created to show it again.
    ''' </summary>
    Private Sub F_R_Performances_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()

    End Sub

End Class
