-- DBMulti.sql: the schema of the local database DBMulti.sdf (SQL Server Compact DDL).
-- Every table and column that the code of 001 reads and writes. When the database file is missing, the program
-- makes the empty file with SqlCeEngine.CreateDatabase and runs these statements one by one (each ends at
-- its semicolon, so no comment holds one).
-- ID int IDENTITY(1, 1) is the numbering that ConfigHelper.restore resets (ALTER COLUMN ID Identity (1, 1)).

-- Settings
CREATE TABLE tab_cfg (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    riga_buona int, porta int, porta2 int, baud int, lingua int, gestigare int, config_campi int, n_campi int,
    campo1 nvarchar(255), campo2 nvarchar(255), campo3 nvarchar(255), campo4 nvarchar(255), campo5 nvarchar(255),
    campo6 nvarchar(255), campo7 nvarchar(255), campo8 nvarchar(255), campo9 nvarchar(255), campo10 nvarchar(255),
    campo11 nvarchar(255), campo12 nvarchar(255), nome_campo1 nvarchar(255), nome_campo2 nvarchar(255),
    nome_campo3 nvarchar(255), nome_campo4 nvarchar(255), nome_campo5 nvarchar(255), nome_campo6 nvarchar(255),
    nome_campo7 nvarchar(255), nome_campo8 nvarchar(255), nome_campo9 nvarchar(255), nome_campo100 nvarchar(255),
    nome_campo110 nvarchar(255), nome_campo120 nvarchar(255), nome_campo11 nvarchar(255),
    nome_campo21 nvarchar(255), nome_campo31 nvarchar(255), nome_campo41 nvarchar(255), nome_campo51 nvarchar(255),
    nome_campo61 nvarchar(255), nome_campo71 nvarchar(255), nome_campo81 nvarchar(255), nome_campo91 nvarchar(255),
    nome_campo101 nvarchar(255), nome_campo111 nvarchar(255), nome_campo121 nvarchar(255),
    nome_campo12 nvarchar(255), nome_campo22 nvarchar(255), nome_campo32 nvarchar(255), nome_campo42 nvarchar(255),
    nome_campo52 nvarchar(255), nome_campo62 nvarchar(255), nome_campo72 nvarchar(255), nome_campo82 nvarchar(255),
    nome_campo92 nvarchar(255), nome_campo102 nvarchar(255), nome_campo112 nvarchar(255),
    nome_campo122 nvarchar(255), nome_campo13 nvarchar(255), nome_campo23 nvarchar(255),
    nome_campo33 nvarchar(255), nome_campo43 nvarchar(255), nome_campo53 nvarchar(255), nome_campo63 nvarchar(255),
    nome_campo73 nvarchar(255), nome_campo83 nvarchar(255), nome_campo93 nvarchar(255),
    nome_campo103 nvarchar(255), nome_campo113 nvarchar(255), nome_campo123 nvarchar(255),
    nome_campo14 nvarchar(255), nome_campo24 nvarchar(255), nome_campo34 nvarchar(255), nome_campo44 nvarchar(255),
    nome_campo54 nvarchar(255), nome_campo64 nvarchar(255), nome_campo74 nvarchar(255), nome_campo84 nvarchar(255),
    nome_campo94 nvarchar(255), nome_campo104 nvarchar(255), nome_campo114 nvarchar(255),
    nome_campo124 nvarchar(255), sempre1 int, sempre2 int, sempre3 int, sempre4 int, sempre5 int, sempre6 int,
    sempre7 int, sempre8 int, sempre9 int, sempre10 int, sempre11 int, sempre12 int, mon_rete int,
    mon_rete1 nvarchar(255), mon_rete2 nvarchar(255), mon_rete3 nvarchar(255), mon_rete4 nvarchar(255),
    mon_rete5 nvarchar(255), mon_rete6 nvarchar(255), mon_rete11 nvarchar(255), mon_rete21 nvarchar(255),
    mon_rete31 nvarchar(255), mon_rete41 nvarchar(255), mon_rete51 nvarchar(255), mon_rete61 nvarchar(255),
    mon_rete12 nvarchar(255), mon_rete22 nvarchar(255), mon_rete32 nvarchar(255), mon_rete42 nvarchar(255),
    mon_rete52 nvarchar(255), mon_rete62 nvarchar(255), mon_class_auto int, mon_class_pc_5 int,
    club_code nvarchar(255), club_name nvarchar(255), club_address nvarchar(255), club_logo nvarchar(255),
    club_logo_fed nvarchar(255), club_nazione nvarchar(255), club_gare int, club_logo_fed_inter nvarchar(255),
    tipo_logo_fed_inter int, batteria_corrente1 int, batteria_corrente2 int, batteria_corrente3 int,
    batteria_corrente4 int, batteria_corrente5 int, batteria_corrente6 int, batteria_corrente7 int,
    batteria_corrente8 int, batteria_corrente9 int, batteria_corrente10 int, batteria_corrente11 int,
    batteria_corrente12 int, squadre_man_auto int, dir_ep0001 nvarchar(255), separatore int, valuta nvarchar(255),
    result_man_auto int, lett_num int, use_bw_printer int, tools int, gara_sel int, ddg nvarchar(255),
    ora_inizio_h int, ora_inizio_m int, durata_batteria int, csid nvarchar(255), tiratori1 nvarchar(255),
    tiratori2 nvarchar(255), tiratori3 nvarchar(255), tiratori4 nvarchar(255), tiratori5 nvarchar(255),
    tiratori6 nvarchar(255), JUNM_min int, JUNM_max int, JUNW_min int, JUNW_max int, LAD_min int, LAD_max int,
    SEN_min int, SEN_max int, VET_min int, VET_max int, SVT_min int, SVT_max int, sius_port int,
    sius_ip nvarchar(255), sius_connect int, calc_auto_premi int, chip_socket nvarchar(255),
    posizioni_scorrere nvarchar(255), FGS_IP nvarchar(255), FGS_nome nvarchar(255), FGS_story nvarchar(255),
    DB_tipo int, chip_mc_group nvarchar(255), chip_mc_port int, chip_mc_enabled int, porta_chip int,
    dir_dbchip nvarchar(255)
);
CREATE TABLE tab_monitor_cfg (
    monitor int, lang int, version nvarchar(255)
);

