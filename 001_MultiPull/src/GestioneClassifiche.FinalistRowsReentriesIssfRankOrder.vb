' Builds and reorders the working ranking tables for shooters. One routine appends rows for the
' members of a special team to a team ranking table, copying their series and countback scores and
' choosing the displayed characteristic from the global view flag. Another drops extra rows that
' share an entry number and then hands the table to a ranking routine chosen by a scheme string.
' The ISSF ranking routines expect rows already in final order, write the rank and position
' columns, and rebuild the rows inside the same DataTable, so the caller's reference stays valid.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class GestioneClassifiche
#Region "Informazioni Generali"

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' GESTIONE CLASSIFICHE
    '   TUTTI I TIPI DI GARE:
    '       SINGOLO
    '       SQUADRA
    '       SQUADRA CON TEAM SPECIALE
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

#End Region

#Region "Funzioni"


#Region "INSERISCE NELLA CLASS_TEAM RIGHE DEI TIRATORI NEL FINALE SPECIALI"

    ''' <summary>
    ''' Returns the same team table it was given, with one new row per shooter of
    ''' dt_tirat_da_inserire that exists in the race's shooter list. The scores come from the
    ''' incoming row; the name, bib, nation and category data come from Module1.ds_tiratori.
    ''' </summary>
    Private Shared Function inserisco_tir_su_class_team_finale(ByVal gara As Integer, ByVal dt_tirat_da_inserire As DataTable, ByVal team_nome As String, ByVal dt_classifica_team_lav As DataTable)

        If dt_tirat_da_inserire.Rows.Count > 0 Then

            For z As Integer = 0 To dt_tirat_da_inserire.Rows.Count - 1
                ' The filter is built by string concatenation, so pettorale is used as a bare
                ' number. Only the first match is used, and a shooter with no match is skipped
                ' without any error.
                Dim rw_tirat_speciale() As DataRow = Module1.ds_tiratori.Select("gara=" & gara & " AND pettorale=" & dt_tirat_da_inserire.Rows(z).Item("pettorale"))

                If rw_tirat_speciale.Length > 0 Then

                    Dim dr_inserito As DataRow = dt_classifica_team_lav.NewRow

                    ' The stored name has every "?" turned into an apostrophe before it goes into
                    ' the table.
                    dr_inserito("nome") = Replace(rw_tirat_speciale(0).Item("nome"), "?", "'")
                    dr_inserito("pettorale") = rw_tirat_speciale(0).Item("pettorale")
                    dr_inserito("cod_atleta") = rw_tirat_speciale(0).Item("bib")
                    dr_inserito("naz") = rw_tirat_speciale(0).Item("naz")
                    dr_inserito("team_speciale") = team_nome

                    ' For view flags 0/10, 1/11 and 2/12, the displayed caratteristica and the
                    ' grouping criterio are the same. For 3/13 the display shows the nation while
                    ' grouping still uses the category. Any other flag value leaves both columns
                    ' unset.
                    Select Case Module1.vg_flag_vis
                        Case 0, 10
                            dr_inserito("caratteristica") = rw_tirat_speciale(0).Item("cat")
                            dr_inserito("criterio") = rw_tirat_speciale(0).Item("cat")
                        Case 1, 11
                            dr_inserito("caratteristica") = rw_tirat_speciale(0).Item("qua")
                            dr_inserito("criterio") = rw_tirat_speciale(0).Item("qua")
                        Case 2, 12
                            dr_inserito("caratteristica") = rw_tirat_speciale(0).Item("cat") & "/" & rw_tirat_speciale(0).Item("qua")
                            dr_inserito("criterio") = rw_tirat_speciale(0).Item("cat") & "/" & rw_tirat_speciale(0).Item("qua")
                        Case 3, 13
                            dr_inserito("caratteristica") = rw_tirat_speciale(0).Item("naz")
                            dr_inserito("criterio") = rw_tirat_speciale(0).Item("cat")

                    End Select


                    ' All eight series and all eight countback values are copied unchanged, so the
                    ' target table must have these columns.
                    dr_inserito("serie1") = dt_tirat_da_inserire.Rows(z).Item("serie1")
                    dr_inserito("serie2") = dt_tirat_da_inserire.Rows(z).Item("serie2")
                    dr_inserito("serie3") = dt_tirat_da_inserire.Rows(z).Item("serie3")
                    dr_inserito("serie4") = dt_tirat_da_inserire.Rows(z).Item("serie4")
                    dr_inserito("serie5") = dt_tirat_da_inserire.Rows(z).Item("serie5")
                    dr_inserito("serie6") = dt_tirat_da_inserire.Rows(z).Item("serie6")
                    dr_inserito("serie7") = dt_tirat_da_inserire.Rows(z).Item("serie7")
                    dr_inserito("serie8") = dt_tirat_da_inserire.Rows(z).Item("serie8")
                    dr_inserito("totale") = dt_tirat_da_inserire.Rows(z).Item("totale")

                    dr_inserito("CB1") = dt_tirat_da_inserire.Rows(z).Item("CB1")
                    dr_inserito("CB2") = dt_tirat_da_inserire.Rows(z).Item("CB2")
                    dr_inserito("CB3") = dt_tirat_da_inserire.Rows(z).Item("CB3")
                    dr_inserito("CB4") = dt_tirat_da_inserire.Rows(z).Item("CB4")
                    dr_inserito("CB5") = dt_tirat_da_inserire.Rows(z).Item("CB5")
                    dr_inserito("CB6") = dt_tirat_da_inserire.Rows(z).Item("CB6")
                    dr_inserito("CB7") = dt_tirat_da_inserire.Rows(z).Item("CB7")
                    dr_inserito("CB8") = dt_tirat_da_inserire.Rows(z).Item("CB8")

                    dt_classifica_team_lav.Rows.Add(dr_inserito)
                    ' Accepting changes after each add marks the new row Unchanged at once instead
                    ' of leaving it Added.
                    dt_classifica_team_lav.AcceptChanges()

                End If

            Next

        End If

        Return dt_classifica_team_lav

    End Function

#End Region


#Region "ELIMINAZIONE RIGHE DISALLINEAMENTO DI N_ISCRIZIONE"

    Private Shared Function elimino_reiscritti(ByVal dt_lavorazione As DataTable, ByVal tipo_ordine As String)

        ' Only rows with an entry number above zero take part in the duplicate check; rows with 0
        ' or below are never removed.
        Dim dr_reisc() As DataRow = dt_lavorazione.Select("n_iscrizione>" & 0 & "")

        If dr_reisc.Length > 0 Then

            Dim dt_reisc As DataTable = dr_reisc.CopyToDataTable

            If dt_reisc.Rows.Count > 0 Then

                ' Gives one row per distinct entry number, so each group of re-entries is handled
                ' once.
                Dim dt_distinct As DataTable = dt_reisc.DefaultView.ToTable(True, "n_iscrizione")
                If dt_distinct.Rows.Count > 0 Then

                    For z As Integer = 0 To dt_distinct.Rows.Count - 1

                        Dim dr_riga() As DataRow = dt_reisc.Select("n_iscrizione=" & dt_distinct.Rows(z).Item("n_iscrizione"))

                        If dr_riga.Length > 1 Then

                            ' Every row in the group except the one Select returned first is
                            ' removed. For example, entry number 7 with pettorali 12, 30 and 45
                            ' deletes 45, then 30, and keeps 12.
                            For dl As Integer = dr_riga.Length - 1 To 1 Step -1

                                ' Delete followed by AcceptChanges removes the row at once and
                                ' shifts later indices, so the scan runs backwards and stops at
                                ' the first hit. This means only one row per pettorale is removed,
                                ' the one lowest in the table.
                                For dl2 As Integer = dt_lavorazione.Rows.Count - 1 To 0 Step -1

                                    If dt_lavorazione.Rows(dl2).Item("pettorale") = dr_riga(dl).Item("pettorale") Then

                                        dt_lavorazione.Rows(dl2).Delete()
                                        dt_lavorazione.AcceptChanges()
                                        Exit For

                                    End If

                                Next


                            Next

                        End If

                    Next

                End If

            End If

            ' Re-ranking happens only when at least one row had a positive entry number. An
            ' unrecognised tipo_ordine returns the table with duplicates removed but rank and
            ' position untouched. ISSF final types 0 and 2 share one routine, and all three FITASC
            ' types share another.
            Select Case tipo_ordine

                Case "ISSF_indiv_tipofinale1"
                    dt_lavorazione = ordino_rank_pos_ISSF_indiv_tipofinale1(dt_lavorazione)

                Case "ISSF_indiv_tipofinale2"
                    dt_lavorazione = ordino_rank_pos_ISSF_indiv_tipofinale_0_2(dt_lavorazione)

                Case "ISSF_indiv_tipofinale0"
                    dt_lavorazione = ordino_rank_pos_ISSF_indiv_tipofinale_0_2(dt_lavorazione)

                Case "FITASC_indiv_tipofinale1"
                    dt_lavorazione = ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione)

                Case "FITASC_indiv_tipofinale2"
                    dt_lavorazione = ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione)

                Case "FITASC_indiv_tipofinale0"
                    dt_lavorazione = ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione)
            End Select

        End If


        Return dt_lavorazione

    End Function

    ''' <summary>
    ''' Assumes rows are already sorted best first. It gives tied rows the same rank and keeps
    ''' position as the plain row order.
    ''' </summary>
    Private Shared Function ordino_rank_pos_ISSF_indiv_tipofinale1(ByVal dt_lavorazione As DataTable)
        Dim rank As Integer = 1
        Dim totale_old_calcolato As String
        Dim totale_new_calcolato As String

        For x As Integer = 0 To dt_lavorazione.Rows.Count - 1

            ' The tie key has 22 fields in this order: final total, five final shots,
            ' qualification total, five qualification shots, series 5 down to 1, and countback 5
            ' down to 1.
            totale_new_calcolato = dt_lavorazione.Rows(x).Item("tot_finale") & ";" & dt_lavorazione.Rows(x).Item("shf1") & ";" & dt_lavorazione.Rows(x).Item("shf2") & ";" & dt_lavorazione.Rows(x).Item("shf3") & ";" & dt_lavorazione.Rows(x).Item("shf4") & ";" & dt_lavorazione.Rows(x).Item("shf5") & ";" & dt_lavorazione.Rows(x).Item("tot_qualifica") & ";" & dt_lavorazione.Rows(x).Item("shq1") & ";" & dt_lavorazione.Rows(x).Item("shq2") & ";" & dt_lavorazione.Rows(x).Item("shq3") & ";" & dt_lavorazione.Rows(x).Item("shq4") & ";" & dt_lavorazione.Rows(x).Item("shq5") & ";" & dt_lavorazione.Rows(x).Item("serie5") & ";" & dt_lavorazione.Rows(x).Item("serie4") & ";" & dt_lavorazione.Rows(x).Item("serie3") & ";" & dt_lavorazione.Rows(x).Item("serie2") & ";" & dt_lavorazione.Rows(x).Item("serie1") & ";" & dt_lavorazione.Rows(x).Item("CB5") & ";" & dt_lavorazione.Rows(x).Item("CB4") & ";" & dt_lavorazione.Rows(x).Item("CB3") & ";" & dt_lavorazione.Rows(x).Item("CB2") & ";" & dt_lavorazione.Rows(x).Item("CB1")

            If x = 0 Then
                dt_lavorazione.Rows(x).Item("rank") = rank
            Else
                Dim vt_totale_old(22) As String
                Dim vt_totale_new(22) As String
                vt_totale_old = totale_old_calcolato.Split(";")
                vt_totale_new = totale_new_calcolato.Split(";")

                Dim diffe As Integer = 0
                Dim sep_dec As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

                ' Each field is compared as a number after the current culture's decimal separator
                ' is replaced by a point. So "10,5" in a comma culture and "10.5" compare equal,
                ' and the first differing field ends the comparison.
                For jj As Integer = 0 To 21
                    If Val(Replace(vt_totale_old(jj), sep_dec, ".")) = Val(Replace(vt_totale_new(jj), sep_dec, ".")) Then
                    Else
                        diffe = 1
                        Exit For
                    End If
                Next
                ' Competition-style ranking against the previous row only: totals 100, 98, 98, 95
                ' give ranks 1, 2, 2, 4.
                If diffe = 1 Then
                    'non è in parimerito
                    dt_lavorazione.Rows(x).Item("rank") = x + 1
                    rank = x + 1
                Else
                    'è in parimerito
                    dt_lavorazione.Rows(x).Item("rank") = rank
                End If

            End If


            ' The key of the current row becomes the reference for the next row, so a tie can
            ' extend across several consecutive rows.
            totale_old_calcolato = totale_new_calcolato

            ' Position always follows the row order, 1 to n, even for tied rows.
            dt_lavorazione.Rows(x).Item("posizione") = x + 1

        Next

        Dim dv As DataView = dt_lavorazione.DefaultView
        ' Sorting by posizione reproduces the current order. The table's DefaultView keeps this
        ' sort after the function returns.
        dv.Sort = "posizione"
        Dim dt As DataTable = dv.ToTable

        ' The table is emptied and refilled from the sorted copy, so the caller's DataTable object
        ' holds the ranked rows.
        dt_lavorazione.Clear()

        If dt.Rows.Count > 0 Then
            For ff As Integer = 0 To dt.Rows.Count - 1
                dt_lavorazione.ImportRow(dt.Rows(ff))
            Next
        End If

        dt.Dispose()
        dt = Nothing

        Return dt_lavorazione

    End Function

    ''' <summary>
    ''' Sets rank equal to position (row index plus one) with no tie detection, so every row gets a
    ''' distinct rank in its current order. The rows are then rebuilt in place, in the same way as
    ''' the routine above.
    ''' </summary>
    Private Shared Function ordino_rank_pos_ISSF_indiv_tipofinale_0_2(ByVal dt_lavorazione As DataTable)
        Dim rank As Integer = 1

        For x As Integer = 0 To dt_lavorazione.Rows.Count - 1

            dt_lavorazione.Rows(x).Item("rank") = x + 1

            dt_lavorazione.Rows(x).Item("posizione") = x + 1

        Next

        Dim dv As DataView = dt_lavorazione.DefaultView
        dv.Sort = "posizione"
        Dim dt As DataTable = dv.ToTable

        dt_lavorazione.Clear()

        If dt.Rows.Count > 0 Then
            For ff As Integer = 0 To dt.Rows.Count - 1
                dt_lavorazione.ImportRow(dt.Rows(ff))
            Next
        End If

        dt.Dispose()
        dt = Nothing

        Return dt_lavorazione

    End Function
#End Region


#End Region


End Class
