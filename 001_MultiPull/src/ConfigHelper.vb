' Keeps the program's settings and competition data in step with a local SQL Server Compact
' database, copying values between vg_ globals and tables such as tab_cfg, tab_gare and
' tab_monitor_cfg. The HT_ functions pack groups of globals into Hashtables keyed by enum member
' names. aggiorna_tab_cfg or salvo_gara then turn such a Hashtable into a parameterised UPDATE
' whose column names are those keys. setto_giorno rebuilds dt_gare_ddg and the shared shooter,
' team, odt and result tables for the day held in vg_ddg, calling setto_gara to load each
' competition's row back into globals. restore empties tables after a confirmation box, restarts
' their identity counters, recreates defaults and refreshes the field grids on epmenu.
Imports System.Data.SqlServerCe
Imports log4net

''' <summary>
''' Holds no state of its own besides the logger. Every member reads or writes the vg_ globals, the
''' shared dt_ and ds_ tables and the connessione_db connection, so calls made from different places
''' all see the same values.
''' </summary>
Module ConfigHelper
    ''' <summary>
    ''' One log4net logger for the whole module. Database failures caught below are written here,
    ''' usually with the SQL text as the message, while most handlers also show a message box and
    ''' carry on.
    ''' </summary>
    Private ReadOnly log As ILog = LogManager.GetLogger(GetType(ConfigHelper))
    Sub aggiorna_tab_cfg(ht As Hashtable)
        Dim dt As New DataTable
        Dim i As Integer
        ' Set to 1 as soon as any row has riga_buona equal to 1. The DBNull test before the
        ' comparison keeps null flags out of the late-bound comparison.
        Dim buona As Integer = 0
        dt = U_OpenDB.GetTable("SELECT * FROM tab_cfg")
        ' An empty tab_cfg skips the scan, leaves buona at 0 and so leads to the default insert
        ' below.
        If dt.Rows.Count > 0 Then
            For i = 0 To dt.Rows.Count - 1
                If Not IsDBNull(dt.Rows(i).Item("riga_buona")) Then
                    ' The comparison is late bound on an Object value. The loop does not stop at
                    ' the first hit, and if several rows are flagged, the UPDATE below changes all
                    ' of them.
                    If dt.Rows(i).Item("riga_buona") = 1 Then
                        buona = 1
                    End If
                End If
            Next
        End If

        ' Without a flagged row the WHERE clause would match nothing and the save would be lost
        ' without any error. creo_tab_cfg_default inserts a row with riga_buona 1, so the update
        ' that follows has a target.
        If buona = 0 Then
            ConfigHelper.creo_tab_cfg_default()
        End If


        If ht.Count > 0 Then
            Dim query As String
            Dim Insert As String = "UPDATE tab_cfg SET "
            Dim values As String = String.Empty
            ' Every statement built here is limited to flagged rows; other tab_cfg rows are never
            ' touched by this method.
            Dim where As String = " WHERE riga_buona=1 "
            Dim parametri As New List(Of SqlCeParameter)

            ' Each key produces one column=placeholder pair and one parameter in the same pass, so
            ' placeholder @pN always belongs to the Nth parameter added.
            For Each key As String In ht.Keys
                ' Names come from the list's current count, giving @p0, @p1, @p2 and so on, unique
                ' within this command whatever the key text is.
                Dim nomeParametro As String = "@p" & parametri.Count.ToString()
                values += key & "=" & nomeParametro & ","
                ' If(value, DBNull.Value) replaces a Nothing entry with DBNull, so an unset global
                ' is written as SQL NULL instead of leaving the parameter without a value.
                parametri.Add(New SqlCeParameter(nomeParametro, If(ht.Item(key), DBNull.Value)))
            Next

            ' Removes the single trailing comma left by the loop. values cannot be empty here,
            ' because this block runs only when ht has entries.
            If values.Trim().EndsWith(",") Then values = values.Substring(0, values.Length - 1)

            ' Example with one key: UPDATE tab_cfg SET LINGUA=@p0 WHERE riga_buona=1.
            query = Insert + values + where

            Dim sqlInsert As New SqlCeCommand(query, connessione_db)
            ' Parameters are attached in the order their names were generated, matching the
            ' placeholders inside query.
            sqlInsert.Parameters.AddRange(parametri.ToArray())
            ' The Using block disposes the command when it ends. A failure is logged with the SQL
            ' and shown to the user, not rethrown, so the caller continues as if the save had
            ' succeeded.
            Using sqlInsert
                Try
                    ' The statement is sent with ExecuteReader. Nothing is read back; only the row
                    ' changes matter.
                    sqlInsert.ExecuteReader()
                Catch ex As Exception
                    sqlInsert.Dispose()
                    log.Error(query, ex)
                    MessageBox.Show(ex.Message)
                End Try
            End Using



        End If
    End Sub

    ''' <summary>
    ''' Member names, through ToString, are the tab_cfg column names that HT_cfg_system writes, so
    ''' renaming a member changes which column is updated. Within this module only the names are
    ''' used, never the numeric values.
    ''' </summary>
    Enum ConfigSystem
        PORTA
        PORTA2
        BAUD
        CAMPO1
        CAMPO2
        CAMPO3
        CAMPO4
        CAMPO5
        CAMPO6
        CAMPO7
        CAMPO8
        CAMPO9
        CAMPO10
        CAMPO11
        CAMPO12
        CONFIG_CAMPI
        NOME_CAMPO1
        NOME_CAMPO2
        NOME_CAMPO3
        NOME_CAMPO4
        NOME_CAMPO5
        NOME_CAMPO6
        NOME_CAMPO7
        NOME_CAMPO8
        NOME_CAMPO9
        NOME_CAMPO100
        NOME_CAMPO110
        NOME_CAMPO120
        NOME_CAMPO11
        NOME_CAMPO21
        NOME_CAMPO31
        NOME_CAMPO41
        NOME_CAMPO51
        NOME_CAMPO61
        NOME_CAMPO71
        NOME_CAMPO81
        NOME_CAMPO91
        NOME_CAMPO101
        NOME_CAMPO111
        NOME_CAMPO121
        NOME_CAMPO12
        NOME_CAMPO22
        NOME_CAMPO32
        NOME_CAMPO42
        NOME_CAMPO52
        NOME_CAMPO62
        NOME_CAMPO72
        NOME_CAMPO82
        NOME_CAMPO92
        NOME_CAMPO102
        NOME_CAMPO112
        NOME_CAMPO122
        NOME_CAMPO13
        NOME_CAMPO23
        NOME_CAMPO33
        NOME_CAMPO43
        NOME_CAMPO53
        NOME_CAMPO63
        NOME_CAMPO73
        NOME_CAMPO83
        NOME_CAMPO93
        NOME_CAMPO103
        NOME_CAMPO113
        NOME_CAMPO123
        NOME_CAMPO14
        NOME_CAMPO24
        NOME_CAMPO34
        NOME_CAMPO44
        NOME_CAMPO54
        NOME_CAMPO64
        NOME_CAMPO74
        NOME_CAMPO84
        NOME_CAMPO94
        NOME_CAMPO104
        NOME_CAMPO114
        NOME_CAMPO124
        SEMPRE1
        SEMPRE2
        SEMPRE3
        SEMPRE4
        SEMPRE5
        SEMPRE6
        SEMPRE7
        SEMPRE8
        SEMPRE9
        SEMPRE10
        SEMPRE11
        SEMPRE12
        MON_RETE1
        MON_RETE2
        MON_RETE3
        MON_RETE4
        MON_RETE5
        MON_RETE6
        MON_RETE11
        MON_RETE21
        MON_RETE31
        MON_RETE41
        MON_RETE51
        MON_RETE61
        MON_RETE12
        MON_RETE22
        MON_RETE32
        MON_RETE42
        MON_RETE52
        MON_RETE62
        MON_CLASS_AUTO
        MON_CLASS_PC_5
    End Enum

    ''' <summary>
    ''' Single key for HT_cfg_calc_auto_premi; its name is the tab_cfg column written.
    ''' </summary>
    Enum Config_auto
        calc_auto_premi
    End Enum

    ''' <summary>
    ''' Single key for HT_cfg_salvo_chip_socket, whose value packs three chip-server settings into
    ''' one column.
    ''' </summary>
    Enum Config_chip_socket
        chip_socket
    End Enum

    ''' <summary>
    ''' Collects the port, baud, field, field-name, SEMPRE and monitor globals under ConfigSystem
    ''' names, ready for aggiorna_tab_cfg. Each value is boxed as read at call time, so later
    ''' changes to a global do not reach a Hashtable already built. Hashtable.Add throws on a
    ''' repeated key, so each enum name may be added only once.
    ''' </summary>
    Function HT_cfg_system() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigSystem.PORTA.ToString(), vg_porta1)
        ht.Add(ConfigSystem.PORTA2.ToString(), vg_porta2)
        ht.Add(ConfigSystem.BAUD.ToString(), vg_baud1)
        ht.Add(ConfigSystem.CAMPO1.ToString(), vg_campo1)
        ht.Add(ConfigSystem.CAMPO2.ToString(), vg_campo2)
        ht.Add(ConfigSystem.CAMPO3.ToString(), vg_campo3)
        ht.Add(ConfigSystem.CAMPO4.ToString(), vg_campo4)
        ht.Add(ConfigSystem.CAMPO5.ToString(), vg_campo5)
        ht.Add(ConfigSystem.CAMPO6.ToString(), vg_campo6)
        ht.Add(ConfigSystem.CAMPO7.ToString(), vg_campo7)
        ht.Add(ConfigSystem.CAMPO8.ToString(), vg_campo8)
        ht.Add(ConfigSystem.CAMPO9.ToString(), vg_campo9)
        ht.Add(ConfigSystem.CAMPO10.ToString(), vg_campo10)
        ht.Add(ConfigSystem.CAMPO11.ToString(), vg_campo11)
        ht.Add(ConfigSystem.CAMPO12.ToString(), vg_campo12)
        ht.Add(ConfigSystem.CONFIG_CAMPI.ToString(), vg_config_campi)
        ht.Add(ConfigSystem.NOME_CAMPO1.ToString(), vg_nome_campo1)
        ht.Add(ConfigSystem.NOME_CAMPO2.ToString(), vg_nome_campo2)
        ht.Add(ConfigSystem.NOME_CAMPO3.ToString(), vg_nome_campo3)
        ht.Add(ConfigSystem.NOME_CAMPO4.ToString(), vg_nome_campo4)
        ht.Add(ConfigSystem.NOME_CAMPO5.ToString(), vg_nome_campo5)
        ht.Add(ConfigSystem.NOME_CAMPO6.ToString(), vg_nome_campo6)
        ht.Add(ConfigSystem.NOME_CAMPO7.ToString(), vg_nome_campo7)
        ht.Add(ConfigSystem.NOME_CAMPO8.ToString(), vg_nome_campo8)
        ht.Add(ConfigSystem.NOME_CAMPO9.ToString(), vg_nome_campo9)
        ht.Add(ConfigSystem.NOME_CAMPO100.ToString(), vg_nome_campo100)
        ht.Add(ConfigSystem.NOME_CAMPO110.ToString(), vg_nome_campo110)
        ht.Add(ConfigSystem.NOME_CAMPO120.ToString(), vg_nome_campo120)
        ht.Add(ConfigSystem.NOME_CAMPO11.ToString(), vg_nome_campo11)
        ht.Add(ConfigSystem.NOME_CAMPO21.ToString(), vg_nome_campo21)
        ht.Add(ConfigSystem.NOME_CAMPO31.ToString(), vg_nome_campo31)
        ht.Add(ConfigSystem.NOME_CAMPO41.ToString(), vg_nome_campo41)
        ht.Add(ConfigSystem.NOME_CAMPO51.ToString(), vg_nome_campo51)
        ht.Add(ConfigSystem.NOME_CAMPO61.ToString(), vg_nome_campo61)
        ht.Add(ConfigSystem.NOME_CAMPO71.ToString(), vg_nome_campo71)
        ht.Add(ConfigSystem.NOME_CAMPO81.ToString(), vg_nome_campo81)
        ht.Add(ConfigSystem.NOME_CAMPO91.ToString(), vg_nome_campo91)
        ht.Add(ConfigSystem.NOME_CAMPO101.ToString(), vg_nome_campo101)
        ht.Add(ConfigSystem.NOME_CAMPO111.ToString(), vg_nome_campo111)
        ht.Add(ConfigSystem.NOME_CAMPO121.ToString(), vg_nome_campo121)
        ht.Add(ConfigSystem.NOME_CAMPO12.ToString(), vg_nome_campo12)
        ht.Add(ConfigSystem.NOME_CAMPO22.ToString(), vg_nome_campo22)
        ht.Add(ConfigSystem.NOME_CAMPO32.ToString(), vg_nome_campo32)
        ht.Add(ConfigSystem.NOME_CAMPO42.ToString(), vg_nome_campo42)
        ht.Add(ConfigSystem.NOME_CAMPO52.ToString(), vg_nome_campo52)
        ht.Add(ConfigSystem.NOME_CAMPO62.ToString(), vg_nome_campo62)
        ht.Add(ConfigSystem.NOME_CAMPO72.ToString(), vg_nome_campo72)
        ht.Add(ConfigSystem.NOME_CAMPO82.ToString(), vg_nome_campo82)
        ht.Add(ConfigSystem.NOME_CAMPO92.ToString(), vg_nome_campo92)
        ht.Add(ConfigSystem.NOME_CAMPO102.ToString(), vg_nome_campo102)
        ht.Add(ConfigSystem.NOME_CAMPO112.ToString(), vg_nome_campo112)
        ht.Add(ConfigSystem.NOME_CAMPO122.ToString(), vg_nome_campo122)
        ht.Add(ConfigSystem.NOME_CAMPO13.ToString(), vg_nome_campo13)
        ht.Add(ConfigSystem.NOME_CAMPO23.ToString(), vg_nome_campo23)
        ht.Add(ConfigSystem.NOME_CAMPO33.ToString(), vg_nome_campo33)
        ht.Add(ConfigSystem.NOME_CAMPO43.ToString(), vg_nome_campo43)
        ht.Add(ConfigSystem.NOME_CAMPO53.ToString(), vg_nome_campo53)
        ht.Add(ConfigSystem.NOME_CAMPO63.ToString(), vg_nome_campo63)
        ht.Add(ConfigSystem.NOME_CAMPO73.ToString(), vg_nome_campo73)
        ht.Add(ConfigSystem.NOME_CAMPO83.ToString(), vg_nome_campo83)
        ht.Add(ConfigSystem.NOME_CAMPO93.ToString(), vg_nome_campo93)
        ht.Add(ConfigSystem.NOME_CAMPO103.ToString(), vg_nome_campo103)
        ht.Add(ConfigSystem.NOME_CAMPO113.ToString(), vg_nome_campo113)
        ht.Add(ConfigSystem.NOME_CAMPO123.ToString(), vg_nome_campo123)
        ht.Add(ConfigSystem.NOME_CAMPO14.ToString(), vg_nome_campo14)
        ht.Add(ConfigSystem.NOME_CAMPO24.ToString(), vg_nome_campo24)
        ht.Add(ConfigSystem.NOME_CAMPO34.ToString(), vg_nome_campo34)
        ht.Add(ConfigSystem.NOME_CAMPO44.ToString(), vg_nome_campo44)
        ht.Add(ConfigSystem.NOME_CAMPO54.ToString(), vg_nome_campo54)
        ht.Add(ConfigSystem.NOME_CAMPO64.ToString(), vg_nome_campo64)
        ht.Add(ConfigSystem.NOME_CAMPO74.ToString(), vg_nome_campo74)
        ht.Add(ConfigSystem.NOME_CAMPO84.ToString(), vg_nome_campo84)
        ht.Add(ConfigSystem.NOME_CAMPO94.ToString(), vg_nome_campo94)
        ht.Add(ConfigSystem.NOME_CAMPO104.ToString(), vg_nome_campo104)
        ht.Add(ConfigSystem.NOME_CAMPO114.ToString(), vg_nome_campo114)
        ht.Add(ConfigSystem.NOME_CAMPO124.ToString(), vg_nome_campo124)
        ' The SEMPRE and MON_RETE groups follow the same one-global-per-column pattern. The
        ' MON_RETE keys and globals here are the same ones HT_cfg_monsala uses, so either
        ' Hashtable updates those columns.
        ht.Add(ConfigSystem.SEMPRE1.ToString(), vg_sempre1)
        ht.Add(ConfigSystem.SEMPRE2.ToString(), vg_sempre2)
        ht.Add(ConfigSystem.SEMPRE3.ToString(), vg_sempre3)
        ht.Add(ConfigSystem.SEMPRE4.ToString(), vg_sempre4)
        ht.Add(ConfigSystem.SEMPRE5.ToString(), vg_sempre5)
        ht.Add(ConfigSystem.SEMPRE6.ToString(), vg_sempre6)
        ht.Add(ConfigSystem.SEMPRE7.ToString(), vg_sempre7)
        ht.Add(ConfigSystem.SEMPRE8.ToString(), vg_sempre8)
        ht.Add(ConfigSystem.SEMPRE9.ToString(), vg_sempre9)
        ht.Add(ConfigSystem.SEMPRE10.ToString(), vg_sempre10)
        ht.Add(ConfigSystem.SEMPRE11.ToString(), vg_sempre11)
        ht.Add(ConfigSystem.SEMPRE12.ToString(), vg_sempre12)
        ht.Add(ConfigSystem.MON_RETE1.ToString(), vg_mon_rete1)
        ht.Add(ConfigSystem.MON_RETE2.ToString(), vg_mon_rete2)
        ht.Add(ConfigSystem.MON_RETE3.ToString(), vg_mon_rete3)
        ht.Add(ConfigSystem.MON_RETE4.ToString(), vg_mon_rete4)
        ht.Add(ConfigSystem.MON_RETE5.ToString(), vg_mon_rete5)
        ht.Add(ConfigSystem.MON_RETE6.ToString(), vg_mon_rete6)
        ht.Add(ConfigSystem.MON_RETE11.ToString(), vg_mon_rete11)
        ht.Add(ConfigSystem.MON_RETE21.ToString(), vg_mon_rete21)
        ht.Add(ConfigSystem.MON_RETE31.ToString(), vg_mon_rete31)
        ht.Add(ConfigSystem.MON_RETE41.ToString(), vg_mon_rete41)
        ht.Add(ConfigSystem.MON_RETE51.ToString(), vg_mon_rete51)
        ht.Add(ConfigSystem.MON_RETE61.ToString(), vg_mon_rete61)
        ht.Add(ConfigSystem.MON_RETE12.ToString(), vg_mon_rete12)
        ht.Add(ConfigSystem.MON_RETE22.ToString(), vg_mon_rete22)
        ht.Add(ConfigSystem.MON_RETE32.ToString(), vg_mon_rete32)
        ht.Add(ConfigSystem.MON_RETE42.ToString(), vg_mon_rete42)
        ht.Add(ConfigSystem.MON_RETE52.ToString(), vg_mon_rete52)
        ht.Add(ConfigSystem.MON_RETE62.ToString(), vg_mon_rete62)
        ht.Add(ConfigSystem.MON_CLASS_AUTO.ToString(), vg_mon_class_auto)
        Return ht
    End Function

    ''' <summary>
    ''' Returns one tab_monitor_cfg per row of tab_monitor_cfg when the table holds exactly six
    ''' rows. Any other count, including zero, resets the table through initTabMonitorCfg and
    ''' returns its six defaults instead. On an exception the error is only logged, and the list
    ''' built so far is returned, possibly empty.
    ''' </summary>
    Function getTabMonitorCfg() As List(Of tab_monitor_cfg)
        Dim mon_config As New List(Of tab_monitor_cfg)
        Try
            Dim dt_monitors = U_OpenDB.GetTable("SELECT * FROM tab_monitor_cfg")
            ' Exactly six rows is the only accepted shape. Zero, five or seven rows are all
            ' treated alike, and the table is rebuilt.
            If dt_monitors.Rows.Count = 6 Then
                For i As Integer = 0 To dt_monitors.Rows.Count - 1
                    ' The monitor, lang and version columns map to IdMonitor, IdLingua and
                    ' Versione through late-bound conversion. A value that cannot be converted,
                    ' such as DBNull, throws into the Catch below.
                    Dim row As New tab_monitor_cfg() With {
                        .IdMonitor = dt_monitors.Rows(i)("monitor"),
                        .IdLingua = dt_monitors.Rows(i)("lang"),
                        .Versione = dt_monitors.Rows(i)("version")
                    }
                    mon_config.Add(row)
                Next
            Else
                ' Returning inside the Try leaves at once with the freshly inserted defaults,
                ' bypassing the list declared above.
                Return initTabMonitorCfg()
            End If
        Catch ex As Exception
            ' The caller gets back the rows collected before the failure and cannot tell that the
            ' read failed.
            log.Error(ex)
        End Try

        Return mon_config
    End Function

    ''' <summary>
    ''' Empties tab_monitor_cfg and inserts monitors 1 to 6, each with lang 2 and an empty version,
    ''' building a matching in-memory list on the way. Language 2 is the id that
    ''' getSelectedLinguaString maps to en. The list is returned even after an error, so it may hold
    ''' fewer than six entries.
    ''' </summary>
    Private Function initTabMonitorCfg() As List(Of tab_monitor_cfg)
        Dim queryDeleteAllRows = "delete from [tab_monitor_cfg]"
        ' {0} is filled with the monitor number by String.Format. lang is fixed at 2 and version
        ' at an empty string, the same values put into the returned list.
        Dim queryTempl = "INSERT INTO [tab_monitor_cfg]
                                       ([monitor]
                                       ,[lang]
                                       ,[version])
                                 VALUES
                                       ({0}
                                       ,2
                                       ,'')"
        Dim mon_config As New List(Of tab_monitor_cfg)
        Try
            ' Pass 0 only deletes; passes 1 to 6 insert monitors 1 to 6. That gives six rows, the
            ' count getTabMonitorCfg accepts on its next call.
            For i As Integer = 0 To 6
                Dim row As New tab_monitor_cfg
                Dim params As New U_OpenDB.parametri_operate_db
                If i = 0 Then 'delete
                    ' The delete text has no placeholder, so Format returns it unchanged. The
                    ' whole table is emptied before the first insert.
                    params.query_operate = String.Format(queryDeleteAllRows, i)
                    U_OpenDB.operate_db_multi(params)
                Else
                    params.query_operate = String.Format(queryTempl, i)
                    U_OpenDB.operate_db_multi(params)
                    ' The list mirrors exactly what was inserted, so callers need not read the
                    ' table again.
                    row.IdMonitor = i
                    row.IdLingua = 2
                    row.Versione = ""
                    mon_config.Add(row)
                End If
            Next
        Catch ex As Exception
            ' If an insert fails midway, the remaining passes are skipped. The table then holds
            ' fewer than six rows, so the next getTabMonitorCfg call will delete and rebuild it
            ' again.
            log.Error(ex)
        End Try
        Return mon_config
    End Function

    ''' <summary>
    ''' Updates lang and version for each monitor in the list, matching rows on the monitor id. A
    ''' monitor id with no row updates nothing, and no row is created for it.
    ''' </summary>
    Sub setTabMonitorCfg(mon_config As List(Of tab_monitor_cfg))
        Dim queryUpdate = "update tab_monitor_cfg Set lang = @lang, version = @version where monitor = @monitor"
        Try
            mon_config.ForEach(Sub(m)
                                   ' Each element gets its own command with the same text,
                                   ' disposed after its single ExecuteNonQuery. No transaction
                                   ' surrounds the loop.
                                   Using cmd As New SqlCeCommand(queryUpdate, connessione_db)
                                       cmd.Parameters.AddWithValue("@lang", m.IdLingua)
                                       ' A Nothing Versione is stored as an empty string, the same
                                       ' value initTabMonitorCfg inserts.
                                       cmd.Parameters.AddWithValue("@version", If(m.Versione, ""))
                                       cmd.Parameters.AddWithValue("@monitor", m.IdMonitor)
                                       cmd.ExecuteNonQuery()
                                   End Using
                               End Sub)
        Catch ex As Exception
            ' An exception ends ForEach at that element. Earlier updates stay applied, later ones
            ' are never attempted, and the error is only logged.
            log.Error(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Maps a language id to a culture name: 1 gives it-IT, 5 gives ru-RU, 9 gives tr-TR. Id 2, the
    ''' default argument, and every id outside 1 to 9, such as 0, 10 or a negative, all give en, so
    ''' the result is never empty.
    ''' </summary>
    Function getSelectedLinguaString(Optional idLingua As Integer = 2) As String
        Dim linguaSelected As String = "en"
        Select Case idLingua
            Case 1
                linguaSelected = "it-IT"
            Case 2
                linguaSelected = "en"
            Case 3
                linguaSelected = "fr-FR"
            Case 4
                linguaSelected = "es-ES"
            Case 5
                linguaSelected = "ru-RU"
            Case 6
                linguaSelected = "pt-PT"
            Case 7
                linguaSelected = "zh-CN"
            Case 8
                linguaSelected = "de-DE"
            Case 9
                linguaSelected = "tr-TR"
            Case Else
                linguaSelected = "en"
        End Select
        Return linguaSelected
    End Function

    ''' <summary>
    ''' Names the keys HT_cfg_software_1 can write. Unlike ConfigSoftware0 it has no club name,
    ''' address, logo, federation logo, nation or code members, so its Hashtable cannot touch those
    ''' columns.
    ''' </summary>
    Enum ConfigSoftware1
        LINGUA
        GESTIGARE
        DIR_EP0001
        N_CAMPI
        SEPARATORE
        VALUTA
        RESULT_MAN_AUTO
        LETT_NUM
        CLUB_GARE
        CLUB_LOGO_FED_INTER
        TIPO_LOGO_FED_INTER
        USE_BW_PRINTER
        TOOLS
    End Enum
    ''' <summary>
    ''' Keys for HT_cfg_software_0, the software settings together with the club identity columns.
    ''' As with the other enums, the member names are the tab_cfg column names.
    ''' </summary>
    Enum ConfigSoftware0
        LINGUA
        GESTIGARE
        CLUB_NAME
        CLUB_ADDRESS
        CLUB_LOGO
        CLUB_LOGO_FED
        DIR_EP0001
        N_CAMPI
        SEPARATORE
        VALUTA
        RESULT_MAN_AUTO
        CLUB_NAZIONE
        LETT_NUM
        CLUB_GARE
        CLUB_CODE
        CLUB_LOGO_FED_INTER
        TIPO_LOGO_FED_INTER
        USE_BW_PRINTER
        TOOLS
    End Enum

    ''' <summary>
    ''' Software settings without club identity. Because the UPDATE only sets the keys it is given,
    ''' saving this Hashtable leaves the club name, address, logos, nation and code columns exactly
    ''' as they are.
    ''' </summary>
    Function HT_cfg_software_1() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigSoftware1.LINGUA.ToString(), vg_lingua)
        ht.Add(ConfigSoftware1.GESTIGARE.ToString(), vg_gestigare)
        ht.Add(ConfigSoftware1.N_CAMPI.ToString(), vg_n_campi)
        ht.Add(ConfigSoftware1.SEPARATORE.ToString(), vg_sep)
        ht.Add(ConfigSoftware1.VALUTA.ToString(), vg_valuta)
        ht.Add(ConfigSoftware1.RESULT_MAN_AUTO.ToString(), vg_result_man_auto)
        ht.Add(ConfigSoftware1.LETT_NUM.ToString(), vg_lett_num)
        ht.Add(ConfigSoftware1.CLUB_GARE.ToString(), vg_club_gare)
        ht.Add(ConfigSoftware1.CLUB_LOGO_FED_INTER.ToString(), vg_club_logo_fed_intern)
        ht.Add(ConfigSoftware1.TIPO_LOGO_FED_INTER.ToString(), vg_tipo_logo_fed_inter)
        ht.Add(ConfigSoftware1.USE_BW_PRINTER.ToString(), vg_use_bw_printer)
        ' The key comes from ConfigSoftware0, but ToString yields TOOLS in either enum, so the
        ' same column is written.
        ht.Add(ConfigSoftware0.TOOLS.ToString(), vg_tools)
        Return ht
    End Function

    ''' <summary>
    ''' The full software block, including the club identity globals. Saving it overwrites the club
    ''' columns of tab_cfg with the current vg_club_ values.
    ''' </summary>
    Function HT_cfg_software_0() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigSoftware0.LINGUA.ToString(), vg_lingua)
        ht.Add(ConfigSoftware0.GESTIGARE.ToString(), vg_gestigare)
        ht.Add(ConfigSoftware0.CLUB_NAME.ToString(), vg_club_name)
        ht.Add(ConfigSoftware0.CLUB_ADDRESS.ToString(), vg_club_address)
        ht.Add(ConfigSoftware0.CLUB_LOGO.ToString(), vg_club_logo)
        ht.Add(ConfigSoftware0.CLUB_LOGO_FED.ToString(), vg_club_logo_fed)
        ht.Add(ConfigSoftware0.N_CAMPI.ToString(), vg_n_campi)
        ht.Add(ConfigSoftware0.SEPARATORE.ToString(), vg_sep)
        ht.Add(ConfigSoftware0.VALUTA.ToString(), vg_valuta)
        ht.Add(ConfigSoftware0.RESULT_MAN_AUTO.ToString(), vg_result_man_auto)
        ht.Add(ConfigSoftware0.CLUB_NAZIONE.ToString(), vg_club_nazione)
        ht.Add(ConfigSoftware0.LETT_NUM.ToString(), vg_lett_num)
        ht.Add(ConfigSoftware0.CLUB_GARE.ToString(), vg_club_gare)
        ht.Add(ConfigSoftware0.CLUB_CODE.ToString(), vg_club_code)
        ht.Add(ConfigSoftware0.CLUB_LOGO_FED_INTER.ToString(), vg_club_logo_fed_intern)
        ht.Add(ConfigSoftware0.TIPO_LOGO_FED_INTER.ToString(), vg_tipo_logo_fed_inter)
        ht.Add(ConfigSoftware0.USE_BW_PRINTER.ToString(), vg_use_bw_printer)
        ht.Add(ConfigSoftware0.TOOLS.ToString(), vg_tools)
        Return ht
    End Function


    ''' <summary>
    ''' Keys for the selected competition, the current day and the start time and heat duration
    ''' stored in tab_cfg.
    ''' </summary>
    Enum ConfigGara
        GARA_SEL
        DDG
        ORA_INIZIO_H
        ORA_INIZIO_M
        DURATA_BATTERIA
    End Enum

    ''' <summary>
    ''' Snapshot of the competition selection globals for aggiorna_tab_cfg. Reloading these values
    ''' later lets setto_giorno and setto_gara restore the same day and competition.
    ''' </summary>
    Function HT_cfg_gara() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigGara.GARA_SEL.ToString(), vg_gara_sel)
        ht.Add(ConfigGara.DDG.ToString(), vg_ddg)
        ht.Add(ConfigGara.ORA_INIZIO_H.ToString(), vg_ora_inizio_h)
        ht.Add(ConfigGara.ORA_INIZIO_M.ToString(), vg_ora_inizio_m)
        ' The key name, not the global's name, decides the column: vg_durata_batteria_m goes into
        ' DURATA_BATTERIA.
        ht.Add(ConfigGara.DURATA_BATTERIA.ToString(), vg_durata_batteria_m)
        Return ht
    End Function

    Enum ConfigLive
        CSID
    End Enum

    ''' <summary>
    ''' Stores vg_sessione under CSID. restore in gare mode clears that column back to null.
    ''' </summary>
    Function HT_cfg_live() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigLive.CSID.ToString(), vg_sessione)
        Return ht
    End Function

    Enum ConfigBatterieCorrenti
        BATTERIA_CORRENTE1
        BATTERIA_CORRENTE2
        BATTERIA_CORRENTE3
        BATTERIA_CORRENTE4
        BATTERIA_CORRENTE5
        BATTERIA_CORRENTE6
        BATTERIA_CORRENTE7
        BATTERIA_CORRENTE8
        BATTERIA_CORRENTE9
        BATTERIA_CORRENTE10
        BATTERIA_CORRENTE11
        BATTERIA_CORRENTE12
        SQUADRE_MAN_AUTO
    End Enum

    ''' <summary>
    ''' Twelve current-heat values, one per field number, plus the manual or automatic team setting,
    ''' all under ConfigBatterieCorrenti names.
    ''' </summary>
    Function HT_cfg_batterie_correnti() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE1.ToString(), vg_batteria_corrente1)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE2.ToString(), vg_batteria_corrente2)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE3.ToString(), vg_batteria_corrente3)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE4.ToString(), vg_batteria_corrente4)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE5.ToString(), vg_batteria_corrente5)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE6.ToString(), vg_batteria_corrente6)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE7.ToString(), vg_batteria_corrente7)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE8.ToString(), vg_batteria_corrente8)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE9.ToString(), vg_batteria_corrente9)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE10.ToString(), vg_batteria_corrente10)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE11.ToString(), vg_batteria_corrente11)
        ht.Add(ConfigBatterieCorrenti.BATTERIA_CORRENTE12.ToString(), vg_batteria_corrente12)
        ht.Add(ConfigBatterieCorrenti.SQUADRE_MAN_AUTO.ToString(), vg_squadre_man_auto)
        Return ht
    End Function


    Enum ConfigFitasc
        JUNM_min
        JUNM_max
        JUNW_min
        JUNW_max
        LAD_max
        SEN_min
        SEN_max
        VET_min
        VET_max
        SVT_max
    End Enum

    ''' <summary>
    ''' Reads the text of masked boxes on the F_Setup_software_Fitasc form, through its default
    ''' instance, so values are strings exactly as the controls hold them when called. Only the ten
    ''' ConfigFitasc keys are written. The LAD_min and SVT_min columns filled by
    ''' creo_tab_cfg_default have no entry here, so this save leaves them unchanged.
    ''' </summary>
    Function HT_cfg_Fitasc() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigFitasc.JUNM_min.ToString(), F_Setup_software_Fitasc.C_Mask1.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.JUNM_max.ToString(), F_Setup_software_Fitasc.C_Mask2.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.JUNW_min.ToString(), F_Setup_software_Fitasc.C_Mask3.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.JUNW_max.ToString(), F_Setup_software_Fitasc.C_Mask4.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.LAD_max.ToString(), F_Setup_software_Fitasc.C_Mask6.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.SEN_min.ToString(), F_Setup_software_Fitasc.C_Mask7.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.SEN_max.ToString(), F_Setup_software_Fitasc.C_Mask8.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.VET_min.ToString(), F_Setup_software_Fitasc.C_Mask9.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.VET_max.ToString(), F_Setup_software_Fitasc.C_Mask10.MaskedTextBox1.Text)
        ht.Add(ConfigFitasc.SVT_max.ToString(), F_Setup_software_Fitasc.C_Mask12.MaskedTextBox1.Text)
        Return ht
    End Function

    ''' <summary>
    ''' Despite its HT_ prefix this is an enum. Its member names repeat the MON_RETE and MON_CLASS
    ''' names of ConfigSystem, so both enums address the same tab_cfg columns.
    ''' </summary>
    Enum HT_cfg_monitors_sala
        MON_RETE1
        MON_RETE2
        MON_RETE3
        MON_RETE4
        MON_RETE5
        MON_RETE6
        MON_RETE11
        MON_RETE21
        MON_RETE31
        MON_RETE41
        MON_RETE51
        MON_RETE61
        MON_RETE12
        MON_RETE22
        MON_RETE32
        MON_RETE42
        MON_RETE52
        MON_RETE62
        MON_CLASS_AUTO
        MON_CLASS_PC_5
    End Enum

    ''' <summary>
    ''' Saves only the monitor group: the same globals under the same keys as the monitor part of
    ''' HT_cfg_system, without the port and field settings.
    ''' </summary>
    Function HT_cfg_monsala() As Hashtable
        Dim ht As New Hashtable
        ht.Add(HT_cfg_monitors_sala.MON_RETE1.ToString(), vg_mon_rete1)
        ht.Add(HT_cfg_monitors_sala.MON_RETE2.ToString(), vg_mon_rete2)
        ht.Add(HT_cfg_monitors_sala.MON_RETE3.ToString(), vg_mon_rete3)
        ht.Add(HT_cfg_monitors_sala.MON_RETE4.ToString(), vg_mon_rete4)
        ht.Add(HT_cfg_monitors_sala.MON_RETE5.ToString(), vg_mon_rete5)
        ht.Add(HT_cfg_monitors_sala.MON_RETE6.ToString(), vg_mon_rete6)
        ht.Add(HT_cfg_monitors_sala.MON_RETE11.ToString(), vg_mon_rete11)
        ht.Add(HT_cfg_monitors_sala.MON_RETE21.ToString(), vg_mon_rete21)
        ht.Add(HT_cfg_monitors_sala.MON_RETE31.ToString(), vg_mon_rete31)
        ht.Add(HT_cfg_monitors_sala.MON_RETE41.ToString(), vg_mon_rete41)
        ht.Add(HT_cfg_monitors_sala.MON_RETE51.ToString(), vg_mon_rete51)
        ht.Add(HT_cfg_monitors_sala.MON_RETE61.ToString(), vg_mon_rete61)
        ht.Add(HT_cfg_monitors_sala.MON_RETE12.ToString(), vg_mon_rete12)
        ht.Add(HT_cfg_monitors_sala.MON_RETE22.ToString(), vg_mon_rete22)
        ht.Add(HT_cfg_monitors_sala.MON_RETE32.ToString(), vg_mon_rete32)
        ht.Add(HT_cfg_monitors_sala.MON_RETE42.ToString(), vg_mon_rete42)
        ht.Add(HT_cfg_monitors_sala.MON_RETE52.ToString(), vg_mon_rete52)
        ht.Add(HT_cfg_monitors_sala.MON_RETE62.ToString(), vg_mon_rete62)
        ht.Add(HT_cfg_monitors_sala.MON_CLASS_AUTO.ToString(), vg_mon_class_auto)
        Return ht
    End Function

    Enum ConfigSIUS
        SIUS_PORT
        SIUS_CONNECT
        SIUS_IP
    End Enum

    ''' <summary>
    ''' Port, connection flag and address for the SIUS link, as three separate tab_cfg columns.
    ''' </summary>
    Function HT_cfg_SIUS() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigSIUS.SIUS_PORT.ToString(), vg_sius_port)
        ht.Add(ConfigSIUS.SIUS_CONNECT.ToString(), vg_sius_connect)
        ht.Add(ConfigSIUS.SIUS_IP.ToString(), vg_sius_ip)
        Return ht
    End Function


    ''' <summary>
    ''' Category codes whose names become the keys of HT_cfg_1.
    ''' </summary>
    Enum Config1
        EX
        C1
        C2
        C3
        C4
        M
        MJ
        W
        WJ

    End Enum

    ''' <summary>
    ''' A fixed lookup from category code to display text, not read from globals and not meant for
    ''' saving. For example, the key MJ returns Men Junior.
    ''' </summary>
    Function HT_cfg_1() As Hashtable
        Dim ht As New Hashtable
        ht.Add(Config1.EX.ToString, "Extra")
        ht.Add(Config1.C1.ToString, "Cat: 1")
        ht.Add(Config1.C2.ToString, "Cat: 2")
        ht.Add(Config1.C3.ToString, "Cat: 3")
        ht.Add(Config1.C4.ToString, "Cat: 4")
        ht.Add(Config1.M.ToString, "Men")
        ht.Add(Config1.MJ.ToString, "Men Junior")
        ht.Add(Config1.W.ToString, "Women")
        ht.Add(Config1.WJ.ToString, "Women Junior")
        Return ht
    End Function

    Enum Config1_Fitasc
        SEN
        JRM
        LAD
        JRL
        VET
        SVT
        JUN
    End Enum

    ''' <summary>
    ''' Fixed lookup for the Fitasc categories. Codes such as SEN, VET and JUN also exist in
    ''' Config2, but each function builds its own Hashtable, so the labels never collide.
    ''' </summary>
    Function HT_cfg_1_Fitasc() As Hashtable
        Dim ht As New Hashtable
        ht.Add(Config1_Fitasc.SEN.ToString, "Senior")
        ht.Add(Config1_Fitasc.JRM.ToString, "Junior Man")
        ht.Add(Config1_Fitasc.LAD.ToString, "Ladies")
        ht.Add(Config1_Fitasc.JRL.ToString, "Junior Ladies")
        ht.Add(Config1_Fitasc.VET.ToString, "Veteran")
        ht.Add(Config1_Fitasc.SVT.ToString, "Super-Veteran")
        ht.Add(Config1_Fitasc.JUN.ToString, "Junior")
        Return ht
    End Function

    Enum Config2
        MAN
        WOM
        JUN
        SEN
        VET
        LAD
        SVT
        MQS
    End Enum

    ''' <summary>
    ''' Fixed lookup from the Config2 codes to their display labels, built fresh on each call like
    ''' the other lookup tables.
    ''' </summary>
    Function HT_cfg_2() As Hashtable
        Dim ht As New Hashtable
        ht.Add(Config2.MAN.ToString, "Man")
        ht.Add(Config2.WOM.ToString, "Woman")
        ht.Add(Config2.JUN.ToString, "Junior")
        ht.Add(Config2.SEN.ToString, "Senior")
        ht.Add(Config2.VET.ToString, "Veteran")
        ht.Add(Config2.LAD.ToString, "Ladies")
        ht.Add(Config2.SVT.ToString, "Super Veteran")
        ht.Add(Config2.MQS.ToString, "Mqs")
        Return ht
    End Function
    ''' <summary>
    ''' Builds a lookup from dt_naz, with Codice as text key and Descrizione as value. dt_naz must
    ''' be loaded before the call; an empty table gives an empty Hashtable. A repeated Codice makes
    ''' Add throw, and nothing here catches it.
    ''' </summary>
    Function HT_cfg_3() As Hashtable
        Dim ht As New Hashtable
        Dim i As Integer
        If dt_naz.Rows.Count > 0 Then
            For i = 0 To dt_naz.Rows.Count - 1
                ' Codice is converted to text so keys compare as strings. Descrizione is stored as
                ' its raw Object value, so a DBNull description stays DBNull.
                ht.Add(dt_naz.Rows(i).Item("Codice").ToString(), dt_naz.Rows(i).Item("Descrizione"))
            Next

        End If
        Return ht
    End Function

    ''' <summary>
    ''' Three-letter codes whose names are the keys of HT_cfg_4; OTH is the catch-all entry.
    ''' </summary>
    Enum Config4
        BEN
        BER
        BLA
        BOS
        BRE
        BRW
        GUE
        CON
        FAB
        FAI
        FAU
        FRA
        GAM
        INV
        JAB
        KEM
        KOL
        KRI
        MAR
        MER
        MIR
        PER
        REG
        RIZ
        SAB
        SKB
        WIN
        ZOL
        OTH
    End Enum

    ''' <summary>
    ''' Fixed lookup from each Config4 code to its display label, with OTH mapped to Other. Adding a
    ''' code needs both an enum member and a matching Add here.
    ''' </summary>
    Function HT_cfg_4() As Hashtable
        Dim ht As New Hashtable
        ht.Add(Config4.BEN.ToString, "Benelli")
        ht.Add(Config4.BER.ToString, "Beretta")
        ht.Add(Config4.BLA.ToString, "Blase")
        ht.Add(Config4.BOS.ToString, "Bosis")
        ht.Add(Config4.BRE.ToString, "Breda")
        ht.Add(Config4.BRW.ToString, "Browing")
        ht.Add(Config4.GUE.ToString, "Caesar Guerini")
        ht.Add(Config4.CON.ToString, "Contento")
        ht.Add(Config4.FAB.ToString, "Fabarm")
        ht.Add(Config4.FAI.ToString, "Fair")
        ht.Add(Config4.FAU.ToString, "Fausti")
        ht.Add(Config4.FRA.ToString, "Franchi")
        ht.Add(Config4.GAM.ToString, "Gamba")
        ht.Add(Config4.INV.ToString, "Investarm")
        ht.Add(Config4.JAB.ToString, "Jab")
        ht.Add(Config4.KEM.ToString, "Kemen")
        ht.Add(Config4.KOL.ToString, "Kolar")
        ht.Add(Config4.KRI.ToString, "Kriegoff")
        ht.Add(Config4.MAR.ToString, "Marocchi")
        ht.Add(Config4.MER.ToString, "Merkel")
        ht.Add(Config4.MIR.ToString, "Miroku")
        ht.Add(Config4.PER.ToString, "Perazzi")
        ht.Add(Config4.REG.ToString, "Remington")
        ht.Add(Config4.RIZ.ToString, "Rizzini")
        ht.Add(Config4.SAB.ToString, "Sabatti")
        ht.Add(Config4.SKB.ToString, "SKB")
        ht.Add(Config4.WIN.ToString, "Winchester")
        ht.Add(Config4.ZOL.ToString, "Zoli")
        ht.Add(Config4.OTH.ToString, "Other")
        Return ht
    End Function

    ''' <summary>
    ''' Codes whose names are the keys of HT_cfg_5. A few names, such as MAR, REG, WIN and OTH, also
    ''' appear in Config4, but the two lookups are separate Hashtables.
    ''' </summary>
    Enum Config5
        ALS
        BP
        BOR
        CHE
        CLV
        COB
        DAN
        DIA
        ELY
        EXP
        FAL
        FED
        FIO
        FOB
        GMB
        GB
        GIL
        GS
        HUL
        IMP
        MAR
        MAX
        NS
        ORL
        PEG
        RC
        REG
        RIF
        RIO
        ROM
        ROY
        SAG
        SB
        STO
        TEC
        TUN
        VIC
        VIN
        WIN
        OTH
    End Enum

    ''' <summary>
    ''' Fixed lookup from Config5 codes to display labels, built the same way as HT_cfg_4.
    ''' </summary>
    Function HT_cfg_5() As Hashtable
        Dim ht As New Hashtable
        ht.Add(Config5.ALS.ToString, "Alsov")
        ht.Add(Config5.BP.ToString, "Baschieri & Pellagri")
        ht.Add(Config5.BOR.ToString, "Bornaghi")
        ht.Add(Config5.CHE.ToString, "Cheddite")
        ht.Add(Config5.CLV.ToString, "Clever")
        ht.Add(Config5.COB.ToString, "Cobra")
        ht.Add(Config5.DAN.ToString, "Danesi")
        ht.Add(Config5.DIA.ToString, "Diana")
        ht.Add(Config5.ELY.ToString, "Eley")
        ht.Add(Config5.EXP.ToString, "Express")
        ht.Add(Config5.FAL.ToString, "Falcon")
        ht.Add(Config5.FED.ToString, "Federal")
        ht.Add(Config5.FIO.ToString, "Fiocchi")
        ht.Add(Config5.FOB.ToString, "Fob")
        ht.Add(Config5.GMB.ToString, "Gamebore")
        ht.Add(Config5.GB.ToString, "GB")
        ht.Add(Config5.GIL.ToString, "Gilles")
        ht.Add(Config5.GS.ToString, "GS")
        ht.Add(Config5.HUL.ToString, "Hull")
        ht.Add(Config5.IMP.ToString, "Imperial")
        ht.Add(Config5.MAR.ToString, "Mary Arm")
        ht.Add(Config5.MAX.ToString, "Maxam")
        ht.Add(Config5.NS.ToString, "Nobel Sport")
        ht.Add(Config5.ORL.ToString, "Orlandi")
        ht.Add(Config5.PEG.ToString, "Pegoraro")
        ht.Add(Config5.RC.ToString, "RC Cartridges")
        ht.Add(Config5.REG.ToString, "Remington")
        ht.Add(Config5.RIF.ToString, "Riffaut")
        ht.Add(Config5.RIO.ToString, "Rio")
        ht.Add(Config5.ROM.ToString, "Romana Munizioni")
        ht.Add(Config5.SAG.ToString, "Saga")
        ht.Add(Config5.SB.ToString, "Sellier & Bellot")
        ht.Add(Config5.STO.ToString, "Stoffi")
        ht.Add(Config5.TEC.ToString, "Tecnos")
        ht.Add(Config5.TUN.ToString, "Tunet")
        ht.Add(Config5.VIC.ToString, "Victory")
        ht.Add(Config5.VIN.ToString, "Vinci")
        ht.Add(Config5.WIN.ToString, "Winchester")
        ht.Add(Config5.OTH.ToString, "Other")
        Return ht
    End Function


    ''' <summary>
    ''' Builds keys A50 to A99, 50 entries in all, each mapped to the year text formed by prefixing
    ''' 19. Example: i = 73 gives key A73 and value 1973.
    ''' </summary>
    Function HT_cfg_8() As Hashtable
        Dim ht As New Hashtable
        For i As Integer = 50 To 99
            ' The key joins strings with +, and the value uses &, which converts the Integer to
            ' text before joining, so both end up as strings.
            ht.Add("A" + i.ToString, "19" & i)
        Next
        Return ht
    End Function

    Enum ConfigSCORERRE
        POSIZIONI_SCORRERE
    End Enum

    ''' <summary>
    ''' Single setting for the scrolling positions, written to the POSIZIONI_SCORRERE column.
    ''' </summary>
    Function HT_cfg_scorrere() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigSCORERRE.POSIZIONI_SCORRERE.ToString(), vg_posizioni_scorrere)
        Return ht
    End Function

    Enum ConfigFGS
        FGS_IP
        FGS_nome
        FGS_story
    End Enum

    ''' <summary>
    ''' Address, name and story settings for the FGS link, one tab_cfg column each.
    ''' </summary>
    Function HT_cfg_FGS() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigFGS.FGS_IP.ToString(), vg_FGS_IP)
        ht.Add(ConfigFGS.FGS_nome.ToString(), vg_FGS_nome)
        ht.Add(ConfigFGS.FGS_story.ToString(), vg_FGS_story)
        Return ht
    End Function

    Enum ConfigDB
        DB_tipo
    End Enum

    ''' <summary>
    ''' Stores vg_DB_tipo under the DB_tipo column.
    ''' </summary>
    Function HT_cfg_DB_tipo() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigDB.DB_tipo.ToString(), vg_DB_tipo)
        Return ht
    End Function

    ''' <summary>
    ''' Stores vg_calc_auto_premi under the calc_auto_premi column.
    ''' </summary>
    Function HT_cfg_calc_auto_premi() As Hashtable
        Dim ht As New Hashtable
        ht.Add(Config_auto.calc_auto_premi.ToString(), vg_calc_auto_premi)
        Return ht
    End Function

    Function HT_cfg_salvo_chip_socket() As Hashtable
        ' Joins ip, port and connect flag with slashes into one value, so port 5000 and flag 1 end
        ' in /5000/1. Whatever reads it back must split on the slash, so the address part must not
        ' contain one.
        Dim chipSocket = vg_chipserverclient_ip & "/" & vg_chipserverclient_port & "/" & vg_chipserverclient_connect
        Dim ht As New Hashtable
        ht.Add(Config_chip_socket.chip_socket.ToString(), chipSocket)
        Return ht
    End Function

    ''' <summary>
    ''' Rebuilds dt_gare_ddg with the competitions of the day in vg_ddg, then reloads the shared
    ''' shooter, team, odt and result tables from every listed competition and finally selects a
    ''' competition again. If the selection held on entry is not among that day's competitions, it
    ''' is appended as an extra row, with the other competitions on its first-day date. Example:
    ''' selection 3 and a day listing 4 and 7 gives rows 4, 7 and 3, and 3 stays selected. With no
    ''' prior selection, the first listed competition is chosen, or 0 when nothing is listed.
    ''' </summary>
    Sub setto_giorno()
        Dim dt_appo As New DataTable
        Dim i As Integer
        ' The shared table is emptied so rows from an earlier day do not remain; its columns must
        ' already exist, since every row below sets them by name.
        dt_gare_ddg.Clear()
        Dim found As Integer = 0
        ' The selection on entry; every branch at the end returns to it when it is above 0, after
        ' the per-competition loop has moved vg_gara_sel.
        Dim gara_prec As Integer = vg_gara_sel

        ' An empty day skips the day lookup entirely; only the fallback for a previous selection
        ' can then add rows.
        If vg_ddg <> "" Then
            ' The day value is passed as a parameter and compared with data_num of
            ' tab_gare_giorni.
            dt_appo = GetTableParametri("SELECT *" & " FROM tab_gare_giorni WHERE " & "data_num=@data_num", New SqlCeParameter("@data_num", vg_ddg))
            If dt_appo.Rows.Count > 0 Then
                For i = 0 To dt_appo.Rows.Count - 1
                    Dim r As DataRow
                    r = dt_gare_ddg.NewRow

                    Dim dt_appi As New DataTable
                    ' Looks up the competition row for its name, disciplines and plate counts; the
                    ' ID is spliced into the SQL, so the gara value must be numeric.
                    dt_appi = U_OpenDB.GetTable("SELECT n_piatt_individuali, n_piatt_serie, desgara, discipline_atene FROM tab_gare WHERE ID=" & dt_appo.Rows(i).Item("gara"))

                    r.Item("gara") = dt_appo.Rows(i).Item("gara")
                    ' del_giorno 1 marks a competition that belongs to the chosen day; the rows
                    ' added further down use 0.
                    r.Item("del_giorno") = 1
                    r.Item("giorno") = dt_appo.Rows(i).Item("giorno")
                    If dt_appi.Rows.Count > 0 Then
                        r.Item("desgara") = dt_appi.Rows(0).Item("desgara")
                        r.Item("discipline_atene") = dt_appi.Rows(0).Item("discipline_atene")
                        r.Item("n_piatt_serie") = dt_appi.Rows(0).Item("n_piatt_serie")
                        r.Item("n_piatt_ind") = dt_appi.Rows(0).Item("n_piatt_individuali")
                    Else
                        r.Item("desgara") = ""
                        r.Item("discipline_atene") = ""
                        ' With no tab_gare row, 25 plates is used for both counts, the same
                        ' default setto_gara applies to null counts.
                        r.Item("n_piatt_serie") = 25
                        r.Item("n_piatt_ind") = 25
                    End If
                    ' Only the first match is recorded; gara_prec is set to the value it already
                    ' held, so finding the selection never changes it.
                    If found = 0 Then
                        If vg_gara_sel = dt_appo.Rows(i).Item("gara") Then
                            found = 1
                            gara_prec = vg_gara_sel
                        End If
                    End If
                    dt_gare_ddg.Rows.Add(r)
                    ' AcceptChanges after each Add leaves the row in Unchanged state, so the
                    ' shared table carries no pending changes.
                    dt_gare_ddg.AcceptChanges()
                Next

            End If
        End If

        ' The selection is not part of the day. When one exists, it and the competitions sharing
        ' its first day are listed as extra rows.
        If found = 0 Then
            If gara_prec > 0 Then
                vg_gara_sel = gara_prec

                ' Loads the previous competition into globals so the row below gets its current
                ' description, disciplines and plate counts.
                setto_gara()

                Dim r As DataRow
                r = dt_gare_ddg.NewRow

                r.Item("gara") = vg_gara_sel
                ' del_giorno 0 and giorno 1 mark the appended competition as outside the chosen
                ' day, shown from its first day.
                r.Item("del_giorno") = 0
                r.Item("desgara") = vg_desgara
                r.Item("giorno") = 1
                r.Item("discipline_atene") = vg_discipline_atene
                r.Item("n_piatt_serie") = vg_n_piatt_serie
                r.Item("n_piatt_ind") = vg_n_piatt_ind
                dt_gare_ddg.Rows.Add(r)
                dt_gare_ddg.AcceptChanges()

                Dim dt_appopp As New DataTable
                ' Finds the first-day entry of that competition to learn which date it starts on.
                dt_appopp = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE gara=" + vg_gara_sel.ToString() + " AND giorno=" + 1.ToString())

                If dt_appopp.Rows.Count > 0 Then
                    Dim dt_appo_Aggiunta As New DataTable
                    ' Reads every competition with the same date. The date value is concatenated
                    ' into the SQL unquoted.
                    dt_appo_Aggiunta = U_OpenDB.GetTable("SELECT * FROM tab_gare_giorni WHERE data_num=" & dt_appopp.Rows(0).Item("data_num"))

                    If dt_appo_Aggiunta.Rows.Count > 0 Then

                        For z As Integer = 0 To dt_appo_Aggiunta.Rows.Count - 1

                            Dim FoundGara As Integer = 0
                            ' A linear scan over dt_gare_ddg, including rows added during this
                            ' loop, so each competition appears only once.
                            If dt_gare_ddg.Rows.Count > 0 Then
                                For v As Integer = 0 To dt_gare_ddg.Rows.Count - 1
                                    If dt_gare_ddg.Rows(v).Item("gara") = dt_appo_Aggiunta.Rows(z).Item("gara") Then
                                        FoundGara = 1
                                        Exit For
                                    End If
                                Next
                            End If

                            If FoundGara = 0 Then

                                r = dt_gare_ddg.NewRow

                                Dim dt_appo_aggiunta_0 As New DataTable
                                dt_appo_aggiunta_0 = U_OpenDB.GetTable("SELECT n_piatt_individuali, n_piatt_serie, desgara, discipline_atene FROM tab_gare WHERE ID=" & dt_appo_Aggiunta.Rows(z).Item("gara"))

                                r.Item("gara") = dt_appo_Aggiunta.Rows(z).Item("gara")
                                ' Companions found through the date are also marked del_giorno 0
                                ' and keep their own day number.
                                r.Item("del_giorno") = 0
                                r.Item("giorno") = dt_appo_Aggiunta.Rows(z).Item("giorno")
                                If dt_appo_aggiunta_0.Rows.Count > 0 Then
                                    r.Item("desgara") = dt_appo_aggiunta_0.Rows(0).Item("desgara")
                                    r.Item("discipline_atene") = dt_appo_aggiunta_0.Rows(0).Item("discipline_atene")
                                    r.Item("n_piatt_serie") = dt_appo_aggiunta_0.Rows(0).Item("n_piatt_serie")
                                    r.Item("n_piatt_ind") = dt_appo_aggiunta_0.Rows(0).Item("n_piatt_individuali")
                                Else
                                    r.Item("desgara") = ""
                                    r.Item("discipline_atene") = ""
                                    r.Item("n_piatt_serie") = 25
                                    r.Item("n_piatt_ind") = 25
                                End If
                                dt_gare_ddg.Rows.Add(r)
                                dt_gare_ddg.AcceptChanges()

                            End If

                        Next

                    End If
                End If


            End If
        End If


        ' All five shared tables are emptied before the loop refills them from the listed
        ' competitions.
        ds_tiratori.Clear()
        ds_squadre.Clear()
        ds_odt.Clear()
        ds_risultati.Clear()
        ds_classifica.Clear()

        If dt_gare_ddg.Rows.Count > 0 Then
            For j As Integer = 0 To dt_gare_ddg.Rows.Count - 1

                'controllo se il tiratore è iscritto
                Dim dt_appo_u As New DataTable
                ' The four queries load every row of the competition; the filtering below then
                ' works only on the in-memory copies.
                dt_appo_u = U_OpenDB.GetTable("SELECT * FROM tab_tiratori WHERE gara=" & dt_gare_ddg.Rows(j).Item("gara"))

                Dim dt_appo_a As New DataTable
                dt_appo_a = U_OpenDB.GetTable("SELECT * FROM tab_squadre WHERE gara=" & dt_gare_ddg.Rows(j).Item("gara"))

                Dim dt_appo_odt As New DataTable
                dt_appo_odt = U_OpenDB.GetTable("SELECT * FROM tab_odt WHERE gara=" & dt_gare_ddg.Rows(j).Item("gara"))

                Dim dt_risultati_appo As New DataTable
                dt_risultati_appo = U_OpenDB.GetTable("SELECT * FROM tab_risultati WHERE gara=" & dt_gare_ddg.Rows(j).Item("gara"))

                If dt_appo_u.Rows.Count > 0 Then
                    ' The loop runs from the last row down because Delete followed by
                    ' AcceptChanges removes the row at once and shifts later rows up. Going
                    ' backwards, the rows still to visit keep their indexes. Example: removing row
                    ' 2 of 3 leaves rows 1 and 0 where they were.
                    For i = dt_appo_u.Rows.Count - 1 To 0 Step -1
                        ' Entries with pettorale 0 are left out of the shared table; the database
                        ' rows are not changed.
                        If dt_appo_u.Rows(i).Item("pettorale") = 0 Then
                            dt_appo_u.Rows(i).Delete()
                            dt_appo_u.AcceptChanges()
                        End If
                    Next

                End If
                If dt_appo_a.Rows.Count > 0 Then
                    For i = dt_appo_a.Rows.Count - 1 To 0 Step -1
                        If dt_appo_a.Rows(i).Item("pettorale") = 0 Then
                            dt_appo_a.Rows(i).Delete()
                            dt_appo_a.AcceptChanges()
                        End If
                    Next

                End If


                ' Results are dropped when serie is null or empty or pettorale is 0, so only
                ' results with series data reach ds_risultati.
                If dt_risultati_appo.Rows.Count > 0 Then

                    For i = dt_risultati_appo.Rows.Count - 1 To 0 Step -1

                        Dim cancella As Integer = 0

                        ' The null check comes first and apart from the Or below. VB Or evaluates
                        ' both sides, so a DBNull serie would otherwise still be compared with an
                        ' empty string.
                        If IsDBNull(dt_risultati_appo.Rows(i).Item("serie")) Then
                            cancella = 1
                        Else
                            If dt_risultati_appo.Rows(i).Item("pettorale") = 0 Or dt_risultati_appo.Rows(i).Item("serie") = "" Then
                                cancella = 1
                            End If
                        End If

                        If cancella = 1 Then
                            dt_risultati_appo.Rows(i).Delete()
                            dt_risultati_appo.AcceptChanges()
                        End If

                    Next
                End If


                If dt_appo_u.Rows.Count > 0 Then

                    For i = 0 To dt_appo_u.Rows.Count - 1
                        ' Apostrophes in the name become question marks in the in-memory copy
                        ' only; tab_tiratori itself is not written back here.
                        dt_appo_u.Rows(i).Item("nome") = Replace(dt_appo_u.Rows(i).Item("nome"), "'", "?")
                        Try
                            ' ImportRow copies the row into the shared table. A failure shows its
                            ' message and the loop goes on with the next row.
                            ds_tiratori.ImportRow(dt_appo_u.Rows(i))
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        Finally

                        End Try
                    Next

                End If
                If dt_appo_a.Rows.Count > 0 Then
                    For i = 0 To dt_appo_a.Rows.Count - 1
                        Try
                            ds_squadre.ImportRow(dt_appo_a.Rows(i))
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        Finally

                        End Try
                    Next

                End If
                If dt_appo_odt.Rows.Count > 0 Then
                    For i = 0 To dt_appo_odt.Rows.Count - 1
                        Try
                            ds_odt.ImportRow(dt_appo_odt.Rows(i))
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        Finally

                        End Try
                    Next

                End If
                If dt_risultati_appo.Rows.Count > 0 Then
                    For i = 0 To dt_risultati_appo.Rows.Count - 1
                        Try
                            ds_risultati.ImportRow(dt_risultati_appo.Rows(i))
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        Finally

                        End Try
                    Next

                End If

                ' setto_gara runs once per listed competition, so the globals and the epmenu title
                ' move through every row. The block after the loop sets the final selection.
                vg_gara_sel = dt_gare_ddg.Rows(j).Item("gara")
                setto_gara()

            Next

        End If

        ' Final selection: the entry selection when it was found or is above 0, otherwise the
        ' first listed competition, otherwise 0.
        If found = 0 Then
            If gara_prec > 0 Then
                vg_gara_sel = gara_prec
                setto_gara()
            ElseIf dt_gare_ddg.Rows.Count > 0 Then
                vg_gara_sel = dt_gare_ddg.Rows(0).Item("gara")
                setto_gara()
            Else
                ' Selection 0 matches no tab_gare row, so setto_gara leaves the competition
                ' globals as they were.
                vg_gara_sel = 0
                setto_gara()
            End If
        Else
            vg_gara_sel = gara_prec
            setto_gara()
        End If

    End Sub

    ''' <summary>
    ''' Runs a parameterised query on the shared connection and returns the filled table. On failure
    ''' the error is logged with the query, and the table is returned as filled so far, often empty.
    ''' Callers therefore see no rows instead of an exception. The Using blocks dispose the command
    ''' and adapter, not the shared connection.
    ''' </summary>
    Private Function GetTableParametri(query As String, ParamArray parametri As SqlCeParameter()) As DataTable
        Dim dt As New DataTable
        Try
            Using cmd As New SqlCeCommand(query, connessione_db)
                cmd.Parameters.AddRange(parametri)
                Using da As New SqlCeDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            log.Error(query, ex)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' setto la gara dopo che sono settate tutti i criteri  e i piattelli
    ''' </summary>
    ''' <remarks></remarks>
    Sub setto_gara()
        Dim dt_appo As New DataTable
        ' Loads the tab_gare row whose ID is vg_gara_sel into the competition globals, with a
        ' default for each DBNull column. Defaults: 1 day, 25 plates for both counts, 200 for both
        ' tir_squadra_2013 values, field 1 for scrolling, and 0 or an empty string otherwise. When
        ' no row matches, vg_gara_sel 0 included, every global keeps its previous value and the
        ' epmenu text is not changed.
        dt_appo = U_OpenDB.GetTable("SELECT * FROM tab_gare WHERE ID=" + vg_gara_sel.ToString())
        If dt_appo.Rows.Count > 0 Then

            ' IIf evaluates both arguments before choosing, so the column is read even when it is
            ' DBNull. Every column named here must exist in tab_gare, or the read throws.
            vg_giorni = IIf(IsDBNull(dt_appo.Rows(0).Item("giorni")) = True, 1, dt_appo.Rows(0).Item("giorni"))

            vg_n_piatt_ind = IIf(IsDBNull(dt_appo.Rows(0).Item("n_piatt_individuali")) = True, 25, dt_appo.Rows(0).Item("n_piatt_individuali"))
            vg_n_piatt_serie = IIf(IsDBNull(dt_appo.Rows(0).Item("n_piatt_serie")) = True, 25, dt_appo.Rows(0).Item("n_piatt_serie"))
            vg_desgara = IIf(IsDBNull(dt_appo.Rows(0).Item("desgara")) = True, "", dt_appo.Rows(0).Item("desgara"))
            vg_eco_iscrizione = IIf(IsDBNull(dt_appo.Rows(0).Item("cod_iscr")) = True, 0, dt_appo.Rows(0).Item("cod_iscr"))
            vg_cod_team = IIf(IsDBNull(dt_appo.Rows(0).Item("cod_team")) = True, 0, dt_appo.Rows(0).Item("cod_team"))
            vg_discipline_atene = IIf(IsDBNull(dt_appo.Rows(0).Item("discipline_atene")) = True, "", dt_appo.Rows(0).Item("discipline_atene"))
            vg_discipline = IIf(IsDBNull(dt_appo.Rows(0).Item("discipline")) = True, "", dt_appo.Rows(0).Item("discipline"))
            vg_tipo_forma_squadre = IIf(IsDBNull(dt_appo.Rows(0).Item("tipo_forma_squadre")) = True, 0, dt_appo.Rows(0).Item("tipo_forma_squadre"))
            vg_campo_odt_usato1 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo1")) = True, 0, dt_appo.Rows(0).Item("campo1"))
            vg_campo_odt_usato2 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo2")) = True, 0, dt_appo.Rows(0).Item("campo2"))
            vg_campo_odt_usato3 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo3")) = True, 0, dt_appo.Rows(0).Item("campo3"))
            vg_campo_odt_usato4 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo4")) = True, 0, dt_appo.Rows(0).Item("campo4"))
            vg_campo_odt_usato5 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo5")) = True, 0, dt_appo.Rows(0).Item("campo5"))
            vg_campo_odt_usato6 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo6")) = True, 0, dt_appo.Rows(0).Item("campo6"))
            vg_campo_odt_usato7 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo7")) = True, 0, dt_appo.Rows(0).Item("campo7"))
            vg_campo_odt_usato8 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo8")) = True, 0, dt_appo.Rows(0).Item("campo8"))
            vg_campo_odt_usato9 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo9")) = True, 0, dt_appo.Rows(0).Item("campo9"))
            vg_campo_odt_usato10 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo10")) = True, 0, dt_appo.Rows(0).Item("campo10"))
            vg_campo_odt_usato11 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo11")) = True, 0, dt_appo.Rows(0).Item("campo11"))
            vg_campo_odt_usato12 = IIf(IsDBNull(dt_appo.Rows(0).Item("campo12")) = True, 0, dt_appo.Rows(0).Item("campo12"))
            vg_tipo_odt = IIf(IsDBNull(dt_appo.Rows(0).Item("tipo_odt")) = True, 0, dt_appo.Rows(0).Item("tipo_odt"))
            vg_tipo_gara = IIf(IsDBNull(dt_appo.Rows(0).Item("tipo_gara")) = True, 0, dt_appo.Rows(0).Item("tipo_gara"))
            vg_campo_rif = IIf(IsDBNull(dt_appo.Rows(0).Item("campo_rif")) = True, 0, dt_appo.Rows(0).Item("campo_rif"))
            vg_flag_vis = IIf(IsDBNull(dt_appo.Rows(0).Item("tipo_vis")) = True, 0, dt_appo.Rows(0).Item("tipo_vis"))
            ' Both tir_squadra_2013 values default to 200 when null.
            vg_tir_squadra_2013_mattino = IIf(IsDBNull(dt_appo.Rows(0).Item("tir_squadra_2013")) = True, 200, dt_appo.Rows(0).Item("tir_squadra_2013"))
            vg_tir_squadra_2013_pomeriggio = IIf(IsDBNull(dt_appo.Rows(0).Item("tir_squadra_2013_pome")) = True, 200, dt_appo.Rows(0).Item("tir_squadra_2013_pome"))
            vg_club_sponsor1 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor1")) = True, "", dt_appo.Rows(0).Item("sponsor1"))
            vg_club_sponsor2 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor2")) = True, "", dt_appo.Rows(0).Item("sponsor2"))
            vg_club_sponsor3 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor3")) = True, "", dt_appo.Rows(0).Item("sponsor3"))
            vg_club_sponsor4 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor4")) = True, "", dt_appo.Rows(0).Item("sponsor4"))
            vg_club_sponsor5 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor5")) = True, "", dt_appo.Rows(0).Item("sponsor5"))
            vg_club_sponsor6 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor6")) = True, "", dt_appo.Rows(0).Item("sponsor6"))
            vg_club_sponsor7 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor7")) = True, "", dt_appo.Rows(0).Item("sponsor7"))
            vg_club_sponsor8 = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor8")) = True, "", dt_appo.Rows(0).Item("sponsor8"))
            vg_sponsor_all_InOne = IIf(IsDBNull(dt_appo.Rows(0).Item("sponsor_all_InOne")) = True, 0, dt_appo.Rows(0).Item("sponsor_all_InOne"))
            vg_mostra_premi_class = IIf(IsDBNull(dt_appo.Rows(0).Item("mostra_premi")) = True, 0, dt_appo.Rows(0).Item("mostra_premi"))

            ' Club data is taken from the competition only when vg_club_gare is 1. With any other
            ' value, the club globals keep what was loaded before, and with the default tab_cfg
            ' row club_gare is 0.
            If vg_club_gare = 1 Then
                vg_club_name = IIf(IsDBNull(dt_appo.Rows(0).Item("club_name")) = True, "", dt_appo.Rows(0).Item("club_name"))
                vg_club_address = IIf(IsDBNull(dt_appo.Rows(0).Item("club_address")) = True, "", dt_appo.Rows(0).Item("club_address"))
                vg_club_logo = IIf(IsDBNull(dt_appo.Rows(0).Item("club_logo")) = True, "", dt_appo.Rows(0).Item("club_logo"))
                vg_club_logo_fed = IIf(IsDBNull(dt_appo.Rows(0).Item("club_logo_fed")) = True, "", dt_appo.Rows(0).Item("club_logo_fed"))
                vg_club_nazione = IIf(IsDBNull(dt_appo.Rows(0).Item("club_nazione")) = True, "", dt_appo.Rows(0).Item("club_nazione"))
                vg_club_code = IIf(IsDBNull(dt_appo.Rows(0).Item("club_code")) = True, "", dt_appo.Rows(0).Item("club_code"))
            End If

            ' tipo_team gets the same null-to-0 rule as the fields above, written as an If block.
            If IsDBNull(dt_appo.Rows(0).Item("tipo_team")) = True Then
                vg_tipo_team = 0
            Else
                vg_tipo_team = dt_appo.Rows(0).Item("tipo_team")
            End If

            ' The scrolling start field defaults to 1 when null.
            vg_campo_iniziale_scorrere = IIf(IsDBNull(dt_appo.Rows(0).Item("campo_iniziale_scorrere")) = True, 1, dt_appo.Rows(0).Item("campo_iniziale_scorrere"))

            ' vg_ddg is shown as characters 1-2, 3-4 and 5-8 joined by slashes, followed by the
            ' description. Mid returns an empty string past the end of the text, so an empty day
            ' shows just the two slashes.
            epmenu.SetText(Resources.Master.Resources.stringhe.epmenu_datagare + Mid(vg_ddg, 1, 2) + "/" + Mid(vg_ddg, 3, 2) + "/" + Mid(vg_ddg, 5, 4) + " - " + vg_desgara)
            epmenu.Setlog(Resources.Master.Resources.stringhe.epmenu_datagare + Mid(vg_ddg, 1, 2) + "/" + Mid(vg_ddg, 3, 2) + "/" + Mid(vg_ddg, 5, 4) + " - " + vg_desgara)
        End If

    End Sub


    ''' <summary>
    ''' salvo dati gara selezionata
    ''' </summary>
    ''' <remarks></remarks>
    Sub salvo_gara(ht As Hashtable)

        ' Saves the competition. When vg_gara_sel is above 0, the ht keys become an UPDATE of that
        ' tab_gare row, built as in aggiorna_tab_cfg. When it is 0, the contents of ht are
        ' ignored, and a new row is inserted straight from the globals: text values as parameters,
        ' numbers written into the SQL. ht must still be non-empty for either branch to run.
        If ht.Count > 0 Then
            Dim Update As String = "UPDATE tab_gare SET "
            Dim InsertBase As String
            Dim parametriInsert As New List(Of SqlCeParameter)
            ' If(x, "") turns a Nothing string into an empty string, so every insert parameter has
            ' a value.
            parametriInsert.Add(New SqlCeParameter("@desgara", If(vg_desgara, "")))
            parametriInsert.Add(New SqlCeParameter("@discipline_atene", If(vg_discipline_atene, "")))
            parametriInsert.Add(New SqlCeParameter("@discipline", If(vg_discipline, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor1", If(vg_club_sponsor1, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor2", If(vg_club_sponsor2, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor3", If(vg_club_sponsor3, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor4", If(vg_club_sponsor4, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor5", If(vg_club_sponsor5, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor6", If(vg_club_sponsor6, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor7", If(vg_club_sponsor7, "")))
            parametriInsert.Add(New SqlCeParameter("@sponsor8", If(vg_club_sponsor8, "")))
            ' The club columns are added to the insert only when vg_club_gare is not 0. club_code,
            ' tipo_team, sponsor_all_InOne and mostra_premi are not part of either insert and
            ' reach tab_gare only through the update path.
            If vg_club_gare = 0 Then
                InsertBase = "INSERT INTO tab_gare (giorni, n_piatt_individuali, n_piatt_serie, desgara, cod_iscr, cod_team, discipline_atene, discipline, tipo_forma_squadre, campo1, campo2, campo3, campo4, campo5, campo6, campo7, campo8, campo9, campo10, campo11, campo12, tipo_odt, tipo_gara, campo_rif, tipo_vis, tir_squadra_2013, tir_squadra_2013_pome, sponsor1, sponsor2,sponsor3, sponsor4, sponsor5, sponsor6, sponsor7, sponsor8, campo_iniziale_scorrere) values (" + vg_giorni.ToString() + ", " + vg_n_piatt_ind.ToString() + ", " + vg_n_piatt_serie.ToString() + ", @desgara, " + vg_eco_iscrizione.ToString() + ", " + vg_cod_team.ToString() + ", @discipline_atene, @discipline, " + vg_tipo_forma_squadre.ToString() + ", " + vg_campo_odt_usato1.ToString() + ", " + vg_campo_odt_usato2.ToString() + ", " + vg_campo_odt_usato3.ToString() + ", " + vg_campo_odt_usato4.ToString() + ", " + vg_campo_odt_usato5.ToString() + ", " + vg_campo_odt_usato6.ToString() + ", " + vg_campo_odt_usato7.ToString() + ", " + vg_campo_odt_usato8.ToString() + ", " + vg_campo_odt_usato9.ToString() + ", " + vg_campo_odt_usato10.ToString() + ", " + vg_campo_odt_usato11.ToString() + ", " + vg_campo_odt_usato12.ToString() + ", " + vg_tipo_odt.ToString() + ", " + vg_tipo_gara.ToString() + ", " + vg_campo_rif.ToString() + ", " + vg_flag_vis.ToString() + ", " + vg_tir_squadra_2013_mattino.ToString() + ", " + vg_tir_squadra_2013_pomeriggio.ToString() + ", @sponsor1, @sponsor2, @sponsor3, @sponsor4, @sponsor5, @sponsor6, @sponsor7, @sponsor8, " + vg_campo_iniziale_scorrere.ToString() + ")"
            Else
                ' These five parameters match the @club_ placeholders that only this second insert
                ' text contains.
                parametriInsert.Add(New SqlCeParameter("@club_name", If(vg_club_name, "")))
                parametriInsert.Add(New SqlCeParameter("@club_address", If(vg_club_address, "")))
                parametriInsert.Add(New SqlCeParameter("@club_logo", If(vg_club_logo, "")))
                parametriInsert.Add(New SqlCeParameter("@club_logo_fed", If(vg_club_logo_fed, "")))
                parametriInsert.Add(New SqlCeParameter("@club_nazione", If(vg_club_nazione, "")))
                InsertBase = "INSERT INTO tab_gare (giorni, n_piatt_individuali, n_piatt_serie, desgara, cod_iscr, cod_team, discipline_atene, discipline, tipo_forma_squadre, campo1, campo2, campo3, campo4, campo5, campo6, campo7, campo8, campo9, campo10, campo11, campo12, tipo_odt, tipo_gara, campo_rif, tipo_vis, tir_squadra_2013, tir_squadra_2013_pome, sponsor1, sponsor2,sponsor3, sponsor4, sponsor5, sponsor6, sponsor7, sponsor8, club_name, club_address, club_logo, club_logo_fed, club_nazione, campo_iniziale_scorrere) values (" + vg_giorni.ToString() + ", " + vg_n_piatt_ind.ToString() + ", " + vg_n_piatt_serie.ToString() + ", @desgara, " + vg_eco_iscrizione.ToString() + ", " + vg_cod_team.ToString() + ", @discipline_atene, @discipline, " + vg_tipo_forma_squadre.ToString() + ", " + vg_campo_odt_usato1.ToString() + ", " + vg_campo_odt_usato2.ToString() + ", " + vg_campo_odt_usato3.ToString() + ", " + vg_campo_odt_usato4.ToString() + ", " + vg_campo_odt_usato5.ToString() + ", " + vg_campo_odt_usato6.ToString() + ", " + vg_campo_odt_usato7.ToString() + ", " + vg_campo_odt_usato8.ToString() + ", " + vg_campo_odt_usato9.ToString() + ", " + vg_campo_odt_usato10.ToString() + ", " + vg_campo_odt_usato11.ToString() + ", " + vg_campo_odt_usato12.ToString() + ", " + vg_tipo_odt.ToString() + ", " + vg_tipo_gara.ToString() + ", " + vg_campo_rif.ToString() + ", " + vg_flag_vis.ToString() + ", " + vg_tir_squadra_2013_mattino.ToString() + ", " + vg_tir_squadra_2013_pomeriggio.ToString() + ", @sponsor1, @sponsor2, @sponsor3, @sponsor4, @sponsor5, @sponsor6, @sponsor7, @sponsor8, @club_name, @club_address, @club_logo, @club_logo_fed, @club_nazione, " + vg_campo_iniziale_scorrere.ToString() + ")"
            End If


            Dim values As String = String.Empty
            ' The update touches only the row of the selected competition.
            Dim where As String = " Where ID= " + vg_gara_sel.ToString()
            Dim parametriUpdate As New List(Of SqlCeParameter)
            For Each key As String In ht.Keys
                Dim nomeParametro As String = "@p" & parametriUpdate.Count.ToString()
                values += key & "=" & nomeParametro & ","
                ' As in aggiorna_tab_cfg, a Nothing value is sent as DBNull and the placeholders
                ' count up from @p0.
                parametriUpdate.Add(New SqlCeParameter(nomeParametro, If(ht.Item(key), DBNull.Value)))
            Next

            If values.Trim().EndsWith(",") Then values = values.Substring(0, values.Length - 1)

            Dim b As String = ""

            ' vg_gara_sel decides between update and insert; the matching parameter list is
            ' attached below under the same test.
            If vg_gara_sel > 0 Then b = Update + values + where
            If vg_gara_sel = 0 Then b = InsertBase

            Dim sqlInsert As New SqlCeCommand(b, connessione_db)
            ' Only the list belonging to the chosen statement is attached, so the insert
            ' placeholders never meet the @pN parameters.
            If vg_gara_sel > 0 Then sqlInsert.Parameters.AddRange(parametriUpdate.ToArray())
            If vg_gara_sel = 0 Then sqlInsert.Parameters.AddRange(parametriInsert.ToArray())
            Using sqlInsert
                Try
                    ' The new row's ID is not read back, so after an insert vg_gara_sel stays 0
                    ' until another part of the program selects the row.
                    sqlInsert.ExecuteReader()
                Catch ex As Exception
                    ' A failure is logged with the statement and shown, not rethrown.
                    log.Error(b, ex)
                    MessageBox.Show(ex.Message)
                End Try
            End Using



        End If

    End Sub

    ''' <summary>
    ''' Member names are the tab_gare column names HT_salva_gara writes through the update path of
    ''' salvo_gara.
    ''' </summary>
    Enum ConfigSalvaGara
        GIORNI
        N_PIATT_INDIVIDUALI
        N_PIATT_SERIE
        DESGARA
        COD_ISCR
        COD_TEAM
        DISCIPLINE_ATENE
        DISCIPLINE
        TIPO_FORMA_SQUADRE
        CAMPO1
        CAMPO2
        CAMPO3
        CAMPO4
        CAMPO5
        CAMPO6
        CAMPO7
        CAMPO8
        CAMPO9
        CAMPO10
        CAMPO11
        CAMPO12
        TIPO_ODT
        TIPO_GARA
        CAMPO_RIF
        TIPO_VIS
        TIR_SQUADRA_2013
        TIR_SQUADRA_2013_POME
        SPONSOR1
        SPONSOR2
        SPONSOR3
        SPONSOR4
        SPONSOR5
        SPONSOR6
        SPONSOR7
        SPONSOR8
        CLUB_NAME
        CLUB_ADDRESS
        CLUB_LOGO
        CLUB_LOGO_FED
        CLUB_NAZIONE
        CAMPO_INIZIALE_SCORRERE
        CLUB_CODE
        TIPO_TEAM
        SPONSOR_ALL_INONE
        MOSTRA_PREMI
    End Enum

    ''' <summary>
    ''' Snapshot of every competition global for salvo_gara. The club columns are included whatever
    ''' vg_club_gare holds, so an update always rewrites them with the current vg_club_ values.
    ''' </summary>
    Function HT_salva_gara() As Hashtable
        Dim ht As New Hashtable
        ht.Add(ConfigSalvaGara.GIORNI.ToString(), vg_giorni)
        ht.Add(ConfigSalvaGara.N_PIATT_INDIVIDUALI.ToString(), vg_n_piatt_ind)
        ht.Add(ConfigSalvaGara.N_PIATT_SERIE.ToString(), vg_n_piatt_serie)
        ht.Add(ConfigSalvaGara.DESGARA.ToString(), vg_desgara)
        ht.Add(ConfigSalvaGara.COD_ISCR.ToString(), vg_eco_iscrizione)
        ht.Add(ConfigSalvaGara.COD_TEAM.ToString(), vg_cod_team)
        ht.Add(ConfigSalvaGara.DISCIPLINE_ATENE.ToString(), vg_discipline_atene)
        ht.Add(ConfigSalvaGara.DISCIPLINE.ToString(), vg_discipline)
        ht.Add(ConfigSalvaGara.TIPO_FORMA_SQUADRE.ToString(), vg_tipo_forma_squadre)
        ht.Add(ConfigSalvaGara.CAMPO1.ToString(), vg_campo_odt_usato1)
        ht.Add(ConfigSalvaGara.CAMPO2.ToString(), vg_campo_odt_usato2)
        ht.Add(ConfigSalvaGara.CAMPO3.ToString(), vg_campo_odt_usato3)
        ht.Add(ConfigSalvaGara.CAMPO4.ToString(), vg_campo_odt_usato4)
        ht.Add(ConfigSalvaGara.CAMPO5.ToString(), vg_campo_odt_usato5)
        ht.Add(ConfigSalvaGara.CAMPO6.ToString(), vg_campo_odt_usato6)
        ht.Add(ConfigSalvaGara.CAMPO7.ToString(), vg_campo_odt_usato7)
        ht.Add(ConfigSalvaGara.CAMPO8.ToString(), vg_campo_odt_usato8)
        ht.Add(ConfigSalvaGara.CAMPO9.ToString(), vg_campo_odt_usato9)
        ht.Add(ConfigSalvaGara.CAMPO10.ToString(), vg_campo_odt_usato10)
        ht.Add(ConfigSalvaGara.CAMPO11.ToString(), vg_campo_odt_usato11)
        ht.Add(ConfigSalvaGara.CAMPO12.ToString(), vg_campo_odt_usato12)
        ht.Add(ConfigSalvaGara.TIPO_ODT.ToString(), vg_tipo_odt)
        ht.Add(ConfigSalvaGara.TIPO_GARA.ToString(), vg_tipo_gara)
        ht.Add(ConfigSalvaGara.CAMPO_RIF.ToString(), vg_campo_rif)
        ht.Add(ConfigSalvaGara.TIPO_VIS.ToString(), vg_flag_vis)
        ht.Add(ConfigSalvaGara.TIR_SQUADRA_2013.ToString(), vg_tir_squadra_2013_mattino)
        ht.Add(ConfigSalvaGara.TIR_SQUADRA_2013_POME.ToString(), vg_tir_squadra_2013_pomeriggio)
        ht.Add(ConfigSalvaGara.SPONSOR1.ToString(), vg_club_sponsor1)
        ht.Add(ConfigSalvaGara.SPONSOR2.ToString(), vg_club_sponsor2)
        ht.Add(ConfigSalvaGara.SPONSOR3.ToString(), vg_club_sponsor3)
        ht.Add(ConfigSalvaGara.SPONSOR4.ToString(), vg_club_sponsor4)
        ht.Add(ConfigSalvaGara.SPONSOR5.ToString(), vg_club_sponsor5)
        ht.Add(ConfigSalvaGara.SPONSOR6.ToString(), vg_club_sponsor6)
        ht.Add(ConfigSalvaGara.SPONSOR7.ToString(), vg_club_sponsor7)
        ht.Add(ConfigSalvaGara.SPONSOR8.ToString(), vg_club_sponsor8)
        ht.Add(ConfigSalvaGara.CLUB_NAME.ToString(), vg_club_name)
        ht.Add(ConfigSalvaGara.CLUB_ADDRESS.ToString(), vg_club_address)
        ht.Add(ConfigSalvaGara.CLUB_LOGO.ToString(), vg_club_logo)
        ht.Add(ConfigSalvaGara.CLUB_LOGO_FED.ToString(), vg_club_logo_fed)
        ht.Add(ConfigSalvaGara.CLUB_NAZIONE.ToString(), vg_club_nazione)
        ht.Add(ConfigSalvaGara.CAMPO_INIZIALE_SCORRERE.ToString(), vg_campo_iniziale_scorrere)
        ht.Add(ConfigSalvaGara.CLUB_CODE.ToString(), vg_club_code)
        ht.Add(ConfigSalvaGara.TIPO_TEAM.ToString(), vg_tipo_team)
        ht.Add(ConfigSalvaGara.SPONSOR_ALL_INONE.ToString(), vg_sponsor_all_InOne)
        ht.Add(ConfigSalvaGara.MOSTRA_PREMI.ToString(), vg_mostra_premi_class)
        Return ht
    End Function


    ''' <summary>
    ''' Inserts one tab_cfg row with fixed defaults and riga_buona 1, the flag aggiorna_tab_cfg
    ''' updates by. Values are matched to columns only by position, so adding a column means adding
    ''' its value at the same place in the values list.
    ''' </summary>
    Sub creo_tab_cfg_default()

        Dim params As New U_OpenDB.parametri_operate_db
        ' Examples of defaults: port 0, baud 9600, language 2, field values 1000000000, every
        ' batteria_corrente 1, sius_port 100, n_campi 3, eight empty field names, valuta EUR, ddg
        ' 00000000, 1900 for every age limit from JUNM_min to SVT_max, start 8:00, heat duration
        ' 30, csid null and club_gare 0. The logo path is built from the current working
        ' directory.
        params.query_operate = "" + _
                                "INSERT INTO tab_cfg (porta, porta2, baud, lingua, gestigare, " + _
                                "campo1, campo2, campo3, campo4, campo5, campo6, campo7, campo8, campo9, campo10, campo11, campo12, club_code, club_name, club_address, club_logo, riga_buona, " + _
                                "batteria_corrente1, batteria_corrente2, batteria_corrente3, " + _
                                "batteria_corrente4, batteria_corrente5, batteria_corrente6, batteria_corrente7, " + _
                                "batteria_corrente8, batteria_corrente9, batteria_corrente10, batteria_corrente11, batteria_corrente12,dir_ep0001, config_campi, " + _
                                "sius_port, sius_ip, sius_connect,mon_rete, mon_rete1, mon_rete2, mon_rete3, mon_rete4, n_campi, nome_campo1, nome_campo2, nome_campo3, nome_campo4, nome_campo5, nome_campo6, nome_campo7, nome_campo8, separatore, valuta, " + _
                                "result_man_auto,gara_sel, ddg, lett_num, club_nazione, club_logo_fed, JUNM_min, " + _
                                "JUNM_max, JUNW_min, JUNW_max, LAD_min, LAD_max, " + _
                                "SEN_min, SEN_max, VET_min, VET_max, SVT_min, SVT_max, " + _
                                "ora_inizio_h, ora_inizio_m, durata_batteria, squadre_man_auto, " + _
                                "csid, tiratori1, tiratori2, tiratori3, tiratori4, tiratori5, tiratori6, mon_rete5, mon_rete6, mon_class_auto, mon_class_pc_5, club_gare, club_logo_fed_inter, tipo_logo_fed_inter) values " + _
                                "(" + 0.ToString + ", " + _
                                       0.ToString + ", " + _
                                       9600.ToString + ", " + _
                                       2.ToString + ", " + _
                                       0.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       1000000000.ToString + ", " + _
                                       "'PG01', " + _
                                       "'Multi-Pull', " + _
                                       "'Via Esempio, 1 - Esempio', " + _
                                       "'" + IO.Directory.GetCurrentDirectory() + "/Media/Logo/logo.png', " + _
                                       1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        1.ToString + ", " + _
                                        "'Multipull', " + _
                                        0.ToString + ", " + _
                                        100.ToString + ", " + _
                                        "'127.0.0.1', " + _
                                        0.ToString + ", " + _
                                        0.ToString + "," + _
                                        "'192.168.1.30','192.168.1.40','127.0.0.1','192.168.240.1', " + _
                                        3.ToString + ", " + _
                                        "'" + "','" + "','" + "','" + "','" + "','" + "','" + "','" + "'," + _
                                        0.ToString + ", " + _
                                        "'EUR', " + _
                                        0.ToString + ", " + _
                                        0.ToString + ", " + _
                                        "'00000000', " + _
                                        0.ToString + ", " + _
                                        "'ITA','" + "', " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        1900.ToString + ", " + _
                                        8.ToString + ", " + _
                                        0.ToString + ", " + _
                                        30.ToString + ", " + _
                                        0.ToString + "," + _
                                        "null,'1','1;3','1;3;5','1;3;5;6','1;2;3;4;5','1;2;3;4;5;6'," + _
                                        0.ToString + "," + _
                                        0.ToString + "," + _
                                        0.ToString + "," + _
                                        0.ToString + "," + _
                                        0.ToString + ",'" + "'," + _
                                        0.ToString + ")"

        ' Run through U_OpenDB like the other fixed statements; nothing is read back.
        U_OpenDB.operate_db_multi(params)

    End Sub
    ''' <summary>
    ''' reset db
    ''' </summary>
    ''' <remarks></remarks>
    Sub restore(ByVal tipo As String)
        ' Clears the database after a Yes on a warning box whose default button is No. tutto
        ' empties every listed table, tab_cfg included, and then rebuilds schemes, criteria and
        ' the default configuration. gare keeps configuration, the shooter archive, team and prize
        ' setups and records, and only clears csid. Any other value picks neither message, yet on
        ' Yes still clears the tables common to both modes. Afterwards the day is cleared, the
        ' shared tables are rebuilt and the field grids refreshed.
        Dim messaggio
        If tipo = "tutto" Then messaggio = Resources.Master.Resources.stringhe.F_Setup_msg1
        If tipo = "gare" Then messaggio = Resources.Master.Resources.stringhe.F_Setup_msg3

        ' Choosing No ends the method without touching the database or the screen.
        Dim a = MsgBox(messaggio, MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2, "Warning ! Data Base Reset")
            If a = MsgBoxResult.Yes Then
                Dim app_param_db As New U_OpenDB.parametri_operate_db

                ' app_param_db is reused for every delete below; only its query text changes
                ' between calls.
                app_param_db.query_operate = "DELETE FROM tab_blink"
                U_OpenDB.operate_db_multi(app_param_db)

                If tipo = "tutto" Then
                    ' tab_cfg is emptied only in tutto mode; its default row comes back through
                    ' creo_tab_cfg_default near the end.
                    app_param_db.query_operate = "DELETE FROM tab_cfg"
                    U_OpenDB.operate_db_multi(app_param_db)

                    Try
                        ' After each delete, the identity of ID is restarted at 1, so new rows are
                        ' numbered from 1 again. A failure shows a message and the reset continues
                        ' with the next table.
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_cfg ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try
                End If

                ' The tables cleared outside the tutto checks are emptied in both modes.
                app_param_db.query_operate = "DELETE FROM tab_classifiche"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_classifiche ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_ep_buffer"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_ep_nomi"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_ep_nomi ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_ep_risultati"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_ep_risultati ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                ' tab_FGS1 is kept in gare mode.
                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_FGS1"
                    U_OpenDB.operate_db_multi(app_param_db)
                End If

                app_param_db.query_operate = "DELETE FROM tab_gare"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_gare_classifica"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_classifica ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                ' Prize lists, classification types, criteria and special criteria survive a gare
                ' reset; only tutto clears them.
                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_gare_classifiche_premi"
                    U_OpenDB.operate_db_multi(app_param_db)

                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_classifiche_premi ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try

                    app_param_db.query_operate = "DELETE FROM tab_gare_classifiche_tipo"
                    U_OpenDB.operate_db_multi(app_param_db)

                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_classifiche_tipo ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try

                    app_param_db.query_operate = "DELETE FROM tab_gare_criteri"
                    U_OpenDB.operate_db_multi(app_param_db)

                    app_param_db.query_operate = "DELETE FROM tab_gare_criterio_speciale"
                    U_OpenDB.operate_db_multi(app_param_db)
                End If

                app_param_db.query_operate = "DELETE FROM tab_gare_giorni"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_giorni ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_gare_iscrizioni"
                    U_OpenDB.operate_db_multi(app_param_db)
                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_iscrizioni ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try

                End If


                app_param_db.query_operate = "DELETE FROM tab_gare_mixteam"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_gare_online"
                U_OpenDB.operate_db_multi(app_param_db)


                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_gare_records"
                    U_OpenDB.operate_db_multi(app_param_db)

                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_records ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try
                End If

                app_param_db.query_operate = "DELETE FROM tab_gare_schemi"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_gare_serie"
                U_OpenDB.operate_db_multi(app_param_db)

                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_gare_team"
                    U_OpenDB.operate_db_multi(app_param_db)
                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_gare_team ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try
                End If

                app_param_db.query_operate = "DELETE FROM tab_gare_team_speciali"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_iscriz_team"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_monitor"
                U_OpenDB.operate_db_multi(app_param_db)


                app_param_db.query_operate = "DELETE FROM tab_odt"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_odt ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_odt_scorrere"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_parata"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_premi_riservati"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_risultati"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_risultati ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_squadre"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_squadre ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_squadre_inviate"
                U_OpenDB.operate_db_multi(app_param_db)

                ' Two more tables and one identity restart, in tutto mode only.
                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_tab_098TBH36"
                    U_OpenDB.operate_db_multi(app_param_db)

                    app_param_db.query_operate = "DELETE FROM tab_tab_098TBH54"
                    U_OpenDB.operate_db_multi(app_param_db)

                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_tab_098TBH54 ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try
                End If

                app_param_db.query_operate = "DELETE FROM tab_tiratori"
                U_OpenDB.operate_db_multi(app_param_db)

                Try
                    Dim cmd As New SqlCeCommand("ALTER TABLE tab_tiratori ALTER COLUMN ID Identity (1, 1)", connessione_db)
                    cmd.ExecuteNonQuery()
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally

                End Try

                app_param_db.query_operate = "DELETE FROM tab_tiratori_mix"
                U_OpenDB.operate_db_multi(app_param_db)

                app_param_db.query_operate = "DELETE FROM tab_web"
                U_OpenDB.operate_db_multi(app_param_db)

                ' The shooter archive is cleared only in tutto mode, followed by the steps that
                ' refill default data.
                If tipo = "tutto" Then
                    app_param_db.query_operate = "DELETE FROM tab_tiratori_db"
                    U_OpenDB.operate_db_multi(app_param_db)
                    Try
                        Dim cmd As New SqlCeCommand("ALTER TABLE tab_tiratori_db ALTER COLUMN ID Identity (1, 1)", connessione_db)
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message, "DBCC Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Finally

                    End Try

                    ' Reloads tab_schemi_compak from Compak.csv beside the executable.
                    setto_schemi_compak()

                    ' For n from 1 to 8, appo_num is set and the form's dt_criteri is loaded
                    ' before setup_criteri is called; that order matters because setup_criteri is
                    ' handed the table just loaded. Right after the delete above, each query
                    ' returns no rows.
                    For i As Integer = 1 To 8
                        appo_num = i
                        F_G_Gare_catqua.dt_criteri = U_OpenDB.GetTable("SELECT * FROM tab_gare_criteri WHERE n = " + appo_num.ToString)
                        F_G_Gare_catqua.setup_criteri()
                    Next

                    Dim params As New U_OpenDB.parametri_operate_db
                    ' Restores the default tab_cfg row, so later settings saves find a riga_buona
                    ' row again.
                    creo_tab_cfg_default()

                End If

                ' In gare mode only the session id is cleared; every other setting is kept.
                If tipo = "gare" Then
                    app_param_db.query_operate = "update tab_cfg set csid = null"
                    U_OpenDB.operate_db_multi(app_param_db)
                End If

                ' With the day cleared, setto_giorno rebuilds the shared tables from the emptied
                ' database and selects a competition again.
                vg_ddg = ""
                setto_giorno()

                ' Fields 1 and 2 are refreshed in every case; the others depend on vg_n_campi: 3-4
                ' above 0, 5-6 above 1, 7-8 above 3, 9-12 above 4. Example: n_campi 3 refreshes
                ' fields 1 to 6. vg_n_campi is the value already in memory, not reread from the
                ' new default row.
                epmenu.C_Maschera_Campo1.aggiorna_tutto_griglia()
                epmenu.C_Maschera_Campo2.aggiorna_tutto_griglia()

                If vg_n_campi > 0 Then
                    epmenu.C_Maschera_Campo3.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 0 Then
                    epmenu.C_Maschera_Campo4.aggiorna_tutto_griglia()
                End If


                If vg_n_campi > 1 Then
                    epmenu.C_Maschera_Campo5.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 1 Then
                    epmenu.C_Maschera_Campo6.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 3 Then
                    epmenu.C_Maschera_Campo7.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 3 Then
                    epmenu.C_Maschera_Campo8.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo9.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo10.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo11.aggiorna_tutto_griglia()
                End If

                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo12.aggiorna_tutto_griglia()
                End If

                ' A second pass calls aggiorna_griglia(0) on the same fields, under the same
                ' vg_n_campi thresholds.
                epmenu.C_Maschera_Campo1.aggiorna_griglia(0)
                epmenu.C_Maschera_Campo2.aggiorna_griglia(0)

                If vg_n_campi > 0 Then
                    epmenu.C_Maschera_Campo3.aggiorna_griglia(0)
                End If
                If vg_n_campi > 0 Then
                    epmenu.C_Maschera_Campo4.aggiorna_griglia(0)
                End If

                If vg_n_campi > 1 Then
                    epmenu.C_Maschera_Campo5.aggiorna_griglia(0)
                End If
                If vg_n_campi > 1 Then
                    epmenu.C_Maschera_Campo6.aggiorna_griglia(0)
                End If

                If vg_n_campi > 3 Then
                    epmenu.C_Maschera_Campo7.aggiorna_griglia(0)
                End If
                If vg_n_campi > 3 Then
                    epmenu.C_Maschera_Campo8.aggiorna_griglia(0)
                End If

                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo9.aggiorna_griglia(0)
                End If
                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo10.aggiorna_griglia(0)
                End If

                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo11.aggiorna_griglia(0)
                End If
                If vg_n_campi > 4 Then
                    epmenu.C_Maschera_Campo12.aggiorna_griglia(0)
                End If

                ' flag_para is set and epmenu's Timer1 started as the last steps, after all grids
                ' are refreshed.
                flag_para = 1
                epmenu.Timer1.Enabled = True
            End If
    End Sub

    ''' <summary>
    ''' Replaces tab_schemi_compak with the rows of Compak.csv from the application folder. The
    ''' header must contain every column named below, because a missing name makes the row indexer
    ''' throw. An empty CSV leaves the table untouched, since the delete runs only when rows were
    ''' read.
    ''' </summary>
    Sub setto_schemi_compak()

        Dim file As String = AppDomain.CurrentDomain.BaseDirectory + "Compak.csv"

        If Not String.IsNullOrEmpty(file) Then
            ' The path comes from the application base directory, not the working directory, so it
            ' does not depend on where the program was started.
            Dim appoDT As DataTable = CsvUtil.GetTableFromCSV(IO.Path.Combine(file))
            If appoDT.Rows.Count > 0 Then

                Dim app_param_db As New U_OpenDB.parametri_operate_db
                ' The old schemes are deleted only after the CSV has produced rows.
                app_param_db.query_operate = "DELETE FROM tab_schemi_compak"
                U_OpenDB.operate_db_multi(app_param_db)

                Dim query_param_db As New U_OpenDB.parametri_operate_db
                ' One insert per CSV row, reusing query_param_db and changing only its text.
                For code As Integer = 0 To appoDT.Rows.Count - 1
                    ' piattello1 to piattello25 and descrizione are written as quoted text; codice
                    ' and tipo_lancio1 to tipo_lancio25 go in unquoted, so those CSV cells must
                    ' hold numeric text.
                    query_param_db.query_operate = "" & _
                                           "INSERT INTO tab_schemi_compak " & _
                                           "(piattello1, piattello2, piattello3, piattello4, piattello5, " & _
                                           "piattello6, piattello7, piattello8, piattello9, piattello10, " & _
                                           "piattello11, piattello12, piattello13, piattello14, piattello15, " & _
                                           "piattello16, piattello17, piattello18, piattello19, piattello20, " & _
                                           "piattello21, piattello22, piattello23, piattello24, piattello25, " & _
                                           "descrizione, codice, tipo_lancio1, tipo_lancio2, tipo_lancio3, tipo_lancio4, tipo_lancio5, " & _
                                           "tipo_lancio6, tipo_lancio7, tipo_lancio8, tipo_lancio9, tipo_lancio10, " & _
                                           "tipo_lancio11, tipo_lancio12, tipo_lancio13, tipo_lancio14, tipo_lancio15, " & _
                                           "tipo_lancio16, tipo_lancio17, tipo_lancio18, tipo_lancio19, tipo_lancio20, " & _
                                           "tipo_lancio21, tipo_lancio22, tipo_lancio23, tipo_lancio24, tipo_lancio25" & _
                                           ") values ('" & appoDT.Rows(code)("piattello1") & "', '" & appoDT.Rows(code)("piattello2") & "', '" & appoDT.Rows(code)("piattello3") & "', '" & appoDT.Rows(code)("piattello4") & "', '" & appoDT.Rows(code)("piattello5") & "', " & _
                                           "'" & appoDT.Rows(code)("piattello6") & "', '" & appoDT.Rows(code)("piattello7") & "', '" & appoDT.Rows(code)("piattello8") & "', '" & appoDT.Rows(code)("piattello9") & "', '" & appoDT.Rows(code)("piattello10") & "', " & _
                                           "'" & appoDT.Rows(code)("piattello11") & "', '" & appoDT.Rows(code)("piattello12") & "', '" & appoDT.Rows(code)("piattello13") & "', '" & appoDT.Rows(code)("piattello14") & "', '" & appoDT.Rows(code)("piattello15") & "', " & _
                                           "'" & appoDT.Rows(code)("piattello16") & "', '" & appoDT.Rows(code)("piattello17") & "', '" & appoDT.Rows(code)("piattello18") & "', '" & appoDT.Rows(code)("piattello19") & "', '" & appoDT.Rows(code)("piattello20") & "', " & _
                                           "'" & appoDT.Rows(code)("piattello21") & "', '" & appoDT.Rows(code)("piattello22") & "', '" & appoDT.Rows(code)("piattello23") & "', '" & appoDT.Rows(code)("piattello24") & "', '" & appoDT.Rows(code)("piattello25") & "', '" & appoDT.Rows(code)("descrizione") & "', " & _
                                           "" & appoDT.Rows(code)("codice") & ", " & appoDT.Rows(code)("tipo_lancio1") & ", " & appoDT.Rows(code)("tipo_lancio2") & ", " & appoDT.Rows(code)("tipo_lancio3") & ", " & appoDT.Rows(code)("tipo_lancio4") & ", " & appoDT.Rows(code)("tipo_lancio5") & ", " & appoDT.Rows(code)("tipo_lancio6") & ", " & appoDT.Rows(code)("tipo_lancio7") & ", " & appoDT.Rows(code)("tipo_lancio8") & ", " & appoDT.Rows(code)("tipo_lancio9") & ", " & appoDT.Rows(code)("tipo_lancio10") & ", " & _
                                           "" & appoDT.Rows(code)("tipo_lancio11") & ", " & appoDT.Rows(code)("tipo_lancio12") & ", " & appoDT.Rows(code)("tipo_lancio13") & ", " & appoDT.Rows(code)("tipo_lancio14") & ", " & appoDT.Rows(code)("tipo_lancio15") & ", " & appoDT.Rows(code)("tipo_lancio16") & ", " & appoDT.Rows(code)("tipo_lancio17") & ", " & appoDT.Rows(code)("tipo_lancio18") & ", " & appoDT.Rows(code)("tipo_lancio19") & ", " & appoDT.Rows(code)("tipo_lancio20") & ", " & appoDT.Rows(code)("tipo_lancio21") & ", " & appoDT.Rows(code)("tipo_lancio22") & ", " & appoDT.Rows(code)("tipo_lancio23") & ", " & appoDT.Rows(code)("tipo_lancio24") & ", " & appoDT.Rows(code)("tipo_lancio25") & ")"
                    U_OpenDB.operate_db_multi(query_param_db)

                Next

            End If
        End If
    End Sub


    ''' <summary>
    ''' Replaces tab_schemi_trap with the rows of Trap.csv, in the same way as setto_schemi_compak.
    ''' The header must contain every column named below, because a missing name makes the row
    ''' indexer throw. An empty CSV leaves the table as it was.
    ''' </summary>
    Sub setto_schemi_trap()
        Dim file As String = AppDomain.CurrentDomain.BaseDirectory + "Trap.csv"

        If Not String.IsNullOrEmpty(file) Then
            Dim appoDT As DataTable = CsvUtil.GetTableFromCSV(IO.Path.Combine(file))
            If appoDT.Rows.Count > 0 Then

                Dim app_param_db As New U_OpenDB.parametri_operate_db
                app_param_db.query_operate = "DELETE FROM tab_schemi_trap"
                U_OpenDB.operate_db_multi(app_param_db)

                Dim query_param_db As New U_OpenDB.parametri_operate_db
                For code As Integer = 0 To appoDT.Rows.Count - 1
                    ' gradi, direzione and altezza 1 to 15 are written as quoted text; n_schema
                    ' goes in unquoted, so that CSV cell must hold numeric text.
                    query_param_db.query_operate = "" & _
                                           "INSERT INTO tab_schemi_trap " & _
                                           "( gradi1, gradi2, gradi3, gradi4, gradi5, " & _
                                           "gradi6, gradi7, gradi8, gradi9, gradi10, " & _
                                           "gradi11, gradi12, gradi13, gradi14, gradi15," & _
                                           "direzione1, direzione2, direzione3, direzione4, direzione5, " & _
                                           "direzione6, direzione7, direzione8, direzione9, direzione10, " & _
                                           "direzione11, direzione12, direzione13, direzione14, direzione15, " & _
                                           "altezza1, altezza2, altezza3, altezza4, altezza5, " & _
                                           "altezza6, altezza7, altezza8, altezza9, altezza10, " & _
                                           "altezza11, altezza12, altezza13, altezza14, altezza15, " & _
                                           "n_schema" & _
                                           ") values ('" & appoDT.Rows(code)("gradi1") & "', '" & appoDT.Rows(code)("gradi2") & "', '" & appoDT.Rows(code)("gradi3") & "', '" & appoDT.Rows(code)("gradi4") & "', '" & appoDT.Rows(code)("gradi5") & "', " & _
                                           "'" & appoDT.Rows(code)("gradi6") & "', '" & appoDT.Rows(code)("gradi7") & "', '" & appoDT.Rows(code)("gradi8") & "', '" & appoDT.Rows(code)("gradi9") & "', '" & appoDT.Rows(code)("gradi10") & "', " & _
                                           "'" & appoDT.Rows(code)("gradi11") & "', '" & appoDT.Rows(code)("gradi12") & "', '" & appoDT.Rows(code)("gradi13") & "', '" & appoDT.Rows(code)("gradi14") & "', '" & appoDT.Rows(code)("gradi15") & "', " & _
                                           "'" & appoDT.Rows(code)("direzione1") & "', '" & appoDT.Rows(code)("direzione2") & "', '" & appoDT.Rows(code)("direzione3") & "', '" & appoDT.Rows(code)("direzione4") & "', '" & appoDT.Rows(code)("direzione5") & "', " & _
                                           "'" & appoDT.Rows(code)("direzione6") & "', '" & appoDT.Rows(code)("direzione7") & "', '" & appoDT.Rows(code)("direzione8") & "', '" & appoDT.Rows(code)("direzione9") & "', '" & appoDT.Rows(code)("direzione10") & "', " & _
                                           "'" & appoDT.Rows(code)("direzione11") & "', '" & appoDT.Rows(code)("direzione12") & "', '" & appoDT.Rows(code)("direzione13") & "', '" & appoDT.Rows(code)("direzione14") & "', '" & appoDT.Rows(code)("direzione15") & "', " & _
                                           "'" & appoDT.Rows(code)("altezza1") & "', '" & appoDT.Rows(code)("altezza2") & "', '" & appoDT.Rows(code)("altezza3") & "', '" & appoDT.Rows(code)("altezza4") & "', '" & appoDT.Rows(code)("altezza5") & "', " & _
                                           "'" & appoDT.Rows(code)("altezza6") & "', '" & appoDT.Rows(code)("altezza7") & "', '" & appoDT.Rows(code)("altezza8") & "', '" & appoDT.Rows(code)("altezza9") & "', '" & appoDT.Rows(code)("altezza10") & "', " & _
                                           "'" & appoDT.Rows(code)("altezza11") & "', '" & appoDT.Rows(code)("altezza12") & "', '" & appoDT.Rows(code)("altezza13") & "', '" & appoDT.Rows(code)("altezza14") & "', '" & appoDT.Rows(code)("altezza15") & "', " & _
                                           "" & appoDT.Rows(code)("n_schema") & ")"
                    U_OpenDB.operate_db_multi(query_param_db)

                Next

            End If
        End If
    End Sub

End Module