-- Competitions, their days, series, field schemes, entry fees, criteria, team and ranking set-up
CREATE TABLE tab_gare (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    desgara nvarchar(255), giorni int, n_piatt_individuali int, n_piatt_serie int, cod_iscr int, cod_team int,
    discipline_atene nvarchar(255), discipline nvarchar(255), tipo_forma_squadre int, campo1 int, campo2 int,
    campo3 int, campo4 int, campo5 int, campo6 int, campo7 int, campo8 int, campo9 int, campo10 int, campo11 int,
    campo12 int, campo1_time int, campo2_time int, campo3_time int, campo4_time int, campo5_time int,
    campo6_time int, campo7_time int, campo8_time int, campo9_time int, campo10_time int, campo11_time int,
    campo12_time int, tipo_odt int, tipo_gara int, campo_rif int, tipo_vis int, tipo_team int,
    tir_squadra_2013 int, tir_squadra_2013_pome int, sponsor1 nvarchar(255), sponsor2 nvarchar(255),
    sponsor3 nvarchar(255), sponsor4 nvarchar(255), sponsor5 nvarchar(255), sponsor6 nvarchar(255),
    sponsor7 nvarchar(255), sponsor8 nvarchar(255), sponsor_all_InOne int, mostra_premi int,
    club_name nvarchar(255), club_address nvarchar(255), club_logo nvarchar(255), club_logo_fed nvarchar(255),
    club_nazione nvarchar(255), club_code nvarchar(255), campo_iniziale_scorrere int, giudici nvarchar(255),
    bib_start int, compatta_fitasc int, rotazione_fitasc int, sequenza_unica int
);
CREATE TABLE tab_gare_giorni (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gara int, giorno int, data_num nvarchar(8), serie int, serie_giorno_diversi int, rot1 int, rot2 int, rot3 int,
    rot4 int, rot5 int, rot6 int
);
CREATE TABLE tab_gare_giorni_diversi (
    gara int, giorno int, serie int, squadra int
);
CREATE TABLE tab_gare_serie (
    gara int, serie int, rot1 int, rot2 int, rot3 int, rot4 int, rot5 int, rot6 int, valido int
);
CREATE TABLE tab_gare_schemi (
    gara int, giorno int, campo1 int, campo2 int, campo3 int, campo4 int, campo5 int, campo6 int, campo7 int,
    campo8 int, campo9 int, campo10 int, campo11 int, campo12 int
);
CREATE TABLE tab_gare_online (
    gara int, giorno int, batteria int, start_1 int, start_2 int, start_3 int, start_4 int, start_5 int,
    start_6 int, start_7 int, start_8 int, start_9 int, start_10 int, start_11 int, start_12 int,
    online_compatta int, online_compatta1 int, online_compatta2 int, online_compatta3 int, online_compatta4 int,
    online_compatta5 int, online_compatta6 int, online_compatta7 int, online_compatta8 int, online_compatta9 int,
    online_compatta10 int, online_compatta11 int, online_compatta12 int
);
CREATE TABLE tab_gare_iscrizioni (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    cod_iscriz int, tipologia nvarchar(255), attributo nvarchar(255), iscrizione nvarchar(255),
    reiscrizione1 nvarchar(255), serviziocampo nvarchar(255), cauzione nvarchar(255), reintegro nvarchar(255),
    cat_qua int, finali nvarchar(255)
);
CREATE TABLE tab_iscriz_team (
    gara int, team nvarchar(255), cat nvarchar(255), pagato_iscrizione nvarchar(255),
    pagato_cauzione nvarchar(255), pagato_servizio_campo nvarchar(255), pagato_reintegro nvarchar(255)
);
CREATE TABLE tab_gare_criteri (
    criterio nvarchar(255), descrizione nvarchar(255), n int, priorita int, tipo_criterio nvarchar(255)
);
CREATE TABLE tab_gare_criterio_speciale (
    gara int, criterio nvarchar(255), descrizione nvarchar(255), n_team int
);
CREATE TABLE tab_gare_team (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    cod_team int, cod_attributo nvarchar(255), descrizione nvarchar(255), tipologia nvarchar(255),
    tipo_criterio nvarchar(255), premiati int
);
CREATE TABLE tab_gare_mixteam (
    cod_team int, tipologia nvarchar(255), tipo_criterio nvarchar(255), cod_attributo1 nvarchar(255),
    descrizione1 nvarchar(255), cod_attributo2 nvarchar(255), descrizione2 nvarchar(255)
);
CREATE TABLE tab_gare_team_speciali (
    gara int, cod_class int, descrizione nvarchar(255)
);
CREATE TABLE tab_gare_classifica (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gara int, cod_class int, it int
);
CREATE TABLE tab_gare_classifiche_tipo (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    cod_class int, gruppo nvarchar(255), tipo_criterio nvarchar(255), cod_criterio nvarchar(255), n_tiratori int,
    min int, max int, tipo_team int, cb int, finale int, serie nvarchar(255), and_or int
);
CREATE TABLE tab_gare_classifiche_premi (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    cod_class int, posizione int, premio nvarchar(255)
);
CREATE TABLE tab_premi_riservati (
    gara int, gruppo nvarchar(255), cod_class int, cod_class1 int, cod_class2 int, cod_class3 int, cod_class4 int,
    cod_class5 int, cod_class6 int, cod_class7 int, cod_class8 int, cod_class9 int, cod_class10 int,
    importo nvarchar(255), n_tir int, escludo int
);
CREATE TABLE tab_gare_records (
    ID int IDENTITY(1, 1) PRIMARY KEY
);

