' Copies the settings and child data of one competition into the competition selected by
' vg_gara_sel, starting from a button on this form. A modal dialog leaves the source competition's
' ID in vg_copia_gara. The handler then copies that row of tab_gare onto the target row. Nullable
' columns each get their own UPDATE, and the text columns share one UPDATE. Next,
' GestioneClassifiche.copio_tab copies the child tables in a fixed order, and the rows of tab_odt,
' tab_squadre and tab_tiratori are also added to the in-memory tables ds_odt, ds_squadre and
' ds_tiratori. The handler ends by reloading the competition, its configuration and its day.
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography

Partial Public Class F_G_Gare_Fitasc
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles the copy. Both vg_copia_gara (the source) and vg_gara_sel (the target) are read here
    ''' but never assigned, so they must hold their values before the copy logic runs.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The dialog is built with a title and 0 and shown modally. ShowDialog blocks until it
        ' closes, so the check below sees whatever vg_copia_gara holds at that moment.
        Dim d As New F_G_Gare_Fitasc_Copia("New Competition - Copy", 0)
        d.ShowDialog()

        ' When vg_copia_gara is zero or negative, nothing is copied and the refresh calls at the
        ' end of the handler are skipped as well.
        If vg_copia_gara > 0 Then
            Dim par_cfg_gar As New U_OpenDB.parametri_operate_db
            ' One parameter object serves every statement below. Each assignment to query_operate
            ' is executed by operate_db_multi before the next assignment overwrites it, so each
            ' call must stay directly after its assignment.
            Dim par_cfg_gar_agg As New U_OpenDB.parametri_operate_db

            ' Loads the whole source row. The ID is joined into the SQL text. If no row matches,
            ' all copying is skipped, but the reload calls after the inner block still run for the
            ' target.
            Dim dt_gara_orig As DataTable = GetTable("SELECT * FROM tab_gare WHERE ID=" & vg_copia_gara)
            ' Only the first returned row, index 0, is read from here on.
            If dt_gara_orig.Rows.Count > 0 Then
                'aggiorno i campi custom della tabella tab_gare
                If Not IsDBNull(dt_gara_orig(0)("giorni")) Then
                    ' A column that is DBNull in the source is skipped, so the target keeps its
                    ' existing value instead of being set to NULL. The value is turned into text
                    ' and inserted without quotes. For example, giorni = 3 and vg_gara_sel = 12
                    ' give "UPDATE tab_gare SET giorni = 3 WHERE ID=12".
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET giorni = " & dt_gara_orig(0)("giorni") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("n_piatt_individuali")) Then
                    ' Same pattern as above: a separate statement per column, so a null in one
                    ' column never blocks the copy of the others.
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET n_piatt_individuali = " & dt_gara_orig(0)("n_piatt_individuali") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("n_piatt_serie")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET n_piatt_serie = " & dt_gara_orig(0)("n_piatt_serie") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("cod_iscr")) Then
                    ' Like every column in this run of checks, cod_iscr is written without quotes,
                    ' so its source value must be something SQL accepts as a bare literal.
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET cod_iscr = " & dt_gara_orig(0)("cod_iscr") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("cod_team")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET cod_team = " & dt_gara_orig(0)("cod_team") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("tipo_forma_squadre")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tipo_forma_squadre = " & dt_gara_orig(0)("tipo_forma_squadre") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo1")) Then
                    ' The columns campo1 to campo12 are copied one by one in numeric order, each
                    ' behind its own null check.
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo1 = " & dt_gara_orig(0)("campo1") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo2")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo2 = " & dt_gara_orig(0)("campo2") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo3")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo3 = " & dt_gara_orig(0)("campo3") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo4")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo4 = " & dt_gara_orig(0)("campo4") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo5")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo5 = " & dt_gara_orig(0)("campo5") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo6")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo6 = " & dt_gara_orig(0)("campo6") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo7")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo7 = " & dt_gara_orig(0)("campo7") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo8")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo8 = " & dt_gara_orig(0)("campo8") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo9")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo9 = " & dt_gara_orig(0)("campo9") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo10")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo10 = " & dt_gara_orig(0)("campo10") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo11")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo11 = " & dt_gara_orig(0)("campo11") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo12")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo12 = " & dt_gara_orig(0)("campo12") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("tipo_odt")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tipo_odt = " & dt_gara_orig(0)("tipo_odt") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                ' tipo_gara is copied like the other scalar settings, with no special handling for
                ' the target.
                If Not IsDBNull(dt_gara_orig(0)("tipo_gara")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tipo_gara = " & dt_gara_orig(0)("tipo_gara") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo_rif")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo_rif = " & dt_gara_orig(0)("campo_rif") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("rotazione_fitasc")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET rotazione_fitasc = " & dt_gara_orig(0)("rotazione_fitasc") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("compatta_fitasc")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET compatta_fitasc = " & dt_gara_orig(0)("compatta_fitasc") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("tipo_vis")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tipo_vis = " & dt_gara_orig(0)("tipo_vis") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("tir_squadra_2013")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tir_squadra_2013 = " & dt_gara_orig(0)("tir_squadra_2013") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo1_time")) Then
                    ' The twelve columns campo1_time to campo12_time follow the same unquoted,
                    ' null-guarded pattern as campo1 to campo12.
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo1_time = " & dt_gara_orig(0)("campo1_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo2_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo2_time = " & dt_gara_orig(0)("campo2_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo3_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo3_time = " & dt_gara_orig(0)("campo3_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo4_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo4_time = " & dt_gara_orig(0)("campo4_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo5_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo5_time = " & dt_gara_orig(0)("campo5_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo6_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo6_time = " & dt_gara_orig(0)("campo6_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo7_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo7_time = " & dt_gara_orig(0)("campo7_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo8_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo8_time = " & dt_gara_orig(0)("campo8_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo9_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo9_time = " & dt_gara_orig(0)("campo9_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo10_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo10_time = " & dt_gara_orig(0)("campo10_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo11_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo11_time = " & dt_gara_orig(0)("campo11_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo12_time")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo12_time = " & dt_gara_orig(0)("campo12_time") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("campo_iniziale_scorrere")) Then
                    ' The pattern continues for each remaining column up to mostra_premi. Every
                    ' column read from the source must exist in the returned row; a missing column
                    ' name makes the DataRow indexer throw before the statement is built.
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET campo_iniziale_scorrere = " & dt_gara_orig(0)("campo_iniziale_scorrere") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("tir_squadra_2013_pome")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tir_squadra_2013_pome = " & dt_gara_orig(0)("tir_squadra_2013_pome") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("sequenza_unica")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET sequenza_unica = " & dt_gara_orig(0)("sequenza_unica") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("tipo_team")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET tipo_team = " & dt_gara_orig(0)("tipo_team") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("bib_start")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET bib_start = " & dt_gara_orig(0)("bib_start") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("sponsor_all_InOne")) Then
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET sponsor_all_InOne = " & dt_gara_orig(0)("sponsor_all_InOne") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                If Not IsDBNull(dt_gara_orig(0)("mostra_premi")) Then
                    ' mostra_premi is the last column copied on its own. The text columns follow
                    ' in a single statement.
                    par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET mostra_premi = " & dt_gara_orig(0)("mostra_premi") & " WHERE ID=" & vg_gara_sel
                    operate_db_multi(par_cfg_gar_agg)
                End If
                ' All text columns are set in one statement with no null guard. DBNull.ToString()
                ' returns an empty string, so a null source value becomes '' in the target. Single
                ' quotes are doubled so the value stays inside its literal: Club d'Oro becomes
                ' 'Club d''Oro'.
                par_cfg_gar_agg.query_operate = "UPDATE tab_gare SET  discipline_atene = '" & Replace(dt_gara_orig(0)("discipline_atene").ToString(), "'", "''") & "', discipline = '" & Replace(dt_gara_orig(0)("discipline").ToString(), "'", "''") & "', giudici = '" & Replace(dt_gara_orig(0)("giudici").ToString(), "'", "''") & "', sponsor1 = '" & Replace(dt_gara_orig(0)("sponsor1").ToString(), "'", "''") & "', sponsor2 = '" & Replace(dt_gara_orig(0)("sponsor2").ToString(), "'", "''") & "', sponsor3 = '" & Replace(dt_gara_orig(0)("sponsor3").ToString(), "'", "''") & "', sponsor4 = '" & Replace(dt_gara_orig(0)("sponsor4").ToString(), "'", "''") & "', sponsor5 = '" & Replace(dt_gara_orig(0)("sponsor5").ToString(), "'", "''") & "', sponsor6 = '" & Replace(dt_gara_orig(0)("sponsor6").ToString(), "'", "''") & "', sponsor7 = '" & Replace(dt_gara_orig(0)("sponsor7").ToString(), "'", "''") & "', sponsor8 = '" & Replace(dt_gara_orig(0)("sponsor8").ToString(), "'", "''") & "', club_name = '" & Replace(dt_gara_orig(0)("club_name").ToString(), "'", "''") & "', club_address = '" & Replace(dt_gara_orig(0)("club_address").ToString(), "'", "''") & "', club_logo = '" & Replace(dt_gara_orig(0)("club_logo").ToString(), "'", "''") & "', club_logo_fed = '" & Replace(dt_gara_orig(0)("club_logo_fed").ToString(), "'", "''") & "', club_nazione = '" & Replace(dt_gara_orig(0)("club_nazione").ToString(), "'", "''") & "', club_code = '" & Replace(dt_gara_orig(0)("club_code").ToString(), "'", "''") & "' WHERE ID=" & vg_gara_sel
                ' Runs the combined text update. It must come after the scalar updates only
                ' because they share the same parameter object.
                operate_db_multi(par_cfg_gar_agg)
                ' Called once the target's tab_gare row holds all copied values, and before any
                ' child table is copied.
                ConfigHelper.setto_gara()

                'copio tab_gare_classifica
                GestioneClassifiche.copio_tab("tab_gare_classifica", "", "cod_class;it")

                'copio tab_gare_criterio_speciale
                GestioneClassifiche.copio_tab("tab_gare_criterio_speciale", "criterio;descrizione", "n_team")

                'copio tab_gare_giorni
                GestioneClassifiche.copio_tab("tab_gare_giorni", "data_num", "giorno;serie;rot1;rot2;rot3;rot4;rot5;rot6;serie_giorno_diversi")

                'copio tab_gare_online
                GestioneClassifiche.copio_tab("tab_gare_online", "", "start_1;start_2;start_3;start_4;start_5;start_6;start_7;start_8;start_9;start_10;start_11;start_12;online_compatta;batteria;online_compatta1;online_compatta2;online_compatta3;online_compatta4;online_compatta5;online_compatta6;online_compatta7;online_compatta8;online_compatta9;online_compatta10;online_compatta11;online_compatta12;giorno")

                'copio tab_gare_schemi
                GestioneClassifiche.copio_tab("tab_gare_schemi", "", "campo1;campo2;campo3;campo4;campo5;campo6;campo7;campo8;campo9;campo10;campo11;campo12")

                'copio tab_gare_serie
                GestioneClassifiche.copio_tab("tab_gare_serie", "", "serie;rot1;rot2;rot3;rot4;rot5;rot6;valido")

                'copio tab_gare_team_speciali
                GestioneClassifiche.copio_tab("tab_gare_team_speciali", "descrizione", "cod_class")

                'copio tab_iscriz_team
                GestioneClassifiche.copio_tab("tab_iscriz_team", "team;pagato_iscrizione;pagato_cauzione;pagato_servizio_campo;pagato_reintegro;cat", "")

                'copio tab_monitor
                GestioneClassifiche.copio_tab("tab_monitor", "gruppo;cat", "cod_gruppo;monitor;mcfg_fixedRows;mcfg_offsetscrollJump;mcfg_pausa_ini;mcfg_pausa_fin;mcfg_pausa_fissa;mcfg_fontSize")

                'copio tab_odt
                GestioneClassifiche.copio_tab("tab_odt", "serie", "campo;batteria;giorno;squadra;durata;time;squadravera;batteriavera;squadra_F")
                ' After copio_tab has handled tab_odt, the source rows are read again and added to
                ' ds_odt. That keeps the in-memory table in step with the copy made in the
                ' database.
                Dim dr_odt As DataTable = GetTable("Select * FROM tab_odt WHERE gara=" & vg_copia_gara)
                If dr_odt.Rows.Count > 0 Then
                    ' The loop is guarded by the row count, so an empty source adds nothing.
                    For i = 0 To dr_odt.Rows.Count - 1
                        ' The new row takes its schema from ds_odt. gara is replaced with the
                        ' target ID, and every other column, including DBNull values, is copied
                        ' from the source row as is.
                        Dim row10 As DataRow = ds_odt.NewRow()
                        row10("gara") = vg_gara_sel
                        row10("campo") = dr_odt.Rows(i)("campo")
                        row10("batteria") = dr_odt.Rows(i)("batteria")
                        row10("giorno") = dr_odt.Rows(i)("giorno")
                        row10("squadra") = dr_odt.Rows(i)("squadra")
                        ' serie is copied here as well, matching the column that copio_tab
                        ' received for tab_odt.
                        row10("serie") = dr_odt.Rows(i)("serie")
                        row10("durata") = dr_odt.Rows(i)("durata")
                        row10("time") = dr_odt.Rows(i)("time")
                        row10("squadravera") = dr_odt.Rows(i)("squadravera")
                        row10("batteriavera") = dr_odt.Rows(i)("batteriavera")
                        row10("squadra_F") = dr_odt.Rows(i)("squadra_F")
                        ' Adding the row marks it as Added in ds_odt.
                        ds_odt.Rows.Add(row10)
                        ' AcceptChanges sets every row of ds_odt to Unchanged. The copied rows
                        ' therefore show up in the table but are not reported as pending changes
                        ' by GetChanges or by a data adapter that reads row states.
                        ds_odt.AcceptChanges()
                    Next
                End If

                'copio tab_odt_scorrere
                GestioneClassifiche.copio_tab("tab_odt_scorrere", "serie", "serie;giorno;campo;squadra")

                'copio tab_parata
                GestioneClassifiche.copio_tab("tab_parata", "gruppo", "cod_gruppo;ordine")

                'copio tab_premi_riservati
                GestioneClassifiche.copio_tab("tab_premi_riservati", "gruppo;importo", "cod_class;cod_class1;cod_class2;cod_class3;cod_class4;cod_class5;cod_class6;cod_class7;cod_class8;cod_class9;cod_class10;n_tir;escludo")

                'copio tab_squadre
                GestioneClassifiche.copio_tab("tab_squadre", "serie;criterio;naz;team;cod_class_SQ;cod_class_SF", "squadra;pedana;pettorale;orario;scorrere_chiusa;sottosquadra;sottopedana;tipo_finale;squadra_F")

                ' Does the same for tab_squadre: reads the source competition's teams and mirrors
                ' them into ds_squadre under the target ID.
                Dim dr_squadre As DataTable = GetTable("SELECT * FROM tab_squadre WHERE gara=" & vg_copia_gara)
                If dr_squadre.Rows.Count > 0 Then
                    For i = 0 To dr_squadre.Rows.Count - 1
                        ' Each source team becomes one new row in ds_squadre. Only gara changes;
                        ' the other fourteen columns are copied unchanged.
                        Dim row10 As DataRow = ds_squadre.NewRow()
                        row10("gara") = vg_gara_sel
                        row10("serie") = dr_squadre.Rows(i)("serie")
                        row10("squadra") = dr_squadre.Rows(i)("squadra")
                        row10("pedana") = dr_squadre.Rows(i)("pedana")
                        row10("pettorale") = dr_squadre.Rows(i)("pettorale")
                        row10("criterio") = dr_squadre.Rows(i)("criterio")
                        row10("naz") = dr_squadre.Rows(i)("naz")
                        row10("team") = dr_squadre.Rows(i)("team")
                        row10("orario") = dr_squadre.Rows(i)("orario")
                        row10("scorrere_chiusa") = dr_squadre.Rows(i)("scorrere_chiusa")
                        row10("sottosquadra") = dr_squadre.Rows(i)("sottosquadra")
                        row10("sottopedana") = dr_squadre.Rows(i)("sottopedana")
                        row10("tipo_finale") = dr_squadre.Rows(i)("tipo_finale")
                        ' The cod_class_SQ and cod_class_SF values are copied as they are, so any
                        ' code they contain still refers to the same values as in the source
                        ' competition.
                        row10("cod_class_SQ") = dr_squadre.Rows(i)("cod_class_SQ")
                        row10("cod_class_SF") = dr_squadre.Rows(i)("cod_class_SF")
                        row10("squadra_F") = dr_squadre.Rows(i)("squadra_F")
                        ds_squadre.Rows.Add(row10)
                        ' As with ds_odt, row states are accepted after each Add, so the new rows
                        ' do not stay pending as Added.
                        ds_squadre.AcceptChanges()
                    Next
                End If

                'copio tab_tiratori
                GestioneClassifiche.copio_tab("tab_tiratori", "nome;cat;qua;naz;clu;yer;tessera;team;attributo;issf_id;sesso;cellulare;email;data_nascita;squadra;team_speciale;n_iscrizione_fitasc;sp1;sp2;sp3;anno;bib_finale_team", "pettorale;bib;status;n_iscrizione;orario;finale;bib_finale;bib_fed;n_team;socio_campo")
                ' Does the same for the shooters: each source row of tab_tiratori is mirrored into
                ' ds_tiratori with gara set to the target.
                Dim dr_tiratori As DataTable = GetTable("SELECT * FROM tab_tiratori WHERE gara=" & vg_copia_gara)
                If dr_tiratori.Rows.Count > 0 Then
                    For i = 0 To dr_tiratori.Rows.Count - 1
                        ' Almost every column is copied as is. The exceptions are gara and
                        ' squadra, which are set from other values.
                        Dim row10 As DataRow = ds_tiratori.NewRow()
                        row10("gara") = vg_gara_sel
                        row10("nome") = dr_tiratori.Rows(i)("nome")
                        row10("cat") = dr_tiratori.Rows(i)("cat")
                        row10("qua") = dr_tiratori.Rows(i)("qua")
                        row10("naz") = dr_tiratori.Rows(i)("naz")
                        row10("clu") = dr_tiratori.Rows(i)("clu")
                        row10("yer") = dr_tiratori.Rows(i)("yer")
                        row10("tessera") = dr_tiratori.Rows(i)("tessera")
                        row10("pettorale") = dr_tiratori.Rows(i)("pettorale")
                        row10("bib") = dr_tiratori.Rows(i)("bib")
                        row10("team") = dr_tiratori.Rows(i)("team")
                        row10("attributo") = dr_tiratori.Rows(i)("attributo")
                        ' The source column is read as ISSF_ID while the target column is issf_id.
                        ' DataRow lookup by name ignores case when only one column matches, so
                        ' both refer to the same column.
                        row10("issf_id") = dr_tiratori.Rows(i)("ISSF_ID")
                        row10("sesso") = dr_tiratori.Rows(i)("sesso")
                        row10("status") = dr_tiratori.Rows(i)("status")
                        row10("n_iscrizione") = dr_tiratori.Rows(i)("n_iscrizione")
                        row10("cellulare") = dr_tiratori.Rows(i)("cellulare")
                        row10("email") = dr_tiratori.Rows(i)("email")
                        row10("orario") = dr_tiratori.Rows(i)("orario")
                        row10("data_nascita") = dr_tiratori.Rows(i)("data_nascita")
                        ' squadra is not taken from the source. Every copied shooter gets
                        ' squadra_zero_base instead, so the shooters are not assigned to the teams
                        ' just copied.
                        row10("squadra") = squadra_zero_base
                        row10("team_speciale") = dr_tiratori.Rows(i)("team_speciale")
                        row10("n_iscrizione_fitasc") = dr_tiratori.Rows(i)("n_iscrizione_fitasc")
                        row10("finale") = dr_tiratori.Rows(i)("finale")
                        row10("sp1") = dr_tiratori.Rows(i)("sp1")
                        row10("sp2") = dr_tiratori.Rows(i)("sp2")
                        row10("sp3") = dr_tiratori.Rows(i)("sp3")
                        row10("bib_finale") = dr_tiratori.Rows(i)("bib_finale")
                        ' bib_semifinale is copied into ds_tiratori even though it is not in
                        ' either column list given to copio_tab for tab_tiratori.
                        row10("bib_semifinale") = dr_tiratori.Rows(i)("bib_semifinale")
                        row10("bib_fed") = dr_tiratori.Rows(i)("bib_fed")
                        row10("anno") = dr_tiratori.Rows(i)("anno")
                        row10("socio_campo") = dr_tiratori.Rows(i)("socio_campo")
                        row10("bib_finale_team") = dr_tiratori.Rows(i)("bib_finale_team")
                        ds_tiratori.Rows.Add(row10)
                        ' Accepting changes per row leaves every copied shooter in the Unchanged
                        ' state, as with the other two tables.
                        ds_tiratori.AcceptChanges()
                    Next
                End If

                'copio tab_tiratori_mix
                GestioneClassifiche.copio_tab("tab_tiratori_mix", "nome;naz", "bib_finale;pettorale")

                'copio tab_web
                GestioneClassifiche.copio_tab("tab_web", "gruppo;cat", "cod_gruppo;web")

            End If

            ' These four calls run after any copy attempt in which a source was chosen, including
            ' one where the source row was not found. They reload the selected competition first,
            ' then its configuration, then its day.
            scelgo_gara()
            ' The result of HT_cfg_gara() is passed straight to aggiorna_tab_cfg. Both run after
            ' scelgo_gara, so they read the competition that call has just loaded.
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_gara())
            ConfigHelper.setto_giorno()
            ' Called last, with the argument 100, after the competition and its configuration have
            ' been reloaded.
            disabilito_tutto(100)

        End If

    End Sub


End Class
