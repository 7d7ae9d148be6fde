' Numbers the rows of the current series in the calcolo_classifica tables (column pos_l) and fills
' in their layer values, working through SQL strings and in-memory DataTables. Compute_Serie,
' Compute_Serie_Parallel and Compute_Serie_Live only pick a source table and flags, then pass them
' to Compute_Serie_From_TABLE, which also rebuilds calcolo_classifica3 as a copy of
' calcolo_classifica. Compute_Serie_skate and Compute_Serie_live_Multi read calcolo_classifica3
' and replace layer -1 with values taken from n_eliminati. ReComputePos_L swaps pos_l by tempo for
' the current round, and valida_somma compares two averages built from module-level totals.
Imports System
Imports System.Data.OleDb
Imports System.Data
Imports System.Windows.Forms
Imports System.Xml
Imports System.IO.Ports
Namespace MultiPullRankingModels
    Module Modulo_Serie

        'Inizializzo il calcolo del rank
        Dim i As Integer = -1
        Dim trovato As Boolean
        Dim trovato_s_correnti As Boolean
        Dim salva As Double
        Dim salva_dec As Double
        Dim posizione_actual As Integer
        ''''''''''''''''''''''' Compute livello serie 1  e 2  per TREND E STANDARD
        '' Classifica serie 1 =0 e 2=1

        Public Sub Compute_Serie(Optional Start_pos As Integer = 0, Optional Type_serie As Integer = 0)
            'Get the table 
            Dim myTABLENAME = ""
            ' Type_serie 0 reads calcolo_classifica1 and 1 reads calcolo_classifica2; any other
            ' value returns without computing anything.
            Select Case Type_serie
                Case 0
                    myTABLENAME = "calcolo_classifica1"
                Case 1
                    myTABLENAME = "calcolo_classifica2"
                Case Else
                    Exit Sub
            End Select
            Compute_Serie_From_TABLE(myTABLENAME, Start_pos)
        End Sub
        ''''''''''''''''''''''' Compute livello serie 1  basandosi su classifica dell'altro apparato
        Public Sub Compute_Serie_Parallel(Optional Start_pos As Integer = 0)
            'Get the table 
            Dim VB2_IsParalleled = (vb2_Env_Master AndAlso vb2_Env_Persistent) OrElse vb2_Env_Persistent
            ' In parallel mode the shared calcolo_classifica table is read and the flag is passed
            ' on as useParallelRif; otherwise calcolo_classifica1 is read.
            Dim myTABLENAME = "calcolo_classifica" & If(VB2_IsParalleled, "", "1")
            Compute_Serie_From_TABLE(myTABLENAME, Start_pos, VB2_IsParalleled)
        End Sub

        ''''''''''''''''''''''' Compute livello serie Attuale
        ''''''''''''''' IN : Table calcolo_classifica
        ''''''''''''''' OUT: Table calcolo_classifica3

        Public Sub Compute_Serie_Live()
            'Get the table 
            Dim myTABLENAME = "calcolo_classifica"
            ' Scans from row 0 with LaneUnor on and useParallelRif off. Lane lookups inside
            ' therefore go to calcolo_classifica1, and the series number is lowered while fewer
            ' than Leg_NumCorsie unordered lanes have been counted.
            Compute_Serie_From_TABLE(myTABLENAME, , , True)
        End Sub

        ''' <summary>
        ''' Gives pos_l numbers to the rows of the current series in an in-memory copy of
        ''' myTABLENAME, starting at row index Start_pos. If calcolo_classifica then has no row at
        ''' pos_l 1 for that series, it fills pos_l for the following lanes from a centre value. It
        ''' finally replaces calcolo_classifica3 with calcolo_classifica. useParallelRif and
        ''' LaneUnor only change which table the lane lookups query and how the compared series
        ''' number is derived.
        ''' </summary>
        Public Sub Compute_Serie_From_TABLE(ByVal myTABLENAME As String, Optional Start_pos As Integer = 0, Optional useParallelRif As Boolean = False, Optional LaneUnor As Boolean = False)

            Dim idxLaneUnord(0) As Integer
            Dim BUnord As Boolean
            Dim cntUnord As Integer


            'Get the table 
            Dim sSql As String = "SELECT * FROM " & myTABLENAME & " ORDER BY pos"
            Dim MyTable As DataTable = GetTable(sSql)

            Dim rowa As DataRow
            Dim rowb As DataRow
            Dim rowc As DataRow

            Dim row_corr As String = ""
            Dim row_prec As String = ""
            Dim pl As Integer = 0
            Dim appo_bool As Boolean
            Dim appoUnorDone As Boolean

            ' With three rows or fewer nothing runs, and calcolo_classifica3 keeps its previous
            ' contents.
            If MyTable.Rows.Count > 3 Then

                'Get  current round
                Dim rowCorrente As DataRow
                Dim appo_sCorrente As Integer = 0
                Dim appoUnord As Integer = 0
                Dim appoUnordDone As Integer = 0

                For x = Start_pos To MyTable.Rows.Count - 1

                    appo_sCorrente = For_Ranking_getcur_serie()
                    ' Example with 8 lanes and LaneUnor on: while no unordered lane has been
                    ' counted, the series number compared is 8 below the current one; after three
                    ' are counted it is 5 below; from 8 on, no reduction applies.
                    If (LaneUnor) AndAlso (appoUnord < Leg_NumCorsie) Then
                        appoUnordDone = Leg_NumCorsie - appoUnord
                        appo_sCorrente -= appoUnordDone
                    End If

                    Dim I_serieCor As Integer = MyTable.Rows(x).Item("serie")
                    ' The scan stops at the first row outside the compared series, so only one run
                    ' of rows starting at Start_pos is numbered.
                    If I_serieCor <> appo_sCorrente Then
                        Exit For
                    End If
                    ' The first scanned row opens the run with pos_l 1 and supplies the lane for
                    ' the first previous-lane lookup.
                    If x = Start_pos Then
                        rowa = MyTable.Rows(x)
                        row_prec = MyTable.Rows(x).Item("corsia")
                        pl += 1
                        MyTable.Rows(x).Item("pos_l") = pl
                    Else
                        rowb = MyTable.Rows(x)
                        row_corr = MyTable.Rows(x).Item("corsia")
                        pl += 1
                        MyTable.Rows(x).Item("pos_l") = pl
                        Dim ryb As DataRow
                        ' When LaneUnor is on without useParallelRif, the lane is looked up in
                        ' calcolo_classifica1. Otherwise myTABLENAME is searched for the lane
                        ' among series up to the compared one.
                        If (LaneUnor) AndAlso (Not useParallelRif) Then
                            ryb = GetFastRowByID("SELECT * FROM calcolo_classifica1 WHERE " &
                            "corsia='" & row_prec & "'")
                        Else
                            ryb = GetFastRowByID("SELECT * FROM " & myTABLENAME & " WHERE " &
                            "corsia='" & row_prec & "' AND serie<=" & appo_sCorrente & " ORDER BY pos")
                        End If

                        ' A lookup result counts as missing when it is Nothing or when its first
                        ' column is negative. Rows are indexed by pos here: when pos values run 1,
                        ' 2, 3 in table order, index pos - 1 is rowb itself and index pos is the
                        ' row after it.
                        If ryb Is Nothing OrElse ryb.Item(0) < 0 Then
                            appo_bool = True
                            MyTable.Rows(rowb.Item("pos") - 1).Item("pos_l") = rowb.Item("pos_l") + 1
                            MyTable.Rows(rowb.Item("pos") - 1).Item("serie") = appo_sCorrente
                            MyTable.Rows(rowb.Item("pos")).Item("pos_l") = 2
                        End If

                        Dim rxa As DataRow
                        If (LaneUnor) AndAlso (Not useParallelRif) Then
                            rxa = GetFastRowByID("SELECT * FROM calcolo_classifica1 WHERE " &
                            "corsia='" & row_corr & "'")
                        Else
                            rxa = GetFastRowByID("SELECT * FROM " & myTABLENAME & " WHERE " &
                            "corsia='" & row_corr & "' AND serie<=" & appo_sCorrente & " ORDER BY pos")
                        End If

                        ' A lane with no row found is counted in appoUnord, which shrinks the
                        ' series reduction applied at the start of the following iterations.
                        If rxa Is Nothing OrElse rxa.Item(0) < 0 Then
                            appoUnordDone = True
                            appoUnord += 1
                        End If
                        ' pl restarts at 1 and the current row is set back to pos_l 1 just below,
                        ' so the next row first receives pl + 1 = 2.
                        pl = 1

                        rowa = rowb

                        MyTable.Rows(x).Item("pos_l") = 1
                    End If

                    ' From the second row on, the current lane becomes the previous lane for the
                    ' next lookup; on the first row it was already set directly.
                    If x > Start_pos Then row_prec = row_corr
                Next

                'la ricerca delle corsie libere va rifatta dopo che il calcolo delle pos_l è stabile
                idxLaneUnord(0) = 0
                'Se siamo sulla seconda serie e se ci sono corsie non ordinate delle
                'serie precedenti, intervento

                'Find the first unordered row 

                'Check if first row of current series  already ordered 
                rowCorrente = GetFastRowByID("SELECT * FROM calcolo_classifica WHERE " &
                                             "serie=" & appo_sCorrente & " AND pos_l=1 ORDER BY pos")
                ' A negative position means calcolo_classifica has no pos_l 1 row in the compared
                ' series; only then are pos_l values filled from a centre value.
                Dim y As Integer = GetFastRowPosition(rowCorrente)

                Dim appo_num As Integer
                Dim appo_den As Integer
                If y < 0 Then

                    'find corsia >1 already ordered
                    Dim app_posl As String = 0
                    Dim app_cor1 As String
                    Dim app_cor2 As String
                    Dim app_pos1 As String
                    Dim app_pos2 As String
                    Dim indice As Integer = 0
                    Dim appo_centro As Decimal = 0
                    Dim lastrow = GetFastRowByID("SELECT * FROM calcolo_classifica WHERE " &
                                                 "serie=<" & appo_sCorrente & " ORDER BY pos")
                    Dim lastrowPos As Integer = GetFastRowPosition(lastrow)
                    ' Only rows 1 and 2 are used: row 1 is remembered, and the loop exits after
                    ' handling row 2. If lastrowPos is below 2, nothing is filled.
                    For k As Integer = 1 To lastrowPos
                        app_cor2 = MyTable.Rows(k).Item("corsia")
                        app_pos2 = Val(MyTable.Rows(k).Item("pos_l"))

                        'for next serie ma cornsia <numcorsie/2 -> classifica dal 2 al 2°medio ... e poi a seguire crescenti
                        'for next serie ma cornsia >= numcorsie/2 -> classifica dal 1°medio ... e a seguire decrescenti
                        'for next serie ma cornsia >= numcorsie/2 -> classifica dal 2°medio ... e a seguire decrescenti

                        If indice = 0 Then
                            app_cor1 = app_cor2
                            app_pos1 = app_pos2
                            indice = 1
                        Else
                            appo_num = Leg_NumCorsie
                            appo_den = 2
                            ' indice picks the direction: 1 counts pl_cur up from 1, while -1
                            ' counts down from Leg_NumCorsie. -1 is chosen when the second row's
                            ' lane is at least half the lane count, for example lane 4 or higher
                            ' with 8 lanes.
                            If app_cor2 >= appo_num \ 2 Then indice = -1

                            Dim pl_cur As Integer = 0

                            If indice > 0 Then
                                pl_cur = 1
                            Else
                                pl_cur = Leg_NumCorsie
                            End If

                            appo_centro = 0

                            'for next serie ma cornsia <numcorsie/2 -> classifica dal 2 al 2°medio
                            If indice = 1 And app_cor1 < appo_num \ 2 Then
                                If app_pos1 = 1 Then
                                ElseIf app_pos1 = 2 Then
                                    appo_centro = appo_num \ 2 + 2
                                Else
                                    appo_centro = Leg_NumCorsie - ((app_pos1 - 2) / 2) - 1
                                End If
                                'for next serie ma cornsia <numcorsie/2 -> classifica dal 1°medio/2 al 1
                                'for next serie ma cornsia >= numcorsie/2  -> classifica dal  Numcorsie al 1°medio/2+1

                            ElseIf (indice = 1 And app_cor1 >= appo_num \ 2) Or (indice = -1 And app_cor1 < appo_num \ 2) Then
                                If app_pos1 = 1 Then
                                    appo_centro = appo_den - 1
                                Else
                                    appo_centro = ((appo_den - 1) / 2) - (app_pos1 - 2) - 1

                                End If
                            ElseIf indice = -1 And app_cor1 >= appo_num \ 2 Then
                                appo_centro = Leg_NumCorsie - ((app_pos1 - 2) / 2)
                            End If

                            'Metti il pos_l per le nuove corsie libere
                            For j = 0 To Leg_NumCorsie - Val(MyTable.Rows(k).Item("pos_l"))

                                ' j runs from 0 to Leg_NumCorsie minus row k's pos_l, writing to
                                ' rows k, k+1 and onward. Example with indice 1, a centre of 6 and
                                ' 8 lanes: the rows get 7, 8, 9 and so on, until pl_cur reaches 8
                                ' or j reaches its bound.
                                If appo_centro > 0 Then
                                    If indice = 1 Then
                                        MyTable.Rows(k + j).Item("pos_l") = appo_centro + pl_cur
                                    Else
                                        'in caso pari o dispari cambia: in caso pari va decrescente se centro è corsia=center-1
                                        If appo_num Mod 2 = 0 And appo_centro = (appo_num \ 2) Then
                                            MyTable.Rows(k + j).Item("pos_l") = pl_cur - 1 + appo_centro

                                        Else
                                            MyTable.Rows(k + j).Item("pos_l") = pl_cur + appo_centro
                                        End If
                                    End If
                                    ' pl_cur moves by indice after each write, and filling stops
                                    ' once it leaves the range 0 to Leg_NumCorsie - 1.
                                    pl_cur = pl_cur + indice
                                    If pl_cur < 0 Then Exit For
                                    If pl_cur >= appo_num Then Exit For

                                    ' in caso pari o dispari cambia: in caso pari va decrescente
                                ElseIf appo_num Mod 2 = 0 And indice = -1 And k + j = lastrowPos Then
                                    MyTable.Rows(k + j).Item("pos_l") = pl_cur
                                    pl_cur = pl_cur + indice
                                    If pl_cur < 0 Then Exit For
                                    If pl_cur >= appo_num Then Exit For
                                Else
                                    Exit For
                                End If
                            Next
                            Exit For
                        End If
                    Next

                End If

                'Enf of all

                myTABLENAME = "calcolo_classifica3"
                ' calcolo_classifica3 is emptied and then refilled from calcolo_classifica in pos
                ' order, whichever table was scanned above.
                RunSQLCommand("DELETE * FROM " & myTABLENAME) 'Clear Table calcolo_classifica3

                Dim strSQLInsert As String = "INSERT INTO " & myTABLENAME &
                " ( ID, cognome, nome, atleta, pos_ob, pos,serie, pos_l, corsia, finale,layer,n_eliminati ,cod_aff,timing,SB,PB) " &
                " SELECT ID, cognome, nome, atleta, pos_ob, pos,serie, pos_l, corsia, finale,layer,n_eliminati ,cod_aff,timing,SB,PB  " &
                "FROM calcolo_classifica ORDER BY pos"
                RunSQLCommand(strSQLInsert)


            End If

        End Sub


        ''' <summary>
        ''' Replaces layer -1 in calcolo_classifica3 one row at a time. A row at pos_l 1 takes
        ''' n_eliminati + 1; any other row takes the n_eliminati of the layer -1 row at pos_l - 1 in
        ''' the same series. With stampa = 1, series up to the current one are covered, followed by
        ''' a pass over all series. Any other stampa value covers one series past the current one.
        ''' </summary>
        Public Sub Compute_Serie_skate(Optional stampa As Integer = -1)
            If Val(Int_Ranking) = 2 Or Val(Int_Ranking) = -2 Then

                Dim i_ser As Integer
                If stampa = 1 Then
                    i_ser = For_Ranking_getcur_serie()
                Else
                    i_ser = For_Ranking_getcur_serie() + 1
                End If

                For y = 1 To i_ser

                    Dim r1 As DataRow
                    Dim sSql As String

                    sSql = "SELECT * FROM calcolo_classifica3 WHERE layer =-1 AND serie =" & y & ""
                    r1 = GetFastRowByID(sSql)

                    ' The same query is re-run after each update, and the loop ends only when it
                    ' returns Nothing, so each update has to move the row off layer -1. A result
                    ' whose first column is negative is not updated.
                    While (Not r1 Is Nothing)

                        If (r1.Item(0) >= 0) Then
                            Dim rx As DataRow
                            Dim row_pos_l As Integer = r1.Item("pos_l")
                            Dim newLayer As Integer = r1.Item("n_eliminati") + 1
                            If row_pos_l <> 1 Then
                                rx = GetFastRowByID("SELECT * FROM calcolo_classifica3 WHERE layer =-1  AND serie =" & y & " AND pos_l = " & row_pos_l - 1)
                                newLayer = rx.Item("n_eliminati")
                            End If

                            ' The update matches on serie and cod_aff, so every row sharing both
                            ' gets the same layer.
                            Dim strUpdateDB As String = "UPDATE   calcolo_classifica3 SET " &
                                                            " layer = " & newLayer &
                                                            " WHERE serie = " & r1.Item("serie") & " AND cod_aff = '" & r1.Item("cod_aff") & "'"
                            RunSQLCommand(strUpdateDB)
                        End If

                        r1 = GetFastRowByID(sSql)
                    End While

                Next

                ' With stampa = 1, a further pass takes layer -1 rows from any series. Here the
                ' row at pos_l - 1 is looked up in series i_ser with a layer equal to this row's
                ' n_eliminati.
                If stampa = 1 Then
                    Dim r1 As DataRow


                    r1 = GetFastRowByID("SELECT * FROM calcolo_classifica3 WHERE layer =-1 ")
                    While (Not r1 Is Nothing)

                        If (r1.Item(0) >= 0) Then
                            Dim rx As DataRow
                            Dim row_pos_l As Integer = r1.Item("pos_l")
                            Dim newLayer As Integer = r1.Item("n_eliminati") + 1
                            If row_pos_l <> 1 Then
                                rx = GetFastRowByID("SELECT * FROM calcolo_classifica3 WHERE layer = " & newLayer - 1 & " AND serie =" & i_ser & " AND pos_l = " & row_pos_l - 1)
                                newLayer = rx.Item("n_eliminati")
                            End If

                            Dim strUpdateDB As String = "UPDATE   calcolo_classifica3 SET " &
                                                        " layer = " & newLayer &
                                                        " WHERE serie = " & r1.Item("serie") & " AND cod_aff = '" & r1.Item("cod_aff") & "'"
                            RunSQLCommand(strUpdateDB)
                        End If

                        r1 = GetFastRowByID("SELECT * FROM calcolo_classifica3 WHERE layer =-1 ")
                    End While
                End If

            End If
        End Sub


        ''' <summary>
        ''' Applies the same layer rule as Compute_Serie_skate, but skips rows whose cognome is
        ''' empty or XXXX. Each series' rows are read into a DataTable once, so updates made during
        ''' a pass don't change which rows are visited.
        ''' </summary>
        Public Sub Compute_Serie_live_Multi(Optional ByVal ShiftOnSerie As Boolean = False)

            If (Int_Ranking = 2 OrElse Int_Ranking = 4) Then

                Dim sSql As String

                Dim i_ser As Integer
                ' CInt(True) is -1 in VB, so with ShiftOnSerie the loop stops one series before
                ' the current one. For example, a current series of 3 gives series 1 and 2 here,
                ' and series 3 in the block further down.
                i_ser = For_Ranking_getcur_serie() + CInt(ShiftOnSerie)

                For y = 1 To i_ser
                    'Esaminiamo tutte le serie fino a quella in corso, fino a individuare nuovi eliminati
                    sSql = "SELECT * FROM calcolo_classifica3 " &
                            "WHERE layer = -1 AND (cognome NOT LIKE '' AND cognome NOT LIKE 'XXXX') AND serie = " & y & " ORDER BY pos"

                    Dim MyTable As DataTable = GetTable(sSql)
                    For Each row As DataRow In MyTable.Rows
                        If (row.Item(0) >= 0) Then
                            Dim rowprev As DataRow
                            Dim row_pos_l As Integer = row.Item("pos_l")
                            Dim newLayer As Integer = row.Item("n_eliminati") + 1
                            ' The row at pos_l - 1 must already carry a layer equal to this row's
                            ' n_eliminati; if none is found, this row keeps layer -1 for this
                            ' pass.
                            If row_pos_l <> 1 Then
                                rowprev = GetFastRowByID("SELECT * FROM calcolo_classifica3 WHERE " &
                                                         " layer = " & newLayer - 1 &
                                                         " AND (cognome NOT LIKE '' AND cognome NOT LIKE 'XXXX') AND serie = " & y &
                                                         " AND pos_l = " & row_pos_l - 1)
                                If rowprev Is Nothing Then Continue For
                                newLayer = rowprev.Item("n_eliminati")
                            End If

                            Dim strUpdateDB As String = "UPDATE   calcolo_classifica3 SET " &
                                                            " layer = " & newLayer &
                                                            " WHERE serie = " & row.Item("serie") & " AND cod_aff = '" & row.Item("cod_aff") & "'"
                            RunSQLCommand(strUpdateDB)
                        End If

                    Next
                Next
                'Se devo anche individuare l'ultimo eliminato della serie corrente

                If ShiftOnSerie Then

                    Dim MyTable As DataTable
                    sSql = "SELECT * FROM calcolo_classifica3 " &
                            "WHERE layer = -1 AND (cognome NOT LIKE '' AND cognome NOT LIKE 'XXXX') AND serie = " & i_ser + 1 & " ORDER BY pos"
                    MyTable = GetTable(sSql)
                    For Each row As DataRow In MyTable.Rows
                        If (row.Item(0) >= 0) Then

                            Dim rowprev As DataRow
                            Dim row_pos_l As Integer = row.Item("pos_l")
                            ' The current series, held back above, is scanned here, and a row at pos_l 1
                            ' keeps n_eliminati without the + 1.
                            Dim newLayer As Integer = row.Item("n_eliminati")
                            If row_pos_l <> 1 Then
                                rowprev = GetFastRowByID("SELECT * FROM calcolo_classifica3 WHERE " &
                                                         " layer = " & newLayer - 1 &
                                                         " AND (cognome NOT LIKE '' AND cognome NOT LIKE 'XXXX') AND serie = " & i_ser + 1 &
                                                         " AND pos_l = " & row_pos_l - 1)
                                newLayer = rowprev.Item("n_eliminati")
                            End If

                            Dim strUpdateDB As String = "UPDATE   calcolo_classifica3 SET " &
                                                            " layer = " & newLayer &
                                                            " WHERE serie = " & row.Item("serie") & " AND cod_aff = '" & row.Item("cod_aff") & "'"
                            RunSQLCommand(strUpdateDB)

                        End If
                    Next
                End If
            End If
        End Sub

        ''' <summary>
        ''' Walks the current round's rows of calcolo_classifica by rising pos_l and swaps a row
        ''' with the one at pos_l + 1 when its tempo is lower. Example: A at pos_l 1 with tempo 12.0
        ''' and B at pos_l 2 with 12.5 become B at 1 and A at 2. The next lookup, using A's old
        ''' pos_l of 1, finds A again at 2 and compares it with pos_l 3.
        ''' </summary>
        Public Sub ReComputePos_L()

            Dim sSql As String
            Dim rx_next As DataRow
            Dim salva As Integer
            Dim salva_dec As Integer
            sSql = "SELECT * FROM calcolo_classifica WHERE serie=" & Configurazione.CurrentRound & " ORDER BY pos_l"
            Dim rx As DataRow = GetFastRowByID(sSql)
            While (Not rx Is Nothing)


                If (rx.Item(0) >= 0) Then

                    rx_next = GetFastRowByID("SELECT * FROM calcolo_classifica WHERE serie=" & Configurazione.CurrentRound & " AND pos_l=" & rx.Item("pos_l") + 1)

                    If Not rx_next Is Nothing Then
                        If (rx_next.Item(0) >= 0) Then
                            If rx.Item("tempo") < rx_next.Item("tempo") Then
                                Dim strUpdateDB As String = ""
                                strUpdateDB = "UPDATE calcolo_classifica SET " &
                               " pos_l = " & rx.Item("pos_l") + 1 &
                               " WHERE  cod_aff = '" & rx.Item("cod_aff") & "'"
                                salva = rx.Item("pos_l") + 1
                                salva_dec = rx_next.Item("pos_l") - 1
                                ' Both updates are sent in one RunSQLCommand call, joined by a
                                ' semicolon, and each one matches rows by cod_aff.
                                strUpdateDB = strUpdateDB & " ; UPDATE calcolo_classifica SET " &
                               " pos_l = " & salva_dec &
                               " WHERE cod_aff = '" & rx_next.Item("cod_aff") & "'"
                                RunSQLCommand(strUpdateDB)
                            End If

                        End If
                    End If



                End If
                ' rx still holds the pos_l read before any swap, so the search continues right
                ' after that value.
                rx = GetFastRowByID("SELECT * FROM calcolo_classifica WHERE serie=" & Configurazione.CurrentRound & " AND pos_l > " & rx.Item("pos_l") & " ORDER BY pos_l")
            End While

        End Sub

        ''' <summary>
        ''' Returns -1 when cntss2 is zero, or when the averages sommass1/cntss1 and sommass2/cntss2
        ''' do not sit on opposite sides of half the lane count, with equality counting for either
        ''' side. Returns 0 otherwise.
        ''' </summary>
        Public Function valida_somma() As Integer
            valida_somma = 0
            Dim appo1 As Double
            Dim Valore_serie1 As Double
            Dim Valore_serie2 As Double

            Valore_serie1 = sommass1 / cntss1

            If cntss2 > 0 Then Valore_serie2 = sommass2 / cntss2

            If cntss2 = 0 Then valida_somma = -1 : Exit Function

            ' Example: 8 lanes give a threshold of 4, and 7 lanes give 3. With 8 lanes, averages
            ' of 3 and 5, or 4 and 4, return 0, while 3 and 3.5 return -1.
            If Leg_NumCorsie Mod 2 = 1 Then
                appo1 = (Leg_NumCorsie - 1) / 2
            Else
                appo1 = Leg_NumCorsie / 2
            End If

            If Not (Valore_serie1 <= appo1 And Valore_serie2 >= appo1) _
            And Not (Valore_serie1 >= appo1 And Valore_serie2 <= appo1) Then
                valida_somma = -1
            End If

        End Function


        Public Sub video_gara(ByVal Nome_tipo_gara As Integer, ByVal Num_Gara As Integer, ByVal round As Integer, ByVal mydoc As XmlDocument, ByVal producedXmlDoc As XmlDocument, Optional potenziato As Boolean = 0)

        End Sub

    End Module
End Namespace