-- Shooters (entries, mixed teams, archive), squads, order of shooting, results, rankings, ceremony
CREATE TABLE tab_tiratori (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gara int, nome nvarchar(255), cat nvarchar(255), qua nvarchar(255), naz nvarchar(255), clu nvarchar(255),
    yer nvarchar(255), tessera nvarchar(255), pettorale int, bib int, team nvarchar(255), attributo nvarchar(255),
    pagato_iscriz nvarchar(255), pagato_cauzione nvarchar(255), pagato_serviziocampo nvarchar(255),
    issf_id nvarchar(255), sesso nvarchar(255), status int, n_iscrizione int, cellulare nvarchar(255),
    email nvarchar(255), orario int, data_nascita nvarchar(255), squadra nvarchar(255),
    team_speciale nvarchar(255), n_iscrizione_fitasc nvarchar(255), finale nvarchar(255), sp1 nvarchar(255),
    sp2 nvarchar(255), sp3 nvarchar(255), pagato_reintegro nvarchar(255), bib_finale int, bib_fed int, ingara int,
    anno nvarchar(255), premio_riservato nvarchar(255), n_team int, socio_campo int, bib_finale_team nvarchar(255),
    bib_semifinale int, cod_fis nvarchar(255)
);
CREATE TABLE tab_tiratori_mix (
    gara int, pettorale int, nome nvarchar(255), naz nvarchar(255), cat nvarchar(255), qua nvarchar(255), bib int,
    bib_finale int, bib_semifinale int, bib_finale_team nvarchar(255)
);
CREATE TABLE tab_tiratori_db (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    codice nvarchar(255), nome nvarchar(255), cat nvarchar(255), qua nvarchar(255), naz nvarchar(255),
    clu nvarchar(255), societa nvarchar(255), descrsoc nvarchar(255), tessera nvarchar(255), issf_id nvarchar(255),
    anno nvarchar(255), yer nvarchar(255), cod_fis nvarchar(255), data_nascita nvarchar(255), email nvarchar(255),
    cellulare nvarchar(255), socio_campo int, sp1 nvarchar(255), sp2 nvarchar(255), sp3 nvarchar(255),
    cat_dt nvarchar(255), qua_dt nvarchar(255), cat_el nvarchar(255), qua_el nvarchar(255), cat_fo nvarchar(255),
    qua_fo nvarchar(255), cat_fu nvarchar(255), qua_fu nvarchar(255), cat_pc nvarchar(255), qua_pc nvarchar(255),
    cat_sk nvarchar(255), qua_sk nvarchar(255), cat_sp nvarchar(255), qua_sp nvarchar(255), cat_ta nvarchar(255),
    qua_ta nvarchar(255), cat_tc nvarchar(255), qua_tc nvarchar(255)
);
CREATE TABLE tab_squadre (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gara int, serie nvarchar(255), squadra int, pedana int, pettorale int, criterio nvarchar(255),
    naz nvarchar(255), team nvarchar(255), orario int, scorrere_chiusa int, sottosquadra int, sottopedana int,
    tipo_finale int, cod_class_SQ nvarchar(255), cod_class_SF nvarchar(255), squadra_F int,
    cod_class_SS nvarchar(255), punti int
);
CREATE TABLE tab_odt (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gara int, campo int, batteria int, squadra int, serie nvarchar(255), time int, durata int, squadravera int,
    batteriavera int, giorno int, squadra_F int
);
CREATE TABLE tab_odt_scorrere (
    gara int, squadra int, serie int, campo int, giorno int
);
CREATE TABLE tab_risultati (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gara int, pettorale int, serie nvarchar(255), totale nvarchar(255), piattelli nvarchar(4000),
    macchine nvarchar(4000), delay nvarchar(4000), rt1 nvarchar(4000), rt2 nvarchar(4000), codice_disciplina int,
    flag int, flag_perf int, cod_class_SQ nvarchar(255), cod_class_SF nvarchar(255), squadra_F int,
    cod_class_SS nvarchar(255)
);
CREATE TABLE tab_classifiche (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    gruppo nvarchar(255), serie_rif nvarchar(255), specialita nvarchar(255), gara int, cod_gruppo int,
    posizione int, nome nvarchar(255), pettorale int, totale int, serie1 int, serie2 int, serie3 int, serie4 int,
    serie5 int, serie6 int, serie7 int, serie8 int, flag int, n_piattelli int, tot_qualifica int, tot_finale int,
    record nvarchar(255), shoot_off_qua nvarchar(255), shoot_off_fin nvarchar(255), cod_atleta nvarchar(255),
    ISSF_ID nvarchar(255), status int, sesso nvarchar(255), premiato nvarchar(255), desgara nvarchar(255),
    rank int, caratteristica nvarchar(255), criterio nvarchar(255), naz nvarchar(255), team nvarchar(255),
    shf1 int, shf2 int, shf3 int, shf4 int, shq1 int, shq2 int, shq3 int, shq4 int, shq5 int, medal int, shm int,
    cb int, cb1 numeric(18, 4), cb2 numeric(18, 4), cb3 numeric(18, 4), cb4 numeric(18, 4), cb5 numeric(18, 4),
    cb6 numeric(18, 4), cb7 numeric(18, 4), cb8 numeric(18, 4), team_speciale nvarchar(255),
    tot_qualifica_vista nvarchar(255), tot_finale_vista nvarchar(255), tot_medal_vista nvarchar(255),
    ingara nvarchar(255), cbf numeric(18, 4), tipo_finale int, note nvarchar(255), shf5 int, n_team int,
    tot_qua_fin_vista nvarchar(255), tot_qua_fin int, tot_quarti int, tot_semi int, tot_MB int, tot_MG int,
    tot_quarti_vista nvarchar(255), tot_MB_vista nvarchar(255), tot_MG_vista nvarchar(255),
    tot_semi_vista nvarchar(255), tot_fin_vista nvarchar(255), n_iscrizione int, serie9 int, serie10 int,
    serie11 int, serie12 int, cb9 numeric(18, 4), cb10 numeric(18, 4), cb11 numeric(18, 4), cb12 numeric(18, 4),
    s1 int, s2 int, sh1 nvarchar(255), sh2 nvarchar(255), tot_semi1_vista nvarchar(255),
    tot_semi2_vista nvarchar(255)
);
CREATE TABLE tab_parata (
    gara int, gruppo nvarchar(255), cod_gruppo int, ordine int
);

