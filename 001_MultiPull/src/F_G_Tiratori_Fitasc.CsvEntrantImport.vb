' Imports entrants from a delimited text file into the shooters of the selected competition once
' the file dialog confirms a file. The rows are loaded into dt_appoggio_entries. For vg_flag_vis
' 10 to 13, rows with an empty bib are dropped and a duplicate bib stops the import. After a modal
' mapping dialog, flag_selezione_colonne says which source column feeds each field, with "---"
' meaning unmapped. Each row that has a name becomes a new ds_tiratori row and a matching INSERT
' into tab_tiratori, sometimes preceded by insert_squadra. Pettorale numbers continue from the
' competition's current highest, and carico_iscritti runs at the end.
Imports System.ComponentModel
Partial Public Class F_G_Tiratori_Fitasc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the FileOk event of OFD. e.Cancel is never set, so the dialog always closes. An
    ''' empty FileName skips straight to resetting the cursor.
    ''' </summary>
    Private Sub OFD_FileOk(sender As Object, e As CancelEventArgs) Handles OFD.FileOk
        '----------------------------------
        'importazione iscritti da foglio coma separated
        '----------------------------------
        If Not String.IsNullOrEmpty(OFD.FileName) Then

            ' The loaded table goes into the form-level field dt_appoggio_entries. Every later
            ' step reads that field, and the team sort below replaces it with a new table.
            dt_appoggio_entries = CsvUtil.GetTableFromCSV_sep_a_richiesta(OFD.FileName)

            ' With zero rows nothing is imported, carico_iscritti is not called, and only the
            ' cursor reset runs.
            If dt_appoggio_entries.Rows.Count > 0 Then

                If dt_appoggio_entries.Columns.Contains("bib") Then
                    If vg_flag_vis = 10 Or vg_flag_vis = 11 Or vg_flag_vis = 12 Or vg_flag_vis = 13 Then

                        ' Walks backwards so that deleting row z does not shift the indexes of
                        ' rows still to be visited. Calling AcceptChanges right after Delete
                        ' removes the row for good, so Rows.Count shrinks as the loop goes.
                        For z = dt_appoggio_entries.Rows.Count - 1 To 0 Step -1
                            If Not IsDBNull(dt_appoggio_entries.Rows(z).Item("bib")) Then
                                ' Only an empty string counts as a missing bib. A DBNull bib
                                ' passes the check above and the row is kept.
                                If dt_appoggio_entries.Rows(z).Item("bib") = "" Then
                                    dt_appoggio_entries.Rows(z).Delete()
                                    dt_appoggio_entries.AcceptChanges()
                                End If
                            End If
                        Next

                    End If
                End If

                If dt_appoggio_entries.Columns.Contains("bib") Then
                    If vg_flag_vis = 10 Or vg_flag_vis = 11 Or vg_flag_vis = 12 Or vg_flag_vis = 13 Then

                        ' Sorting by bib puts equal values next to each other, so comparing each
                        ' row only with the next one finds any duplicate in one pass. For example,
                        ' bibs 5, 3, 5 become 3, 5, 5, and rows 1 and 2 match.
                        Dim dv As DataView = dt_appoggio_entries.DefaultView
                        dv.Sort = "bib ASC"

                        Dim dt_pett As DataTable = dv.ToTable

                        ' Stops at Count-2 so that y+1 stays in range. With zero or one row the
                        ' loop does not run.
                        For y = 0 To dt_pett.Rows.Count - 2
                            If Not IsDBNull(dt_pett.Rows(y).Item("bib")) And Not IsDBNull(dt_pett.Rows(y + 1).Item("bib")) Then
                                If dt_pett.Rows(y).Item("bib") = dt_pett.Rows(y + 1).Item("bib") Then
                                    Dim msg As String
                                    Dim tipo_msg As Integer
                                    Dim testo As String
                                    Dim dett_testo As String
                                    msg = Resources.Master.Resources.stringhe.epmenu_msgattenzione
                                    tipo_msg = 3
                                    testo = Resources.Master.Resources.stringhe.msg_scorrere1
                                    dett_testo = ""
                                    ' The warning is modal. The Exit Sub after it leaves before
                                    ' the mapping dialog, so nothing is written. The cursor has
                                    ' not been changed yet at this point, so skipping its reset
                                    ' changes nothing.
                                    Dim fmo As New U_MsgBox_ok(msg, tipo_msg, testo, dett_testo)
                                    fmo.ShowDialog()
                                    Exit Sub
                                End If
                            End If
                        Next
                    End If
                End If
                '-------------------
                flag_import_db_esterno = 0
                ' The dialog is modal, so the rest waits until it closes. flag_selezione_colonne
                ' is read afterwards, and each entry is either a source column name or "---".
                F_G_Tiratori_Fitasc_Import.ShowDialog()
                ' The wait cursor set here is reset to Arrow at the end of the handler.
                Me.Cursor = Cursors.WaitCursor

                ' Entry 1 is the column used for the name. If it is "---", no rows are imported,
                ' but carico_iscritti still runs.
                If Not flag_selezione_colonne(1) = "---" Then

                    '-------------------
                    'calcolo pettorale di partenza
                    Dim pett As Integer = 0
                    ' Finds the highest pettorale already stored for vg_gara_sel by sorting that
                    ' competition's rows in descending order and taking the first. For example,
                    ' existing numbers 1 to 12 give pett = 12. With no rows for the competition,
                    ' pett stays 0.
                    Dim righe_trovate() As System.Data.DataRow = ds_tiratori.Select("gara=" & vg_gara_sel)
                    Dim dt_t_trovati As New DataTable
                    If righe_trovate.Length > 0 Then
                        dt_t_trovati = righe_trovate.CopyToDataTable
                        Dim dv As DataView = dt_t_trovati.DefaultView
                        dv.Sort = "pettorale DESC"
                        Dim dt_pett As DataTable = dv.ToTable
                        If dt_pett.Rows.Count > 0 Then
                            pett = dt_pett.Rows(0).Item("pettorale")
                        End If
                    End If

                    ' One parameter object serves every INSERT. Its query_operate is overwritten
                    ' for each imported row.
                    Dim parsTiri As New U_OpenDB.parametri_operate_db
                    '-----------------------
                    'imposto il numero serie partendo dalla squadra
                    'se presente la squadra
                    'Squadra,YerID,IssfID,Pos, GivenName, FamilyName, Attr, Team
                    'Squadra,NumeroTessera,IDTessera,Pos, Nome, Cognome, Categoria, Società
                    'Squadra,matr_fitri,tessera_fic,posizione nella squadra, nome,cognome,categoria,societa
                    If Not flag_selezione_colonne(19) = "---" And Not flag_selezione_colonne(20) = "---" Then

                        ' Two helper integer columns hold Val of the team and position text so the
                        ' sort is numeric: text sorting would put "10" before "2". Val reads
                        ' leading digits only, so "3A" gives 3 and an empty or DBNull cell gives
                        ' 0. Rows without a team therefore sort first.
                        dt_appoggio_entries.Columns.Add("squadra_numerica", System.Type.GetType("System.Int32"))
                        dt_appoggio_entries.Columns.Add("pos_numerica", System.Type.GetType("System.Int32"))


                        For r_d = 0 To dt_appoggio_entries.Rows.Count - 1
                            dt_appoggio_entries.Rows(r_d).Item("squadra_numerica") = Val(dt_appoggio_entries.Rows(r_d).Item(flag_selezione_colonne(19)).ToString)
                            dt_appoggio_entries.Rows(r_d).Item("pos_numerica") = Val(dt_appoggio_entries.Rows(r_d).Item(flag_selezione_colonne(20)).ToString)
                        Next

                        Dim dv_r As DataView = dt_appoggio_entries.DefaultView
                        dv_r.Sort = "squadra_numerica, pos_numerica"
                        ' ToTable makes a new sorted table, helper columns included, and it
                        ' replaces the field. The row loop then visits entrants by team and then
                        ' by position. Both the serie counting and the pettorale order depend on
                        ' this.
                        dt_appoggio_entries = dv_r.ToTable


                    End If

                    ' serie, pos and old_squadra carry over from row to row, and only the
                    ' discipline branch below changes them. Because old_squadra starts at 0, a
                    ' first row with squadra 0 does not open a new serie: pos goes from 0 to 1 and
                    ' serie stays 0.
                    Dim serie As Integer = 0
                    Dim pos As Integer = 0
                    Dim old_squadra As Integer = 0

                    ' r is the index in dt_appoggio_entries and also sets the pettorale, r + 1 +
                    ' pett.
                    For r = 0 To dt_appoggio_entries.Rows.Count - 1
                        Dim carico_riga As Integer = 0
                        'NcardID e NcardIDc
                        Dim nome_cogn As String = String.Empty

                        If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(1))) Then
                            ' The value from column 1 is uppercased, and the value from column 2,
                            ' if mapped and not null, is proper-cased and appended after ", ". For
                            ' example, "ab" and "CD" give "AB, Cd".
                            nome_cogn = StrConv(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(1)), VbStrConv.Uppercase)
                        End If
                        If Not flag_selezione_colonne(2) = "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(2))) Then
                                nome_cogn = nome_cogn & ", " & StrConv(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(2)), VbStrConv.ProperCase)
                            End If
                        End If


                        ' Apostrophes become "?" here and in most text fields before the values go
                        ' inside single-quoted SQL literals. The same changed text is also stored
                        ' in ds_tiratori.
                        nome_cogn = Replace(nome_cogn, "'", "?")
                        ' A row with an empty name is skipped entirely but still uses up its index
                        ' r, so the pettorale numbers of the rows after it leave a gap.
                        If Not nome_cogn = "" Then
                            '------------------
                            'codice istitutivo
                            'YerID o NumeroTessera o matr_fitri
                            Dim codice_isti As String = "---"
                            ' All the fields below follow one pattern: "---" if the field is
                            ' unmapped, the cell is DBNull, or the cut text is empty. Otherwise
                            ' the text is cut with Mid to a fixed length. Here that length is 50
                            ' characters, uppercased.
                            If Not flag_selezione_colonne(0) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(0))) Then
                                    codice_isti = StrConv(Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(0)), 1, 50), VbStrConv.Uppercase)
                                End If
                                If codice_isti = "" Then
                                    codice_isti = "---"
                                Else
                                    codice_isti = Replace(codice_isti, "'", "?")
                                End If
                            End If
                            'categoria
                            'Gender
                            Dim cat_gara As String = "---"
                            If Not flag_selezione_colonne(3) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(3))) Then
                                    ' Trims, keeps the first 3 characters and uppercases them, so
                                    ' " sen " becomes "SEN". The qualifica and specialita fields
                                    ' below use the same steps.
                                    cat_gara = StrConv(Mid(Trim(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(3))), 1, 3), VbStrConv.Uppercase)
                                End If
                                If cat_gara = "" Then
                                    cat_gara = "---"
                                Else
                                    cat_gara = Replace(cat_gara, "'", "?")
                                End If
                            End If

                            'qualifica
                            'GradeA
                            Dim qua_gara As String = "---"
                            If Not flag_selezione_colonne(4) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(4))) Then
                                    qua_gara = StrConv(Mid(Trim(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(4))), 1, 3), VbStrConv.Uppercase)
                                End If
                                If qua_gara = "" Then
                                    qua_gara = "---"
                                Else
                                    qua_gara = Replace(qua_gara, "'", "?")
                                End If
                            End If
                            'specialita
                            'NCategory
                            Dim sp_gara As String = "---"
                            If Not flag_selezione_colonne(5) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(5))) Then
                                    sp_gara = StrConv(Mid(Trim(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(5))), 1, 3), VbStrConv.Uppercase)
                                End If
                                If sp_gara = "" Then
                                    sp_gara = "---"
                                Else
                                    sp_gara = Replace(sp_gara, "'", "?")
                                End If
                            End If
                            'data nascita
                            'CompDateStart
                            Dim data_nascita As String = "---"
                            Dim annoNAscita As String = "---"
                            If Not flag_selezione_colonne(6) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(6))) Then
                                    ' Takes characters 8 to 10 of the cell. For text laid out like
                                    ' "01/02/2003" this gives "003". Shorter text gives an empty
                                    ' string, which then becomes "---".
                                    annoNAscita = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(6)), 8, 3)
                                End If
                                If annoNAscita = "" Then
                                    annoNAscita = "---"
                                Else
                                    annoNAscita = Replace(annoNAscita, "'", "?")
                                End If


                                ' Keeps the first 10 characters. ToString turns a DBNull cell into
                                ' "", which becomes "---".
                                data_nascita = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(6)).ToString, 1, 10)
                                If data_nascita = "" Then
                                    data_nascita = "---"
                                Else
                                    data_nascita = Replace(data_nascita, "'", "?")
                                End If
                            End If

                            'nazione
                            Dim naz_gara As String = "---"
                            If Not flag_selezione_colonne(7) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(7))) Then
                                    ' Proper-cased, with no apostrophe replacement. Instead, its
                                    ' apostrophes are doubled where it enters the SQL text.
                                    naz_gara = StrConv(Mid(Trim(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(7))), 1, 3), VbStrConv.ProperCase)
                                End If
                                If naz_gara = "" Then
                                    naz_gara = "---"
                                End If
                            End If
                            'societa
                            Dim societa As String = "---"
                            If Not flag_selezione_colonne(8) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(8))) Then
                                    societa = Mid(Trim(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(8))), 1, 50)
                                End If
                                If societa = "" Then
                                    societa = "---"
                                Else
                                    societa = Replace(societa, "'", "?")
                                End If
                            End If
                            'cellulare
                            Dim cellulare As String = "---"
                            If Not flag_selezione_colonne(9) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(9))) Then
                                    ' Phone and e-mail are limited to 100 characters and are not
                                    ' trimmed.
                                    cellulare = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(9)), 1, 100)
                                End If
                                If cellulare = "" Then
                                    cellulare = "---"
                                Else
                                    cellulare = Replace(cellulare, "'", "?")
                                End If
                            End If
                            'e-mail
                            Dim email As String = "---"
                            If Not flag_selezione_colonne(10) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(10))) Then
                                    email = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(10)), 1, 100)
                                End If
                                If email = "" Then
                                    email = "---"
                                Else
                                    email = Replace(email, "'", "?")
                                End If
                            End If
                            '----------------
                            'pagato iscrizione
                            Dim pagato_iscriz As String = "---"
                            If Not flag_selezione_colonne(16) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(16))) Then
                                    ' Only the first 6 characters of the payment value are kept.
                                    pagato_iscriz = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(16)), 1, 6)
                                End If
                                If pagato_iscriz = "" Then
                                    pagato_iscriz = "---"
                                Else
                                    pagato_iscriz = Replace(pagato_iscriz, "'", "?")
                                End If
                            End If
                            '-----------------
                            'tessera_ficr (sigla reparto)
                            Dim tessera_ficr As String = "---"
                            If Not flag_selezione_colonne(12) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(12))) Then
                                    ' Keeps the first 3 characters without trimming, so leading
                                    ' spaces count toward the 3. The same applies to specialita1
                                    ' just below.
                                    tessera_ficr = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(12)), 1, 3)
                                End If
                                If tessera_ficr = "" Then
                                    tessera_ficr = "---"
                                Else
                                    tessera_ficr = Replace(tessera_ficr, "'", "?")
                                End If
                            End If
                            'Specialita1
                            'Medaglia
                            Dim specialita1 As String = "---"
                            If Not flag_selezione_colonne(13) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(13))) Then
                                    specialita1 = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(13)), 1, 3)
                                End If
                                If specialita1 = "" Then
                                    specialita1 = "---"
                                Else
                                    specialita1 = Replace(specialita1, "'", "?")
                                End If
                            End If

                            '----------------------
                            'team
                            '0 = nessuno
                            '1 = arco
                            '2 = freccia
                            '3 = nipple
                            '4 = nipple+arco
                            '5 = nipple+freccia
                            Dim team As String = "---"
                            Dim team_speciale_c As String = "---"
                            Dim n_team As Integer = 1
                            ' When vg_tipo_team is 1, n_team comes from Val of column 14, and a
                            ' missing, non-numeric or zero value gives 1. In that mode team copies
                            ' cat_gara, but only if column 14 is mapped. Otherwise team is filled
                            ' from column 14 only when vg_flag_vis is 3 or 13. team_speciale_c is
                            ' never changed from "---".
                            If vg_tipo_team = 1 Then
                                If Not flag_selezione_colonne(14) = "---" Then
                                    If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(14))) Then
                                        n_team = Val(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(14)))
                                    End If
                                    If n_team = 0 Then
                                        n_team = 1
                                    End If
                                    team = cat_gara
                                End If
                            Else
                                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                                    If Not flag_selezione_colonne(14) = "---" Then
                                        If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(14))) Then
                                            team = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(14)), 1, 3)
                                        End If
                                        If team = "" Then
                                            team = "---"
                                        Else
                                            team = Replace(team, "'", "?")
                                        End If
                                    End If
                                End If
                            End If


                            '------------------------------------------
                            'genere 3
                            'tipologia_gara = M/F
                            '--------------------
                            Dim tipologia_gara As String = "---"

                            If Not flag_selezione_colonne(15) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(15))) Then
                                    ' Keeps the first 3 characters without trimming. The genere
                                    ' test below compares the result with "PM".
                                    tipologia_gara = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(15)), 1, 3)
                                End If
                                If tipologia_gara = "" Then
                                    tipologia_gara = "---"
                                Else
                                    tipologia_gara = Replace(tipologia_gara, "'", "?")
                                End If
                            End If

                            '---------------------

                            'genere
                            ' 1 = maschile
                            ' 0 = femminile
                            '---------------------

                            Dim genere As Integer = 0
                            ' Only the exact text "PM" gives genere 1. Every other value, "---"
                            ' included, gives 0. genere is stored in the orario column.
                            If tipologia_gara = "PM" Then
                                genere = 1
                            End If


                            'numero iscrizione_fitasc
                            Dim numIscrFitasc As String = "---"
                            If Not flag_selezione_colonne(11) = "---" Then
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(11))) Then
                                    ' Keeps up to 50 characters, which go into
                                    ' n_iscrizione_fitasc.
                                    numIscrFitasc = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(11)), 1, 50)
                                End If
                                If numIscrFitasc = "" Then
                                    numIscrFitasc = "---"
                                Else
                                    numIscrFitasc = Replace(numIscrFitasc, "'", "?")
                                End If
                            End If
                            'serie
                            'carico serie e carico partendo dalla colonna squadra
                            If Not flag_selezione_colonne(19) = "---" And Not flag_selezione_colonne(20) = "---" Then
                                '--------------------
                                '--------------------
                                Dim squadra As Integer = 0
                                Dim posizione As Integer = 0

                                ' Like the Val at 102, this reads the cell text with Val, so text
                                ' such as "3A" gives 3.
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(19))) Then
                                    ' Compares the cell with "" before calling Val, so an empty
                                    ' cell leaves squadra at 0 in the same way DBNull does.
                                    If dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(19)) <> "" Then
                                        squadra = Val(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(19)))
                                    End If
                                End If
                                If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(20))) Then
                                    If dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(20)) <> "" Then
                                        posizione = Val(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(20)))
                                    End If
                                End If

                                Dim team_speciale_p As String
                                Dim team_lungo As String

                                ' For vg_flag_vis 0, 1, 2, 10, 11 and 12 the value passed is
                                ' team_speciale_c, which is always "---" here. For any other value
                                ' it is team.
                                If vg_flag_vis = 0 Or vg_flag_vis = 10 Or vg_flag_vis = 1 Or vg_flag_vis = 11 Or vg_flag_vis = 2 Or vg_flag_vis = 12 Then
                                    team_speciale_p = team_speciale_c
                                Else
                                    team_speciale_p = team
                                End If

                                ' team_lungo is built from cat_gara, qua_gara or both joined by
                                ' "/". For example, vg_flag_vis 12 with "SEN" and "A" gives
                                ' "SEN/A".
                                Select Case vg_flag_vis
                                    Case 0, 10, 3, 13
                                        team_lungo = cat_gara
                                    Case 1, 11
                                        team_lungo = qua_gara
                                    Case 2, 12
                                        team_lungo = cat_gara + "/" + qua_gara
                                End Select

                                ' For these two disciplines, a change of squadra opens the next
                                ' serie at pos 1, and within one squadra pos counts up to 6 before
                                ' a new serie starts. For example, seven rows of one team after
                                ' serie 2 fill serie 3 positions 1 to 6 and put the seventh in
                                ' serie 4 at pos 1. For other disciplines, serie and pos stay 0.
                                If vg_discipline_atene = nome_disciplina(9) _
                                    Or vg_discipline_atene = nome_disciplina(15) Then
                                    If Not squadra = old_squadra Then
                                        serie += 1
                                        pos = 1
                                        old_squadra = squadra
                                    Else
                                        If pos < 6 Then
                                            pos += 1
                                        Else
                                            serie += 1
                                            pos = 1
                                        End If
                                    End If
                                End If
                                ' Called before the shooter row is created. It receives the same r
                                ' + 1 + pett value that becomes the shooter's pettorale, plus the
                                ' serie and pos computed just above.
                                insert_squadra(vg_gara_sel, serie_iniziale, squadra, posizione, r + 1 + pett, team_lungo, sp_gara, team_speciale_p, 0, serie, pos, 0, 0, "", "", 9999, 0, "")
                                ' Marks that a team record was written for this row. The squadra
                                ' text stored below depends on this flag.
                                carico_riga = 1
                            End If

                            Dim squadra_zero_base_a As String = squadra_zero_base
                            If carico_riga = 1 Then
                                ' The Mid statement replaces the first character of the local copy
                                ' with "1". The form field squadra_zero_base itself is left
                                ' unchanged.
                                Mid(squadra_zero_base_a, 1, 1) = 1
                            End If
                            ' numero nipple (3 cifre) dei nippler e numero arco se incordato (secondo cifra) (bib)
                            'bibFed	DefaultOptArcoNipple
                            Dim bib_to_numb As Integer = 0

                            ' A bib is read only when vg_flag_vis is 10 or more and column 18 is
                            ' mapped. Val gives 0 for non-numeric text. The same number goes into
                            ' both bib and bib_fed.
                            If vg_flag_vis >= 10 Then
                                If Not flag_selezione_colonne(18) = "" And Not flag_selezione_colonne(18) = "---" Then
                                    If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(18))) Then
                                        bib_to_numb = Val(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(18)))
                                    End If
                                End If
                            End If


                            Dim myrow As DataRow
                            ' The in-memory row and the INSERT below carry the same values and
                            ' must be kept in step. Several columns receive a differently named
                            ' variable: sp_gara into naz, naz_gara into clu, and societa into
                            ' tessera.
                            myrow = ds_tiratori.NewRow
                            myrow.Item("gara") = vg_gara_sel
                            myrow.Item("nome") = nome_cogn
                            myrow.Item("cat") = cat_gara
                            myrow.Item("qua") = qua_gara
                            myrow.Item("naz") = sp_gara
                            myrow.Item("sp1") = tessera_ficr
                            myrow.Item("sp2") = specialita1
                            myrow.Item("sp3") = "---"
                            myrow.Item("clu") = naz_gara
                            myrow.Item("yer") = annoNAscita
                            myrow.Item("tessera") = societa
                            myrow.Item("pettorale") = r + 1 + pett
                            myrow.Item("bib") = bib_to_numb
                            myrow.Item("bib_fed") = bib_to_numb
                            myrow.Item("team") = team
                            myrow.Item("team_speciale") = team_speciale_c
                            ' attributo stores entry 17 of flag_selezione_colonne itself, not a
                            ' cell value, so every imported row gets the same text.
                            myrow.Item("attributo") = flag_selezione_colonne(17)
                            myrow.Item("pagato_iscriz") = pagato_iscriz
                            myrow.Item("pagato_cauzione") = "0"
                            myrow.Item("pagato_serviziocampo") = "0"
                            myrow.Item("pagato_reintegro") = "0"
                            myrow.Item("issf_id") = codice_isti
                            myrow.Item("n_iscrizione") = 0 'n_fipe
                            myrow.Item("squadra") = squadra_zero_base_a
                            myrow.Item("cellulare") = cellulare
                            myrow.Item("email") = email
                            myrow.Item("orario") = genere
                            myrow.Item("data_nascita") = data_nascita
                            myrow.Item("n_iscrizione_fitasc") = numIscrFitasc
                            myrow.Item("n_team") = n_team
                            ds_tiratori.Rows.Add(myrow)
                            ' AcceptChanges after each Add marks the row unchanged. The table
                            ' therefore holds no pending inserts, and the database gets the row
                            ' only through the SQL below.
                            ds_tiratori.AcceptChanges()


                            ' The column list and the values list must match in count and order.
                            ' Text goes inside single quotes and numbers go in bare. ingara is
                            ' written as 0 here but is not set on the in-memory row. Adding a
                            ' field means editing this statement, both lists and the myrow block.
                            parsTiri.query_operate = "INSERT INTO tab_tiratori " +
                            "(gara, nome, cat, qua, naz, sp1, sp2, sp3, clu, yer, tessera, pettorale, " +
                            "team, attributo, pagato_iscriz, pagato_cauzione, pagato_serviziocampo, " +
                            "pagato_reintegro, n_iscrizione, cellulare, email, orario, data_nascita, " +
                            "squadra, bib, team_speciale, issf_id, n_iscrizione_fitasc, bib_fed, " +
                            "ingara, n_team) values (" +
                            vg_gara_sel & ",'" +
                            nome_cogn & "', '" +
                            cat_gara & "', '" +
                            qua_gara & "', '" +
                            sp_gara & "', '" +
                            tessera_ficr & "', '" +
                            specialita1 & "', '" +
                            "---', '" +
                            Replace(naz_gara, "'", "''") & "', '" +
                            annoNAscita & "', '" +
                            societa & "', " +
                            CStr(r + 1 + pett) & ", '" +
                            team & "', '" +
                            Replace(flag_selezione_colonne(17), "'", "''") & "', '" +
                            pagato_iscriz & "', '" +
                            "0" & "', '" +
                            "0" & "', '" +
                            "0" & "', " +
                            CStr(0) & ", '" +
                            cellulare & "', '" +
                            email & "', " +
                            CStr(genere) & ", '" +
                            data_nascita & "', '" +
                            squadra_zero_base_a & "', " +
                            CStr(bib_to_numb) & ", '" +
                            team_speciale_c & "', '" +
                            codice_isti & "','" +
                            numIscrFitasc & "', " +
                            CStr(bib_to_numb) & ", " +
                            CStr(0) & ", " +
                            CStr(n_team) & ")"
                            ' One statement runs for each imported row, right after its in-memory
                            ' row is added.
                            U_OpenDB.operate_db_multi(parsTiri)
                        End If

                    Next 'r
                End If


                ' Runs whenever the file had rows and no duplicate bib stopped the import, even
                ' when no name column was mapped and nothing was inserted.
                carico_iscritti()
            End If
        End If
        ' Reached on every path except the duplicate-bib exit, which leaves before the cursor is
        ' changed.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
