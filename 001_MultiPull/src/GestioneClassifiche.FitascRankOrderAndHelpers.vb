' Helpers for ranking output. Two routines assign rank and position to result tables that must
' already be sorted best-first. A lookup in num_class.csv picks a layout number; it uses a flag
' computed from the competition row, a discipline type and the global vg_ settings. Other routines
' format minutes as HH:MM, pick per-day field names, count used fields and send ranking text over
' TCP in two framings. Another builds the list of ranking headers configured for the selected
' competition and can first prune stale web and monitor rows.
Imports System.IO

Partial Public Class GestioneClassifiche

    ''' <summary>
    ''' The table must already be sorted best-first, and it is changed in place. Each row gets a
    ''' 12-field key: final total, shf1-shf5, qualification total, shq1-shq5. A row whose key equals
    ''' the previous row's shares that rank; otherwise its rank jumps to its 1-based index. For
    ''' example, keys A, A, B give ranks 1, 1, 3 and positions 1, 2, 3.
    ''' </summary>
    Private Shared Function ordino_rank_pos_FITASC_indiv_tipofinale1(dt_lavorazione As DataTable)
        Dim n_Rank As Integer
        Dim punti_chiave As String
        Dim punti_chiave_old As String
        Dim Punti_value_split() As String
        Dim Punti_value_old_split() As String
        If dt_lavorazione.Rows.Count > 0 Then
            n_Rank = 1
            For elem = 0 To dt_lavorazione.Rows.Count - 1
                ' The field order here is the order the comparison loop walks. The 12 values with
                ' 11 separators always split back into exactly 12 elements.
                punti_chiave = dt_lavorazione.Rows(elem).Item("tot_finale") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shf1") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shf2") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shf3") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shf4") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shf5") & ";" & _
                           dt_lavorazione.Rows(elem).Item("tot_qualifica") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shq1") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shq2") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shq3") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shq4") & ";" & _
                           dt_lavorazione.Rows(elem).Item("shq5")

                ' The first row has nothing to compare against, so it always takes rank 1 and
                ' seeds punti_chiave_old for the next row.
                If elem = 0 Then 'elemento vergine carico il punteggio
                    dt_lavorazione.Rows(elem).Item("rank") = n_Rank
                Else
                    ReDim Punti_value_split(12)
                    ReDim Punti_value_old_split(12)

                    ' The arrays end up holding the 12 elements returned by Split. Indices 0-11
                    ' match the loop below.
                    Punti_value_split = punti_chiave.Split(";")
                    Punti_value_old_split = punti_chiave_old.Split(";")

                    Dim flagValoriDiversi As Integer = 0
                    ' Val compares numerically, so "10" and "10.0" count as equal and an empty
                    ' field counts as 0. The loop stops at the first differing field.
                    For val_el = 0 To 11
                        If Val(Punti_value_split(val_el)) <> Val(Punti_value_old_split(val_el)) Then
                            flagValoriDiversi = 1
                            Exit For
                        End If
                    Next

                    ' The new rank is the row's own index + 1, not the previous rank + 1, so ties
                    ' leave gaps (1, 1, 3).
                    If flagValoriDiversi = 1 Then
                        dt_lavorazione.Rows(elem).Item("rank") = elem + 1
                        n_Rank = elem + 1
                    Else
                        dt_lavorazione.Rows(elem).Item("rank") = n_Rank
                    End If
                End If
                ' Only adjacent rows are compared, so equal scores are recognised as ties only if
                ' the caller's sort puts them next to each other.
                punti_chiave_old = punti_chiave

                ' Position is always the unique running index, whether or not the rank is tied.
                dt_lavorazione.Rows(elem).Item("posizione") = elem + 1
            Next
        End If
        Return dt_lavorazione
    End Function
    ''' <summary>
    ''' No tie detection: every row gets rank and position equal to its 1-based index in the current
    ''' order. An empty table is returned unchanged.
    ''' </summary>
    Private Shared Function ordino_rank_pos_FITASC_indiv_tipofinale_0_2(dt_lavorazione As DataTable)
        If dt_lavorazione.Rows.Count > 0 Then
            For el = 0 To dt_lavorazione.Rows.Count - 1
                dt_lavorazione.Rows(el).Item("rank") = el + 1
                dt_lavorazione.Rows(el).Item("posizione") = el + 1
            Next
        End If
        Return dt_lavorazione
    End Function

    ''' <summary>
    ''' Returns 1 only when the competition row exists, n_piatt_serie / n_piatt_individuali is above
    ''' 5 and the discipline is nome_disciplina(3) or (4). For example, 200/25 = 8 gives 1, and
    ''' 125/25 = 5 gives 0. A missing row gives 0.
    ''' </summary>
    Public Shared Function creo_flag_300(gara As Integer)
        Dim flag_300 As Integer = 0

        Dim dt_appoggio As DataTable
        dt_appoggio = GetTable("SELECT * From tab_gare WHERE ID=" & gara)
        If dt_appoggio.Rows.Count > 0 Then
            ' The / operator divides as floating point, so a ratio like 5.2 still passes the > 5
            ' test. And evaluates both sides without short-circuiting.
            If ((dt_appoggio.Rows(0).Item("n_piatt_serie") / dt_appoggio.Rows(0).Item("n_piatt_individuali")) > 5 And (dt_appoggio.Rows(0).Item("discipline_atene") = nome_disciplina(3) Or dt_appoggio.Rows(0).Item("discipline_atene") = nome_disciplina(4))) Then
                flag_300 = 1
            End If
        End If

        Return flag_300
    End Function
    ''' <summary>
    ''' Returns the "numero" of the first num_class.csv row that matches, or 0 when none matches or
    ''' an error is logged. Codes 0-199 match on code range, discipline type, tipo_finale,
    ''' vg_flag_vis and flag_300. Codes of 200 and above match on code range, discipline type,
    ''' vg_flag_vis and vg_tipo_team. Negative codes match neither branch and give 0.
    ''' </summary>
    Public Shared Function scelgo_numero_class(codice_class As Integer, dt As DataTable, gara As Integer)
        Dim flag_300 As Integer = 0
        Dim numero_class As Integer = 0
        Dim tipo_disciplina As Integer

        ' This call sits outside the Try, so a failure while reading tab_gare reaches the caller
        ' instead of being logged here.
        flag_300 = creo_flag_300(gara)


        Try
            Dim tipo_finale As Integer = 0
            If dt.Rows.Count > 0 Then
                ' tipo_finale comes only from the first row of dt. An empty table or a DBNull
                ' leaves it 0.
                If Not IsDBNull(dt.Rows(0).Item("tipo_finale")) Then
                    tipo_finale = dt.Rows(0).Item("tipo_finale")
                End If
            End If

            ' The discipline comes from the global vg_discipline_atene, not from the gara
            ' argument. Types 1-3 all collapse to 1, so the CSV column only separates 0 from 1.
            tipo_disciplina = estrai_tipo_disciplina(vg_discipline_atene)
            If tipo_disciplina > 0 Then tipo_disciplina = 1

            numero_class = 0

            Dim dt_numero_classifiche As DataTable
            ' The CSV is read again on every call from S_Stampe/Rank-Layouts under the application
            ' base directory.
            dt_numero_classifiche = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/S_Stampe/Rank-Layouts/num_class.csv"))
            If dt_numero_classifiche.Rows.Count > 0 Then
                For i = 0 To dt_numero_classifiche.Rows.Count - 1
                    ' The branch depends only on codice_class, so every CSV row is tested with the
                    ' same set of criteria.
                    Select Case codice_class
                        Case 0 To 199

                            If codice_class >= dt_numero_classifiche.Rows(i).Item("cod_class_min") _
                                And codice_class <= dt_numero_classifiche.Rows(i).Item("cod_class_max") _
                                And tipo_disciplina = dt_numero_classifiche.Rows(i).Item("tipo_disciplina") _
                                And tipo_finale = dt_numero_classifiche.Rows(i).Item("tipo_finale") _
                                And vg_flag_vis = dt_numero_classifiche.Rows(i).Item("vg_flag_vis") _
                                And flag_300 = dt_numero_classifiche.Rows(i).Item("flag_300") Then
                                numero_class = dt_numero_classifiche.Rows(i).Item("numero")
                                Exit For
                            End If
                        Case Is >= 200

                            If codice_class >= dt_numero_classifiche.Rows(i).Item("cod_class_min") _
                                And codice_class <= dt_numero_classifiche.Rows(i).Item("cod_class_max") _
                                And tipo_disciplina = dt_numero_classifiche.Rows(i).Item("tipo_disciplina") _
                                And vg_flag_vis = dt_numero_classifiche.Rows(i).Item("vg_flag_vis") _
                                And vg_tipo_team = dt_numero_classifiche.Rows(i).Item("vg_tipo_team") Then
                                numero_class = dt_numero_classifiche.Rows(i).Item("numero")
                                Exit For
                            End If
                    End Select
                Next i
            End If
        Catch ex As Exception
            log.Error(ex)
        End Try

        ' 0 means both "no match" and "error", so callers cannot tell them apart.
        If numero_class = 0 Then
            log.Debug("Classifica non trovata nel num_class : input = " & codice_class)
        End If

        Return numero_class
    End Function
    ''' <summary>
    ''' Maps a discipline name to a group: 1 for names 0-2, 2 for names 10-14 and 3 for names 9 and
    ''' 15. Any other name, including 3-8, gives 0. If two list entries were equal, the first Case
    ''' listed would win.
    ''' </summary>
    Public Shared Function estrai_tipo_disciplina(nome_discipl As String)

        Dim tipo_disciplina As Integer = 0

        Select Case nome_discipl

            Case nome_disciplina(0), nome_disciplina(1), nome_disciplina(2)
                tipo_disciplina = 1

            Case nome_disciplina(10), nome_disciplina(11), nome_disciplina(12), nome_disciplina(13), nome_disciplina(14)
                tipo_disciplina = 2

            Case nome_disciplina(9), nome_disciplina(15)
                tipo_disciplina = 3
        End Select

        Return tipo_disciplina
    End Function


    ''' <summary>
    ''' Formats a minute count as "HH:MM". For example, 135 loses 60 twice, leaving ora 2 and 15
    ''' minutes, so the result is "02:15". Hours are not wrapped at 24, so 1500 gives "25:00".
    ''' </summary>
    Public Shared Function calcolo_time(orario_min As Integer)
        Dim ora As Integer = 0
        ' Repeated subtraction acts as integer division and remainder for non-negative input. A
        ' negative value skips the loop and is padded as it stands.
        While Not orario_min < 60
            orario_min = orario_min - 60
            ora += 1
        End While

        Dim ora_out As String
        If ora < 10 Then
            ora_out = "0" & ora
        Else
            ora_out = ora
        End If

        Dim min_out As String
        If orario_min < 10 Then
            min_out = "0" & orario_min
        Else
            min_out = (orario_min)
        End If

        Return ora_out & ":" & min_out
    End Function
    ''' <summary>
    ''' Returns the name of field 1-12 from the global settings. When that field's vg_sempreN is 0,
    ''' the name depends on the day: days 1-3 use their own names and any other day, including 0,
    ''' uses the fourth. A number outside 1-12 assigns nothing, so the Object return stays Nothing.
    ''' </summary>
    Public Shared Function nome_campo(n_campo As Integer, giorno_gara As Integer)
        Select Case n_campo
            Case 1
                ' The base name is assigned first and is replaced only when per-day names are
                ' enabled. A non-zero vg_sempre1 keeps the base name for every day.
                nome_campo = vg_nome_campo1
                If vg_sempre1 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo11
                        Case 2
                            nome_campo = vg_nome_campo12
                        Case 3
                            nome_campo = vg_nome_campo13
                        Case Else
                            nome_campo = vg_nome_campo14
                    End Select
                End If
            ' For example, n_campo 2 with vg_sempre2 = 0 and giorno_gara 5 falls to Case Else and
            ' returns vg_nome_campo24.
            Case 2
                nome_campo = vg_nome_campo2
                If vg_sempre2 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo21
                        Case 2
                            nome_campo = vg_nome_campo22
                        Case 3
                            nome_campo = vg_nome_campo23
                        Case Else
                            nome_campo = vg_nome_campo24
                    End Select
                End If

            Case 3
                nome_campo = vg_nome_campo3
                If vg_sempre3 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo31
                        Case 2
                            nome_campo = vg_nome_campo32
                        Case 3
                            nome_campo = vg_nome_campo33
                        Case Else
                            nome_campo = vg_nome_campo34
                    End Select
                End If
            Case 4
                nome_campo = vg_nome_campo4
                If vg_sempre4 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo41
                        Case 2
                            nome_campo = vg_nome_campo42
                        Case 3
                            nome_campo = vg_nome_campo43
                        Case Else
                            nome_campo = vg_nome_campo44
                    End Select
                End If
            Case 5
                nome_campo = vg_nome_campo5
                If vg_sempre5 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo51
                        Case 2
                            nome_campo = vg_nome_campo52
                        Case 3
                            nome_campo = vg_nome_campo53
                        Case Else
                            nome_campo = vg_nome_campo54
                    End Select
                End If
            Case 6
                nome_campo = vg_nome_campo6
                If vg_sempre6 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo61
                        Case 2
                            nome_campo = vg_nome_campo62
                        Case 3
                            nome_campo = vg_nome_campo63
                        Case Else
                            nome_campo = vg_nome_campo64
                    End Select
                End If
            Case 7
                nome_campo = vg_nome_campo7
                If vg_sempre7 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo71
                        Case 2
                            nome_campo = vg_nome_campo72
                        Case 3
                            nome_campo = vg_nome_campo73
                        Case Else
                            nome_campo = vg_nome_campo74
                    End Select
                End If
            Case 8
                nome_campo = vg_nome_campo8
                If vg_sempre8 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo81
                        Case 2
                            nome_campo = vg_nome_campo82
                        Case 3
                            nome_campo = vg_nome_campo83
                        Case Else
                            nome_campo = vg_nome_campo84
                    End Select
                End If

            Case 9
                nome_campo = vg_nome_campo9
                If vg_sempre9 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo91
                        Case 2
                            nome_campo = vg_nome_campo92
                        Case 3
                            nome_campo = vg_nome_campo93
                        Case Else
                            nome_campo = vg_nome_campo94
                    End Select
                End If
            Case 10
                ' From field 10 on, the base name variable carries a trailing 0 (vg_nome_campo100)
                ' and the per-day names end in 1-4.
                nome_campo = vg_nome_campo100
                If vg_sempre10 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo101
                        Case 2
                            nome_campo = vg_nome_campo102
                        Case 3
                            nome_campo = vg_nome_campo103
                        Case Else
                            nome_campo = vg_nome_campo104
                    End Select
                End If
            Case 11
                nome_campo = vg_nome_campo110
                If vg_sempre11 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo111
                        Case 2
                            nome_campo = vg_nome_campo112
                        Case 3
                            nome_campo = vg_nome_campo113
                        Case Else
                            nome_campo = vg_nome_campo114
                    End Select
                End If

            Case 12
                nome_campo = vg_nome_campo120
                If vg_sempre12 = 0 Then
                    Select Case giorno_gara
                        Case 1
                            nome_campo = vg_nome_campo121
                        Case 2
                            nome_campo = vg_nome_campo122
                        Case 3
                            nome_campo = vg_nome_campo123
                        Case Else
                            nome_campo = vg_nome_campo124
                    End Select
                End If
        End Select

    End Function

    ''' <summary>
    ''' Sends a frame made of a 4-byte length prefix followed by the UTF-8 payload. With
    ''' RequestReply it also returns the reply text with its first 4 bytes dropped. Otherwise it
    ''' returns "00", "01" on TimeoutException and "02" on any other exception, both logged. For
    ''' example, "{}" is 2 bytes, so the frame is 6 bytes: length 2, then the two characters.
    ''' </summary>
    Public Shared Function ConnectAndSendUWP(pHostName As String, rankingJason As String, Optional ByVal RequestReply As Boolean = False, Optional ByVal pPort As Integer = 2345, Optional ByVal connTimeoutMs As Integer = 2000) As String
        Dim res As String = "00"
        Dim tcpClient As Net.Sockets.TcpClient = Nothing
        Try
            tcpClient = New TcpClientWithTimeout(pHostName, pPort, connTimeoutMs).Connect
            Dim networkStream As Net.Sockets.NetworkStream = tcpClient.GetStream()

            ' The upper bound is byteCount - 1 + 4, so the array holds exactly byteCount + 4
            ' bytes. The length goes at offset 0 and the payload at offset 4.
            Dim rankingByte = New [Byte](Text.Encoding.UTF8.GetBytes(rankingJason).Length - 1 + 4) {}
            ' BitConverter writes the Int32 in the machine's byte order, and the receiver must
            ' read the prefix the same way.
            BitConverter.GetBytes(Text.Encoding.UTF8.GetBytes(rankingJason).Length).CopyTo(rankingByte, 0)
            Text.Encoding.UTF8.GetBytes(rankingJason).CopyTo(rankingByte, 4)

            networkStream.Write(rankingByte, 0, rankingByte.Length)

            If RequestReply Then


                'IL DEV sul TEAM ha bisogno di 1 sec di attesa altrimenti il dato viene perso/scartato........
                Threading.Thread.Sleep(1000)
                ' The first Read blocks until data arrives or the peer closes. Reading goes on in
                ' 2048-byte chunks only while DataAvailable reports more bytes already buffered.
                Dim nBytes As Integer = 0
                Dim myReadBuffer As [Byte]() = New [Byte](2047) {}
                Dim myMessage As New System.IO.MemoryStream
                Do
                    nBytes = 0
                    nBytes = networkStream.Read(myReadBuffer, 0, myReadBuffer.Length)
                    myMessage.Write(myReadBuffer, 0, nBytes)
                Loop While (networkStream.DataAvailable)

                ' The first 4 bytes are treated as a prefix and skipped, and the rest is decoded
                ' with code page 1252. A reply shorter than 4 bytes gives an empty string.
                res = System.Text.Encoding.GetEncoding(1252).GetString(myMessage.ToArray().Skip(4).ToArray())
            End If
            networkStream.Flush()

            networkStream.Close()
            tcpClient.Close()
            Return res

        Catch exTimeOut As TimeoutException
            log.Error(exTimeOut)
            Return "01"
        Catch ex As Exception
            log.Error(ex)
            Return "02"
        Finally
            ' Finally runs even after the Return statements above, so the client is closed on
            ' success and on both error paths.
            If tcpClient IsNot Nothing Then tcpClient.Close()
        End Try
    End Function


    ''' <summary>
    ''' Appends endCommand and sends the text as plain ASCII with no length prefix; characters
    ''' outside ASCII are sent as '?'. A reply is read only when endCommand is
    ''' "&lt;&gt;GCFG&lt;&gt;". It returns "00", the reply, "01" on TimeoutException or "02" on
    ''' other exceptions, none of them logged here.
    ''' </summary>
    Public Shared Function ConnectAndSendVB6(pHostName As String, pPort As Integer, connTimeoutMs As Integer, rankingJason As String, endCommand As String) As String
        Dim res As String = "00"
        rankingJason = rankingJason + endCommand

        Dim tcpClient As Net.Sockets.TcpClient = Nothing
        Try
            tcpClient = New TcpClientWithTimeout(pHostName, pPort, connTimeoutMs).Connect
            Dim networkStream As Net.Sockets.NetworkStream = tcpClient.GetStream()

            ' The buffer is sized to exactly the encoded byte count, and the bytes are copied from
            ' index 0.
            Dim rankingByte = New [Byte](Text.Encoding.ASCII.GetBytes(rankingJason).Length - 1) {}
            Text.Encoding.ASCII.GetBytes(rankingJason).CopyTo(rankingByte, 0)

            networkStream.Write(rankingByte, 0, rankingByte.Length)

            If endCommand = "<>GCFG<>" Then
                Dim nBytes As Integer = 0
                Dim myReadBuffer As [Byte]() = New [Byte](2047) {}
                Dim myMessage As New System.IO.MemoryStream
                ' The 250 ms timeout only bounds Read, which is called here only after
                ' DataAvailable is true.
                networkStream.ReadTimeout = 250
                ' The loop polls every 100 ms and ends at the first poll that finds no data. A
                ' reply that has not started arriving after 100 ms gives an empty string, and a
                ' pause mid-reply truncates it.
                Do
                    nBytes = 0
                    Threading.Thread.Sleep(100)
                    If networkStream.DataAvailable Then
                        nBytes = networkStream.Read(myReadBuffer, 0, myReadBuffer.Length)
                        myMessage.Write(myReadBuffer, 0, nBytes)
                    End If
                Loop While (nBytes > 0)
                ' Unlike the UWP variant, no prefix is skipped; the whole reply is decoded with
                ' code page 1252.
                res = System.Text.Encoding.GetEncoding(1252).GetString(myMessage.ToArray())
            End If


            networkStream.Flush()
            networkStream.Close()
            tcpClient.Close()

            Return res
        Catch exTimeout As TimeoutException
            Return "01" 'TIMEOUT EXCEPTION
        Catch ex As Exception
            Return "02"
        Finally
            If tcpClient IsNot Nothing Then tcpClient.Close()
        End Try
    End Function


    ''' <summary>
    ''' Returns one header per ranking of the selected competition, vg_gara_sel, with monitor and
    ''' web settings. Team-size rankings come from tab_gare_classifica and are labelled individual
    ''' when n_tiratori is at most 1. A second source chosen from the globals is added by union. On
    ''' error the exception is logged and the entries gathered so far are returned, possibly none.
    ''' </summary>
    Public Shared Function getClassificheConfGaraContextList(Optional ByVal syncWebAndMonitor As Boolean = False) As List(Of header_classifica_conf)
        Dim res As List(Of header_classifica_conf) = New List(Of header_classifica_conf)
        Dim query As New System.Text.StringBuilder
        Try
            ' The text ends with "union" inside an open derived table. The fragment appended next
            ' must close it with ") classifiche" before the left joins are added. Monitor becomes
            ' '-' when there is no row, and web becomes 'V' only when web = 1.
            Dim from_class_gara As String = "select classifiche.*, case when monitor.monitor is not null then cast(monitor.monitor as nvarchar(5)) else '-' end monitor, case when web.web = 1  then 'V' else '' end web
                    from
                    (select 
                        distinct
                          tgc.cod_class  cod_class
                         ,tgct.gruppo  gruppo
                         ,case when n_tiratori <= 1 then '" & Resources.Master.Resources.stringhe.Generic_Individ & "' else '" & Resources.Master.Resources.stringhe.Generic_Team & "' end  tipo_classifica
                         ,'' criterio
                    FROM 
                        tab_gare_classifica tgc
                    inner join 
                        tab_gare_classifiche_tipo tgct on tgct.cod_class = tgc.cod_class 
                    where tgc.gara = {0}
                    union"

            ' {0} is used both as the literal cod_class of each row and as the cod_team filter, so
            ' every mixed-team row carries the team code.
            Dim from_class_convenzionali As String = "select
                        {0} cod_class
                        ,tipologia + ' - ' +  cod_attributo1 + '/' +  cod_attributo2 gruppo
                        ,'T' tipo_classifica
                        ,cod_attributo1 + '/' + cod_attributo2 criterio
                    FROM 
                        tab_gare_mixteam 
                    WHERE cod_team = {0}) classifiche"

            Dim from_class_team As String = "select
                        {0}  cod_class
                        ,tgt.tipologia + ' - ' + tgc.criterio gruppo
                        ,'Team'  tipo_classifica
                        ,tgc.criterio criterio
                     from 
                        tab_gare_team tgt
                    inner join 
                        tab_gare_criteri tgc on tgc.tipo_criterio = tgt.tipo_criterio and tgc.criterio = tgt.cod_attributo
                     where cod_team = {0}) classifiche"

            ' A constant row with code 300 and no FROM clause, labelled "Team - Open" from
            ' resource strings.
            Dim from_class_open As String = "select
                        300  cod_class
                        ,'" & Resources.Master.Resources.stringhe.Generic_Team & " - " & Resources.Master.Resources.stringhe.Generic_Open & "' gruppo
                        ,'" & Resources.Master.Resources.stringhe.Generic_Team & "'  tipo_classifica
                        ,'' criterio
                        ) classifiche"

            Dim left_monitor As String = "left join 
                                tab_monitor monitor on monitor.cod_gruppo = classifiche.cod_class and monitor.gruppo = classifiche.gruppo and monitor.gara = {0}"
            Dim left_web As String = "left join 
                                tab_web web on web.cod_gruppo = classifiche.cod_class and web.gruppo = classifiche.gruppo and web.gara = {0}"

            ' {1} receives the full select, so only tab_web rows of this gara whose (cod_gruppo,
            ' gruppo) pair no longer matches a current ranking are deleted.
            Dim delete_web As String = "delete  
                            from 
                                tab_web 
                                        where gara = {0} 
                                              and NOT EXISTS (select 1 
                                                                from ({1}) query_all 
                                                                where query_all.cod_class = tab_web.cod_gruppo and tab_web.gruppo = query_all.gruppo)"
            Dim delete_monitor As String = "delete  
                            from 
                                tab_monitor 
                                        where gara = {0} 
                                              and NOT EXISTS (select 1 
                                                                from ({1}) query_all 
                                                                where query_all.cod_class = tab_monitor.cod_gruppo and tab_monitor.gruppo = query_all.gruppo)"


            ' String.Format places the values straight into the SQL text.
            query.AppendLine(String.Format(from_class_gara, vg_gara_sel))

            ' Exactly one second source is added: mixed teams when vg_tipo_team is 1, otherwise
            ' team criteria when vg_flag_vis is 3 or 13, otherwise the fixed open row.
            If vg_tipo_team = 1 Then
                query.AppendLine(String.Format(from_class_convenzionali, vg_cod_team))
            Else
                If vg_flag_vis = 3 Or vg_flag_vis = 13 Then
                    query.AppendLine(String.Format(from_class_team, vg_cod_team))
                Else
                    query.AppendLine(from_class_open)
                End If
            End If

            query.AppendLine(String.Format(left_monitor, vg_gara_sel))
            query.AppendLine(String.Format(left_web, vg_gara_sel))

            ' The deletes run before the select, so the returned monitor and web columns already
            ' reflect the pruning. The same parameter object is reused with new query text for
            ' each delete.
            If syncWebAndMonitor Then
                Dim parMulti As New parametri_operate_db
                parMulti.query_operate = String.Format(delete_web, vg_gara_sel, query.ToString())
                log.Debug(String.Format(delete_web, vg_gara_sel, query.ToString()))
                operate_db_multi(parMulti)
                parMulti.query_operate = String.Format(delete_monitor, vg_gara_sel, query.ToString())
                log.Debug(String.Format(delete_monitor, vg_gara_sel, query.ToString()))
                operate_db_multi(parMulti)
            End If

            log.Debug(query.ToString())

            Dim dtClassifiche = U_OpenDB.GetTable(query.ToString())

            ' Nothing is added when the table is Nothing, leaving the list empty.
            If Not dtClassifiche Is Nothing Then
                For Each r In U_OpenDB.GetTable(query.ToString).Rows
                    Dim header_classifica = New header_classifica_conf
                    With header_classifica
                        .Cod_class = r("cod_class")
                        .Criterio = r("criterio")
                        .Gruppo = r("gruppo")
                        .Monitor = r("monitor")
                        .Web = r("web")
                        .Tipo_classifica = r("tipo_classifica")
                    End With
                    res.Add(header_classifica)
                Next
            End If

        Catch ex As Exception
            log.Error(ex)
        End Try

        Return res
    End Function

    ''' <summary>
    ''' The returned colour keeps c1's alpha and uses the fixed RGB values 220, 255, 220.
    ''' </summary>
    Public Shared Function Luminosita(ByVal c1 As Color, ByVal factor As Double) As Color
        Dim r As Double = CDbl(IIf(((c1.R * factor) > 255), 255, (c1.R * factor)))
        Dim g As Double = CDbl(IIf(((c1.G * factor) > 255), 255, (c1.G * factor)))
        Dim b As Double = CDbl(IIf(((c1.B * factor) > 255), 255, (c1.B * factor)))
        Dim to_return As Color = Color.FromArgb(CInt(c1.A), CInt(r), CInt(g), CInt(b))
        Dim to_return_2 As Color = Color.FromArgb(CInt(c1.A), 220, 255, 220)
        Return to_return_2
    End Function

    ''' <summary>
    ''' Counts how many of the twelve vg_campo_odt_usatoN globals are above 0, so the result is
    ''' between 0 and 12. Zero and negative values are not counted. For example, fields 1, 3 and 7
    ''' set to 1 with the rest 0 give 3.
    ''' </summary>
    Public Shared Function calcolo_campi_usati()
        Dim numero As Integer = 0
        If vg_campo_odt_usato1 > 0 Then numero += 1
        If vg_campo_odt_usato2 > 0 Then numero += 1
        If vg_campo_odt_usato3 > 0 Then numero += 1
        If vg_campo_odt_usato4 > 0 Then numero += 1
        If vg_campo_odt_usato5 > 0 Then numero += 1
        If vg_campo_odt_usato6 > 0 Then numero += 1
        If vg_campo_odt_usato7 > 0 Then numero += 1
        If vg_campo_odt_usato8 > 0 Then numero += 1
        If vg_campo_odt_usato9 > 0 Then numero += 1
        If vg_campo_odt_usato10 > 0 Then numero += 1
        If vg_campo_odt_usato11 > 0 Then numero += 1
        If vg_campo_odt_usato12 > 0 Then numero += 1
        Return numero
    End Function

End Class