-- Field boards: the squads and shooters on each field, times, what was sent
CREATE TABLE tab_ep_nomi (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    n_campo int, batteria int, desgara nvarchar(255), giorno int, n_piattelli int, squadra int,
    serie nvarchar(255), nome1 nvarchar(255), nome2 nvarchar(255), nome3 nvarchar(255), nome4 nvarchar(255),
    nome5 nvarchar(255), nome6 nvarchar(255), pettorale1 int, pettorale2 int, pettorale3 int, pettorale4 int,
    pettorale5 int, pettorale6 int, naz1 nvarchar(255), naz2 nvarchar(255), naz3 nvarchar(255), naz4 nvarchar(255),
    naz5 nvarchar(255), naz6 nvarchar(255), qua1 int, qua2 int, qua3 int, qua4 int, qua5 int, qua6 int, bib1 int,
    bib2 int, bib3 int, bib4 int, bib5 int, bib6 int, gara int, flag int, allegara int, squadra_vera int,
    discipline_atene nvarchar(255), squadra_F int, cod_class_SQ nvarchar(255), cod_class_SF nvarchar(255),
    cod_class_SS nvarchar(255)
);
CREATE TABLE tab_ep_risultati (
    ID int IDENTITY(1, 1) PRIMARY KEY,
    n_campo int, batteria int, pettorale int, posizione int, piattelli nvarchar(4000), macchine nvarchar(4000),
    delay nvarchar(4000), rt1 nvarchar(4000), rt2 nvarchar(4000), disciplina int, flag int, desgara nvarchar(255),
    gara int, squadra_F int, cod_class_SQ nvarchar(255), cod_class_SF nvarchar(255)
);
CREATE TABLE tab_ep_buffer (
    ID int IDENTITY(1, 1) PRIMARY KEY
);
CREATE TABLE tab_blink (
    ID int IDENTITY(1, 1) PRIMARY KEY
);
CREATE TABLE tab_orari (
    campo int, batteria int, ora_prevista nvarchar(255), ora_prevista_min nvarchar(255), ora_reale nvarchar(255),
    differenza nvarchar(255)
);
CREATE TABLE tab_squadre_inviate (
    campo int, batteria int, inviato int
);
CREATE TABLE tab_tiri_doppi (
    campo int, batteria int, posizione int, doppi nvarchar(4000)
);

