Imports Scs
Imports MediaControl
Imports LomaCons.InstallKey.ClientSide
Imports SelviRa
Imports MySql.Data.MySqlClient
Imports MultiPullObjectModelSpotLight
Imports NAppUpdate.Framework
Imports MultiPullMessage
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports GrapeCity.ActiveReports
Imports Ionic.Zip
Imports System.Drawing.Printing


Partial Public Class U_OpenDB

    ''' <summary>
    ''' Rebuilds the display tables for every event held on day vg_ddg. It writes one tab_ep_nomi
    ''' row per squad in shooting order and one tab_ep_risultati row per shooter whose current
    ''' series has a results row. Outside disciplines 9 and 15 it also writes one tab_orari row per
    ''' order row. It then refreshes the grids and, when live output is on, the scoreboards.
    ''' </summary>
    Shared Sub estrai_tutto()
        ' One parametri_operate_db object carries each SQL statement to operate_db_multi through
        ' its query_operate field. The instance made here runs the three DELETE statements. A new
        ' one is made for each squad before its inserts. Each statement assigns query_operate
        ' before operate_db_multi is called, so the text of one call never becomes the text of the
        ' next by mistake.
        Dim parametri_query As parametri_operate_db
        ' gara_giusta holds the event number that was selected before the event loop. It is
        ' written back to vg_gara_sel only after every row of dt_gare_ddg has been handled, so the
        ' selection seen by the rest of the program is the same before and after a rebuild.
        Dim gara_giusta As Integer
        ' numero_team is the squad number from the order row's squadra column. It is the key for
        ' the ds_squadre lookup, matched as squadra or as sottosquadra, and it is the value
        ' written to the squadra column of tab_ep_nomi.
        Dim numero_team As Integer
        ' pet_giusto_squadra is written only to squadra_vera of tab_ep_nomi. Outside the sub-squad
        ' branch it equals numero_team. In the sub-squad branch it comes from squadravera, or is 0
        ' when that column is null.
        Dim pet_giusto_squadra As Integer

        ' The Select calls below return DataRow arrays. The paired DataTable variables hold copies
        ' made with CopyToDataTable, so their rows can be read by index and filtered again with
        ' Select.
        Dim ds_odt_selected As DataRow()
        Dim dt_odt_selected As DataTable
        Dim ds_squadre_selected As DataRow()
        Dim dt_squadre_selected As DataTable

        ' These three strings, together with pedana_desc and t_ritardo, carry the matched results
        ' row's machines, rt1 and rt2 settings into the tab_ep_risultati insert. There each one is
        ' placed between single quotes as a text literal.
        Dim piatti_macchine_giusto As String
        Dim rt1_giusto As String
        Dim rt2_giusto As String

        ' t_ritardo receives the delay column and pedana_desc the piattelli column of the matched
        ' results row. t_riferimento holds the planned-time text from calcolo_time, which is used
        ' both in the desgara label and in the tab_orari row.
        Dim t_ritardo As String
        Dim pedana_desc As String
        Dim t_riferimento As String

        ' pedana_start is the station index and runs from 1 to 6. It chooses which slot variables
        ' a station fills, and it is also written as posizione in tab_ep_risultati.
        Dim pedana_start As Integer

        ' y is declared at method level and restarts at 1 for each event's order rows. Besides
        ' indexing the rows, it gives the progress fraction.
        Dim y As Integer

        ' codice_disciplina is set to 0 for each squad. Before each tab_ep_risultati insert it is
        ' replaced by the codice_disciplina column of the matched results row, so the 0 is never
        ' written.
        Dim codice_disciplina As Integer
        ' pedana_occupata is the label written to desgara in both tab_ep_nomi and
        ' tab_ep_risultati. Each single quote in it is doubled at insert time, so an apostrophe in
        ' an event description does not end the SQL literal early.
        Dim pedana_occupata As String

        ' flag_s starts at 1 for each squad. Before a results insert it is replaced by the results
        ' row's flag, in inverted form.
        Dim flag_s As Integer

        ' n_campo and n_batteria are Integers declared without an initializer, so they start at 0
        ' when the method is entered. They fill the n_campo and batteria columns of tab_ep_nomi.
        Dim n_campo As Integer
        Dim n_batteria As Integer

        ' tiratori_fin is the number of order rows copied for the current event and day. It is the
        ' upper bound of the y loop.
        Dim tiratori_fin As Integer

        ' flag_oncomm stays 1 for the whole rebuild and is cleared only at the end of this method.
        flag_oncomm = 1

        ' flag_barra_estrai selects which form's bar shows progress. A value of 4, or any other
        ' value, shows none. The same choice is repeated for the updates and for hiding the bar.
        Select Case flag_barra_estrai
            ' Value is set to 0 before the bar is used, which clears whatever an earlier rebuild
            ' left in it. Refresh repaints the control at once instead of waiting for the next
            ' paint message, so the empty bar shows before the long work starts.
            Case 1
                F_G_ProgramDate.ProgressBar1.Visible = True
                F_G_ProgramDate.ProgressBar1.Value = 0
                F_G_ProgramDate.ProgressBar1.Refresh()
            Case 2
                F_G_ODT_Fitasc.ProgressBar1.Visible = True
                F_G_ODT_Fitasc.ProgressBar1.Value = 0
                F_G_ODT_Fitasc.ProgressBar1.Refresh()
            Case 3
                F_G_FormaSquadre_Fitasc.ProgressBar1.Visible = True
                F_G_FormaSquadre_Fitasc.ProgressBar1.Value = 0
                F_G_FormaSquadre_Fitasc.ProgressBar1.Refresh()
            ' Case 4 has no statements, so a rebuild started with this value shows no progress bar
            ' and changes no form.
            Case 4
        End Select

        ' This instance is used only for the three deletes. The per-squad code creates its own
        ' instance before building any insert.
        parametri_query = New parametri_operate_db

        ' All three tables are emptied first and rebuilt from scratch, so running this again
        ' replaces rows instead of adding to them. If no event matches the day, the tables stay
        ' empty.
        parametri_query.query_operate = "DELETE FROM tab_ep_nomi"
        ' The deletes run before any event is checked. The three tables therefore end up empty
        ' even when dt_gare_ddg has no rows or no event matches vg_ddg.
        operate_db_multi(parametri_query)
        parametri_query.query_operate = "DELETE FROM tab_ep_risultati"
        operate_db_multi(parametri_query)
        parametri_query.query_operate = "DELETE FROM tab_orari"
        operate_db_multi(parametri_query)

        ' dt_gare_ddg supplies the gara, giorno and desgara values read all through the loop,
        ' always from the row at index r.
        If dt_gare_ddg.Rows.Count > 0 Then
            ' The loop changes vg_gara_sel and reapplies settings for each event, so the current
            ' choice is saved here and restored afterwards. When dt_gare_ddg has no rows, the
            ' selection is left untouched.
            gara_giusta = vg_gara_sel

            ' Each row of dt_gare_ddg is checked on its own. One day can therefore add squads from
            ' several events to the same three tables, each row tagged with its own gara.
            For r As Integer = 0 To dt_gare_ddg.Rows.Count - 1
                Dim dt_ddg As DataTable

                ' An event is processed only when tab_gare_giorni has a row for its day and that
                ' row's data_num equals vg_ddg. Event and day are placed in the SQL unquoted, so
                ' both must be numeric.
                dt_ddg = GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" & dt_gare_ddg.Rows(r)("gara") & " AND giorno=" & dt_gare_ddg.Rows(r)("giorno"))

                ' Only the first row returned by the query is compared with vg_ddg. The comparison
                ' is late-bound on the column value. When the query returns no rows, the Else
                ' branch skips the event.
                If dt_ddg.Rows.Count > 0 Then
                    If dt_ddg.Rows(0)("data_num") <> vg_ddg Then Continue For
                Else
                    Continue For
                End If

                ' The filters below read vg_gara_sel, so it must be switched before they run.
                vg_gara_sel = dt_gare_ddg.Rows(r)("gara")
                ' setto_gara is called each time vg_gara_sel changes, here and again after the
                ' loop. Whatever it takes from the selected event is then in line with the event
                ' being processed.
                ConfigHelper.setto_gara()

                ' The filter pairs the event just selected with the giorno from the same
                ' dt_gare_ddg row. Only that day's order rows for this event reach the squad loop.
                ds_odt_selected = ds_odt.Select("gara=" & vg_gara_sel & " AND giorno=" & dt_gare_ddg.Rows(r)("giorno"))

                If ds_odt_selected.Length > 0 Then
                    ' Because of the Length check just above, CopyToDataTable always gets a
                    ' non-empty array here, and the result can be read by index y - 1.
                    dt_odt_selected = ds_odt_selected.CopyToDataTable()

                    If dt_odt_selected.Rows.Count > 0 Then
                        ' y counts from 1, so rows are read at y - 1 and the progress fraction
                        ' reaches exactly 1 on the last row.
                        tiratori_fin = dt_odt_selected.Rows.Count()
                        ' Each order row stands for one squad in one series. It produces at most
                        ' one tab_ep_nomi row and at most one tab_orari row, plus up to six
                        ' tab_ep_risultati rows, one for each station.
                        For y = 1 To tiratori_fin
                            ' For disciplines 9 and 15 outside series F, squads are matched by
                            ' sottosquadra, and the number saved as squadra_vera comes from
                            ' squadravera, or 0 when that is null. In every other case squadra
                            ' supplies both numbers.
                            If (vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15)) And dt_odt_selected.Rows(y - 1)("serie") <> "F" Then
                                ' Both branches read squadra into numero_team. What differs is the
                                ' column the squad lookup matches on and the source of
                                ' squadra_vera.
                                numero_team = dt_odt_selected.Rows(y - 1)("squadra")
                                If Not IsDBNull(dt_odt_selected.Rows(y - 1)("squadravera")) Then
                                    ' Example: an order row with squadra 4 and squadravera 2 looks
                                    ' up sottosquadra 4. Its tab_ep_nomi row gets squadra 4 and
                                    ' squadra_vera 2.
                                    pet_giusto_squadra = dt_odt_selected.Rows(y - 1)("squadravera")
                                Else
                                    pet_giusto_squadra = 0
                                End If

                                ' serie is text and is quoted in the filter. Event and squad
                                ' numbers are compared as numbers.
                                ds_squadre_selected = ds_squadre.Select("gara=" & vg_gara_sel & " AND sottosquadra=" & numero_team & " AND serie= '" & dt_odt_selected.Rows(y - 1)("serie") & "'")
                            Else
                                numero_team = dt_odt_selected.Rows(y - 1)("squadra")
                                pet_giusto_squadra = dt_odt_selected.Rows(y - 1)("squadra")
                                ' In this branch squadra_vera and squadra get the same number.
                                ' Example: squadra 7 writes 7 to both columns of tab_ep_nomi.
                                ds_squadre_selected = ds_squadre.Select("gara=" & vg_gara_sel & " AND squadra=" & numero_team & " AND serie= '" & dt_odt_selected.Rows(y - 1)("serie") & "'")
                            End If

                            ' A squad with no rows in ds_squadre is skipped entirely. It gets no
                            ' tab_ep_nomi, tab_ep_risultati or tab_orari rows and no progress
                            ' update.
                            If ds_squadre_selected.Length > 0 Then
                                ' dt_squadre_selected is filtered again per station below. Its
                                ' first row also supplies the class codes, squadra_F and
                                ' tipo_finale for the whole squad.
                                dt_squadre_selected = ds_squadre_selected.CopyToDataTable()

                                ' A new parameter object for each squad means the tab_orari,
                                ' tab_ep_risultati and tab_ep_nomi statements built below never
                                ' start from an object used by an earlier squad.
                                parametri_query = New parametri_operate_db

                                ' These are the target-setting defaults. Every results insert
                                ' first overwrites all of them from the matched results row, so
                                ' values left by an earlier station never reach tab_ep_risultati.
                                pedana_desc = piattelli_vuota
                                piatti_macchine_giusto = macchine_vuota
                                t_ritardo = delay_vuota
                                rt1_giusto = rt_vuota
                                rt2_giusto = rt_vuota

                                codice_disciplina = 0

                                flag_s = 1

                                ' These are the per-squad station slots. A station with no squad
                                ' row keeps these values: pettorale 0, name "---", naz empty, qua
                                ' 0 and bib 0.
                                Dim np1 As Integer = 0
                                Dim np2 As Integer = 0
                                Dim np3 As Integer = 0
                                Dim np4 As Integer = 0
                                Dim np5 As Integer = 0
                                Dim np6 As Integer = 0

                                ' nome_1p_masc to nome_6p_masc fill nome1 to nome6 of tab_ep_nomi,
                                ' with single quotes doubled at insert time.
                                Dim nome_1p_masc As String = "---"
                                Dim nome_2p_masc As String = "---"
                                Dim nome_3p_masc As String = "---"
                                Dim nome_4p_masc As String = "---"
                                Dim nome_5p_masc As String = "---"
                                Dim nome_6p_masc As String = "---"

                                ' The naz slots fill naz1 to naz6. Their text depends on
                                ' vg_flag_vis and the team type, so it can hold category or qua
                                ' values as well as the naz column.
                                Dim naz_1p_masc As String = ""
                                Dim naz_2p_masc As String = ""
                                Dim naz_3p_masc As String = ""
                                Dim naz_4p_masc As String = ""
                                Dim naz_5p_masc As String = ""
                                Dim naz_6p_masc As String = ""

                                Dim pet_1p_masc As Integer = 0
                                Dim pet_2p_masc As Integer = 0
                                Dim pet_3p_masc As Integer = 0
                                Dim pet_4p_masc As Integer = 0
                                Dim pet_5p_masc As Integer = 0
                                Dim pet_6p_masc As Integer = 0

                                ' bib_1p_masc to bib_6p_masc fill bib1 to bib6. The bib chosen for
                                ' a station depends on the discipline and the series.
                                Dim bib_1p_masc As Integer = 0
                                Dim bib_2p_masc As Integer = 0
                                Dim bib_3p_masc As Integer = 0
                                Dim bib_4p_masc As Integer = 0
                                Dim bib_5p_masc As Integer = 0
                                Dim bib_6p_masc As Integer = 0

                                ' code_class_SFSQ is written only into cod_class_SQ or
                                ' cod_class_SF, in both tab_ep_nomi and tab_ep_risultati,
                                ' depending on which of the two series the row has.
                                Dim code_class_SFSQ As String = ""
                                ' N1 stays 9999 when the squad's first row has no squadra_F. It is
                                ' written to squadra_F of every inserted row, and for finals,
                                ' semifinals and medal rounds it picks which results row of the
                                ' current series belongs to this squad.
                                Dim N1 As Integer = 9999
                                ' Only series F reads tipo_finale. For every other series,
                                ' calcolo_codice_layout receives 0.
                                Dim flag_tip As Integer = 0

                                ' code_class_SFSQ is filled only for SQ and SF, from the column
                                ' with the same suffix, and stays empty for every other series.
                                ' Only the SQ and SF insert variants write it.
                                If dt_odt_selected.Rows(y - 1)("serie") = "SQ" Then
                                    ' Only the first squad row is read. The squad's class code
                                    ' therefore comes from whichever row the ds_squadre Select
                                    ' returned first.
                                    If Not IsDBNull(dt_squadre_selected.Rows(0)("cod_class_SQ")) Then code_class_SFSQ = dt_squadre_selected.Rows(0)("cod_class_SQ")
                                End If
                                If dt_odt_selected.Rows(y - 1)("serie") = "SF" Then
                                    If Not IsDBNull(dt_squadre_selected.Rows(0)("cod_class_SF")) Then code_class_SFSQ = dt_squadre_selected.Rows(0)("cod_class_SF")
                                End If

                                ' N1 is read for every series, not only finals, because it is
                                ' written to squadra_F of every row this squad inserts.
                                If Not IsDBNull(dt_squadre_selected.Rows(0)("squadra_F")) Then N1 = dt_squadre_selected.Rows(0)("squadra_F")
                                If dt_odt_selected.Rows(y - 1)("serie") = "F" Then
                                    ' A null tipo_finale leaves flag_tip at 0, the same value that
                                    ' every non-F series passes.
                                    If Not IsDBNull(dt_squadre_selected.Rows(0)("tipo_finale")) Then flag_tip = dt_squadre_selected.Rows(0)("tipo_finale")

                                End If

                                ' The order row's time is divided by 60 here and again in
                                ' ora_prevista_min, so both columns come from the same quotient.
                                t_riferimento = GestioneClassifiche.calcolo_time(dt_odt_selected.Rows(y - 1)("time") / 60)

                                ' pedana_occupata is declared at method level. Without this reset,
                                ' a squad whose event has a null desgara would take the label left
                                ' by the previous squad.
                                pedana_occupata = ""

                                ' Disciplines 9 and 15 show desgara alone, cut to 50 characters,
                                ' and get no tab_orari row. All others show "desgara - time". When
                                ' that exceeds 50 characters, desgara is shortened so the whole
                                ' text is exactly 50. Example: a 5-character time cuts desgara to
                                ' 42, and 42 + 3 + 5 = 50.
                                If vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
                                    ' A null desgara leaves the label empty for these two
                                    ' disciplines, and the length test below then does nothing.
                                    If Not IsDBNull(dt_gare_ddg.Rows(r)("desgara")) Then
                                        pedana_occupata = dt_gare_ddg.Rows(r)("desgara")
                                    End If

                                    If Len(pedana_occupata) > 50 Then
                                        ' Mid is 1-based. Start 1 with length 50 keeps the first
                                        ' 50 characters of desgara.
                                        pedana_occupata = Mid(dt_gare_ddg.Rows(r)("desgara"), 1, 50)
                                    End If
                                Else
                                    If Not IsDBNull(dt_gare_ddg.Rows(r)("desgara")) Then
                                        ' A null desgara leaves the label empty, and then the time
                                        ' is not added either.
                                        pedana_occupata = dt_gare_ddg.Rows(r)("desgara") & " - " & t_riferimento
                                    End If

                                    If Len(pedana_occupata) > 50 Then
                                        ' The length passed to Mid is 47 minus the length of the
                                        ' time text. This needs t_riferimento to be at most 47
                                        ' characters long, because Mid throws on a negative
                                        ' length, and a length of 0 keeps only " - " and the time.
                                        pedana_occupata = Mid(dt_gare_ddg.Rows(r)("desgara"), 1, (50 - Len(t_riferimento) - 3)) & " - " & t_riferimento
                                    End If

                                    ' One tab_orari row is written per order row, holding the
                                    ' planned time both as text and as the divided value.
                                    ' ora_reale and differenza start as empty strings.
                                    parametri_query.query_operate = "INSERT INTO tab_orari (campo, batteria, ora_prevista, ora_prevista_min, ora_reale, differenza) values (" & dt_odt_selected.Rows(y - 1)("campo") & ", " & dt_odt_selected.Rows(y - 1)("batteria") & ", '" & t_riferimento & "', '" & (dt_odt_selected.Rows(y - 1)("time") / 60) & "', '" & "" & "', '" & "" & "')"

                                    ' The tab_orari insert concatenates the divided time as text,
                                    ' so its format follows the current culture: under a culture
                                    ' with comma decimals, 9.5 is written "9,5". campo and
                                    ' batteria go in unquoted as numbers. The insert runs before
                                    ' the station loop, so the row is written even when no station
                                    ' is filled.
                                    operate_db_multi(parametri_query)
                                End If

                                ' Only stations 1 to 6 are checked. A squad row whose pedana or
                                ' sottopedana is outside that range never fills a slot and writes
                                ' no results row.
                                For pedana_start = 1 To 6
                                    Dim ds_pet_lavorazione() As DataRow
                                    ' This must use the same condition as the squad lookup:
                                    ' sub-squads find their station by sottopedana, all others by
                                    ' pedana. Only the first row found for a station is used.
                                    If (vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15)) And dt_odt_selected.Rows(y - 1)("serie") <> "F" Then
                                        ' pedana_start goes into the filter unquoted, so
                                        ' sottopedana and pedana are compared as numbers.
                                        ds_pet_lavorazione = dt_squadre_selected.Select("sottopedana=" & pedana_start)
                                    Else
                                        ds_pet_lavorazione = dt_squadre_selected.Select("pedana=" & pedana_start)
                                    End If

                                    ' A station with no squad row is skipped. It keeps the slot
                                    ' defaults and writes no tab_ep_risultati row.
                                    If ds_pet_lavorazione.Length > 0 Then
                                        Dim pet_V As Integer
                                        Dim ds_team_selected As Object
                                        Dim max_serie_squadre As Integer

                                        ' This is the pettorale of the first squad row at this
                                        ' station. Only pet_V may be lowered. Example: 9000 stays
                                        ' 9000, because the test is strictly greater, and 9001
                                        ' becomes 8001. Every later lookup and insert reads the
                                        ' unchanged value again from ds_pet_lavorazione.
                                        pet_V = ds_pet_lavorazione(0)("pettorale")
                                        ' pet_V is used only for the tab_tiratori_mix lookup.
                                        ' Numbers above 9000 are lowered by 1000 there, so 9012
                                        ' becomes 8012, while ds_tiratori and ds_risultati are
                                        ' searched with the unchanged pettorale.
                                        If pet_V > 9000 Then pet_V = pet_V - 1000

                                        ' The mixed-team table replaces ds_tiratori only when
                                        ' vg_tipo_team is 1 and the series is F, F1..F4, MB, MG or
                                        ' S1..S4. The same test is repeated for the naz text in
                                        ' each station case, and the copies must match, because
                                        ' this branch decides which columns the naz step reads.
                                        If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then
                                            ' Example: with vg_tipo_team 1 and series "3", this
                                            ' branch runs, because "3" is not in the mixed-team
                                            ' list. Event and pettorale go into the filter
                                            ' unquoted, as numbers.
                                            ds_team_selected = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & ds_pet_lavorazione(0)("pettorale"))
                                        Else
                                            ' In the mixed-team branch, the event and the adjusted
                                            ' pet_V are placed unquoted into the SQL, so both must
                                            ' be numeric. The following Select on the result
                                            ' returns the rows as a DataRow array, like the other
                                            ' branch.
                                            Dim dt_team_mix As DataTable

                                            ' This query runs once per station of every order row,
                                            ' not once per event.
                                            dt_team_mix = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND pettorale=" & pet_V)

                                            ' Select returns a DataRow array in both branches, so
                                            ' later code reads ds_team_selected the same way. It
                                            ' is declared Object and used through late binding.
                                            ds_team_selected = dt_team_mix.Select("gara =" & vg_gara_sel)
                                        End If

                                        ' Length and the later indexers on ds_team_selected are
                                        ' resolved at run time because the variable is typed
                                        ' Object, which needs Option Strict Off. A pettorale that
                                        ' matches no shooter goes to the Else branch at the end of
                                        ' the station code, which fills "---".
                                        If ds_team_selected.Length > 0 Then 'tira fuori la parte della squadra da sfogliare durante  i loop
                                            ' ds_risultati_selected holds every results row of
                                            ' this pettorale in the selected event, across all
                                            ' series. The blocks below decide which of them count
                                            ' toward the carried total.
                                            Dim ds_risultati_selected As DataRow()
                                            Dim ds_risultati_len As Integer

                                            ' max_serie_squadre is the shooter's carried-in total
                                            ' from other series. Through pet_Xp_masc it ends up in
                                            ' the qua columns of tab_ep_nomi, not in a pettorale
                                            ' column. Each block below adds to it for one kind of
                                            ' current series.
                                            max_serie_squadre = 0

                                            ' The results lookup uses the unchanged pettorale,
                                            ' even for numbers above 9000, and places both values
                                            ' unquoted as numbers.
                                            ds_risultati_selected = ds_risultati.Select("gara=" & vg_gara_sel & " AND pettorale=" & ds_pet_lavorazione(0)("pettorale"))
                                            ' A shooter with no results rows gets no
                                            ' tab_ep_risultati row and a carried total of 0, but
                                            ' still fills a name slot.
                                            If ds_risultati_selected.Length > 0 Then
                                                ' Numeric series: this adds totale of every results
                                                ' row whose serie is none of F, SF, SQ, F1..F4 or
                                                ' S1..S4 and whose Val(serie) is below Val of the
                                                ' current series. Example: current "4" with rows
                                                ' "1"=23, "2"=24, "3"=25 and "4"=22 gives 72. For
                                                ' S1..S4, MB and MG, Val of the current code is 0,
                                                ' so nothing is added here.
                                                If (dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "SF" And dt_odt_selected.Rows(y - 1)("serie") <> "SQ" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4") Then
                                                    ' Val reads leading digits, so Val("10") is 10, and
                                                    ' Val of a code such as "SH", "SS", "MB" or "MG" is
                                                    ' 0. Those codes are not in the exclusion list. On
                                                    ' current series "3", a results row "SH" with totale
                                                    ' 5 therefore adds 5, since 0 is below 3.
                                                    ds_risultati_len = ds_risultati_selected.Length
                                                    For q = 1 To ds_risultati_len
                                                        If (ds_risultati_selected(q - 1)("serie") <> "F" And
                                                            ds_risultati_selected(q - 1)("serie") <> "SF" And
                                                            ds_risultati_selected(q - 1)("serie") <> "SQ" And
                                                            ds_risultati_selected(q - 1)("serie") <> "F1" And
                                                            ds_risultati_selected(q - 1)("serie") <> "F2" And
                                                            ds_risultati_selected(q - 1)("serie") <> "F3" And
                                                            ds_risultati_selected(q - 1)("serie") <> "S1" And ds_risultati_selected(q - 1)("serie") <> "S2" And ds_risultati_selected(q - 1)("serie") <> "S3" And ds_risultati_selected(q - 1)("serie") <> "S4" And ds_risultati_selected(q - 1)("serie") <> "F4" And (Val(ds_risultati_selected(q - 1)("serie")) < Val(dt_odt_selected.Rows(y - 1)("serie")))) Then
                                                            ' Val returns a Double. Adding it to the Integer
                                                            ' total relies on implicit conversion, which rounds
                                                            ' half to even when totale has a fraction.
                                                            max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                        End If
                                                    Next
                                                End If

                                                ' SQ adds totale of every results row except F, SF
                                                ' and F1..F4, with no series-number limit, so SQ
                                                ' rows and S1..S4 rows count too.
                                                If dt_odt_selected.Rows(y - 1)("serie") = "SQ" Then
                                                    ' Example: results "1"=23, "2"=24 and "S1"=8 give 55
                                                    ' on an SQ row. Rows of series F, SF and F1..F4 add
                                                    ' nothing.
                                                    Dim ds_risultati_len1 As Integer

                                                    ds_risultati_len1 = ds_risultati_selected.Length
                                                    For q = 1 To ds_risultati_len1
                                                        ' Unlike the numeric block, there is no Val
                                                        ' comparison here. Higher-numbered series and SH,
                                                        ' SS, MB or MG rows count toward an SQ total as
                                                        ' well.
                                                        If (ds_risultati_selected(q - 1)("serie") <> "F" And ds_risultati_selected(q - 1)("serie") <> "SF" And ds_risultati_selected(q - 1)("serie") <> "F1" And ds_risultati_selected(q - 1)("serie") <> "F2" And ds_risultati_selected(q - 1)("serie") <> "F3" And ds_risultati_selected(q - 1)("serie") <> "F4") Then
                                                            max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                        End If
                                                    Next
                                                End If

                                                ' F and SF add every results row except F, SF, SQ
                                                ' and F1..F4, but only for disciplines 0, 1, 2, 9
                                                ' and 15. For any other discipline the carried total
                                                ' for F and SF is 0.
                                                If (dt_odt_selected.Rows(y - 1)("serie") = "F" Or dt_odt_selected.Rows(y - 1)("serie") = "SF") Then
                                                    ' Example: for discipline 0, results "1"=23, "2"=24
                                                    ' and "F"=20 give 47 on an F row. The F row itself
                                                    ' is excluded, along with SF, SQ and F1..F4.
                                                    If (vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(2) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15)) Then
                                                        Dim ds_risultati_len2 As Integer

                                                        ds_risultati_len2 = ds_risultati_selected.Length
                                                        For q = 1 To ds_risultati_len2
                                                            ' S1..S4, MB, MG, SH and SS rows are not excluded
                                                            ' here, so they count toward the F and SF totals
                                                            ' along with the numeric series.
                                                            If (ds_risultati_selected(q - 1)("serie") <> "F" And ds_risultati_selected(q - 1)("serie") <> "SF" And ds_risultati_selected(q - 1)("serie") <> "SQ" And ds_risultati_selected(q - 1)("serie") <> "F1" And ds_risultati_selected(q - 1)("serie") <> "F2" And ds_risultati_selected(q - 1)("serie") <> "F3" And ds_risultati_selected(q - 1)("serie") <> "F4") Then
                                                                max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                            End If
                                                        Next
                                                    Else
                                                        max_serie_squadre = 0
                                                    End If
                                                End If

                                                ' Each final stage adds only the stages that come
                                                ' before it in the sequence F, F1..F4. F1 takes F,
                                                ' F2 takes F and F1, and so on. Example: F=20 and
                                                ' F1=9 give 29 on an F2 row.
                                                If dt_odt_selected.Rows(y - 1)("serie") = "F1" Then
                                                    ' Only results rows whose serie is exactly "F" count
                                                    ' for an F1 row. Every other series of the same
                                                    ' shooter is ignored.
                                                    Dim ds_risultati_len3 As Integer

                                                    ds_risultati_len3 = ds_risultati_selected.Length
                                                    For q = 1 To ds_risultati_len3
                                                        If (ds_risultati_selected(q - 1)("serie") = "F") Then
                                                            max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                        End If
                                                    Next
                                                End If

                                                If dt_odt_selected.Rows(y - 1)("serie") = "F2" Then
                                                    Dim ds_risultati_len4 As Integer

                                                    ds_risultati_len4 = ds_risultati_selected.Length
                                                    For q = 1 To ds_risultati_len4
                                                        ' F2 sums only F and F1. Any F3 or F4 results of the
                                                        ' same shooter are left out, even if they already
                                                        ' exist.
                                                        If (ds_risultati_selected(q - 1)("serie") = "F" Or ds_risultati_selected(q - 1)("serie") = "F1") Then
                                                            max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                        End If
                                                    Next
                                                End If

                                                If (dt_odt_selected.Rows(y - 1)("serie") = "F3") Then
                                                    Dim ds_risultati_len5 As Integer

                                                    ds_risultati_len5 = ds_risultati_selected.Length
                                                    For q = 1 To ds_risultati_len5
                                                        ' F3 sums F, F1 and F2. Example: F=20, F1=9 and F2=8
                                                        ' give 37.
                                                        If (ds_risultati_selected(q - 1)("serie") = "F" Or ds_risultati_selected(q - 1)("serie") = "F1" Or ds_risultati_selected(q - 1)("serie") = "F2") Then
                                                            max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                        End If
                                                    Next
                                                End If

                                                If (dt_odt_selected.Rows(y - 1)("serie") = "F4") Then
                                                    Dim ds_risultati_len6 As Integer

                                                    ds_risultati_len6 = ds_risultati_selected.Length
                                                    For q = 1 To ds_risultati_len6
                                                        ' F4 sums F, F1, F2 and F3. Example: F=20, F1=9,
                                                        ' F2=8 and F3=7 give 44.
                                                        If (ds_risultati_selected(q - 1)("serie") = "F" Or ds_risultati_selected(q - 1)("serie") = "F1" Or ds_risultati_selected(q - 1)("serie") = "F2" Or ds_risultati_selected(q - 1)("serie") = "F3") Then
                                                            max_serie_squadre = max_serie_squadre + Val(ds_risultati_selected(q - 1)("totale"))
                                                        End If
                                                    Next
                                                End If

                                                Dim cont_row_esterno As Integer
                                                Dim dt_appoggio_rows As DataTable
                                                Dim ds_row_esterno_se As DataRow()
                                                ' finale_inserita becomes 1 only when a results row
                                                ' of the current series belongs to this squad. A
                                                ' tab_ep_risultati row is written only in that case.
                                                Dim finale_inserita As Integer

                                                finale_inserita = 0
                                                ' cont_row_esterno starts at 0 so that series
                                                ' outside the final list, where the loop below does
                                                ' not run, read the first results row of the current
                                                ' series.
                                                cont_row_esterno = 0

                                                ' CopyToDataTable throws when its source array is
                                                ' empty, so every call in this method sits behind a
                                                ' Length > 0 check on the same array. Keep that
                                                ' check in front if the call is moved.
                                                dt_appoggio_rows = ds_risultati_selected.CopyToDataTable()

                                                ' The serie value is placed between quotes and
                                                ' compared as text. A results row stored as "01"
                                                ' does not match an order row with "1".
                                                ds_row_esterno_se = dt_appoggio_rows.Select("serie='" & dt_odt_selected.Rows(y - 1)("serie") & "'")

                                                ' A shooter with results only in other series gets a
                                                ' carried total but no tab_ep_risultati row for this
                                                ' order row.
                                                If ds_row_esterno_se.Length > 0 Then
                                                    ' Finals, semifinals and medal rounds must also
                                                    ' match the squad's squadra_F against N1. Every
                                                    ' other series takes the first results row of the
                                                    ' current series, with cont_row_esterno still at 0.
                                                    If dt_odt_selected.Rows(y - 1)("serie") = "F" Or dt_odt_selected.Rows(y - 1)("serie") = "F1" Or dt_odt_selected.Rows(y - 1)("serie") = "F2" Or dt_odt_selected.Rows(y - 1)("serie") = "F3" Or dt_odt_selected.Rows(y - 1)("serie") = "F4" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4" Or dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Then
                                                        ' Exit For leaves cont_row_esterno on the matching
                                                        ' row, and the reads below depend on that. When no
                                                        ' row matches, the loop ends with the index one past
                                                        ' the last row, but finale_inserita stays 0, so that
                                                        ' index is never read.
                                                        For cont_row_esterno = 0 To ds_row_esterno_se.Length - 1
                                                            ' A results row with a null squadra_F never matches
                                                            ' N1 and is passed over. When N1 is 9999, only a row
                                                            ' whose squadra_F is also 9999 matches.
                                                            If Not (IsDBNull(ds_row_esterno_se(cont_row_esterno)("squadra_F"))) Then
                                                                ' Example: with N1 = 3 and results rows whose
                                                                ' squadra_F values are 1, 3 and 3, the loop stops at
                                                                ' index 1, the first row with 3.
                                                                If (ds_row_esterno_se(cont_row_esterno)("squadra_F")) = N1 Then
                                                                    finale_inserita = 1
                                                                    Exit For
                                                                End If
                                                            End If
                                                        Next
                                                    Else
                                                        ' SF, SQ, SS, SH and the numeric series land here.
                                                        ' They take the first results row of the current
                                                        ' series without any squadra_F check.
                                                        finale_inserita = 1
                                                    End If

                                                    If finale_inserita = 1 Then
                                                        ' These columns are converted implicitly into String
                                                        ' and Integer variables. A DBNull in piattelli,
                                                        ' macchine, delay, rt1, rt2, codice_disciplina or
                                                        ' flag raises InvalidCastException, so the matched
                                                        ' results row must hold values in all of them.
                                                        pedana_desc = ds_row_esterno_se(cont_row_esterno)("piattelli")
                                                        piatti_macchine_giusto = ds_row_esterno_se(cont_row_esterno)("macchine")
                                                        t_ritardo = ds_row_esterno_se(cont_row_esterno)("delay")
                                                        rt1_giusto = ds_row_esterno_se(cont_row_esterno)("rt1")
                                                        rt2_giusto = ds_row_esterno_se(cont_row_esterno)("rt2")
                                                        codice_disciplina = ds_row_esterno_se(cont_row_esterno)("codice_disciplina")
                                                        flag_s = ds_row_esterno_se(cont_row_esterno)("flag")

                                                        ' The flag read from the results row is inverted
                                                        ' before insert: 1 becomes 0 and any other value
                                                        ' becomes 1.
                                                        If (flag_s = 1) Then
                                                            ' Example: a stored flag of 1 writes 0. A stored 0
                                                            ' or 2 writes 1.
                                                            flag_s = 0
                                                        Else
                                                            flag_s = 1
                                                        End If

                                                        ' Exactly one of the three assignments below runs,
                                                        ' since SQ, SF and all other series are mutually
                                                        ' exclusive. The SQ and SF variants add their own
                                                        ' class-code column.
                                                        If dt_odt_selected.Rows(y - 1)("serie") = "SQ" Then
                                                            ' In the SQ variant, cod_class_SQ receives
                                                            ' code_class_SFSQ. Like the other two variants, it
                                                            ' writes pettorale, posizione, gara and squadra_F
                                                            ' from the current order row, station and event.
                                                            parametri_query.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, cod_class_SQ, squadra_F) values (" & (dt_odt_selected.Rows(y - 1)("campo")) & ", " & dt_odt_selected.Rows(y - 1)("batteria") & ", " & (ds_pet_lavorazione(0)("pettorale")) & ", " & pedana_start & ", '" & pedana_desc & "', '" & piatti_macchine_giusto & "', '" & t_ritardo & "', '" & rt1_giusto & "', '" & rt2_giusto & "', " & codice_disciplina & ", " & flag_s & ", '" & Replace(pedana_occupata, "'", "''") & "', " & dt_gare_ddg.Rows(r)("gara") & ",'" & code_class_SFSQ & "'," & N1 & ")"
                                                        End If

                                                        If (dt_odt_selected.Rows(y - 1)("serie") = "SF") Then
                                                            parametri_query.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, cod_class_SF, squadra_F) values (" & (dt_odt_selected.Rows(y - 1)("campo")) & ", " & dt_odt_selected.Rows(y - 1)("batteria") & ", " & (ds_pet_lavorazione(0)("pettorale")) & ", " & pedana_start & ", '" & pedana_desc & "', '" & piatti_macchine_giusto & "', '" & t_ritardo & "', '" & rt1_giusto & "', '" & rt2_giusto & "', " & codice_disciplina & ", " & flag_s & ", '" & Replace(pedana_occupata, "'", "''") & "', " & dt_gare_ddg.Rows(r)("gara") & ",'" & code_class_SFSQ & "'," & N1 & ")"
                                                        End If

                                                        ' For all other series, no class-code column is
                                                        ' written. posizione gets pedana_start, gara comes
                                                        ' from dt_gare_ddg and squadra_F gets N1.
                                                        If (dt_odt_selected.Rows(y - 1)("serie")) <> "SQ" And (dt_odt_selected.Rows(y - 1)("serie")) <> "SF" Then parametri_query.query_operate = "INSERT INTO tab_ep_risultati (n_campo, batteria, pettorale, posizione, piattelli, macchine, delay, rt1, rt2, disciplina, flag, desgara, gara, squadra_F) values (" & (dt_odt_selected.Rows(y - 1)("campo")) & ", " & dt_odt_selected.Rows(y - 1)("batteria") & ", " & (ds_pet_lavorazione(0)("pettorale")) & ", " & pedana_start & ", '" & pedana_desc & "', '" & piatti_macchine_giusto & "', '" & t_ritardo & "', '" & rt1_giusto & "', '" & rt2_giusto & "', " & codice_disciplina & ", " & flag_s & ", '" & Replace(pedana_occupata, "'", "''") & "', " & dt_gare_ddg.Rows(r)("gara") & "," & N1 & ")"

                                                        ' This runs only when finale_inserita is 1, so each
                                                        ' station writes at most one tab_ep_risultati row
                                                        ' per order row.
                                                        operate_db_multi(parametri_query)
                                                    End If
                                                End If
                                            End If

                                            ' The six cases differ only in the suffix of the
                                            ' variables they fill. A change to one case must be
                                            ' copied to all six.
                                            Select Case pedana_start
                                                ' The slot for this station is filled even when no
                                                ' results row matched. A shooter can therefore
                                                ' appear in tab_ep_nomi without a matching
                                                ' tab_ep_risultati row.
                                                Case 1
                                                    ' Every case sets n_campo and n_batteria from the
                                                    ' same order row, so any filled station gives the
                                                    ' same values. They are declared at method level and
                                                    ' are not reset for each squad.
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    ' np1 holds the unchanged pettorale, also when it is
                                                    ' above 9000.
                                                    np1 = (ds_pet_lavorazione(0)("pettorale"))
                                                    ' This builds the short team label when
                                                    ' vg_code_class_estratta is 200 or more, team type
                                                    ' is 1, and the series is MB, MG or S1..S4. It takes
                                                    ' the first three characters of nome, adds the last
                                                    ' character when that is a digit, "." or ",", then
                                                    ' appends " N.1". Example: "ABCDEF 2" gives "ABC2
                                                    ' N.1" and "ABCDEF" gives "ABC N.1".
                                                    If (vg_code_class_estratta >= 200 And vg_tipo_team = 1 And (dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4")) Then
                                                        ' vg_code_class_estratta is compared as a number. A
                                                        ' value of 199 or less, or team type 0 or 2, writes
                                                        ' the full nome instead of the short label.
                                                        Dim string_numeric As String

                                                        ' Digits, "." and "," are the characters that count
                                                        ' as a trailing number worth keeping in the short
                                                        ' label.
                                                        string_numeric = "0123456789" & "." & ","

                                                        ' Mid(nome, Len(nome), 1) gives the last character.
                                                        ' An empty nome gives a start of 0, which Mid
                                                        ' rejects with an exception, so nome must not be
                                                        ' empty on this path.
                                                        If Not string_numeric.Contains(Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1)) Then
                                                            ' Mid returns fewer characters when nome is shorter
                                                            ' than three. Example: "AB" gives "AB N.1".
                                                            nome_1p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & " N.1"
                                                        Else
                                                            nome_1p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1) & " N.1"
                                                        End If
                                                    Else
                                                        ' Outside the short-label case, the full nome of the
                                                        ' shooter or mixed-team row is shown unchanged.
                                                        nome_1p_masc = ds_team_selected(0)("nome")
                                                    End If
                                                    ' The carried-in total goes to the qua column of
                                                    ' tab_ep_nomi, not to pettorale.
                                                    pet_1p_masc = max_serie_squadre

                                                    ' Outside disciplines 0, 1, 2, 9 and 15, the bib
                                                    ' depends on the series: bib_finale for finals,
                                                    ' bib_semifinale for S1..S4 and SS, bib_finale_team
                                                    ' for MB and MG, 0 for SH, and bib for anything
                                                    ' else. A null special bib leaves 0. Those five
                                                    ' disciplines always use bib.
                                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                                                        ' Example: outside disciplines 0, 1, 2, 9 and 15, an
                                                        ' S2 row with bib_semifinale 14 gives bib 14. An SQ
                                                        ' row or a numeric series falls to Case Else and
                                                        ' takes bib.
                                                        Select Case dt_odt_selected.Rows(y - 1)("serie")
                                                            Case "F", "SF", "F1", "F2", "F3", "F4"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale"))) Then bib_1p_masc = ds_team_selected(0)("bib_finale")
                                                            Case "S1", "S2", "S3", "S4", "SS"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_semifinale"))) Then bib_1p_masc = ds_team_selected(0)("bib_semifinale")
                                                            Case "MB", "MG"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale_team"))) Then bib_1p_masc = ds_team_selected(0)("bib_finale_team")
                                                            Case "SH"
                                                                bib_1p_masc = 0
                                                            Case Else
                                                                ' Case Else reads bib straight into an Integer, so
                                                                ' bib must not be null for the series that reach it.
                                                                bib_1p_masc = ds_team_selected(0)("bib")
                                                        End Select
                                                    Else
                                                        bib_1p_masc = ds_team_selected(0)("bib")
                                                    End If

                                                    ' vg_flag_vis picks the naz text: 0 or 10 gives cat,
                                                    ' 1 or 11 gives qua, 2 or 12 gives cat/qua, and 3 or
                                                    ' 13 gives naz/cat. Any other value leaves it empty.
                                                    ' Mixed-team rows always show naz.
                                                    If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then
                                                        ' Example: vg_flag_vis 12 with cat "A" and qua "B"
                                                        ' writes "A/B". Values 10 to 13 behave the same as 0
                                                        ' to 3.
                                                        Select Case vg_flag_vis
                                                            Case 0, 10
                                                                naz_1p_masc = ds_team_selected(0)("cat")
                                                            Case 1, 11
                                                                naz_1p_masc = ds_team_selected(0)("qua")
                                                            Case 2, 12
                                                                naz_1p_masc = ds_team_selected(0)("cat") & "/" & ds_team_selected(0)("qua")
                                                            Case 3, 13
                                                                naz_1p_masc = ds_team_selected(0)("naz") & "/" & ds_team_selected(0)("cat")
                                                        End Select
                                                    Else
                                                        naz_1p_masc = ds_team_selected(0)("naz")
                                                    End If

                                                ' Station 2 fills nome2, pettorale2, naz2, qua2 and
                                                ' bib2 of tab_ep_nomi, using the same name, bib and
                                                ' naz rules as station 1.
                                                Case 2
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    ' np2 holds the unchanged pettorale. pet_V is used
                                                    ' only for the mixed-team lookup.
                                                    np2 = (ds_pet_lavorazione(0)("pettorale"))
                                                    If (vg_code_class_estratta >= 200 And vg_tipo_team = 1 And (dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4")) Then
                                                        Dim string_numeric As String

                                                        string_numeric = "0123456789" & "." & ","

                                                        If Not string_numeric.Contains(Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1)) Then
                                                            nome_2p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & " N.1"
                                                        Else
                                                            nome_2p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1) & " N.1"
                                                        End If
                                                    Else
                                                        nome_2p_masc = ds_team_selected(0)("nome")
                                                    End If
                                                    pet_2p_masc = max_serie_squadre

                                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                                                        Select Case dt_odt_selected.Rows(y - 1)("serie")
                                                            Case "F", "SF", "F1", "F2", "F3", "F4"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale"))) Then bib_2p_masc = ds_team_selected(0)("bib_finale")
                                                            Case "S1", "S2", "S3", "S4", "SS"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_semifinale"))) Then bib_2p_masc = ds_team_selected(0)("bib_semifinale")
                                                            Case "MB", "MG"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale_team"))) Then bib_2p_masc = ds_team_selected(0)("bib_finale_team")
                                                            Case "SH"
                                                                bib_2p_masc = 0
                                                            Case Else
                                                                bib_2p_masc = ds_team_selected(0)("bib")
                                                        End Select
                                                    Else
                                                        bib_2p_masc = ds_team_selected(0)("bib")
                                                    End If

                                                    If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then
                                                        Select Case vg_flag_vis
                                                            Case 0, 10
                                                                naz_2p_masc = ds_team_selected(0)("cat")
                                                            Case 1, 11
                                                                naz_2p_masc = ds_team_selected(0)("qua")
                                                            Case 2, 12
                                                                naz_2p_masc = ds_team_selected(0)("cat") & "/" & ds_team_selected(0)("qua")
                                                            Case 3, 13
                                                                naz_2p_masc = ds_team_selected(0)("naz") & "/" & ds_team_selected(0)("cat")
                                                        End Select
                                                    Else
                                                        naz_2p_masc = ds_team_selected(0)("naz")
                                                    End If

                                                ' Station 3 fills nome3, pettorale3, naz3, qua3 and
                                                ' bib3 with the same rules.
                                                Case 3
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np3 = (ds_pet_lavorazione(0)("pettorale"))
                                                    If (vg_code_class_estratta >= 200 And vg_tipo_team = 1 And (dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4")) Then
                                                        Dim string_numeric As String

                                                        string_numeric = "0123456789" & "." & ","

                                                        If Not string_numeric.Contains(Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1)) Then
                                                            nome_3p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & " N.1"
                                                        Else
                                                            nome_3p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1) & " N.1"
                                                        End If
                                                    Else
                                                        nome_3p_masc = ds_team_selected(0)("nome")
                                                    End If
                                                    ' pet_3p_masc gets the carried total built for this
                                                    ' station's shooter. It is 0 when the shooter has no
                                                    ' results rows.
                                                    pet_3p_masc = max_serie_squadre

                                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                                                        Select Case dt_odt_selected.Rows(y - 1)("serie")
                                                            Case "F", "SF", "F1", "F2", "F3", "F4"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale"))) Then bib_3p_masc = ds_team_selected(0)("bib_finale")
                                                            Case "S1", "S2", "S3", "S4", "SS"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_semifinale"))) Then bib_3p_masc = ds_team_selected(0)("bib_semifinale")
                                                            Case "MB", "MG"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale_team"))) Then bib_3p_masc = ds_team_selected(0)("bib_finale_team")
                                                            Case "SH"
                                                                bib_3p_masc = 0
                                                            Case Else
                                                                bib_3p_masc = ds_team_selected(0)("bib")
                                                        End Select
                                                    Else
                                                        bib_3p_masc = ds_team_selected(0)("bib")
                                                    End If

                                                    If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then
                                                        Select Case vg_flag_vis
                                                            Case 0, 10
                                                                naz_3p_masc = ds_team_selected(0)("cat")
                                                            Case 1, 11
                                                                naz_3p_masc = ds_team_selected(0)("qua")
                                                            Case 2, 12
                                                                naz_3p_masc = ds_team_selected(0)("cat") & "/" & ds_team_selected(0)("qua")
                                                            Case 3, 13
                                                                naz_3p_masc = ds_team_selected(0)("naz") & "/" & ds_team_selected(0)("cat")
                                                        End Select
                                                    Else
                                                        naz_3p_masc = ds_team_selected(0)("naz")
                                                    End If

                                                ' Station 4 fills nome4, pettorale4, naz4, qua4 and
                                                ' bib4 with the same rules.
                                                Case 4
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np4 = (ds_pet_lavorazione(0)("pettorale"))
                                                    If (vg_code_class_estratta >= 200 And vg_tipo_team = 1 And (dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4")) Then
                                                        Dim string_numeric As String

                                                        string_numeric = "0123456789" & "." & ","

                                                        If Not string_numeric.Contains(Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1)) Then
                                                            nome_4p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & " N.1"
                                                        Else
                                                            nome_4p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1) & " N.1"
                                                        End If
                                                    Else
                                                        nome_4p_masc = ds_team_selected(0)("nome")
                                                    End If
                                                    pet_4p_masc = max_serie_squadre

                                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                                                        Select Case dt_odt_selected.Rows(y - 1)("serie")
                                                            Case "F", "SF", "F1", "F2", "F3", "F4"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale"))) Then bib_4p_masc = ds_team_selected(0)("bib_finale")
                                                            Case "S1", "S2", "S3", "S4", "SS"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_semifinale"))) Then bib_4p_masc = ds_team_selected(0)("bib_semifinale")
                                                            Case "MB", "MG"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale_team"))) Then bib_4p_masc = ds_team_selected(0)("bib_finale_team")
                                                            Case "SH"
                                                                bib_4p_masc = 0
                                                            Case Else
                                                                bib_4p_masc = ds_team_selected(0)("bib")
                                                        End Select
                                                    Else
                                                        bib_4p_masc = ds_team_selected(0)("bib")
                                                    End If

                                                    If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then
                                                        Select Case vg_flag_vis
                                                            Case 0, 10
                                                                naz_4p_masc = ds_team_selected(0)("cat")
                                                            Case 1, 11
                                                                naz_4p_masc = ds_team_selected(0)("qua")
                                                            Case 2, 12
                                                                naz_4p_masc = ds_team_selected(0)("cat") & "/" & ds_team_selected(0)("qua")
                                                            Case 3, 13
                                                                naz_4p_masc = ds_team_selected(0)("naz") & "/" & ds_team_selected(0)("cat")
                                                        End Select
                                                    Else
                                                        naz_4p_masc = ds_team_selected(0)("naz")
                                                    End If

                                                ' Station 5 fills nome5, pettorale5, naz5, qua5 and
                                                ' bib5 with the same rules.
                                                Case 5
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np5 = (ds_pet_lavorazione(0)("pettorale"))
                                                    If (vg_code_class_estratta >= 200 And vg_tipo_team = 1 And (dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4")) Then
                                                        Dim string_numeric As String

                                                        string_numeric = "0123456789" & "." & ","

                                                        If Not string_numeric.Contains(Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1)) Then
                                                            nome_5p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & " N.1"
                                                        Else
                                                            nome_5p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1) & " N.1"
                                                        End If
                                                    Else
                                                        nome_5p_masc = ds_team_selected(0)("nome")
                                                    End If
                                                    pet_5p_masc = max_serie_squadre

                                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                                                        Select Case dt_odt_selected.Rows(y - 1)("serie")
                                                            Case "F", "SF", "F1", "F2", "F3", "F4"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale"))) Then bib_5p_masc = ds_team_selected(0)("bib_finale")
                                                            Case "S1", "S2", "S3", "S4", "SS"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_semifinale"))) Then bib_5p_masc = ds_team_selected(0)("bib_semifinale")
                                                            Case "MB", "MG"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale_team"))) Then bib_5p_masc = ds_team_selected(0)("bib_finale_team")
                                                            Case "SH"
                                                                bib_5p_masc = 0
                                                            Case Else
                                                                bib_5p_masc = ds_team_selected(0)("bib")
                                                        End Select
                                                    Else
                                                        bib_5p_masc = ds_team_selected(0)("bib")
                                                    End If

                                                    If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then

                                                        Select Case vg_flag_vis
                                                            Case 0, 10
                                                                naz_5p_masc = ds_team_selected(0)("cat")
                                                            Case 1, 11
                                                                naz_5p_masc = ds_team_selected(0)("qua")
                                                            Case 2, 12
                                                                naz_5p_masc = ds_team_selected(0)("cat") & "/" & ds_team_selected(0)("qua")
                                                            Case 3, 13
                                                                naz_5p_masc = ds_team_selected(0)("naz") & "/" & ds_team_selected(0)("cat")
                                                        End Select
                                                    Else
                                                        naz_5p_masc = ds_team_selected(0)("naz")
                                                    End If

                                                ' Station 6 fills nome6, pettorale6, naz6, qua6 and
                                                ' bib6. It is the last station the For loop visits.
                                                Case 6
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np6 = (ds_pet_lavorazione(0)("pettorale"))
                                                    If (vg_code_class_estratta >= 200 And vg_tipo_team = 1 And (dt_odt_selected.Rows(y - 1)("serie") = "MB" Or dt_odt_selected.Rows(y - 1)("serie") = "MG" Or dt_odt_selected.Rows(y - 1)("serie") = "S1" Or dt_odt_selected.Rows(y - 1)("serie") = "S2" Or dt_odt_selected.Rows(y - 1)("serie") = "S3" Or dt_odt_selected.Rows(y - 1)("serie") = "S4")) Then
                                                        Dim string_numeric As String

                                                        string_numeric = "0123456789" & "." & ","

                                                        If Not string_numeric.Contains(Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1)) Then
                                                            nome_6p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & " N.1"
                                                        Else
                                                            nome_6p_masc = Mid(ds_team_selected(0)("nome"), 1, 3) & Mid(ds_team_selected(0)("nome"), Len(ds_team_selected(0)("nome")), 1) & " N.1"
                                                        End If
                                                    Else
                                                        nome_6p_masc = ds_team_selected(0)("nome")
                                                    End If
                                                    pet_6p_masc = max_serie_squadre

                                                    If vg_discipline_atene <> nome_disciplina(0) And vg_discipline_atene <> nome_disciplina(1) And vg_discipline_atene <> nome_disciplina(2) And vg_discipline_atene <> nome_disciplina(9) And vg_discipline_atene <> nome_disciplina(15) Then
                                                        Select Case dt_odt_selected.Rows(y - 1)("serie")
                                                            Case "F", "SF", "F1", "F2", "F3", "F4"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale"))) Then bib_6p_masc = ds_team_selected(0)("bib_finale")
                                                            Case "S1", "S2", "S3", "S4", "SS"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_semifinale"))) Then bib_6p_masc = ds_team_selected(0)("bib_semifinale")
                                                            Case "MB", "MG"
                                                                If Not (IsDBNull(ds_team_selected(0)("bib_finale_team"))) Then bib_6p_masc = ds_team_selected(0)("bib_finale_team")
                                                            Case "SH"
                                                                bib_6p_masc = 0
                                                            Case Else
                                                                bib_6p_masc = ds_team_selected(0)("bib")
                                                        End Select
                                                    Else
                                                        bib_6p_masc = ds_team_selected(0)("bib")
                                                    End If

                                                    If vg_tipo_team = 0 Or vg_tipo_team = 2 Or (vg_tipo_team = 1 And dt_odt_selected.Rows(y - 1)("serie") <> "F" And dt_odt_selected.Rows(y - 1)("serie") <> "F1" And dt_odt_selected.Rows(y - 1)("serie") <> "F2" And dt_odt_selected.Rows(y - 1)("serie") <> "F3" And dt_odt_selected.Rows(y - 1)("serie") <> "F4" And dt_odt_selected.Rows(y - 1)("serie") <> "MB" And dt_odt_selected.Rows(y - 1)("serie") <> "MG" And dt_odt_selected.Rows(y - 1)("serie") <> "S1" And dt_odt_selected.Rows(y - 1)("serie") <> "S2" And dt_odt_selected.Rows(y - 1)("serie") <> "S3" And dt_odt_selected.Rows(y - 1)("serie") <> "S4") Then
                                                        Select Case vg_flag_vis
                                                            Case 0, 10
                                                                naz_6p_masc = ds_team_selected(0)("cat")
                                                            Case 1, 11
                                                                naz_6p_masc = ds_team_selected(0)("qua")
                                                            Case 2, 12
                                                                naz_6p_masc = ds_team_selected(0)("cat") & "/" & ds_team_selected(0)("qua")
                                                            Case 3, 13
                                                                naz_6p_masc = ds_team_selected(0)("naz") & "/" & ds_team_selected(0)("cat")
                                                        End Select
                                                    Else
                                                        naz_6p_masc = ds_team_selected(0)("naz")
                                                    End If
                                            End Select
                                        Else
                                            ' No shooter row matches this pettorale. The station
                                            ' still records the pettorale but shows "---" with
                                            ' zero total and bib. Unlike the slot defaults, naz
                                            ' also becomes "---".
                                            Select Case pedana_start
                                                ' No name shortening, bib rule or naz choice runs
                                                ' here, since there is no shooter row to read. The
                                                ' tab_ep_risultati step also did not run for this
                                                ' station, because it sits inside the shooter
                                                ' branch.
                                                Case 1
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    ' Station 1 still gets its pettorale in pettorale1
                                                    ' while its name and naz become placeholders.
                                                    np1 = (ds_pet_lavorazione(0)("pettorale"))
                                                    nome_1p_masc = "---"
                                                    pet_1p_masc = 0
                                                    bib_1p_masc = 0
                                                    naz_1p_masc = "---"
                                                Case 2
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np2 = (ds_pet_lavorazione(0)("pettorale"))
                                                    nome_2p_masc = "---"
                                                    pet_2p_masc = 0
                                                    bib_2p_masc = 0
                                                    naz_2p_masc = "---"

                                                Case 3
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np3 = (ds_pet_lavorazione(0)("pettorale"))
                                                    nome_3p_masc = "---"
                                                    pet_3p_masc = 0
                                                    bib_3p_masc = 0
                                                    naz_3p_masc = "---"

                                                Case 4
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np4 = (ds_pet_lavorazione(0)("pettorale"))
                                                    nome_4p_masc = "---"
                                                    pet_4p_masc = 0
                                                    bib_4p_masc = 0
                                                    naz_4p_masc = "---"

                                                Case 5
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np5 = (ds_pet_lavorazione(0)("pettorale"))
                                                    nome_5p_masc = "---"
                                                    pet_5p_masc = 0
                                                    bib_5p_masc = 0
                                                    naz_5p_masc = "---"

                                                Case 6
                                                    n_campo = (dt_odt_selected.Rows(y - 1)("campo"))
                                                    n_batteria = (dt_odt_selected.Rows(y - 1)("batteria"))
                                                    np6 = (ds_pet_lavorazione(0)("pettorale"))
                                                    nome_6p_masc = "---"
                                                    pet_6p_masc = 0
                                                    bib_6p_masc = 0
                                                    ' After station 6 the loop ends. The slot variables
                                                    ' now hold the values for this squad's tab_ep_nomi
                                                    ' row.
                                                    naz_6p_masc = "---"
                                            End Select
                                        End If
                                    End If
                                Next

                                ' The layout code depends on the event, the series and
                                ' tipo_finale, and is stored in allegara.
                                Dim layout_finale As Integer = 0
                                ' calcolo_codice_layout receives the event number from
                                ' dt_gare_ddg, the series text and flag_tip. Its Integer result is
                                ' written to allegara in all three tab_ep_nomi variants.
                                layout_finale = calcolo_codice_layout(dt_gare_ddg.Rows(r)("gara"), dt_odt_selected.Rows(y - 1)("serie"), flag_tip)

                                'incomincia qua l'insert
                                If dt_odt_selected.Rows(y - 1)("serie") = "SQ" Then
                                    ' In each variant, giorno comes from dt_gare_ddg, n_piattelli
                                    ' from vg_n_piatt_ind, flag is the constant 1, and
                                    ' discipline_atene is the quoted name in vg_discipline_atene.
                                    ' The SQ variant adds cod_class_SQ.
                                    parametri_query.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, cod_class_SQ, squadra_F) values (" & n_campo & ", " & n_batteria & ", '" & Replace(pedana_occupata, "'", "''") & "', " & dt_gare_ddg.Rows(r)("giorno") & ", " & vg_n_piatt_ind & ", " & numero_team & ", '" & dt_odt_selected.Rows(y - 1)("serie") & "', '" & Replace(nome_1p_masc, "'", "''") & "', '" & Replace(nome_2p_masc, "'", "''") & "', '" & Replace(nome_3p_masc, "'", "''") & "', '" & Replace(nome_4p_masc, "'", "''") & "', '" & Replace(nome_5p_masc, "'", "''") & "', '" & Replace(nome_6p_masc, "'", "''") & "', " & np1 & ", " & np2 & ", " & np3 & ", " & np4 & ", " & np5 & ", " & np6 & ", '" & Replace(naz_1p_masc, "'", "''") & "', '" & Replace(naz_2p_masc, "'", "''") & "', '" & Replace(naz_3p_masc, "'", "''") & "', '" & Replace(naz_4p_masc, "'", "''") & "', '" & Replace(naz_5p_masc, "'", "''") & "', '" & Replace(naz_6p_masc, "'", "''") & "', " & pet_1p_masc & ", " & pet_2p_masc & ", " & pet_3p_masc & ", " & pet_4p_masc & ", " & pet_5p_masc & ", " & pet_6p_masc & ", " & bib_1p_masc & ", " & bib_2p_masc & ", " & bib_3p_masc & ", " & bib_4p_masc & ", " & bib_5p_masc & ", " & bib_6p_masc & ", " & dt_gare_ddg.Rows(r)("gara") & ", " & 1 & ", " & layout_finale & ", " & pet_giusto_squadra & ",'" & vg_discipline_atene & "','" & code_class_SFSQ & "'," & N1 & ")"
                                End If
                                If dt_odt_selected.Rows(y - 1)("serie") = "SF" Then
                                    ' The SF variant differs from the SQ variant only in its
                                    ' class-code column, cod_class_SF.
                                    parametri_query.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, cod_class_SF, squadra_F) values (" & n_campo & ", " & n_batteria & ", '" & Replace(pedana_occupata, "'", "''") & "', " & dt_gare_ddg.Rows(r)("giorno") & ", " & vg_n_piatt_ind & ", " & numero_team & ", '" & dt_odt_selected.Rows(y - 1)("serie") & "', '" & Replace(nome_1p_masc, "'", "''") & "', '" & Replace(nome_2p_masc, "'", "''") & "', '" & Replace(nome_3p_masc, "'", "''") & "', '" & Replace(nome_4p_masc, "'", "''") & "', '" & Replace(nome_5p_masc, "'", "''") & "', '" & Replace(nome_6p_masc, "'", "''") & "', " & np1 & ", " & np2 & ", " & np3 & ", " & np4 & ", " & np5 & ", " & np6 & ", '" & Replace(naz_1p_masc, "'", "''") & "', '" & Replace(naz_2p_masc, "'", "''") & "', '" & Replace(naz_3p_masc, "'", "''") & "', '" & Replace(naz_4p_masc, "'", "''") & "', '" & Replace(naz_5p_masc, "'", "''") & "', '" & Replace(naz_6p_masc, "'", "''") & "', " & pet_1p_masc & ", " & pet_2p_masc & ", " & pet_3p_masc & ", " & pet_4p_masc & ", " & pet_5p_masc & ", " & pet_6p_masc & ", " & bib_1p_masc & ", " & bib_2p_masc & ", " & bib_3p_masc & ", " & bib_4p_masc & ", " & bib_5p_masc & ", " & bib_6p_masc & ", " & dt_gare_ddg.Rows(r)("gara") & ", " & 1 & ", " & layout_finale & ", " & pet_giusto_squadra & ",'" & vg_discipline_atene & "','" & code_class_SFSQ & "'," & N1 & ")"
                                End If
                                If (dt_odt_selected.Rows(y - 1)("serie") <> "SQ" And dt_odt_selected.Rows(y - 1)("serie") <> "SF") Then
                                    ' Series other than SQ and SF write no class-code column, and
                                    ' the rest of the column list is the same.
                                    parametri_query.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6, qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, squadra_vera, discipline_atene, squadra_F) values (" & n_campo & ", " & n_batteria & ", '" & Replace(pedana_occupata, "'", "''") & "', " & dt_gare_ddg.Rows(r)("giorno") & ", " & vg_n_piatt_ind & ", " & numero_team & ", '" & dt_odt_selected.Rows(y - 1)("serie") & "', '" & Replace(nome_1p_masc, "'", "''") & "', '" & Replace(nome_2p_masc, "'", "''") & "', '" & Replace(nome_3p_masc, "'", "''") & "', '" & Replace(nome_4p_masc, "'", "''") & "', '" & Replace(nome_5p_masc, "'", "''") & "', '" & Replace(nome_6p_masc, "'", "''") & "', " & np1 & ", " & np2 & ", " & np3 & ", " & np4 & ", " & np5 & ", " & np6 & ", '" & Replace(naz_1p_masc, "'", "''") & "', '" & Replace(naz_2p_masc, "'", "''") & "', '" & Replace(naz_3p_masc, "'", "''") & "', '" & Replace(naz_4p_masc, "'", "''") & "', '" & Replace(naz_5p_masc, "'", "''") & "', '" & Replace(naz_6p_masc, "'", "''") & "', " & pet_1p_masc & ", " & pet_2p_masc & ", " & pet_3p_masc & ", " & pet_4p_masc & ", " & pet_5p_masc & ", " & pet_6p_masc & ", " & bib_1p_masc & ", " & bib_2p_masc & ", " & bib_3p_masc & ", " & bib_4p_masc & ", " & bib_5p_masc & ", " & bib_6p_masc & ", " & dt_gare_ddg.Rows(r)("gara") & ", " & 1 & ", " & layout_finale & ", " & pet_giusto_squadra & ",'" & vg_discipline_atene & "'," & N1 & ")"
                                End If

                                ' This runs once for each squad found, after all six stations, so
                                ' the row holds the final values of every slot.
                                operate_db_multi(parametri_query)

                                ' Progress runs per event and restarts with each event's first
                                ' order row. The Double is converted to Integer with
                                ' round-half-to-even. Example: 1 of 8 rows gives 12.5, shown as
                                ' 12.
                                Select Case flag_barra_estrai
                                    ' y / Count is floating-point division. Example: 3 of 4 rows
                                    ' gives 75, and the last row gives 100.
                                    Case 1
                                        F_G_ProgramDate.ProgressBar1.Value = (y / dt_odt_selected.Rows.Count) * 100
                                        F_G_ProgramDate.ProgressBar1.Refresh()
                                    Case 2
                                        F_G_ODT_Fitasc.ProgressBar1.Value = (y / dt_odt_selected.Rows.Count) * 100
                                        F_G_ODT_Fitasc.ProgressBar1.Refresh()
                                    Case 3
                                        F_G_FormaSquadre_Fitasc.ProgressBar1.Value = (y / dt_odt_selected.Rows.Count) * 100
                                        F_G_FormaSquadre_Fitasc.ProgressBar1.Refresh()
                                    Case 4
                                End Select
                            End If
                        Next
                    End If
                End If
            Next

            ' This restores the event saved before the loop and reapplies its settings.
            vg_gara_sel = gara_giusta
            ' setto_gara runs again so that whatever it takes from the selected event matches the
            ' restored vg_gara_sel, and not the last event handled in the loop.
            ConfigHelper.setto_gara()
        End If

        ' The bar is hidden using the same flag_barra_estrai value that showed it. This happens
        ' even when no event matched and no progress was reported.
        Select Case flag_barra_estrai
            Case 1
                F_G_ProgramDate.ProgressBar1.Visible = False
            Case 2
                F_G_ODT_Fitasc.ProgressBar1.Visible = False
            Case 3
                F_G_FormaSquadre_Fitasc.ProgressBar1.Visible = False
            Case 4
        End Select

        ' All eight current-batteria counters go back to 1 after a rebuild.
        vg_batteria_corrente1 = 1
        ' The counters are reset only after all tables are rebuilt, and before the grids are
        ' refreshed.
        vg_batteria_corrente2 = 1
        vg_batteria_corrente3 = 1
        vg_batteria_corrente4 = 1
        vg_batteria_corrente5 = 1
        vg_batteria_corrente6 = 1
        vg_batteria_corrente7 = 1
        vg_batteria_corrente8 = 1

        ' The grids are refreshed once, after the three tables are complete and the counters are
        ' reset.
        aggiorno_griglie(1)

        ' Live scoreboards receive the names only when live output is on.
        If vg_live_on_off > 0 Then epmenu.live_nomi_tutti()

        ' There is no Try block in this method. This line runs only when every step above finished
        ' without an exception; otherwise flag_oncomm stays 1 and a shown progress bar stays
        ' visible.
        flag_oncomm = 0

    End Sub

End Class
