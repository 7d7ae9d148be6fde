' Turns competition data from database tables and the shared in-memory datasets (ds_tiratori,
' ds_odt, ds_squadre) into serialized payloads for remote scoreboard monitors. Each extraction
' function reads one source and maps its rows into a display model: rankings, a five-series
' window, top-three winners, the six-position final, the names card and the order of shooting.
' GenerateSimpleStoryboard reads the tab_FGS1 rows that share a nome_story, runs the extraction
' matching each row's tipo, wraps the result in an ordered list of RemoteMessage commands and
' chains those lists into one StoryBoard. aggiorna_FGS_tiro rebuilds that storyboard for a final
' on one field and batch, pulls out the item to replace by its generated name and sends a replace
' command to the monitor address on each matching row. Several functions read globals such as
' vg_gara_sel, vg_desgara, vg_flag_vis and vg_nome_class_estratta, so their output depends on what
' those hold at call time.
Imports Newtonsoft
Imports MultiPullObjectModelSpotLight.model
Imports Resources.Master.Resources.stringhe

''' <summary>
''' Every member is Shared, so the class holds no per-instance state; the only shared mutable value
''' is the console kept in RMC, and all data comes from the database helper U_OpenDB and the global
''' datasets.
''' </summary>
Public Class GestioneFgs

    ''' <summary>
    ''' Stays Nothing until getRMC first runs; after that the same console object is reused for
    ''' every send made through getRMC.
    ''' </summary>
    Shared RMC As MultiPullObjectModelSpotLight.console.RemoteMonitorConsole
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(GestioneFgs))

    ''' <summary>
    ''' Lazily creates the console on first use and returns the same instance on every later call.
    ''' In this file it is used only by aggiorna_FGS_tiro, for rows whose tcpusb column is 0.
    ''' </summary>
    Shared Function getRMC() As MultiPullObjectModelSpotLight.console.RemoteMonitorConsole


        If RMC Is Nothing Then
            RMC = New MultiPullObjectModelSpotLight.console.RemoteMonitorConsole()
        End If

        Return RMC

    End Function

    ''' <summary>
    ''' Builds the ranking list for one group, class and category. The rows come from
    ''' GestioneClassifiche.estrai_classifica with 1000 passed as its third argument. The race's
    ''' tipo_vis decides which nation column is shown, and a scan of the series columns decides
    ''' whether five or eight series are copied into each Ranking.
    ''' </summary>
    Shared Function estraggo_class_FGS(gara As Integer, cod_gruppo As Integer, nome_class As String, cat As String) As List(Of Ranking)

        Dim class_model As New List(Of Ranking)
        Dim tb As New DataSet_mp.tab_classificheDataTable
        tb = GestioneClassifiche.estrai_classifica(cod_gruppo, gara, 1000, cat, nome_class)

        ' Stays 0 when tab_gare has no row for this race id, which sends every row down the
        ' tipo_gara 0 branch further on.
        Dim tipo_out As Integer = 0
        Dim t As DataTable
        t = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" & gara)
        If t.Rows.Count > 0 Then
            tipo_out = t.Rows(0)("tipo_vis")
        End If

        ' target records the highest series column that holds a positive value in any row,
        ' starting from a default of 5. For example, if no row has serie8 above 0 but one row has
        ' serie7 = 23, target ends at 7; null and zero cells never raise it.
        Dim target As Integer = 5
        Dim w As Integer

        ' serie8 is checked first so that the highest series wins; Exit For stops at the first
        ' positive cell, because one row is enough to prove the column is in use.
        For w = 0 To tb.Rows.Count - 1
            If Not IsDBNull(tb.Rows(w)("serie8")) Then
                If tb.Rows(w)("serie8") > 0 Then
                    target = 8
                    Exit For
                End If
            End If
        Next

        ' Skipped when serie8 was already found, so a value of 8 is never lowered by the later
        ' scans.
        If target < 8 Then

            For w = 0 To tb.Rows.Count - 1
                If Not IsDBNull(tb.Rows(w)("serie7")) Then
                    If tb.Rows(w)("serie7") > 0 Then
                        target = 7
                        Exit For
                    End If
                End If
            Next

        End If

        ' Reached only when neither serie8 nor serie7 had data; if serie6 also has none, target
        ' stays at the default 5.
        If target < 7 Then

            For w = 0 To tb.Rows.Count - 1
                If Not IsDBNull(tb.Rows(w)("serie6")) Then
                    If tb.Rows(w)("serie6") > 0 Then
                        target = 6
                        Exit For
                    End If
                End If
            Next

        End If


        ' One Ranking per ranking row, kept in the order the ranking table returned them.
        For i = 0 To tb.Rows.Count - 1

            Dim class_current As New Ranking

            With class_current
                .cod_gruppo = tb.Rows(i)("cod_gruppo")
                ' Every "?" in the stored name is shown as an apostrophe; the same substitution is
                ' made in estrai_vincitori and estrai_finale_FGS.
                .nome = Replace(tb.Rows(i)("nome"), "?", "'")
                .posizione = tb.Rows(i)("posizione")
                ' A null rank becomes 0, so those shooters carry rank 0 on the display.
                .rank = IIf(IsDBNull(tb.Rows(i)("rank")), 0, tb.Rows(i)("rank"))
                ' Val reads leading digits and stops at the first character it cannot parse, so
                ' "12A" gives 12 and a value with no leading digits gives 0.
                .pettorale = Val(tb.Rows(i)("cod_atleta"))
                ' Class name and category are joined with ";", so class "A" with category "B"
                ' gives "A;B"; an empty category leaves a trailing ";".
                .gruppo = nome_class & ";" & cat

                ' target can only be 5 to 8 here, so the first branch covers exactly the
                ' five-series case; 6, 7 and 8 all fall to Case Else, which copies all eight
                ' series and always sends the header "1;2;3;4;5;6;7;8".
                Select Case target

                    Case Is <= 5

                        .serie1 = tb.Rows(i)("serie1")
                        .serie2 = tb.Rows(i)("serie2")
                        .serie3 = tb.Rows(i)("serie3")
                        .serie4 = tb.Rows(i)("serie4")
                        .serie5 = tb.Rows(i)("serie5")
                        .head_serie = "1;2;3;4;5"


                    Case Else
                        .serie1 = tb.Rows(i)("serie1")
                        .serie2 = tb.Rows(i)("serie2")
                        .serie3 = tb.Rows(i)("serie3")
                        .serie4 = tb.Rows(i)("serie4")
                        .serie5 = tb.Rows(i)("serie5")
                        .serie6 = tb.Rows(i)("serie6")
                        .serie7 = tb.Rows(i)("serie7")
                        .serie8 = tb.Rows(i)("serie8")
                        .head_serie = "1;2;3;4;5;6;7;8"

                End Select

                ' n_piattelli receives target, so the receiver gets 5, 6, 7 or 8 according to the
                ' scans above.
                .totale = tb.Rows(i)("totale")
                .desgara = tb.Rows(i)("desgara")
                .n_piattelli = target

                ' tipo_vis 3 or 13 switches the model to tipo_gara 1 and takes the nation from
                ' naz; any other value, including the default 0 when the race row is missing, uses
                ' the caratteristica column instead.
                If tipo_out = 3 Or tipo_out = 13 Then
                    .tipo_gara = 1
                    .nazione = tb.Rows(i)("naz")
                Else
                    .tipo_gara = 0
                    .nazione = tb.Rows(i)("caratteristica")
                End If

            End With

            class_model.Add(class_current)

        Next

        Return class_model

    End Function
    ''' <summary>
    ''' Builds the six-row names card for one field and batch. Every row is first reset to
    ''' placeholders, so positions without data still appear; then the pettorale1 to pettorale6
    ''' columns of the first matching tab_ep_nomi row are looked up in ds_tiratori to fill bib,
    ''' nation and name.
    ''' </summary>
    Shared Function estrai_nomi_FGS(campo As Integer, batteria As Integer, mtir_blink As Integer) As WorkoutRows

        Dim salvataggio As New WorkoutRows
        Dim t As DataTable

        With salvataggio
            ' All squad counters start at 0; nothing later in this function changes them.
            ._squadra = 0
            ._squadra1 = 0
            ._squadra2 = 0
            ._squadra3 = 0
            ._squadra4 = 0

            Dim c As Integer
            For c = 1 To 6

                ' First() needs the new WorkoutRows to already hold a row whose _riga equals c for
                ' each c from 1 to 6; without one it throws InvalidOperationException.
                Dim riga As WorkoutRow = ._rows.Where(Function(x) x._riga = c).First()
                riga._bib = 0
                riga._naz = ""
                riga._nome = "---"
                riga._blink = 0
                riga._tot = 0
                ' Totals and blink start at 0 and the piattelli string starts as a fixed
                ' placeholder; none of these are overwritten later in this function, only bib,
                ' nation and name are.
                riga._stringa_piattelli = "22222222222222222222222222222222222222222222222222"

            Next
        End With


        ' Only the first returned row is read below, so if several rows share a field and batch
        ' the others are ignored.
        t = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & campo & " AND batteria=" & batteria)

        ' With no tab_ep_nomi row the placeholders are returned unchanged.
        If t.Rows.Count > 0 Then

            With salvataggio

                Dim c As Integer
                For c = 1 To 6

                    Dim riga As WorkoutRow = ._rows.Where(Function(x) x._riga = c).First()

                    Dim rw() As DataRow

                    ' The race comes from the global vg_gara_sel, not from a parameter. pettorale
                    ' column c fills card row c; when no shooter matches, that row keeps its
                    ' placeholders.
                    rw = ds_tiratori.Select("gara=" & vg_gara_sel & " AND pettorale=" & t.Rows(0)("pettorale" & c))
                    If rw.Length > 0 Then
                        riga._bib = rw(0)("bib")
                        riga._naz = rw(0)("naz")
                        riga._nome = rw(0)("nome")
                    End If

                Next
            End With
        End If

        Return salvataggio

    End Function
    ''' <summary>
    ''' Builds a ranking for one group and race description straight from tab_classifiche. Instead
    ''' of copying every series it sends a window of five consecutive series ending at the last
    ''' series found in use. Apostrophes in both arguments are doubled so they stay inside the SQL
    ''' string literals.
    ''' </summary>
    Shared Function estraggo_classgg_FGS(desgara As String, nome_gruppo As String) As List(Of Ranking)


        Dim models As New List(Of Ranking)
        Dim t As DataTable

        t = U_OpenDB.GetTable("SELECT * FROM tab_classifiche WHERE gruppo='" & Replace(nome_gruppo, "'", "''") & "' AND desgara='" & Replace(desgara, "'", "''") & "'")
        ' target starts at 5 and can only climb one step at a time, the reverse order of
        ' estraggo_class_FGS.
        Dim target As Integer = 5
        Dim w As Integer


        ' As in estraggo_class_FGS, one positive cell anywhere in the column is enough, and null
        ' cells are skipped.
        For w = 0 To t.Rows.Count - 1
            If Not IsDBNull(t.Rows(w)("serie6")) Then
                If t.Rows(w)("serie6") > 0 Then
                    target = 6
                    Exit For
                End If
            End If
        Next


        ' serie7 is checked only after serie6 was found, so target reaches 7 only when both
        ' columns hold a positive value somewhere.
        If target = 6 Then

            For w = 0 To t.Rows.Count - 1
                If Not IsDBNull(t.Rows(w)("serie7")) Then
                    If t.Rows(w)("serie7") > 0 Then
                        target = 7
                        Exit For
                    End If
                End If
            Next

        End If

        ' Likewise target reaches 8 only when serie6, serie7 and serie8 each have data; with
        ' serie8 data but no serie6 data the window stays at series 1 to 5.
        If target = 7 Then

            For w = 0 To t.Rows.Count - 1
                If Not IsDBNull(t.Rows(w)("serie8")) Then
                    If t.Rows(w)("serie8") > 0 Then
                        target = 8
                        Exit For
                    End If
                End If
            Next

        End If



        ' One Ranking per row, in the order the table returned them; the query has no ORDER BY.
        For i = 0 To t.Rows.Count - 1

            Dim classgg_model As New Ranking

            With classgg_model

                ' Unlike estraggo_class_FGS, names are copied without the "?" substitution.
                .gruppo = t.Rows(i)("gruppo")
                .nome = t.Rows(i)("nome")
                .posizione = t.Rows(i)("posizione")
                ' rank is filled from posizione, so both fields carry the same number.
                .rank = t.Rows(i)("posizione")
                ' Val stops at the first non-numeric character, as in estraggo_class_FGS.
                .pettorale = Val(t.Rows(i)("pettorale"))

                ' The five model series slide to end at target. For example, with target 7, serie1
                ' to serie5 receive serie3 to serie7 and the header becomes "3;4;5;6;7", so the
                ' header always tells the receiver which real series each slot holds.
                Select Case target
                    Case 6

                        .serie1 = t.Rows(i)("serie2")
                        .serie2 = t.Rows(i)("serie3")
                        .serie3 = t.Rows(i)("serie4")
                        .serie4 = t.Rows(i)("serie5")
                        .serie5 = t.Rows(i)("serie6")
                        .head_serie = "2;3;4;5;6"

                    Case 7

                        .serie1 = t.Rows(i)("serie3")
                        .serie2 = t.Rows(i)("serie4")
                        .serie3 = t.Rows(i)("serie5")
                        .serie4 = t.Rows(i)("serie6")
                        .serie5 = t.Rows(i)("serie7")
                        .head_serie = "3;4;5;6;7"


                    Case 8

                        .serie1 = t.Rows(i)("serie4")
                        .serie2 = t.Rows(i)("serie5")
                        .serie3 = t.Rows(i)("serie6")
                        .serie4 = t.Rows(i)("serie7")
                        .serie5 = t.Rows(i)("serie8")
                        .head_serie = "4;5;6;7;8"

                    Case Else

                        .serie1 = t.Rows(i)("serie1")
                        .serie2 = t.Rows(i)("serie2")
                        .serie3 = t.Rows(i)("serie3")
                        .serie4 = t.Rows(i)("serie4")
                        .serie5 = t.Rows(i)("serie5")
                        .head_serie = "1;2;3;4;5"

                End Select

                .totale = t.Rows(i)("totale")
                ' desgara is filled from gruppo, not from the desgara column used in the query.
                .desgara = t.Rows(i)("gruppo")
                ' n_piattelli carries target (5 to 8), the last series in the window.
                .n_piattelli = target

                ' tipo_finale = 1 selects naz as the nation column; any other value uses
                ' caratteristica.
                If t.Rows(i)("tipo_finale") = 1 Then
                    .tipo_gara = 1
                    .nazione = t.Rows(i)("naz")
                Else
                    .tipo_gara = 0
                    .nazione = t.Rows(i)("caratteristica")
                End If

            End With

            models.Add(classgg_model)

        Next

        Return models

    End Function
    ''' <summary>
    ''' Fills a WinnersNomiModel with the first three shooters of the same ranking
    ''' estraggo_class_FGS uses, together with the race description and discipline from tab_gare.
    ''' </summary>
    Shared Function estrai_vincitori(gara As Integer, cod_gruppo As Integer, nome_class As String, cat As String) As WinnersNomiModel

        Dim model_vincitori As New WinnersNomiModel
        Dim tb As New DataSet_mp.tab_classificheDataTable
        ' Same source and arguments as estraggo_class_FGS, so winners and class boards read the
        ' same ranking.
        tb = GestioneClassifiche.estrai_classifica(cod_gruppo, gara, 1000, cat, nome_class)

        Dim tipo_out As Integer = 0

        Dim desgara As String = ""
        Dim discipline_atene As String = ""


        Dim t As DataTable
        ' desgara and discipline_atene stay empty when tab_gare has no row for this race id.
        t = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" & gara)
        If t.Rows.Count > 0 Then
            tipo_out = t.Rows(0)("tipo_vis")
            desgara = t.Rows(0)("desgara")
            discipline_atene = t.Rows(0)("discipline_atene")
        End If


        ' The winners come from the ranking just extracted for this group, class and category,
        ' sorted by rank.
        Dim rw() As DataRow
        rw = tb.Select()


        ' An empty ranking returns a model with all name and nation fields left at their defaults.
        If rw.Length > 0 Then

            Dim dt0 As DataTable
            ' The selected rows are copied into a new table so the DataView can reorder them;
            ' ToTable then materialises that order as a separate table and leaves tb as it was.
            dt0 = rw.CopyToDataTable

            Dim dv As DataView = dt0.DefaultView
            dv.Sort = "rank ASC"

            Dim dt As DataTable
            dt = dv.ToTable

            Dim c1, c2 As Integer

            ' c2 is capped at 3; with two ranking rows only the first and second slots are filled
            ' and the third keeps its default.
            c2 = 3

            If dt.Rows.Count < 3 Then
                c2 = dt.Rows.Count
            End If

            For c1 = 0 To c2 - 1

                With model_vincitori

                    ' Case 0 always runs first when any row exists, so race description and
                    ' discipline are set exactly once, together with the first winner.
                    Select Case c1

                        Case 0
                            .desgara = desgara
                            .disciplina = discipline_atene
                            ' After the "?" substitution each name is cut to its first 23
                            ' characters by Mid; shorter names are kept whole.
                            ._nome1 = Mid(Replace(dt.Rows(c1)("nome"), "?", "'"), 1, 23)
                            ._naz1 = dt.Rows(c1)("naz")
                        Case 1

                            ._nome2 = Mid(Replace(dt.Rows(c1)("nome"), "?", "'"), 1, 23)
                            ._naz2 = dt.Rows(c1)("naz")

                        ' Case Else can only be c1 = 2 because the loop stops at c2 - 1 with c2 at
                        ' most 3.
                        Case Else

                            ._nome3 = Mid(Replace(dt.Rows(c1)("nome"), "?", "'"), 1, 23)
                            ._naz3 = dt.Rows(c1)("naz")

                    End Select

                End With

            Next

        End If

        Return model_vincitori
    End Function

    ''' <summary>
    ''' Builds six FinalModel entries for one field and batch. A first pass over positions 1 to 6
    ''' reads each result string, counts the total and records how far the furthest position has
    ''' shot; that chooses a five-target window. A second pass looks each bib up in ds_tiratori,
    ''' builds rows in a temporary table, sorts them by total then name, converts them to models and
    ''' pads the list to six. With no tab_ep_nomi row the list is returned empty, with no padding.
    ''' </summary>
    Shared Function estrai_finale_FGS(campo As Integer, batteria As Integer, mtir_blink As Integer) As List(Of FinalModel)

        Dim models As New List(Of FinalModel)

        Dim t As DataTable
        t = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & campo & " AND batteria=" & batteria)
        If t.Rows.Count > 0 Then

            Dim word As String

            ' Untyped columns default to String; only totale is declared Integer, so the later
            ' sort on totale is numeric rather than alphabetical.
            Dim dt As New DataTable
            dt.Columns.Add("nominativo")
            dt.Columns.Add("posizione")
            dt.Columns.Add("bandiera")
            dt.Columns.Add("totale", GetType(Integer))
            dt.Columns.Add("5_piattelli")
            dt.Columns.Add("titolo_finale")
            dt.Columns.Add("5_intestazione")
            dt.Columns.Add("categoria")
            dt.Columns.Add("tipo_gara")

            ' categoria di piattelli
            word = "1 - 5"

            ' definisco i cinque piattelli migliori della gara

            Dim n_piattelli As Integer = 0
            ' Filled from the first field of the discipline code string for each position read;
            ' the last position with results leaves its value here.
            Dim n_naz As Integer = 0

            ' Dim with upper bound 6 gives seven slots; only 0 to 5 are used, one per position.
            Dim stringa_piattelli(6) As String

            Dim punteggio(6) As Integer

            ' recupero la stringa dei piattelli

            For jc As Integer = 0 To 5

                Dim t1 As DataTable

                Dim codice As Integer

                ' The pettorale column matching position jc + 1 is read for each of the six
                ' positions.
                Select Case jc
                    Case 0
                        codice = t.Rows(0)("pettorale1")

                    Case 1
                        codice = t.Rows(0)("pettorale2")

                    Case 2
                        codice = t.Rows(0)("pettorale3")

                    Case 3
                        codice = t.Rows(0)("pettorale4")

                    Case 4
                        codice = t.Rows(0)("pettorale5")

                    Case 5
                        codice = t.Rows(0)("pettorale6")

                End Select

                ' tab_ep_risultati is keyed by field, batch and position 1 to 6, independent of
                ' which bib sits there.
                t1 = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & campo & " AND batteria=" & batteria & " AND posizione=" & jc + 1)
                If t1.Rows.Count > 0 Then

                    ' trovo punteggio

                    punteggio(jc) = 0

                    ' The total counts how many of the first 50 characters of piattelli are "1";
                    ' for example a string starting "1101" with only zeros after contributes 3.
                    For ic As Integer = 1 To 50

                        If Mid(t1.Rows(0)("piattelli"), ic, 1) = 1 Then
                            punteggio(jc) = punteggio(jc) + 1

                        End If

                    Next

                    Dim stringa As String
                    ' The discipline's code string is split on ";": field 0 goes into n_naz and
                    ' field 2 into n_rip, and both are handed to estrai_stringa_target to derive
                    ' the target string for this position.
                    stringa = GenericRisultati.estraggo_dati_da_tabcodici_con_codice_disciplina(t1.Rows(0)("disciplina"))

                    Dim start_palla_nomi() As String = Split(stringa, ";")
                    n_naz = start_palla_nomi(0)
                    Dim n_rip As Integer = start_palla_nomi(2)

                    Dim st_temp As String
                    st_temp = GenericRisultati.estrai_stringa_target(t1.Rows(0)("piattelli"), n_rip, n_naz)

                    ' recupero il numero dei piattelli

                    Dim n_piattelli_temp As Integer = 0

                    ' Searching from 25 down to 1, the index of the last non-zero character is the
                    ' number of targets this position has reached; for "11201" followed by zeros
                    ' it is 5.
                    For ip As Integer = 25 To 1 Step -1

                        If Mid(st_temp, ip, 1) <> 0 Then
                            n_piattelli_temp = ip
                            Exit For
                        End If
                    Next

                    ' Only the largest count across all six positions is kept, so the window
                    ' follows the position that is furthest ahead.
                    If n_piattelli_temp > n_piattelli Then n_piattelli = n_piattelli_temp

                    stringa_piattelli(jc) = st_temp

                Else
                    ' Positions without results get 25 zeros, which never raises n_piattelli, and
                    ' their total stays at the array default 0.
                    stringa_piattelli(jc) = "0000000000000000000000000"

                End If

            Next


            ' definisco il range di 5 piattelli da stampare nella finale

            Dim start_i As Integer = 0

            ' The furthest count picks the window: 0 to 5 starts at 0, 6 to 10 at 5, and so on,
            ' with anything above 20 showing targets 21 to 25. For example, a count of 13 gives
            ' start_i 10 and the heading "11 - 15".
            Select Case n_piattelli

                Case 0 To 5

                    start_i = 0
                    word = "1 - 5"

                Case 6 To 10

                    start_i = 5
                    word = "6 - 10"

                Case 11 To 15

                    start_i = 10
                    word = "11 - 15"

                Case 16 To 20
                    word = "16 - 20"
                    start_i = 15

                Case Else

                    word = "21 - 25"
                    start_i = 20

            End Select

            Dim codice1 As Integer = 0


            ' Second pass over the same six positions; a bib not found in ds_tiratori adds no row,
            ' and padding at the end restores the count of six.
            For jc As Integer = 0 To 5


                Select Case jc
                    Case 0
                        codice1 = t.Rows(0)("pettorale1")

                    Case 1
                        codice1 = t.Rows(0)("pettorale2")

                    Case 2
                        codice1 = t.Rows(0)("pettorale3")

                    Case 3
                        codice1 = t.Rows(0)("pettorale4")

                    Case 4
                        codice1 = t.Rows(0)("pettorale5")

                    Case 5
                        codice1 = t.Rows(0)("pettorale6")

                End Select

                Dim rw() As DataRow

                ' The race comes from the gara column of the tab_ep_nomi row, not from a global as
                ' in estrai_nomi_FGS.
                rw = ds_tiratori.Select("gara=" & t.Rows(0)("gara") & " AND pettorale=" & codice1)
                If rw.Length > 0 Then

                    Dim dr As DataRow = dt.NewRow
                    dr("nominativo") = Replace(rw(0)("nome"), "?", "'")
                    ' posizione is stored as text in this table, so it is turned back into a
                    ' number with Val when the model is built.
                    dr("posizione") = jc + 1
                    dr("categoria") = rw(0)("cat")

                    ' tipo_gara follows the global vg_flag_vis, using the same 3 and 13 values
                    ' that estraggo_class_FGS checks on tipo_vis.
                    If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                        dr("tipo_gara") = 1
                    Else
                        dr("tipo_gara") = 0
                    End If

                    ' Flags are looked up as Flags/<naz>.jpg under the application folder, falling
                    ' back to blank.jpg; the chosen path is opened with Bitmap.FromFile later, so
                    ' that file has to be readable.
                    Dim pathdirFlags As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                    Dim pathFlag As Object = pathdirFlags & rw(0)("naz") & ".jpg"
                    Dim NoFlag = pathdirFlags & "blank.jpg"

                    If System.IO.File.Exists(pathFlag) Then
                        dr("bandiera") = pathFlag
                    Else
                        dr("bandiera") = NoFlag
                    End If


                    ' blink
                    Dim blink As Integer = 0

                    ' mtir_blink from 1 to 6 marks only the matching position with 1 and the rest
                    ' with 0; 0 marks none; any other value gives 99 to every position.
                    Select Case mtir_blink
                        Case 1 To 6

                            If jc + 1 = mtir_blink Then
                                blink = 1
                            Else
                                blink = 0
                            End If

                        Case Is = 0
                            blink = 0

                        Case Else
                            blink = 99

                    End Select


                    If jc + 1 = mtir_blink Then
                        blink = 1
                    End If

                    ' The cell is five characters of the target string from start_i, then ";" and
                    ' the blink value. For example, with "1101011100" at the front, start_i 5 and
                    ' blink 1, it reads "11100;1".
                    dr("5_piattelli") = Mid(stringa_piattelli(jc), 1 + start_i, 5) & ";" & blink

                    dr("5_intestazione") = word
                    dr("titolo_finale") = t.Rows(0)("desgara")
                    ' punteggio holds the count of 1s from the first pass, not a value taken from
                    ' the shooter row.
                    dr("totale") = punteggio(jc)

                    dt.Rows.Add(dr)

                    dt.AcceptChanges()

                End If

            Next

            Dim dv As DataView

            dv = dt.DefaultView

            ' Highest total first; equal totals fall back to alphabetical name order.
            dv.Sort = "totale DESC, nominativo ASC"

            Dim dt1 As DataTable

            ' ToTable copies the rows in view order, so dt1 is what fixes the display order of the
            ' models.
            dt1 = dv.ToTable

            Dim c As Integer = 0

            For i = 0 To dt1.Rows.Count - 1

                Dim model As New FinalModel

                With model


                    .nominativo = dt1.Rows(i)("nominativo")
                    ' Val turns the text column back into a number; the original position survives
                    ' the sort, so the receiver can tell where each shooter stands on the field.
                    .posizione = Val(dt1.Rows(i)("posizione"))
                    ' Every row has a path here because the flag step always picks either the
                    ' nation file or blank.jpg.
                    .bandiera = Bitmap.FromFile(dt1.Rows(i)("bandiera"))
                    .totale = dt1.Rows(i)("totale")
                    .stringa_5_piattelli = dt1.Rows(i)("5_piattelli")
                    .titolo_finale = dt1.Rows(i)("titolo_finale")
                    .piattelli_vista = dt1.Rows(i)("5_intestazione")
                    .tipo_gara = dt1.Rows(i)("tipo_gara")
                    .categoria = dt1.Rows(i)("categoria")

                End With

                models.Add(model)

                c = c + 1

            Next

            ' Pads the list with empty entries until there are six, so the receiver always gets
            ' six slots; padding entries leave bandiera unset and use "00000;0" as their target
            ' cell.
            If c < 6 Then

                For i1 = c To 5

                    Dim model_empty As New FinalModel

                    With model_empty

                        .nominativo = ""
                        .posizione = 0
                        .totale = ""
                        .stringa_5_piattelli = "00000;0"
                        .tipo_gara = 0
                        .categoria = ""

                    End With

                    models.Add(model_empty)

                Next

            End If

        End If

        Return models

    End Function
    ''' <summary>
    ''' Builds the order of shooting for one race and day from ds_odt, sorted by field then batch.
    ''' Each entry is filled with the nation of the shooter on each station 1 to 6, found through
    ''' ds_squadre and ds_tiratori, and a start time in hours and minutes.
    ''' </summary>
    Shared Function estraggo_odt_FGS(gara As Integer, giorno As Integer) As List(Of Odt)

        Dim models As New List(Of Odt)

        Dim rw() As DataRow
        rw = ds_odt.Select("gara=" & gara & " AND giorno=" & giorno)


        ' No matching rows returns an empty list.
        If rw.Length > 0 Then

            Dim dt0 As DataTable
            ' Copying the rows lets the DataView sort them without touching ds_odt; ToTable keeps
            ' that order.
            dt0 = rw.CopyToDataTable

            Dim dv As DataView = dt0.DefaultView
            dv.Sort = "campo ASC, batteria ASC"

            Dim dt As DataTable
            dt = dv.ToTable


            For i = 0 To dt.Rows.Count - 1

                Dim model_odt As New Odt

                With model_odt

                    .pos = dt.Rows(i)("batteria")
                    .campo = dt.Rows(i)("campo")
                    .serie = dt.Rows(i)("serie")
                    ' The title comes from the global vg_desgara, the same for every entry.
                    .desgara = vg_desgara
                    ' Every station starts empty so stations without a squad member still carry a
                    ' value.
                    .naz1 = ""
                    .naz2 = ""
                    .naz3 = ""
                    .naz4 = ""
                    .naz5 = ""
                    .naz6 = ""

                    Dim rwt() As DataRow
                    ' Squad members are matched on race, squad number and serie; serie is quoted
                    ' here, so it is compared as text.
                    rwt = ds_squadre.Select("gara=" & gara & " AND squadra=" & dt.Rows(i)("squadra") & " AND serie='" & dt.Rows(i)("serie") & "'")

                    If rwt.Length > 0 Then

                        Dim nt As Integer
                        For nt = 0 To rwt.Length - 1

                            Dim rwt1() As DataRow
                            rwt1 = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & rwt(nt)("pettorale"))
                            If rwt1.Length > 0 Then

                                ' Only pedana 1 to 6 fill a slot; other values are ignored, and a
                                ' later member on the same pedana overwrites an earlier one.
                                Select Case rwt(nt)("pedana")
                                    Case 1
                                        .naz1 = rwt1(0)("naz")
                                    Case 2
                                        .naz2 = rwt1(0)("naz")
                                    Case 3
                                        .naz3 = rwt1(0)("naz")
                                    Case 4
                                        .naz4 = rwt1(0)("naz")
                                    Case 5
                                        .naz5 = rwt1(0)("naz")
                                    Case 6
                                        .naz6 = rwt1(0)("naz")

                                End Select

                            End If

                        Next
                    End If

                    .squadra = dt.Rows(i)("squadra")

                    ' time is divided by 60 and whole hours are then taken out of the result; for
                    ' example 5400 gives 90, then ore 1 and minuti 30, so orario is "1:30".
                    Dim minuti As Object = dt.Rows(i)("time")
                    minuti = minuti / 60

                    Dim ore As Integer = 0

                    While minuti >= 60

                        minuti = minuti - 60
                        ore += 1

                    End While

                    ' Hours and minutes are joined as they are, without padding, so 3660 becomes
                    ' "1:1".
                    .orario = ore & ":" & minuti

                End With

                models.Add(model_odt)

            Next

        End If

        Return models

    End Function
    ''' <summary>
    ''' Refreshes the final shown for one field and batch on every monitor configured for it. For
    ''' each tab_FGS1 row of type final whose info1 and info3 match, it rebuilds the six-row final
    ''' with the given blink position, regenerates the whole storyboard that row belongs to, takes
    ''' the item carrying that final and sends a replace command to the row's IP address. mtir_blink
    ''' is passed through to estrai_finale_FGS.
    ''' </summary>
    Shared Sub aggiorna_FGS_tiro(campo As Integer, batteria As Integer, mtir_blink As Integer)


        ' verifico se l'evento è colelgato ad un tabellone
        ' Estraggo gli story board da customizzare

        ' time;0 - pubblico - non attivo 
        ' images;3 - pubblico - non attivo 

        ' class;0 - pubblico - da verificare
        ' classgg;0 - pubblico - attivo 
        ' winners;0 - pubblico - da verificare
        ' entry;0 - pubblico - non attivo 
        ' odt;0 - pubblico - non attivo 

        ' task;11 - privata - non attivo 
        ' video;3 - privata - non attivo 
        ' results;3 - privata - non attivo 
        ' Workout;0 - privata - non attivo 
        ' shoot_off;0 - privata - non attivo 
        ' shoot_off_dettagli;1 - privata - non attivo

        Dim t As DataTable

        '  Lista delle schede gestione Active Report associate alla squadra di tiro
        t = U_OpenDB.GetTable("SELECT * FROM tab_FGS1 WHERE presentazione=" & 1)

        If t.Rows.Count > 0 Then

            Dim c As Integer
            For c = 0 To t.Rows.Count - 1

                If t.Rows(c)("tipo") = "final" Then
                    ' info1 and info3 hold the field and batch number for final rows, the same
                    ' columns GenerateSimpleStoryboard reads for them.
                    If t.Rows(c)("info1") = campo And t.Rows(c)("info3") = batteria Then

                        Dim coll_final_FGS As List(Of FinalModel)

                        ' The blink position reaches estrai_finale_FGS only here;
                        ' GenerateSimpleStoryboard always passes 0.
                        coll_final_FGS = estrai_finale_FGS(CInt(t.Rows(c)("info1")), CInt(t.Rows(c)("info3")), mtir_blink)

                        Dim storyBoard_fin As StoryBoard
                        ' The full tab_FGS1 table is passed, and GenerateSimpleStoryboard keeps
                        ' only rows with the same nome_story, so every item of that storyboard is
                        ' rebuilt and its extractions and file reads run again on each call.
                        storyBoard_fin = GenerateSimpleStoryboard(t, t.Rows(c)("nome_story"))


                        Dim message As Object
                        ' The item to replace is found by name: the first 15 characters of
                        ' nome_story, "_" and the posizione column, as GenerateSimpleStoryboard
                        ' names each item.
                        message = MultiPullObjectModelSpotLight.helpers.StoryBoardManager.getMessageGatheringItemBeforeReplace(storyBoard_fin,
                            New RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_FINAL,
                                                      .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.FINAL_LIST,
                                                      .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(coll_final_FGS)},
                            Mid(t.Rows(c)("nome_story"), 1, 15) & "_" & t.Rows(c)("posizione"), False)

                        ' The gathering item returned above is serialized again inside a
                        ' REPLACE_ELEMENT_MESSAGE_GATHERING command, so the monitor swaps that one
                        ' item instead of reloading the whole storyboard.
                        Dim rmessage_fin As New MultiPullObjectModelSpotLight.model.RemoteMessage With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.REPLACE_ELEMENT_MESSAGE_GATHERING,
                            .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.MESSAGE_GATHERING_ITEM,
                            .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(message)
                        }


                        ' tcpusb 0 sends through the shared console from getRMC; any other value
                        ' sends through RMCmesh.
                        If t.Rows(c)("tcpusb") = 0 Then

                            getRMC().sendCommandMonitor(t.Rows(c)("IP"), rmessage_fin)

                        Else

                            RMCmesh.sendCommandMonitor(t.Rows(c)("IP"), rmessage_fin)

                        End If


                    End If

                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Builds one StoryBoard from every row of dt whose nome_story equals the given name. Each such
    ''' row becomes a MessageGathering whose messages depend on the row's tipo, usually a
    ''' SETUP_LAYOUT naming the layout, then the data, then a timing command. Rows are appended in
    ''' table order, so that order is the order of the storyboard. Returns Nothing when no row
    ''' matches.
    ''' </summary>
    Shared Function GenerateSimpleStoryboard(ByVal dt As DataTable, nome_storyboard As String) As StoryBoard

        Dim tvp As StoryBoard = Nothing
        Dim i As Integer


        For i = 0 To dt.Rows.Count - 1

            If dt.Rows(i)("nome_story") = nome_storyboard Then

                Dim sb As New MultiPullObjectModelSpotLight.model.MessageGathering

                ' The suffix is the row's posizione, as aggiorna_FGS_tiro rebuilds the name.
                sb.name = Mid(nome_storyboard, 1, 15) & "_" & dt.Rows(i)("posizione")
                ' A tipo not listed below leaves this list empty, but the gathering is still added
                ' to the storyboard.
                sb.rmessage = New List(Of MultiPullObjectModelSpotLight.model.RemoteMessage)

                Select Case dt.Rows(i)("tipo")

                    Case "class"

                        ' The order matters: layout first, then the two ranking timers sent as the
                        ' text values "8" and "4", then the ranking list, then the timed-gathering
                        ' command with "5".
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Ranking")})

                        Dim cat As String
                        ' A null info4 becomes an empty category, so estraggo_class_FGS builds a
                        ' gruppo ending in ";".
                        If IsDBNull(dt.Rows(i)("info4")) Then
                            cat = ""
                        Else
                            cat = dt.Rows(i)("info4")
                        End If

                        Dim model As List(Of Ranking)
                        ' For class rows info1 is the group code and nome_image is the class name
                        ' passed to the ranking extraction.
                        model = estraggo_class_FGS(CInt(dt.Rows(i)("gara")), CInt(dt.Rows(i)("info1")), dt.Rows(i)("nome_image"), cat)

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_RANKING_INITIAL_TIMER, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("8")})
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_RANKING_FINAL_TIMER, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("4")})

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_RANKING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.RANKING_LIST, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model)})

                        ' Funzioni doc
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_LAYOUT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("5")})


                    Case "classgg"

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Ranking")})

                        Dim model As List(Of Ranking)
                        ' For classgg rows nome_image is used as the race description and info4 as
                        ' the group name; unlike the class case, info4 is passed without a null
                        ' check.
                        model = estraggo_classgg_FGS(dt.Rows(i)("nome_image"), dt.Rows(i)("info4"))

                        'handletypeclassifica
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_RANKING_INITIAL_TIMER, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("8")})
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_RANKING_FINAL_TIMER, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("4")})

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_RANKING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.RANKING_LIST, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model)})


                        ' Funzioni doc

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_LAYOUT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("5")})


                    Case "odt"
                        ' handleovertime
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("odt")})

                        Dim model As List(Of Odt)
                        ' For odt rows info1 is the day number passed to estraggo_odt_FGS.
                        model = estraggo_odt_FGS(CInt(dt.Rows(i)("gara")), CInt(dt.Rows(i)("info1")))

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_ODT_INITIAL_TIMER, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("2")})
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_ODT_FINAL_TIMER, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("3")})


                        ' codice messaggio, Array Odt, Content Type OdtModel
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_ODT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.ODT_LIST, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model)})

                        ' Funzioni doc
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_LAYOUT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("5")})

                    Case "time"

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Time")})
                        ' The match title is the global vg_desgara rather than a value from the
                        ' row.
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_TIME_MATCHTITLE, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(vg_desgara)})

                        ' time, images, final, results, names, bandiere and ShootersF time
                        ' themselves with the row's durata through the explicit timed command; the
                        ' other cases use the layout-timed command with the fixed text "5".
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})

                    Case "images"

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Banner")})
                        ' info3 holds the image file path; the image is loaded and serialized when
                        ' the storyboard is built, so a missing file stops the build with an
                        ' exception.
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.BANNER_SEND_IMAGE, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.JPG_SNAPSHOT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(Drawing.Image.FromFile(dt.Rows(i)("info3")))})
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})


                    Case "final"

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Final")})


                        Dim model As List(Of FinalModel)
                        ' Passing 0 means no position blinks; aggiorna_FGS_tiro later replaces
                        ' this item with one built with a blink position.
                        model = estrai_finale_FGS(CInt(dt.Rows(i)("info1")), CInt(dt.Rows(i)("info3")), 0)

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_FINAL, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.FINAL_LIST, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model)})

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})

                    Case "entry"

                        ' Carico ShootherInfo_new
                        Dim rw() As DataRow
                        ' For entry rows info1 is the shooter's bib. If no shooter matches, no
                        ' messages are added and the gathering stays empty.
                        rw = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & dt.Rows(i)("info1"))
                        If rw.Length > 0 Then

                            sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("ShootherInfo_new")})

                            Dim t As DataTable
                            t = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" & dt.Rows(i)("gara"))
                            If t.Rows.Count > 0 Then
                                Dim infofed As String

                                ' The race discipline is compared with three entries of
                                ' nome_disciplina; info2 = 0 picks the plain code and any other
                                ' value the code ending in W. A discipline matching none of the
                                ' three leaves infofed as Nothing.
                                Select Case t.Rows(0)("discipline_atene")
                                    Case nome_disciplina(7)
                                        If dt.Rows(i)("info2") = 0 Then
                                            infofed = "SK125"

                                        Else
                                            infofed = "SK125W"

                                        End If
                                    Case nome_disciplina(6)
                                        If dt.Rows(i)("info2") = 0 Then
                                            infofed = "DT150"

                                        Else
                                            infofed = "DT150W"

                                        End If

                                    Case nome_disciplina(3)
                                        If dt.Rows(i)("info2") = 0 Then
                                            infofed = "TR125"

                                        Else
                                            infofed = "TR125W"

                                        End If

                                End Select

                                Dim listatiro As New List(Of shooter)

                                listatiro.Add(New shooter With {.ISSF_ID = rw(0)("issf_id"), .INFO_FED = infofed})


                                Dim shooter_helper As New MultiPullObjectModelSpotLight.helpers.SlideManager

                                ' SlideManager.makeListOfShooters turns the ISSF id and code pair
                                ' into the shooter info sent to the monitor.
                                Dim model As List(Of ShuttleShooterInfo) = shooter_helper.makeListOfShooters(listatiro)

                                ' When nothing comes back, or the first entry has no name, a modal
                                ' message is shown and the gathering keeps only its SETUP_LAYOUT;
                                ' building stops until the dialog is closed.
                                If (model Is Nothing) OrElse model.Count = 0 OrElse model(0).name Is Nothing Then

                                    Dim p1 As String = FullGraphicScoreboard_noface_title
                                    Dim n = 3
                                    Dim s1 As String = FullGraphicScoreboard_noface_msg1
                                    Dim s2 As String = dt.Rows(i)("nome_image") & " " & FullGraphicScoreboard_noface_msg3

                                    Dim Msg As New U_MsgBox_ok(p1, n, s1, s2)
                                    Msg.ShowDialog()
                                    Msg.BringToFront()

                                Else

                                    sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SHOOTHER_SEND_LIST, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.SHOOTHER_LIST, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model)})


                                    ' Disabilito blink
                                    sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = 25, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("2")})

                                    ' Funzioni doc

                                    sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_LAYOUT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("5")})

                                End If

                            End If


                        End If

                    Case "video"

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Video")})

                        ' The row's durata goes out under the numeric code 31, followed by a dummy
                        ' layout command with no content.
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = 31, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_LAYOUT_DUMMY, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.NOTHING, .content = Nothing})


                        ' The whole video file is read into memory and sent as raw bytes, not
                        ' through serializedGenObject like the other contents.
                        Dim vb As Byte() = System.IO.File.ReadAllBytes(dt.Rows(i)("info3"))
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_VIDEO, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.VIDEO_FILE, .content = vb})

                        ' Funzioni doc

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_LAYOUT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("5")})

                    Case "results"

                        ' results rows only set the layout and timing; no data message is added
                        ' here.
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Workout")})

                        ' Card Schermo tiro
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})


                    Case "winners"

                        ' carico premiazioni
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Winner")})


                        Dim cat As String
                        ' Same null handling for info4 as the class case, so both read the same
                        ' ranking for the same row values.
                        If IsDBNull(dt.Rows(i)("info4")) Then
                            cat = ""
                        Else
                            cat = dt.Rows(i)("info4")
                        End If

                        Dim model As WinnersNomiModel
                        ' Uses the same column meanings as the class case: info1 group code,
                        ' nome_image class name.
                        model = estrai_vincitori(CInt(dt.Rows(i)("gara")), CInt(dt.Rows(i)("info1")), dt.Rows(i)("nome_image"), cat)


                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_WINNERS, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.WINNERS_LIST, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model)})

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("5")})

                    Case "bandiere"

                        ' carico bandiere
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Banner")})
                        ' bandiere rows build the same three messages as images, with info3
                        ' holding the image path.
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.BANNER_SEND_IMAGE, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.JPG_SNAPSHOT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(Drawing.Image.FromFile(dt.Rows(i)("info3")))})
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})

                    ' Builds the finalists card: the ranking for the group in info2 and the class
                    ' named in the global vg_nome_class_estratta, with an empty category, sorted
                    ' by rank. Up to six top shooters are looked up in ds_tiratori, each with a
                    ' code derived from discipline and one character of info3, and their info is
                    ' fetched, matched back by ISSF id and placed into six numbered slots.
                    Case "ShootersF"

                        Dim listatiro() As DataRow

                        listatiro = GestioneClassifiche.estrai_classifica(CInt(dt.Rows(i)("info2")), CInt(dt.Rows(i)("gara")), 1000, "", vg_nome_class_estratta).ToArray

                        ' An empty ranking adds nothing, leaving this gathering without messages.
                        If listatiro.Length > 0 Then

                            sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("ShoothersFinal")})

                            ' carico classifica finalisti

                            Dim listatiro0 As DataTable
                            listatiro0 = listatiro.CopyToDataTable

                            Dim dv As DataView = listatiro0.DefaultView
                            dv.Sort = "rank ASC"

                            Dim listatiro2 As DataTable
                            listatiro2 = dv.ToTable

                            If listatiro2.Rows.Count > 0 Then

                                Dim listafoto As New List(Of shooter)


                                ' Verifica disciplina per info fed tabellone
                                Dim infofed As String = ""

                                Dim t As DataTable
                                t = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" & dt.Rows(i)("gara"))
                                If t.Rows.Count > 0 Then

                                    Select Case t.Rows(0)("discipline_atene")
                                        Case nome_disciplina(7)
                                            ' Character n of info3 decides the code for the n-th
                                            ' finalist: "0" picks the plain code and any other
                                            ' digit the W code. For example, info3 "010000" gives
                                            ' the second finalist the W variant and the rest the
                                            ' plain one.
                                            If Mid(CStr(dt.Rows(i)("info3")), 1, 1) = 0 Then
                                                infofed = "SK125"

                                            Else
                                                infofed = "SK125W"

                                            End If
                                        Case nome_disciplina(6)
                                            If Mid(CStr(dt.Rows(i)("info3")), 1, 1) = 0 Then
                                                infofed = "DT150"

                                            Else
                                                infofed = "DT150W"

                                            End If

                                        Case nome_disciplina(3)
                                            If Mid(CStr(dt.Rows(i)("info3")), 1, 1) = 0 Then
                                                infofed = "TR125"

                                            Else
                                                infofed = "TR125W"

                                            End If

                                    End Select

                                End If


                                ' The first finalist uses the infofed computed above; each later
                                ' finalist resets it to "" and recomputes it only when the race
                                ' row exists.
                                Dim qw() As DataRow

                                ' Finalists are taken from listatiro2 rows 0 to 5 in rank order;
                                ' one missing from ds_tiratori is left out of listafoto, and later
                                ' finalists move up a place.
                                qw = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & listatiro2.Rows(0)("pettorale"))
                                If qw.Length > 0 Then

                                    listafoto.Add(New shooter With {.ISSF_ID = qw(0)("issf_id"), .INFO_FED = infofed})

                                End If

                                If listatiro2.Rows.Count > 1 Then

                                    Dim qw1() As DataRow

                                    qw1 = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & listatiro2.Rows(1)("pettorale"))
                                    If qw1.Length > 0 Then

                                        infofed = ""

                                        If t.Rows.Count > 0 Then

                                            Select Case t.Rows(0)("discipline_atene")
                                                Case nome_disciplina(7)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 2, 1) = 0 Then
                                                        infofed = "SK125"

                                                    Else
                                                        infofed = "SK125W"

                                                    End If
                                                Case nome_disciplina(6)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 2, 1) = 0 Then
                                                        infofed = "DT150"

                                                    Else
                                                        infofed = "DT150W"

                                                    End If

                                                Case nome_disciplina(3)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 2, 1) = 0 Then
                                                        infofed = "TR125"

                                                    Else
                                                        infofed = "TR125W"

                                                    End If

                                            End Select

                                        End If

                                        listafoto.Add(New shooter With {.ISSF_ID = qw1(0)("issf_id"), .INFO_FED = infofed})

                                    End If

                                End If

                                If listatiro2.Rows.Count > 2 Then

                                    Dim qw2() As DataRow

                                    qw2 = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & listatiro2.Rows(2)("pettorale"))
                                    If qw2.Length > 0 Then

                                        infofed = ""

                                        If t.Rows.Count > 0 Then

                                            Select Case t.Rows(0)("discipline_atene")
                                                Case nome_disciplina(7)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 3, 1) = 0 Then
                                                        infofed = "SK125"

                                                    Else
                                                        infofed = "SK125W"

                                                    End If
                                                Case nome_disciplina(6)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 3, 1) = 0 Then
                                                        infofed = "DT150"

                                                    Else
                                                        infofed = "DT150W"

                                                    End If

                                                Case nome_disciplina(3)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 3, 1) = 0 Then
                                                        infofed = "TR125"

                                                    Else
                                                        infofed = "TR125W"

                                                    End If

                                            End Select

                                        End If

                                        listafoto.Add(New shooter With {.ISSF_ID = qw2(0)("issf_id"), .INFO_FED = infofed})


                                    End If

                                End If

                                If listatiro2.Rows.Count > 3 Then

                                    Dim qw3() As DataRow

                                    qw3 = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & listatiro2.Rows(3)("pettorale"))
                                    If qw3.Length > 0 Then

                                        infofed = ""

                                        If t.Rows.Count > 0 Then

                                            Select Case t.Rows(0)("discipline_atene")
                                                Case nome_disciplina(7)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 4, 1) = 0 Then
                                                        infofed = "SK125"

                                                    Else
                                                        infofed = "SK125W"

                                                    End If
                                                Case nome_disciplina(6)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 4, 1) = 0 Then
                                                        infofed = "DT150"

                                                    Else
                                                        infofed = "DT150W"

                                                    End If

                                                Case nome_disciplina(3)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 4, 1) = 0 Then
                                                        infofed = "TR125"

                                                    Else
                                                        infofed = "TR125W"

                                                    End If

                                            End Select

                                        End If

                                        listafoto.Add(New shooter With {.ISSF_ID = qw3(0)("issf_id"), .INFO_FED = infofed})


                                    End If

                                End If

                                If listatiro2.Rows.Count > 4 Then

                                    Dim qw4() As DataRow

                                    qw4 = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & listatiro2.Rows(4)("pettorale"))
                                    If qw4.Length > 0 Then

                                        infofed = ""

                                        If t.Rows.Count > 0 Then

                                            Select Case t.Rows(0)("discipline_atene")
                                                Case nome_disciplina(7)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 5, 1) = 0 Then
                                                        infofed = "SK125"

                                                    Else
                                                        infofed = "SK125W"

                                                    End If
                                                Case nome_disciplina(6)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 5, 1) = 0 Then
                                                        infofed = "DT150"

                                                    Else
                                                        infofed = "DT150W"

                                                    End If

                                                Case nome_disciplina(3)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 5, 1) = 0 Then
                                                        infofed = "TR125"

                                                    Else
                                                        infofed = "TR125W"

                                                    End If

                                            End Select

                                        End If


                                        listafoto.Add(New shooter With {.ISSF_ID = qw4(0)("issf_id"), .INFO_FED = infofed})


                                    End If

                                End If

                                If listatiro2.Rows.Count > 5 Then

                                    Dim qw5() As DataRow

                                    qw5 = ds_tiratori.Select("gara=" & dt.Rows(i)("gara") & " AND pettorale=" & listatiro2.Rows(5)("pettorale"))
                                    If qw5.Length > 0 Then

                                        infofed = ""

                                        If t.Rows.Count > 0 Then

                                            Select Case t.Rows(0)("discipline_atene")
                                                Case nome_disciplina(7)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 6, 1) = 0 Then
                                                        infofed = "SK125"

                                                    Else
                                                        infofed = "SK125W"

                                                    End If
                                                Case nome_disciplina(6)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 6, 1) = 0 Then
                                                        infofed = "DT150"

                                                    Else
                                                        infofed = "DT150W"

                                                    End If

                                                Case nome_disciplina(3)
                                                    If Mid(CStr(dt.Rows(i)("info3")), 6, 1) = 0 Then
                                                        infofed = "TR125"

                                                    Else
                                                        infofed = "TR125W"

                                                    End If

                                            End Select

                                        End If


                                        listafoto.Add(New shooter With {.ISSF_ID = qw5(0)("issf_id"), .INFO_FED = infofed})


                                    End If

                                End If

                                Dim shooter_helper As New MultiPullObjectModelSpotLight.helpers.SlideManager
                                Dim model_finalist As List(Of ShuttleShooterInfo) = shooter_helper.makeListOfShooters(listafoto)

                                ' A count mismatch means shooter info was not found for every
                                ' finalist; a modal message is shown and building goes on with
                                ' what was found.
                                If listafoto.Count <> model_finalist.Count Then

                                    Dim p1 As String = FullGraphicScoreboard_noface_title
                                    Dim n = 1
                                    Dim s1 As String = FullGraphicScoreboard_noface_msg1

                                    Dim Msg As New U_MsgBox_ok(p1, n, s1, FullGraphicScoreboard_noface_msg2)
                                    Msg.ShowDialog()
                                    Msg.BringToFront()

                                End If


                                Dim model_messaggio As New shootherFinalModel

                                If listafoto.Count > 0 Then

                                    Dim indice As Integer = 0

                                    ' indice numbers the entries from 1 in listafoto order; Exit
                                    ' Sub inside the lambda only ends the handling of the current
                                    ' element, and entries past the sixth are skipped.
                                    listafoto.ForEach(New Action(Of shooter)(
                                        Sub(x As shooter)

                                            indice = indice + 1

                                            ' Condizione interruzione

                                            If x Is Nothing Or indice > 6 Then
                                                Exit Sub
                                            End If

                                            Dim shoot As New shoothersFinalDetails
                                            With shoot
                                                ' bib, pos and rank all receive the slot number, not
                                                ' values from the ranking.
                                                .bib = indice
                                                .pos = indice
                                                .rank = indice
                                                .noc = ""
                                                .tot = 0
                                                ' Matched by ISSF id, so the order of the list
                                                ' returned by makeListOfShooters does not matter; no
                                                ' match leaves shootInfo as Nothing.
                                                Dim shooterInfo_Shoter = model_finalist.FirstOrDefault(Function(foto) foto.issf_id = x.ISSF_ID)
                                                .shootInfo = shooterInfo_Shoter
                                                .shoot_off = False
                                                .name = "---"


                                                ' The slot's bib is read from the rank-sorted row at
                                                ' the same index, then that bib is searched in the
                                                ' unsorted listatiro array to fill nation, total and
                                                ' name; with no matching row the slot keeps "---",
                                                ' an empty nation and total 0.
                                                Dim dr = listatiro.FirstOrDefault(Function(p) p("pettorale") = IIf(listatiro2.Rows.Count >= indice, listatiro2.Rows(indice - 1)("pettorale"), "dummyValue"))
                                                If Not dr Is Nothing Then


                                                    .noc = dr("naz")
                                                    .tot = dr("totale")
                                                    .name = dr("nome")
                                                    ' Any non-empty shoot_off_qua value flags the slot
                                                    ' as having gone to a shoot-off.
                                                    If dr("shoot_off_qua") <> "" Then
                                                        .shoot_off = True

                                                    End If

                                                End If
                                            End With

                                            ' Slot numbers 1 to 6 map to shoother1 to shoother6;
                                            ' slots with no finalist stay unset.
                                            Select Case indice
                                                Case 1
                                                    model_messaggio.shoother1 = shoot
                                                Case 2
                                                    model_messaggio.shoother2 = shoot
                                                Case 3
                                                    model_messaggio.shoother3 = shoot
                                                Case 4
                                                    model_messaggio.shoother4 = shoot
                                                Case 5
                                                    model_messaggio.shoother5 = shoot
                                                Case 6
                                                    model_messaggio.shoother6 = shoot
                                            End Select
                                        End Sub))

                                End If


                                If t.Rows.Count > 0 Then
                                    ' The card title is the race description from tab_gare, or
                                    ' empty when the race row is missing.
                                    model_messaggio.TitoloGara = t.Rows(0)("desgara")
                                Else
                                    model_messaggio.TitoloGara = ""
                                End If


                                sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_SHOOTHERS_FINAL, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.SHOOTHERS_FINAL, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(model_messaggio)})

                                ' Funzioni doc

                                sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})

                            End If

                        End If


                    Case "names"

                        ' names rows reuse the "Final" layout, but send the names card through
                        ' SEND_WORKOUT instead of a final list.
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SETUP_LAYOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject("Final")})
                        Dim nomi As WorkoutRows
                        ' info1 and info3 are the field and batch, as for final rows; the third
                        ' argument is 0.
                        nomi = estrai_nomi_FGS(CInt(dt.Rows(i)("info1")), CInt(dt.Rows(i)("info3")), 0)
                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.SEND_WORKOUT, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.WORKOUT_NOMI, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(nomi)})

                        sb.rmessage.Add(New MultiPullObjectModelSpotLight.model.RemoteMessage() With {.code = MultiPullObjectModelSpotLight.console.RemoteMonitorCommand.ONLINE_EXPLICIT_TIMED_MESSAGE_GATHERING, .contentType = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.TEXT, .content = MultiPullObjectModelSpotLight.console.RemoteMessageContentType.serializedGenObject(dt.Rows(i)("durata"))})

                End Select


                ' The first matching row creates the storyboard under nome_storyboard; later rows
                ' append their gathering, so gathering order follows row order in dt.
                If tvp Is Nothing Then
                    tvp = MultiPullObjectModelSpotLight.helpers.StoryBoardManager.createNewStoryBoard(sb, nome_storyboard)
                Else
                    MultiPullObjectModelSpotLight.helpers.StoryBoardManager.addMessageGatheringToStoryBoard(tvp, sb)

                End If
            End If

        Next

        ' Nothing when no row of dt carries this nome_story.
        Return tvp

    End Function

End Class