-- Hall monitors, web pages, full-graphic scoreboards, field terminals, discipline codes
CREATE TABLE tab_monitor (
    gara int, gruppo nvarchar(255), cod_gruppo int, monitor int, cat nvarchar(255), mcfg_fixedRows int,
    mcfg_offsetscrollJump int, mcfg_pausa_ini int, mcfg_pausa_fin int, mcfg_pausa_fissa int, mcfg_fontSize int
);
CREATE TABLE tab_web (
    gara int, gruppo nvarchar(255), cod_gruppo int, web int, cat nvarchar(255)
);
CREATE TABLE tab_FGS1 (
    IP nvarchar(255), nome_tab nvarchar(255), nome_story nvarchar(255), tipo nvarchar(255), gara int, durata int,
    posizione int, nome_image nvarchar(255), info1 int, info2 int, info3 nvarchar(255), info4 nvarchar(255),
    tcpusb int, presentazione int
);
CREATE TABLE tab_tab_monpc (
    codice int, messaggio nvarchar(255)
);
CREATE TABLE tab_tab_098TBH36 (
    descrizione nvarchar(255), riga1 nvarchar(255), riga2 nvarchar(255), riga3 nvarchar(255), riga4 nvarchar(255),
    riga5 nvarchar(255), riga6 nvarchar(255)
);
CREATE TABLE tab_tab_098TBH54 (
    ID int IDENTITY(1, 1) PRIMARY KEY
);
CREATE TABLE tab_codici (
    codice int, descrizione nvarchar(255), flag_c int, n_piattelli int, codifica nvarchar(255)
);

