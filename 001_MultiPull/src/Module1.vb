' Holds the program's shared state as public module fields, along with a few helpers that keep
' that state and the database in step. Most fields are configuration values or counters, repeated
' as numbered groups: one per field or monitor. The typed DataTables (ds_…, dt_…) are in-memory
' copies of database tables. The helpers keep these copies aligned with the database.
' insert_squadra writes a tab_squadre row through U_OpenDB, then appends the same row to
' ds_squadre. cancello_squadra_fin_ed_annessi removes the rows for one gara/serie/squadra_F from
' five tables, and from three cached copies. trovo_batteria_corrente turns a field number into one
' of twelve numbered current-round fields.
Imports Multi_Pull
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Data.OleDb
Imports System.ComponentModel.TypeDescriptor
Imports System.Math
Imports System.Data.SqlServerCe
Imports MySql.Data.MySqlClient
Imports Ionic.Zip
Imports System.Reflection
Imports BeldaDexObjectModelSpotLight.Models.online_web
Imports Multi_Pull.proxy
Imports MultiPullObjectModelSpotLight.console
Imports MultiPullObjectModelSpotLight.model

Namespace Global.Multi_Pull
''' <summary>
''' Every member of a Module is shared and can be used unqualified from the rest of the project, so
''' each field below exists once for the whole program. Field initializers run in declaration order
''' the first time the module is touched.
''' </summary>
Module Module1

    Public vg_porta1 As Integer = 4
    Public vg_porta2 As Integer = 5
    Public vg_baud1 As Integer = 9600
    Public vg_lingua As Integer = 1
    Public vg_gestigare As Integer = 0

    Public vg_config_campi As Integer = 0
    Public vg_n_campi As Integer = 4


    ''' <summary>
    ''' These twelve strings have no initializer, so each stays Nothing until assigned. In string
    ''' concatenation Nothing behaves as an empty string, but calling a method on one throws.
    ''' </summary>
    Public vg_campo1 As String
    Public vg_campo2 As String
    Public vg_campo3 As String
    Public vg_campo4 As String
    Public vg_campo5 As String
    Public vg_campo6 As String
    Public vg_campo7 As String
    Public vg_campo8 As String
    Public vg_campo9 As String
    Public vg_campo10 As String
    Public vg_campo11 As String
    Public vg_campo12 As String
    Public vg_sep As Integer = 0

    ''' <summary>
    ''' Three groups of six, with no suffix, suffix 1 and suffix 2, matching the six
    ''' monitorN_abilitato flags below; all start as Nothing.
    ''' </summary>
    Public vg_mon_rete1 As String
    Public vg_mon_rete2 As String
    Public vg_mon_rete3 As String
    Public vg_mon_rete4 As String
    Public vg_mon_rete5 As String
    Public vg_mon_rete6 As String
    Public vg_mon_rete11 As String
    Public vg_mon_rete21 As String
    Public vg_mon_rete31 As String
    Public vg_mon_rete41 As String
    Public vg_mon_rete51 As String
    Public vg_mon_rete61 As String
    Public vg_mon_rete12 As String
    Public vg_mon_rete22 As String
    Public vg_mon_rete32 As String
    Public vg_mon_rete42 As String
    Public vg_mon_rete52 As String
    Public vg_mon_rete62 As String

    Public vg_mon_class_auto As Integer


    Public vg_contatore_timer1_per_class As Integer
    Public vg_contatore_timer1_per_risultati As Integer
    Public vg_aggiorna_class_auto As Integer = 0

    Public vg_tir_squadra_2013_mattino As Integer
    Public vg_tir_squadra_2013_pomeriggio As Integer

    ''' <summary>
    ''' Six flags, one per monitor, all starting at 0.
    ''' </summary>
    Public monitor1_abilitato As Integer = 0
    Public monitor2_abilitato As Integer = 0
    Public monitor3_abilitato As Integer = 0
    Public monitor4_abilitato As Integer = 0
    Public monitor5_abilitato As Integer = 0
    Public monitor6_abilitato As Integer = 0

    Public vg_use_bw_printer As Integer = 1

    Public vedo_12_campi As Integer
    Public vg_valuta As String = "EUR"


    Public vg_result_man_auto As Integer = 1

    Public vg_club_name As String = "BeldaDex Club"
    Public vg_club_address As String = "Piazza Esempio, 10 - Paese (XY)"
    Public vg_club_logo As String
    Public vg_club_code As String
    Public vg_club_logo_fed As String
    Public vg_club_logo_fed_intern As String
    Public vg_tipo_logo_fed_inter As Integer

    Public vg_club_nazione As String
    Public vg_club_gare As Integer


    Public vg_club_sponsor1 As String
    Public vg_club_sponsor2 As String
    Public vg_club_sponsor3 As String
    Public vg_club_sponsor4 As String
    Public vg_club_sponsor5 As String
    Public vg_club_sponsor6 As String

    Public vg_club_sponsor7 As String
    Public vg_club_sponsor8 As String



    ''' <summary>
    ''' Twelve per-field counters, all starting at 1. trovo_batteria_corrente reads them by field
    ''' number through a Select Case, so adding a thirteenth field also needs a new Case there.
    ''' </summary>
    Public vg_batteria_corrente1 As Integer = 1
    Public vg_batteria_corrente2 As Integer = 1
    Public vg_batteria_corrente3 As Integer = 1
    Public vg_batteria_corrente4 As Integer = 1
    Public vg_batteria_corrente5 As Integer = 1
    Public vg_batteria_corrente6 As Integer = 1
    Public vg_batteria_corrente7 As Integer = 1
    Public vg_batteria_corrente8 As Integer = 1
    Public vg_batteria_corrente9 As Integer = 1
    Public vg_batteria_corrente10 As Integer = 1
    Public vg_batteria_corrente11 As Integer = 1
    Public vg_batteria_corrente12 As Integer = 1

    Public vg_squadre_man_auto As Integer = 0

    Public vg_gara_sel As Integer

    ''' <summary>
    ''' Created when the module initializes, so it is never Nothing, only empty until rows are
    ''' added.
    ''' </summary>
    Public dt_gare_ddg As New DataSet_mp.dt_gare_ddgDataTable
    Public vg_ddg As String

    Public vg_lett_num As Integer = 0

    ''' <summary>
    ''' Unlike vg_campo1..12, these all start as "", so they can be concatenated or compared without
    ''' a Nothing check.
    ''' </summary>
    Public vg_nome_campo1 As String = ""
    Public vg_nome_campo2 As String = ""
    Public vg_nome_campo3 As String = ""
    Public vg_nome_campo4 As String = ""
    Public vg_nome_campo5 As String = ""
    Public vg_nome_campo6 As String = ""
    Public vg_nome_campo7 As String = ""
    Public vg_nome_campo8 As String = ""
    Public vg_nome_campo9 As String = ""
    Public vg_nome_campo100 As String = ""
    Public vg_nome_campo110 As String = ""
    Public vg_nome_campo120 As String = ""
    Public vg_nome_campo11 As String = ""
    Public vg_nome_campo21 As String = ""
    Public vg_nome_campo31 As String = ""
    Public vg_nome_campo41 As String = ""
    Public vg_nome_campo51 As String = ""
    Public vg_nome_campo61 As String = ""
    Public vg_nome_campo71 As String = ""
    Public vg_nome_campo81 As String = ""
    Public vg_nome_campo91 As String = ""
    Public vg_nome_campo101 As String = ""
    Public vg_nome_campo111 As String = ""
    Public vg_nome_campo121 As String = ""
    Public vg_nome_campo12 As String = ""
    Public vg_nome_campo22 As String = ""
    Public vg_nome_campo32 As String = ""
    Public vg_nome_campo42 As String = ""
    Public vg_nome_campo52 As String = ""
    Public vg_nome_campo62 As String = ""
    Public vg_nome_campo72 As String = ""
    Public vg_nome_campo82 As String = ""
    Public vg_nome_campo92 As String = ""
    Public vg_nome_campo102 As String = ""
    Public vg_nome_campo112 As String = ""
    Public vg_nome_campo122 As String = ""
    Public vg_nome_campo13 As String = ""
    Public vg_nome_campo23 As String = ""
    Public vg_nome_campo33 As String = ""
    Public vg_nome_campo43 As String = ""
    Public vg_nome_campo53 As String = ""
    Public vg_nome_campo63 As String = ""
    Public vg_nome_campo73 As String = ""
    Public vg_nome_campo83 As String = ""
    Public vg_nome_campo93 As String = ""
    Public vg_nome_campo103 As String = ""
    Public vg_nome_campo113 As String = ""
    Public vg_nome_campo123 As String = ""
    Public vg_nome_campo14 As String = ""
    Public vg_nome_campo24 As String = ""
    Public vg_nome_campo34 As String = ""
    Public vg_nome_campo44 As String = ""
    Public vg_nome_campo54 As String = ""
    Public vg_nome_campo64 As String = ""
    Public vg_nome_campo74 As String = ""
    Public vg_nome_campo84 As String = ""
    Public vg_nome_campo94 As String = ""
    Public vg_nome_campo104 As String = ""
    Public vg_nome_campo114 As String = ""
    Public vg_nome_campo124 As String = ""

    ''' <summary>
    ''' Twelve numbered flags, one per field, all defaulting to 1.
    ''' </summary>
    Public vg_sempre1 As Integer = 1
    Public vg_sempre2 As Integer = 1
    Public vg_sempre3 As Integer = 1
    Public vg_sempre4 As Integer = 1
    Public vg_sempre5 As Integer = 1
    Public vg_sempre6 As Integer = 1
    Public vg_sempre7 As Integer = 1
    Public vg_sempre8 As Integer = 1
    Public vg_sempre9 As Integer = 1
    Public vg_sempre10 As Integer = 1
    Public vg_sempre11 As Integer = 1
    Public vg_sempre12 As Integer = 1
    Public vg_ora_inizio_h As Integer
    Public vg_ora_inizio_m As Integer

    Public vg_durata_batteria_m As Integer

    Public vg_copia_gara As Integer
    Public vg_giorni As Integer = 1



    ''' <summary>
    ''' Both counts default to 25, the same as n_piatti_visibili further down.
    ''' </summary>
    Public vg_n_piatt_ind As Integer = 25
    Public vg_n_piatt_serie As Integer = 25


    Public vg_desgara As String = ""

    Public vg_eco_iscrizione As Integer = 0
    Public vg_cod_team As Integer = 0

    Public vg_discipline_atene As String
    Public vg_discipline As String

    Public vg_tipo_forma_squadre As Integer = 0

    Public vg_campo_odt_usato1 As Integer = 0
    Public vg_campo_odt_usato2 As Integer = 0
    Public vg_campo_odt_usato3 As Integer = 0
    Public vg_campo_odt_usato4 As Integer = 0
    Public vg_campo_odt_usato5 As Integer = 0
    Public vg_campo_odt_usato6 As Integer = 0
    Public vg_campo_odt_usato7 As Integer = 0
    Public vg_campo_odt_usato8 As Integer = 0
    Public vg_campo_odt_usato9 As Integer = 0
    Public vg_campo_odt_usato10 As Integer = 0
    Public vg_campo_odt_usato11 As Integer = 0
    Public vg_campo_odt_usato12 As Integer = 0
    Public vg_tipo_odt As Integer = 0
    Public vg_tipo_gara As Integer = 0
    Public vg_campo_rif As Integer = 0
    Public vg_flag_vis As Integer = 0

    Public vg_evaluation As Integer = 0
    Public vg_calc_auto_premi As Integer = 0

    Public vg_tipo_team As Integer = 0

    Public vg_sponsor_all_InOne As Integer = 0

    Public vg_mostra_premi_class As Integer = 0

    ''' <summary>
    ''' Current field, round, series and squad numbers, all starting at 0.
    ''' </summary>
    Public NCampo As Integer = 0
    Public NBatteria As Integer = 0
    Public NSerie As Integer = 0
    Public NSquadra As Integer = 0

    Public nome_db As String
    Public tessera_db As String
    Public ISSF_ID As String
    Public cat_db As String
    Public qua_db As String

    Public vg_code_class_estratta As Integer = 0
    Public vg_nome_class_estratta As String
    Public flag_aggiorno_class_FGS As Integer = 0
    Public vg_FGS_IP As String
    Public vg_FGS_nome As String
    Public vg_FGS_story As String

    Public flag_para As Integer = 0

    Public flag_scambio_concentratore As Integer = 0

    Public flag_oncomm As Integer = 0

    Public flag_analizza_atr As Integer = 0
    Public stringa As String = ""
    Public indice_coda_atr As Integer = 0
    Public coda_atr As String = ""
    Public indice_coda_atr1 As Integer = 0
    Public coda_atr1 As String = ""

    Public flag_activate As Integer = 0

    Public flag_barra_estrai As Integer = 0

    Public flag_aggiorna_risultati_squadra_singolo As Integer

    Public flag_import_db_esterno As Integer = 0
    ''' <summary>
    ''' Both strings are 20 characters long, so a character's index in one has a counterpart at the
    ''' same index in the other.
    ''' </summary>
    Public squadra_zero_base As String = "abcdefghijklmnopqrst"
    Public squadra_uno_base As String = "1234567890uvwxyzèéòà"
    Public nome1 As String
    Public nome2 As String

    ''' <summary>
    ''' Shared scratch variables; whatever one routine leaves here is overwritten by the next
    ''' routine that uses them.
    ''' </summary>
    Public appo As String = ""
    Public appo1 As String = ""
    Public appo2 As String = ""

    Public appo_appo As String = ""
    Public appo1_appo1 As String = ""
    Public appo2_appo2 As String = ""
    Public appo3_appo3 As String = ""

    Public appo_num As Integer
    Public appo_num1 As Integer
    Public appo_num2 As Integer
    Public appo_num3 As Integer
    Public appo_num4 As Integer
    Public appo_num5 As Integer

    ''' <summary>
    ''' Plain DataTables with no columns until something fills or defines them.
    ''' </summary>
    Public dt_naz As DataTable = New DataTable
    Public dt_appoggio_entries As DataTable = New DataTable
    ''' <summary>
    ''' VB array bounds are upper indices, so this array has 21 elements, 0 to 20.
    ''' </summary>
    Public flag_selezione_colonne(20) As String

    Public dt_appoggio_report As DataTable = New DataTable

    Public dt_ep_nomi_statini As New DataSet_mp.tab_ep_nomi_statiniDataTable
    Public contatore_statino As Integer

    Public rotazione_fitasc As Integer = 0
    Public compatta_fitasc As Integer = 0

    ''' <summary>
    ''' Typed copies of tab_tiratori, tab_squadre, tab_odt and tab_risultati. insert_squadra and
    ''' cancello_squadra_fin_ed_annessi change ds_squadre, ds_odt and ds_risultati right after the
    ''' matching SQL, so that these copies do not drift from the database.
    ''' </summary>
    Public ds_tiratori As New DataSet_mp.tab_tiratoriDataTable
    Public ds_squadre As New DataSet_mp.tab_squadreDataTable
    Public ds_odt As New DataSet_mp.tab_odtDataTable
    Public ds_risultati As New DataSet_mp.tab_risultatiDataTable

    Public dt_odt_appo As New DataSet_mp.tab_odt_manualeDataTable
    Public dt_odt_appo_2013 As New DataSet_mp.tab_odt_2013DataTable

    Public dt_nomi_da_inviare As New DataSet_mp.tab_nomi_da_inviareDataTable

    Public ds_classifica As New DataSet_mp.tab_classificheDataTable

    Public dt_medals As New DataSet_mp.tab_medalsDataTable
    Public dt_medals_piattelli1 As New DataTable
    Public dt_medals_piattelli2 As New DataTable
    Public dt_medals_piattelli3 As New DataTable
    Public dt_medals_piattelli4 As New DataTable
    Public dt_medals_piattelli5 As New DataTable
    Public dt_medals_piattelli6 As New DataTable
    Public dt_medals_piattelli7 As New DataTable
    Public dt_medals_piattelli8 As New DataTable
    Public dt_medals_piattelli9 As New DataTable
    Public dt_medals_piattelli10 As New DataTable
    ''' <summary>
    ''' Semicolon-separated and positional, with 20 entries; after a Split on ";", index 0 is "-".
    ''' </summary>
    Public stringa_elenco_tipi_clays As String = "-;S.--;S.-Battue;S.-Rabbit;S.-Looper;S.-Teal;S.-Midi;S.-Mini;S.-SuperM.;D.-Simult.;D.-OnRep.;D.-Rafal;S.-Midi90;S.-Mini60;S.-Mini70;S.-Mini70;S.-Mini90;Single Limit;Rabbit Limit;Rabbit"

    ''' <summary>
    ''' Each of the four language strings has 16 semicolon-separated entries in the same order, so
    ''' one index names the same discipline in every language. Only the sixth and the last entries
    ''' differ between them.
    ''' </summary>
    Public nomi_discipline_ITA As String = "COMPAK SPORTING;SPORTING;UNIV. TRAP;TRAP;TRAP;D.TRAP 50 piattelli;D.TRAP;SKEET;SKEET;COMPAK SPORTING OnLine;TRAP3;TRAP4;TRAP5;SPORT;COMPAK FPTAC;ELICA"

    Public nomi_discipline_ENG As String = "COMPAK SPORTING;SPORTING;UNIV. TRAP;TRAP;TRAP;D.TRAP 50 targets;D.TRAP;SKEET;SKEET;COMPAK SPORTING OnLine;TRAP3;TRAP4;TRAP5;SPORT;COMPAK FPTAC;HELICE"

    Public nomi_discipline_FRA As String = "COMPAK SPORTING;SPORTING;UNIV. TRAP;TRAP;TRAP;D.TRAP 50 plateaux;D.TRAP;SKEET;SKEET;COMPAK SPORTING OnLine;TRAP3;TRAP4;TRAP5;SPORT;COMPAK FPTAC;HELICE"

    Public nomi_discipline_ESP As String = "COMPAK SPORTING;SPORTING;UNIV. TRAP;TRAP;TRAP;D.TRAP 50 platos;D.TRAP;SKEET;SKEET;COMPAK SPORTING OnLine;TRAP3;TRAP4;TRAP5;SPORT;COMPAK FPTAC;HELICE"

    ''' <summary>
    ''' Declared without a size, so it is Nothing until an array is assigned.
    ''' </summary>
    Public nome_disciplina() As String


    Public short_disc As String

    ''' <summary>
    ''' Fixed blank patterns used as starting values for the per-field piattelli, macchine, delay
    ''' and rt strings below.
    ''' </summary>
    Public piattelli_vuota As String = "22222222222222222222222222222222222222222222222222"
    Public macchine_vuota As String = "0000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
    Public delay_vuota As String = "00.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.0"
    Public rt_vuota As String = "0.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.000.00"

    Public dt_log As New DataSet_mp.tab_logDataTable

    Public cat_ep As String


    Public tipo_disciplina_form As Integer = 1
    Public n_piatti_visibili As Integer = 25

    Public codifica_disciplina_perfo As String

    ''' <summary>
    ''' These initializers read piattelli_vuota, which works only because it is declared above;
    ''' moving these lines before it would leave them Nothing. Strings are immutable, so replacing
    ''' one field's value never changes the other five.
    ''' </summary>
    Public stringa_piattelli1 As String = piattelli_vuota
    Public stringa_piattelli2 As String = piattelli_vuota
    Public stringa_piattelli3 As String = piattelli_vuota
    Public stringa_piattelli4 As String = piattelli_vuota
    Public stringa_piattelli5 As String = piattelli_vuota
    Public stringa_piattelli6 As String = piattelli_vuota

    Public stringa_macchine1 As String = macchine_vuota
    Public stringa_macchine2 As String = macchine_vuota
    Public stringa_macchine3 As String = macchine_vuota
    Public stringa_macchine4 As String = macchine_vuota
    Public stringa_macchine5 As String = macchine_vuota
    Public stringa_macchine6 As String = macchine_vuota

    Public stringa_delay1 As String = delay_vuota
    Public stringa_delay2 As String = delay_vuota
    Public stringa_delay3 As String = delay_vuota
    Public stringa_delay4 As String = delay_vuota
    Public stringa_delay5 As String = delay_vuota
    Public stringa_delay6 As String = delay_vuota
    ''' <summary>
    ''' Two groups of six, suffixes 11..16 and 21..26, each starting as rt_vuota.
    ''' </summary>
    Public stringa_rt11 As String = rt_vuota
    Public stringa_rt12 As String = rt_vuota
    Public stringa_rt13 As String = rt_vuota
    Public stringa_rt14 As String = rt_vuota
    Public stringa_rt15 As String = rt_vuota
    Public stringa_rt16 As String = rt_vuota
    Public stringa_rt21 As String = rt_vuota
    Public stringa_rt22 As String = rt_vuota
    Public stringa_rt23 As String = rt_vuota
    Public stringa_rt24 As String = rt_vuota
    Public stringa_rt25 As String = rt_vuota
    Public stringa_rt26 As String = rt_vuota

    ''' <summary>
    ''' Live mode is off by default, and session and key start empty.
    ''' </summary>
    Public vg_live_on_off As Integer = 0
    Public vg_sessione As String = ""
    Public vg_key As String = ""
    Public flag_noclass As Integer = 0

    Public ds_ep_risultati_inviati_al_web As New DataSet_mp.tab_ep_risultati_wifiDataTable

    Public flag_monitor_rs485 As Integer = 0

    ''' <summary>
    ''' The connection object is built from the connection string in application settings when the
    ''' module initializes. The constructor does not open it, so callers must still call Open.
    ''' </summary>
    Public connessione_db As New SqlCeConnection(My.MySettings.Default.DBMultiConnectionString)

    Public LicenceType As Integer

    Public switch_logo_ep As Integer = 1

    Public last_directory As String

    Public vg_campo_iniziale_scorrere As Integer

    Public vg_posizioni_scorrere As String

    Public squadra_setting As Integer
    Public sottosquadra_setting As Integer
    Public serie_setting As String

    Public flag_splash As Integer = 0

    Public vg_DB_tipo As Integer = 0
    Public l_pacchetto_usb As Integer = 34


    Public RMCmesh As RemoteMonitorConsoleUSB

    Public risposta_JM60 As String

    Public risultati_campo As Integer
    Public risultati_batt As Integer
    Public risultati_tir As Integer
    Public risultati_pacchetto As Integer

    Public sincro_campo As Integer
    Public sincro_batt As Integer

    ''' <summary>
    ''' Queue.Synchronized locks each single call such as Enqueue or Dequeue. A Count check followed
    ''' by Dequeue is still two separate calls, and enumerating the queue is not covered by that
    ''' lock.
    ''' </summary>
    Public RxConcentratoreQueue As Queue = Queue.Synchronized(New Queue)

    Public flag_wizard As Integer = 0

    Public stringa_wizard() As String

    Public vg_chip_n_porta As Integer
    Public vg_chip_massimo As String
    Public vg_chip_cauzione As String


    Public chip_DB_ok As Integer = 0
    Public ep001_DB_ok As Integer = 0

    ''' <summary>
    ''' Each of the three arrays has bounds (12, 4), giving 13 x 5 elements, indices 0..12 and 0..4.
    ''' </summary>
    Public label_squadra(12, 4) As String
    Public label_squadra_da(12, 4) As String
    Public label_squadra_a(12, 4) As String

    ''' <summary>
    ''' Declared WithEvents but not created here; its handlers take effect only once an instance is
    ''' assigned.
    ''' </summary>
    Public WithEvents Sserver As SiusServer


    Public vg_sius_port As Integer = 100
    Public vg_sius_connect As Integer = 0
    Public vg_sius_ip As String

    Public campo_sius As Integer
    Public batteria_sius As Integer
    ''' <summary>
    ''' Upper bound 13 gives 14 elements, 0 to 13.
    ''' </summary>
    Public vg_sius_x_connesso(13) As Integer

    Public campo_wifi As Integer = 1
    Public batteria_cd As Integer = 1
    Public batteria_wifi As Integer = 1

    Public dt_nomi_remoto As New DataSet_mp.tab_ep_nomi_wifiDataTable
    Public dt_risultati_remoto As New DataSet_mp.tab_ep_risultati_wifiDataTable

    Public dt_nomi_locale As New DataSet_mp.tab_ep_nomi_wifiDataTable
    Public dt_risultati_locale As New DataSet_mp.tab_ep_risultati_wifiDataTable
    ''' <summary>
    ''' Both connections are created with no connection string, so one must be set before Open is
    ''' called.
    ''' </summary>
    Public MySQL_conn_chipdb As MySqlConnection = New MySqlConnection
    Public MySQL_conn_ep001db As MySqlConnection = New MySqlConnection
    ''' <summary>
    ''' Upper bound 12 gives 13 elements, so indices 1..12 are usable for fields numbered from 1.
    ''' </summary>
    Public flag_orario_start(12) As Integer

    Public vg_chipserverclient_port As Integer = 5000
    Public vg_chipserverclient_ip As String = "127.0.0.1"
    Public vg_chipserverclient_connect As Integer = 10

    ''' <summary>
    ''' Both proxy objects are created when the module initializes. ProxyClient is WithEvents, so
    ''' handlers with Handles clauses are wired from the start.
    ''' </summary>
    Public ProxyServer As New ProxyServer


    Public WithEvents ProxyClient As New ProxyClient

    Public info_socket As String

    Public flag_moneta As Integer = 0

    Public flag_blocco_timer As Integer = 0


    Public vg_tools As Integer

    Public pippo As Integer = 0

    ''' <summary>
    ''' Doubles each apostrophe so that a value can sit inside a single-quoted SQL literal, for
    ''' example l'arco becomes l''arco. VB's Replace returns Nothing for a Nothing argument, and
    ''' concatenation then turns that into an empty literal ''.
    ''' </summary>
    Private Function testo_sql(ByVal valore As String) As String
        Return Replace(valore, "'", "''")
    End Function

    ''' <summary>
    ''' Adds one squad row. It writes to the database first, through U_OpenDB.operate_db_multi, then
    ''' adds an identical row to ds_squadre so that screens reading the cache see it without a
    ''' reload.
    ''' </summary>
    Public Sub insert_squadra(ByVal gara As Integer, ByVal serie As String, ByVal squ As Integer, ByVal ped As Integer, ByVal pett As Integer, ByVal cri As String, ByVal naz As String, ByVal team As String, ByVal ora As Integer,
                             ByVal sottosqu As Integer, ByVal sottoped As Integer, ByVal scorr_chiusa As Integer, ByVal tipo_fin As Integer, ByVal cod_c_sq As String, ByVal cod_c_sf As String, ByVal sq_F As Integer, ByVal punti As Integer, ByVal cod_c_ss As String)

        Dim parametri_operate_db_insert_multi As New U_OpenDB.parametri_operate_db
        ' Numeric arguments are concatenated bare and string arguments are wrapped in quotes after
        ' testo_sql. With gara 3, serie "A" and team "l'arco", the statement starts "values (3,
        ' 'A', …" and contains 'l''arco'. cod_class_SS is the last column here and is paired with
        ' the last value, cod_c_ss.
        parametri_operate_db_insert_multi.query_operate = "INSERT INTO tab_squadre(gara, serie, squadra, pedana, pettorale, criterio, naz, team, orario, sottosquadra, sottopedana, scorrere_chiusa, tipo_finale, cod_class_SQ, cod_class_SF, squadra_F, punti, cod_class_SS) values (" & gara & ", '" &
            testo_sql(serie) & "', " & squ & ", " & ped & ", " & pett & ", '" & testo_sql(cri) & "', '" & testo_sql(naz) & "', '" & testo_sql(team) & "', " & ora & ", " & sottosqu & ", " & sottoped & ", " & scorr_chiusa & ", " & tipo_fin & ",'" &
            testo_sql(cod_c_sq) & "', '" & testo_sql(cod_c_sf) & "', " & sq_F & "," & punti & ",'" & testo_sql(cod_c_ss) & "')"
        ' If this call throws, the lines below never run, so no cache row is added for a failed
        ' insert.
        U_OpenDB.operate_db_multi(parametri_operate_db_insert_multi)

        Dim squadra_dt As DataRow
        ' NewRow only builds a row with the table's schema; the row joins ds_squadre when Rows.Add
        ' runs below.
        squadra_dt = ds_squadre.NewRow
        squadra_dt("gara") = gara
        squadra_dt("serie") = serie
        squadra_dt("squadra") = squ
        squadra_dt("pedana") = ped
        squadra_dt("pettorale") = pett
        squadra_dt("criterio") = cri
        squadra_dt("naz") = naz
        squadra_dt("team") = team
        squadra_dt("orario") = ora
        squadra_dt("sottosquadra") = sottosqu
        squadra_dt("sottopedana") = sottoped
        squadra_dt("scorrere_chiusa") = scorr_chiusa
        squadra_dt("tipo_finale") = tipo_fin
        squadra_dt("cod_class_SQ") = cod_c_sq
        squadra_dt("cod_class_SF") = cod_c_sf
        squadra_dt("cod_class_SS") = cod_c_ss
        squadra_dt("squadra_F") = sq_F
        squadra_dt("punti") = punti
        ds_squadre.Rows.Add(squadra_dt)
        ' AcceptChanges marks every row of ds_squadre as Unchanged, not just the new one, so any
        ' other pending edits in that table are committed at the same time.
        ds_squadre.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Removes one squad, with its related rows, for a gara/serie/squadra_F triple. Each table is
    ''' deleted first in the database and then in its cached copy: tab_squadre, tab_odt and
    ''' tab_risultati, then tab_ep_risultati and tab_ep_nomi, which have no cache update here.
    ''' </summary>
    Public Sub cancello_squadra_fin_ed_annessi(ByVal gara As Integer, ByVal serie As String, ByVal squadra_f As Integer)

        Dim parametri_operate_db_insert_multi As New U_OpenDB.parametri_operate_db
        parametri_operate_db_insert_multi.query_operate = "DELETE FROM tab_squadre WHERE gara=" & gara & " AND squadra_F=" & squadra_f & " AND serie='" & testo_sql(serie) & "'"
        U_OpenDB.operate_db_multi(parametri_operate_db_insert_multi)

        ' Delete followed by AcceptChanges removes the row from Rows at once, shifting later rows
        ' down by one. Looping from the end keeps the unvisited indices valid. If rows 3 and 4
        ' both match, k=4 then k=3 remove both, whereas a forward loop would skip the row moved
        ' into index 3.
        For k = ds_squadre.Rows.Count - 1 To 0 Step -1
            ' Rows with a null squadra_F are skipped before any comparison, so they are never
            ' removed here.
            If Not IsDBNull(ds_squadre.Rows(k)("squadra_F")) Then
                ' Rows(k)(…) returns Object, so these comparisons are late-bound. VB's And
                ' evaluates all three comparisons, unlike AndAlso.
                If ds_squadre.Rows(k)("squadra_F") = squadra_f And ds_squadre.Rows(k)("gara") = gara And ds_squadre.Rows(k)("serie") = serie Then
                    ds_squadre.Rows(k).Delete()
                    ds_squadre.AcceptChanges()
                End If
            End If
        Next

        ' The same parameter object is reused, with only query_operate replaced, for the tab_odt
        ' delete; the backward loop follows the same reasoning as above.
        parametri_operate_db_insert_multi.query_operate = "DELETE FROM tab_odt WHERE gara=" & gara & " AND squadra_F=" & squadra_f & " AND serie='" & testo_sql(serie) & "'"
        U_OpenDB.operate_db_multi(parametri_operate_db_insert_multi)
        For k = ds_odt.Rows.Count - 1 To 0 Step -1
            If Not IsDBNull(ds_odt.Rows(k)("squadra_F")) Then
                If ds_odt.Rows(k)("squadra_F") = squadra_f And ds_odt.Rows(k)("gara") = gara And ds_odt.Rows(k)("serie") = serie Then
                    ds_odt.Rows(k).Delete()
                    ds_odt.AcceptChanges()
                End If
            End If
        Next

        ' Same pattern for tab_risultati and ds_risultati.
        parametri_operate_db_insert_multi.query_operate = "DELETE FROM tab_risultati WHERE gara=" & gara & " AND squadra_F=" & squadra_f & " AND serie='" & testo_sql(serie) & "'"
        U_OpenDB.operate_db_multi(parametri_operate_db_insert_multi)
        For k = ds_risultati.Rows.Count - 1 To 0 Step -1
            If Not IsDBNull(ds_risultati.Rows(k)("squadra_F")) Then
                If ds_risultati.Rows(k)("squadra_F") = squadra_f And ds_risultati.Rows(k)("gara") = gara And ds_risultati.Rows(k)("serie") = serie Then
                    ds_risultati.Rows(k).Delete()
                    ds_risultati.AcceptChanges()
                End If
            End If
        Next

        ' tab_ep_nomi must be read before its own rows are deleted further down, because its
        ' n_campo and batteria values, with gara, are the keys used to find the matching
        ' tab_ep_risultati rows.
        Dim dt_appoggio As DataTable
        dt_appoggio = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE gara =" & gara & " AND squadra_F=" & squadra_f & " AND serie='" & testo_sql(serie) & "'")

        ' When no tab_ep_nomi row matches, the loop is skipped and no tab_ep_risultati rows are
        ' deleted.
        If dt_appoggio.Rows.Count > 0 Then
            For x As Integer = 0 To dt_appoggio.Rows.Count - 1
                ' Result rows are matched on gara, field and round, with no squadra_F or serie
                ' condition. Every tab_ep_risultati row of this gara for that n_campo/batteria pair
                ' is removed.
                parametri_operate_db_insert_multi.query_operate = "DELETE FROM tab_ep_risultati WHERE gara =" & gara & " AND n_campo =" & dt_appoggio.Rows(x)("n_campo") & " AND batteria=" & dt_appoggio.Rows(x)("batteria")
                ' Each tab_ep_nomi row produces its own DELETE, so two name rows with the same
                ' n_campo and batteria issue the same statement twice; the second removes nothing
                ' further.
                U_OpenDB.operate_db_multi(parametri_operate_db_insert_multi)
            Next
        End If


        ' Runs last because the loop above has already read the n_campo and batteria values from
        ' these rows.
        parametri_operate_db_insert_multi.query_operate = "DELETE FROM tab_ep_nomi WHERE gara =" & gara & " AND squadra_F=" & squadra_f & " AND serie='" & testo_sql(serie) & "'"
        U_OpenDB.operate_db_multi(parametri_operate_db_insert_multi)

    End Sub

    '**---- Funzioni GET su Module
    ' estrae batteria corrente del Campo
    ' INPUT : intero Campo
    ' OUTPUT: intero batteria
    Public Function trovo_batteria_corrente(ByVal Campo As Integer)
        ' Starts at 0, so any Campo outside 1..12, such as 0 or 13, returns 0 instead of a round
        ' number.
        Dim batteria As Integer = 0
        Select Case Campo
            Case 1
                batteria = vg_batteria_corrente1
            Case 2
                batteria = vg_batteria_corrente2
            Case 3
                batteria = vg_batteria_corrente3
            Case 4
                batteria = vg_batteria_corrente4
            Case 5
                batteria = vg_batteria_corrente5
            Case 6
                batteria = vg_batteria_corrente6
            Case 7
                batteria = vg_batteria_corrente7
            Case 8
                batteria = vg_batteria_corrente8
            Case 9
                batteria = vg_batteria_corrente9
            Case 10
                batteria = vg_batteria_corrente10
            Case 11
                batteria = vg_batteria_corrente11
            Case 12
                batteria = vg_batteria_corrente12
        End Select
        ' With no As clause the function returns Object, so callers receive a boxed Integer; Campo
        ' 3 with the default settings returns 1, the value of vg_batteria_corrente3.
        Return batteria
    End Function

End Module
End Namespace
