' Builds competition rankings and maps series headings to the short field names stored in
' configuration. estrai_classifica reads the competition row from tab_gare and routes on the
' ranking code to an individual pipeline or one of three team pipelines. Each pipeline ends by
' copying the finished table into the dataset. getNomeCampoFromIntestSerie turns a heading key
' such as "intest_serie3" into a printable field name. It uses the shared field globals
' (vg_campo_odt_usato1 to 10, vg_campo_rif) and the layout code from getFlagCC.
' controlloClassificheNomiCampiIntestazione checks whether a competition is within the limits that
' mapping handles.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Math
Imports MultiPullMobileMessage
Imports MultiPullMobileMessage.JsonMessage
Imports Newtonsoft.Json
Imports System.IO.Compression
Imports System.Text
Imports System.Net.Mail

Imports System.Data.SqlTypes

Partial Public Class GestioneClassifiche

    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(GestioneClassifiche))

#Region "CLASSIFICHE"

    ''' <summary>
    ''' Builds the ranking for one competition and returns it. Codes 0 to 199 are individual, 200 to
    ''' 299 are drawn teams, 300 is open teams and anything above 300 is teams with fixed prizes. A
    ''' negative code matches no branch, so an empty table is returned.
    ''' </summary>
    Public Shared Function estrai_classifica(codice_univovo_class As Integer, gara As Integer, serie_finale As Integer, cat As String, nome_class As String) As DataSet_mp.tab_classificheDataTable

        Dim dt_classifica As New DataSet_mp.tab_classificheDataTable
        Dim dt_class_team As New DataSet_mp.tab_classificheDataTable
        Dim dt_tab_gare As DataTable = GetTable("SELECT * FROM tab_gare WHERE ID=" & gara)
        Dim desgara As String = ""
        ' The 25-plate defaults and the zero tipo_vis and tipo_team are used only when the
        ' competition row is missing.
        Dim n_piatt_individuali As Integer = 25
        Dim n_piatt_serie As Integer = 25
        Dim discipline_atene As String = ""
        Dim tipo_vis As Integer
        Dim tipo_team As Integer
        If dt_tab_gare.Rows.Count > 0 Then
            desgara = dt_tab_gare.Rows(0)("desgara")
            n_piatt_individuali = dt_tab_gare.Rows(0)("n_piatt_individuali")
            n_piatt_serie = dt_tab_gare.Rows(0)("n_piatt_serie")
            discipline_atene = dt_tab_gare.Rows(0)("discipline_atene")
            tipo_vis = dt_tab_gare.Rows(0)("tipo_vis")
            tipo_team = dt_tab_gare.Rows(0)("tipo_team")
        End If


        Select Case codice_univovo_class

            Case 0 To 199 ' CLASSIFICA INDIVIDUALE
                ' Steps run in a fixed order: filter, sort, tie-break notes, prizes, records and
                ' then the copy to the dataset. Prizes are assigned only after the order and notes
                ' are final.
                dt_classifica = serv_creo_dt_classifica_ind_filtrata(codice_univovo_class, gara, serie_finale)
                dt_classifica = serv_riapro_ordino_dt_classifica_ds(dt_classifica, "individuale", discipline_atene, tipo_team)
                dt_classifica = serv_creo_CB_Note(dt_classifica, codice_univovo_class)
                dt_classifica = serv_assegno_premi_su_dt_classifica(dt_classifica, codice_univovo_class, gara)
                dt_classifica = serv_aggiorno_records(dt_classifica)
                serv_copio_dt_classifica_su_ds(dt_classifica, codice_univovo_class, nome_class, gara)


            Case 200 To 299 ' CLASSIFICA TEAM tipi di sorteggio A,B,C

                ' Unlike the individual branch, the builder's return value is not assigned here.
                ' dt_classifica and dt_class_team are filled through the arguments and then read
                ' by the steps below.
                serv_creo_dt_classifica_team_200(cat, codice_univovo_class, nome_class, gara, discipline_atene, n_piatt_serie, n_piatt_individuali, dt_classifica, dt_class_team)

                ' tipo_team 1 and 2 add different final results before sorting. Any other value
                ' skips both, and values above 0 also get the team entry step after the member
                ' lookup.
                If tipo_team = 1 Then serv_team_risfinali_MIX(dt_classifica, gara, codice_univovo_class)
                If tipo_team = 2 Then serv_team_risfinali_FINALITEAM(dt_classifica, gara, codice_univovo_class, cat)


                dt_classifica = serv_riapro_ordino_dt_classifica_ds(dt_classifica, "team", discipline_atene, tipo_team)

                ' dt_class_team carries the members found while building. It is used to attach the
                ' shooters to each sorted team row.
                dt_classifica = cerco_tiratori_class_team(dt_classifica, dt_class_team, "F", codice_univovo_class, tipo_team, tipo_vis)
                If tipo_team > 0 Then serv_mix_team_iscrizione(dt_classifica, gara)
                serv_copio_dt_classifica_su_ds(dt_classifica, codice_univovo_class, nome_class, gara)

            Case 300 ' CLASSIFICA TEAM CON Genid esistenti senza sorteggio predefinito

                serv_creo_dt_classifica_team_open(gara, discipline_atene, serie_finale, n_piatt_serie, desgara, tipo_vis, dt_classifica, dt_class_team)
                dt_classifica = serv_riapro_ordino_dt_classifica_ds(dt_classifica, "team", discipline_atene, tipo_team)
                dt_classifica = cerco_tiratori_class_team(dt_classifica, dt_class_team, "F", codice_univovo_class, tipo_team, tipo_vis)

                serv_copio_dt_classifica_su_ds(dt_classifica, codice_univovo_class, nome_class, gara)

            ' This case is checked after Case 300, so 300 itself never reaches the fixed-prize
            ' branch.
            Case Is > 300 ' CLASSIFICA TEAM CON PREMIAZIONI FISSE

                serv_creo_dt_classifica_team_300_fixed_open(codice_univovo_class, nome_class, gara, discipline_atene, serie_finale, n_piatt_serie, desgara, tipo_vis, dt_classifica, dt_class_team)

                dt_classifica = serv_riapro_ordino_dt_classifica_ds(dt_classifica, "team", discipline_atene, tipo_team)
                dt_classifica = cerco_tiratori_class_team(dt_classifica, dt_class_team, "F", codice_univovo_class, tipo_team, tipo_vis)
                dt_classifica = serv_assegno_premi_team_fissi_su_dt_classifica(dt_classifica, codice_univovo_class, gara)
                dt_classifica = serv_aggiorno_records(dt_classifica)
                serv_copio_dt_classifica_su_ds(dt_classifica, codice_univovo_class, nome_class, gara)


        End Select

        Return dt_classifica

    End Function


    ''' <summary>
    ''' Returns the configured name of the field where a series was shot, cut to
    ''' numero_max_caratteri_campo characters and upper-cased. If the key cannot be parsed, or no
    ''' name is stored, the key comes back unchanged. If the series maps to an unprinted column, the
    ''' key's resource string is returned.
    ''' </summary>
    Public Shared Function getNomeCampoFromIntestSerie(gara As Integer, intest_serie As String, Optional numero_max_caratteri_campo As Integer = 3) As String

        '10.01 correzione for calcolo posizione campo riemergono criticità sui nomi campo ripartenza 27/04/2021

        ' dalle Classifiche passiamo l'intestazione serie
        ' ricerchiamo nella tabella cfg il campo relativo a quella colonna

        ' in base alla selezione del passaggio da classificae a stampa nomecampo saranno disposti così

        Dim campo_serie As Integer

        ' The heading key must end in the series number, for example "intest_serie3" gives 3.
        If Not Integer.TryParse(intest_serie.Replace("intest_serie", ""), campo_serie) Then
            Return intest_serie ' mapping errato
        Else

            ' Only series 1 to 8 can be mapped, matching the check in
            ' controlloClassificheNomiCampiIntestazione.
            If campo_serie > 8 Then Return intest_serie

            ' Eight slots of three characters ("NN;"). Each used field is written into the next
            ' free slot as a two-digit number, in the order of the globals.
            Dim v_cc_ord As String = "00;00;00;00;00;00;00;00"

            Dim posizione_CC_in_stampa As Integer = 100
            Dim posizione As Integer = 1


            ' The ten blocks below are identical. A global above 0 takes the next slot, and if it
            ' equals vg_campo_rif its slot is remembered as the reference position.
            If vg_campo_odt_usato1 > 0 Then
                If vg_campo_odt_usato1 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato1 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato1 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato1 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato2 > 0 Then
                If vg_campo_odt_usato2 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato2 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato2 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato2 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato3 > 0 Then
                If vg_campo_odt_usato3 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato3 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato3 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato3 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato4 > 0 Then
                If vg_campo_odt_usato4 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato4 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato4 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato4 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato5 > 0 Then
                If vg_campo_odt_usato5 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato5 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato5 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato5 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If

            If vg_campo_odt_usato6 > 0 Then
                If vg_campo_odt_usato6 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato6 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato6 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato6 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato7 > 0 Then
                If vg_campo_odt_usato7 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato7 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato7 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato7 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato8 > 0 Then
                If vg_campo_odt_usato8 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato8 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato8 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato8 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato9 > 0 Then
                If vg_campo_odt_usato9 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato9 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato9 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato9 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If
            If vg_campo_odt_usato10 > 0 Then
                If vg_campo_odt_usato10 < 10 Then
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = "0" & vg_campo_odt_usato10 & ";"
                Else
                    Mid(v_cc_ord, ((posizione - 1) * 3) + 1, 3) = vg_campo_odt_usato10 & ";"
                End If
                If vg_campo_rif = vg_campo_odt_usato10 Then posizione_CC_in_stampa = posizione
                posizione = posizione + 1
            End If

            ' If the reference field is not among the used ones, the last filled slot is taken as
            ' the reference.
            If posizione_CC_in_stampa = 100 Then posizione_CC_in_stampa = posizione - 1

            Dim vett_lista_campi(10) As Integer
            Dim arr_cc_disposti(10) As String


            arr_cc_disposti = Split(v_cc_ord, ";")


            ' The loop fills columns from right to left, starting at the reference slot and
            ' wrapping around. The reference field therefore ends up in the last used column.
            ' Example: used fields 3, 5 and 7 with vg_campo_rif 5 give reference slot 2, and
            ' columns 1..3 become 7, 3, 5.
            Dim k As Integer = posizione_CC_in_stampa

            '-----------------------------------------------------------------------------------------------------------
            ' 09.in codice sposta il rif_cc in colonna 3 oppure 2 							                        --
            '-----------------------------------------------------------------------------------------------------------

            For i = posizione - 1 To 1 Step -1
                ' If no field is used, posizione stays 1 and the loop does not run. Every column
                ' then stays 0 and the resource-string return below is taken.
                vett_lista_campi(i) = Val(arr_cc_disposti(k - 1))
                k = k - 1
                If k = 0 Then k = posizione - 1
            Next

            '-----------------------------------------------------------------------------------------------------------
            ' 10. nei casi in cui le colonne sono forzate ad occupare posizioni fisse ad es. doppietta o trio
            '     utilizziamo le funzioni specifiche 
            '-----------------------------------------------------------------------------------------------------------
            Select Case getFlagCC(gara:=gara)
                ' These layouts have one column per series, so the series number is already the
                ' column index.
                Case 1, 4, 5, 7, 8, 10, 11
                ' Layout 2 has eight series over four fields, so series 5 to 8 reuse columns 1 to
                ' 4.
                Case 2
                    Select Case campo_serie
                        Case 1, 2, 3, 4
                        Case 5, 6, 7, 8
                            campo_serie = campo_serie - 4
                    End Select
                ' Two fields: series 1, 3, 5 and 7 go to column 1, and series 2, 4, 6 and 8 to
                ' column 2.
                Case 3, 9
                    Select Case campo_serie
                        Case 1, 3, 5, 7
                            campo_serie = 1
                        Case 2, 4, 6, 8
                            campo_serie = 2
                    End Select
                ' Layout 6 has six series over three fields. Series 4 to 6 and series 7 and 8 wrap
                ' back onto columns 1 to 3.
                Case 6
                    Select Case campo_serie
                        Case 1, 2, 3
                        Case 4, 5, 6
                            campo_serie = campo_serie - 3
                        Case 7, 8
                            campo_serie = campo_serie - 6
                    End Select
            End Select

            ' The column's field number selects the nome_campoN column of tab_cfg.
            Dim pos_serie_finale As Integer = vett_lista_campi(campo_serie)
            ' A zero entry means no field is printed in that column, so the heading key is looked
            ' up in the string resources instead.
            If pos_serie_finale = 0 Then Return Resources.Master.Resources.stringhe.ResourceManager.GetString(intest_serie) ' campo non stampato
            ' Field 10 is read from the column named nome_campo100, not nome_campo10.
            If pos_serie_finale = 10 Then pos_serie_finale = 100

            Dim dt_campi_cfg As DataTable = GetTable("SELECT nome_campo" & pos_serie_finale & " FROM tab_cfg")
            ' Only the first tab_cfg row is read. No rows or a null name falls back to the heading
            ' key unchanged.
            If dt_campi_cfg Is Nothing OrElse dt_campi_cfg.Rows.Count = 0 Then Return intest_serie 'ritorno lo stesso nome_campo ricevuto non ho trovato nessun corrispondente nomecampo salvato in cfg

            Dim nome_campo As String = ""
            If IsDBNull(dt_campi_cfg.Rows(0)("nome_campo" & pos_serie_finale)) Then Return intest_serie 'ritorno lo stesso nome_campo ricevuto perchè il nomecampo registrato in cfg è null 
            nome_campo = dt_campi_cfg.Rows(0)("nome_campo" & pos_serie_finale)

            ' Example: "Campo A" with the default limit of 3 gives "CAM". A shorter name is kept
            ' whole.
            Return nome_campo.Substring(0, If(nome_campo.Length >= numero_max_caratteri_campo, numero_max_caratteri_campo, nome_campo.Length)).ToUpper

        End If

    End Function


    ''' <summary>
    ''' True only for discipline types 1 to 3 with at most eight series, at most eight used fields
    ''' and a reference field set. These are the cases getNomeCampoFromIntestSerie lays out.
    ''' </summary>
    Public Shared Function controlloClassificheNomiCampiIntestazione(gara As Integer) As Boolean

        Dim n_campi_usati As Integer = calcolo_campi_usati()
        Dim n_piatt_serie As Integer
        Dim n_piatt_individuali As Integer
        Dim discipline_atene As String = ""
        Dim dt_tab_gare As DataTable = GetTable("SELECT * FROM tab_gare WHERE ID= " & gara)
        ' If the row is missing, both plate counts stay 0. 0 / 0 is NaN in floating division, so
        ' the ratio test fails and the result is False.
        If dt_tab_gare.Rows.Count > 0 Then
            n_piatt_serie = dt_tab_gare.Rows(0)("n_piatt_serie")
            n_piatt_individuali = dt_tab_gare.Rows(0)("n_piatt_individuali")
            discipline_atene = dt_tab_gare.Rows(0)("discipline_atene")
        End If

        Dim tipo_disciplina As Integer = estrai_tipo_disciplina(discipline_atene)

        ' The ratio of series plates to individual plates is the number of series. Or and And
        ' evaluate every operand here.
        Return (tipo_disciplina = 1 Or tipo_disciplina = 2 Or tipo_disciplina = 3) And n_piatt_serie / n_piatt_individuali <= 8 And n_campi_usati <= 8 And vg_campo_rif > 0

    End Function


    ''' <summary>
    ''' Encodes the pair (number of series, number of used fields) as a layout code, and
    ''' getNomeCampoFromIntestSerie uses that code to fold series onto columns. Pass both plate
    ''' counts, or only gara to read them from tab_gare. Any unlisted pair returns 0.
    ''' </summary>
    Private Shared Function getFlagCC(Optional n_piatt_serie As Integer = -1, Optional n_piatt_ind As Integer = -1, Optional gara As Integer = -1) As Integer

        Dim n_campi_usati As Integer = calcolo_campi_usati()
        Dim flag_cc As Integer = 0
        Dim dt_tab_gare As DataTable

        ' The competition is read only when neither count was passed. A missing row, or no counts
        ' and no competition, gives 0.
        If n_piatt_serie < 0 AndAlso n_piatt_ind < 0 AndAlso gara > 0 Then
            dt_tab_gare = GetTable("SELECT * FROM tab_gare WHERE ID= " & gara)
            If dt_tab_gare.Rows.Count > 0 Then
                n_piatt_serie = dt_tab_gare.Rows(0)("n_piatt_serie")
                n_piatt_ind = dt_tab_gare.Rows(0)("n_piatt_individuali")
            Else
                Return flag_cc
            End If
        ElseIf n_piatt_serie < 0 AndAlso n_piatt_ind < 0 Then
            Return flag_cc
        End If

        ' Floating division, so a zero individual count gives Infinity or NaN and matches no case
        ' below. Example: 200 series plates over 25 individual plates gives 8.
        Dim rapporto As Double = n_piatt_serie / n_piatt_ind

        ' Only whole ratios can match these cases. A ratio such as 7.5 leaves the code at 0.
        Select Case rapporto
            Case 8
                If n_campi_usati = 8 Then flag_cc = 1
                If n_campi_usati = 4 Then flag_cc = 2
                If n_campi_usati = 2 Then flag_cc = 3
            Case 7
                If n_campi_usati = 7 Then flag_cc = 4
            Case 6
                If n_campi_usati = 6 Then flag_cc = 5
                If n_campi_usati = 3 Then flag_cc = 6
            Case 5
                If n_campi_usati = 5 Then flag_cc = 7
            Case 4
                If n_campi_usati = 4 Then flag_cc = 8
                If n_campi_usati = 2 Then flag_cc = 9
                ' With four series, eight fields gets the same code as four fields, so the series
                ' number is used directly as the column.
                If n_campi_usati = 8 Then flag_cc = 8
            Case 3
                If n_campi_usati = 3 Then flag_cc = 10
            Case 2
                If n_campi_usati = 2 Then flag_cc = 11
        End Select

        Return flag_cc

    End Function

#End Region


End Class