-- Best-of rankings
CREATE TABLE tab_best (
    codice int, posizione int, rank int, nome nvarchar(255), cat nvarchar(255), qua nvarchar(255), totale int,
    gruppo nvarchar(255)
);
CREATE TABLE tab_best_classifiche (
    codice_best int, codice_class int, gara_class int, regola int
);
CREATE TABLE tab_best_punti (
    regola_best int, rank int, punti int
);

-- Target schemes (Compak.csv and Trap.csv are loaded into these by ConfigHelper)
CREATE TABLE tab_schemi_compak (
    codice int, descrizione nvarchar(255), n_giri int, piattello1 nvarchar(255), piattello2 nvarchar(255),
    piattello3 nvarchar(255), piattello4 nvarchar(255), piattello5 nvarchar(255), piattello6 nvarchar(255),
    piattello7 nvarchar(255), piattello8 nvarchar(255), piattello9 nvarchar(255), piattello10 nvarchar(255),
    piattello11 nvarchar(255), piattello12 nvarchar(255), piattello13 nvarchar(255), piattello14 nvarchar(255),
    piattello15 nvarchar(255), piattello16 nvarchar(255), piattello17 nvarchar(255), piattello18 nvarchar(255),
    piattello19 nvarchar(255), piattello20 nvarchar(255), piattello21 nvarchar(255), piattello22 nvarchar(255),
    piattello23 nvarchar(255), piattello24 nvarchar(255), piattello25 nvarchar(255), tipo_lancio1 int,
    tipo_lancio2 int, tipo_lancio3 int, tipo_lancio4 int, tipo_lancio5 int, tipo_lancio6 int, tipo_lancio7 int,
    tipo_lancio8 int, tipo_lancio9 int, tipo_lancio10 int, tipo_lancio11 int, tipo_lancio12 int, tipo_lancio13 int,
    tipo_lancio14 int, tipo_lancio15 int, tipo_lancio16 int, tipo_lancio17 int, tipo_lancio18 int,
    tipo_lancio19 int, tipo_lancio20 int, tipo_lancio21 int, tipo_lancio22 int, tipo_lancio23 int,
    tipo_lancio24 int, tipo_lancio25 int, giro1piatt1 nvarchar(255), giro1piatt2 nvarchar(255),
    giro1delay1 nvarchar(255), giro1delay2 nvarchar(255), giro1delayafter nvarchar(255), giro2piatt1 nvarchar(255),
    giro2piatt2 nvarchar(255), giro2delay1 nvarchar(255), giro2delay2 nvarchar(255), giro2delayafter nvarchar(255),
    giro3piatt1 nvarchar(255), giro3piatt2 nvarchar(255), giro3delay1 nvarchar(255), giro3delay2 nvarchar(255),
    giro3delayafter nvarchar(255), giro4piatt1 nvarchar(255), giro4piatt2 nvarchar(255), giro4delay1 nvarchar(255),
    giro4delay2 nvarchar(255), giro4delayafter nvarchar(255), giro5piatt1 nvarchar(255), giro5piatt2 nvarchar(255),
    giro5delay1 nvarchar(255), giro5delay2 nvarchar(255), giro5delayafter nvarchar(255)
);
CREATE TABLE tab_schemi_sporting (
    codice int, descrizione nvarchar(255), piattello1 nvarchar(255), piattello2 nvarchar(255),
    piattello3 nvarchar(255), piattello4 nvarchar(255), piattello5 nvarchar(255), piattello6 nvarchar(255),
    piattello7 nvarchar(255), piattello8 nvarchar(255), piattello9 nvarchar(255), piattello10 nvarchar(255),
    piattello11 nvarchar(255), piattello12 nvarchar(255), piattello13 nvarchar(255), piattello14 nvarchar(255),
    piattello15 nvarchar(255), piattello16 nvarchar(255), piattello17 nvarchar(255), piattello18 nvarchar(255),
    piattello19 nvarchar(255), piattello20 nvarchar(255), piattello21 nvarchar(255), piattello22 nvarchar(255),
    piattello23 nvarchar(255), piattello24 nvarchar(255), piattello25 nvarchar(255), piattello26 nvarchar(255),
    piattello27 nvarchar(255), piattello28 nvarchar(255), piattello29 nvarchar(255), piattello30 nvarchar(255),
    piattello31 nvarchar(255), piattello32 nvarchar(255), piattello33 nvarchar(255), piattello34 nvarchar(255),
    piattello35 nvarchar(255), piattello36 nvarchar(255), piattello37 nvarchar(255), piattello38 nvarchar(255),
    piattello39 nvarchar(255), piattello40 nvarchar(255), piattello41 nvarchar(255), piattello42 nvarchar(255),
    piattello43 nvarchar(255), piattello44 nvarchar(255), piattello45 nvarchar(255), piattello46 nvarchar(255),
    piattello47 nvarchar(255), piattello48 nvarchar(255), piattello49 nvarchar(255), piattello50 nvarchar(255),
    piattello51 nvarchar(255), piattello52 nvarchar(255), piattello53 nvarchar(255), piattello54 nvarchar(255),
    piattello55 nvarchar(255), piattello56 nvarchar(255), piattello57 nvarchar(255), piattello58 nvarchar(255),
    piattello59 nvarchar(255), piattello60 nvarchar(255), piattello61 nvarchar(255), piattello62 nvarchar(255),
    piattello63 nvarchar(255), piattello64 nvarchar(255), piattello65 nvarchar(255), piattello66 nvarchar(255),
    piattello67 nvarchar(255), piattello68 nvarchar(255), piattello69 nvarchar(255), piattello70 nvarchar(255),
    piattello71 nvarchar(255), piattello72 nvarchar(255), piattello73 nvarchar(255), piattello74 nvarchar(255),
    piattello75 nvarchar(255), piattello76 nvarchar(255), piattello77 nvarchar(255), piattello78 nvarchar(255),
    piattello79 nvarchar(255), piattello80 nvarchar(255), tipo_lancio1 int, tipo_lancio2 int, tipo_lancio3 int,
    tipo_lancio4 int, tipo_lancio5 int, tipo_lancio6 int, tipo_lancio7 int, tipo_lancio8 int, tipo_lancio9 int,
    tipo_lancio10 int, tipo_lancio11 int, tipo_lancio12 int, tipo_lancio13 int, tipo_lancio14 int,
    tipo_lancio15 int, tipo_lancio16 int, tipo_lancio17 int, tipo_lancio18 int, tipo_lancio19 int,
    tipo_lancio20 int, tipo_lancio21 int, tipo_lancio22 int, tipo_lancio23 int, tipo_lancio24 int,
    tipo_lancio25 int, tipo_lancio26 int, tipo_lancio27 int, tipo_lancio28 int, tipo_lancio29 int,
    tipo_lancio30 int, tipo_lancio31 int, tipo_lancio32 int, tipo_lancio33 int, tipo_lancio34 int,
    tipo_lancio35 int, tipo_lancio36 int, tipo_lancio37 int, tipo_lancio38 int, tipo_lancio39 int,
    tipo_lancio40 int, tipo_lancio41 int, tipo_lancio42 int, tipo_lancio43 int, tipo_lancio44 int,
    tipo_lancio45 int, tipo_lancio46 int, tipo_lancio47 int, tipo_lancio48 int, tipo_lancio49 int,
    tipo_lancio50 int, tipo_lancio51 int, tipo_lancio52 int, tipo_lancio53 int, tipo_lancio54 int,
    tipo_lancio55 int, tipo_lancio56 int, tipo_lancio57 int, tipo_lancio58 int, tipo_lancio59 int,
    tipo_lancio60 int, tipo_lancio61 int, tipo_lancio62 int, tipo_lancio63 int, tipo_lancio64 int,
    tipo_lancio65 int, tipo_lancio66 int, tipo_lancio67 int, tipo_lancio68 int, tipo_lancio69 int,
    tipo_lancio70 int, tipo_lancio71 int, tipo_lancio72 int, tipo_lancio73 int, tipo_lancio74 int,
    tipo_lancio75 int, tipo_lancio76 int, tipo_lancio77 int, tipo_lancio78 int, tipo_lancio79 int,
    tipo_lancio80 int
);
CREATE TABLE tab_schemi_trap (
    n_schema int, gradi1 nvarchar(255), gradi2 nvarchar(255), gradi3 nvarchar(255), gradi4 nvarchar(255),
    gradi5 nvarchar(255), gradi6 nvarchar(255), gradi7 nvarchar(255), gradi8 nvarchar(255), gradi9 nvarchar(255),
    gradi10 nvarchar(255), gradi11 nvarchar(255), gradi12 nvarchar(255), gradi13 nvarchar(255),
    gradi14 nvarchar(255), gradi15 nvarchar(255), direzione1 nvarchar(255), direzione2 nvarchar(255),
    direzione3 nvarchar(255), direzione4 nvarchar(255), direzione5 nvarchar(255), direzione6 nvarchar(255),
    direzione7 nvarchar(255), direzione8 nvarchar(255), direzione9 nvarchar(255), direzione10 nvarchar(255),
    direzione11 nvarchar(255), direzione12 nvarchar(255), direzione13 nvarchar(255), direzione14 nvarchar(255),
    direzione15 nvarchar(255), altezza1 nvarchar(255), altezza2 nvarchar(255), altezza3 nvarchar(255),
    altezza4 nvarchar(255), altezza5 nvarchar(255), altezza6 nvarchar(255), altezza7 nvarchar(255),
    altezza8 nvarchar(255), altezza9 nvarchar(255), altezza10 nvarchar(255), altezza11 nvarchar(255),
    altezza12 nvarchar(255), altezza13 nvarchar(255), altezza14 nvarchar(255), altezza15 nvarchar(255)
);
