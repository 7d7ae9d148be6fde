' Loads one squad of six shooters for a chosen field (n_campo) and squad (batteria) from
' tab_ep_nomi, with each shooter's stored target string from tab_ep_risultati, into six
' C_Targets25 row controls, and sends header text, a layout code and those rows to a remote
' scoreboard monitor as RemoteMessage objects. When tipo_collegamento is 0, messages go through
' GestioneFgs.getRMC; for any other value they go through RMCmesh. The three send groups start
' disabled and are enabled only after getNomiAndResult finds a squad row, so a lookup has to
' succeed before anything can be sent. After that, any edit on a row control raises
' aggiornoPiazzolaFGS and resends all six rows. Meanwhile Timer1 polls the monitor connection,
' reconnects when it is down and blocks sending until it is back. campoSelezionato and
' batteriaSelezionato hold the last accepted selection, which the form shares between lookup,
' reset and live refresh.
Imports MultiPullObjectModelSpotLight
Imports System.Linq
Imports System.ComponentModel
Imports System.Xml.XPath
Imports Scs.Communication.EventArguments
Imports System.Threading
Imports System.Net.Sockets
Imports ShapeControl
Imports Scs.Communication
Imports Scs.Communication.Channels
Imports Scs.Communication.Channels.Tcp
Imports Scs.Communication.Endpoints
Imports Scs.Communication.Endpoints.Tcp
Imports Scs.Communication.Protocols
Imports Scs.Communication.Protocols.BinarySerialization
Imports Scs.Communication.Messages
Imports Scs.Communication.Messages.Sequential


Public Class FullGraphicScoreboardManual

    ''' <summary>
    ''' Shared by every instance; each handler's Catch writes here, so errors go to the log and the
    ''' user sees no message.
    ''' </summary>
    Private Shared ReadOnly log As log4net.ILog = log4net.LogManager.GetLogger(GetType(FullGraphicScoreboardManual))
    Private RMC As MultiPullObjectModelSpotLight.console.RemoteMonitorConsole
    ''' <summary>
    ''' 0 selects the GestioneFgs.getRMC path for sending; any other value selects RMCmesh.
    ''' </summary>
    Private tipo_collegamento As Integer
    ''' <summary>
    ''' Read only by the header send in Button8_Click; the layout and row sends and the timer
    ''' address the monitor through appo.
    ''' </summary>
    Private ipMonitor As String
    ''' <summary>
    ''' Field number of the last successful lookup, 0 until one succeeds; written back into the
    ''' field box whenever input is rejected, and used as a query key by AggiornoRisultatiLive.
    ''' </summary>
    Private campoSelezionato As Integer = 0
    ''' <summary>
    ''' Squad number of the last successful lookup, paired with campoSelezionato and restored the
    ''' same way on rejected input.
    ''' </summary>
    Private batteriaSelezionato As Integer = 0
    ''' <summary>
    ''' Guards AggiornoRisultatiLive so two refreshes cannot interleave their reads and writes on
    ''' the row controls.
    ''' </summary>
    Private lockObj As New Object()
    Public Event aggiorno_risultato(sender As Object, e As epmenu.AggiornaRisultatiEvArgs)


    ''' <summary>
    ''' _tipo_collegamento picks the send path for the life of the form; _ipMontor is only copied
    ''' into ipMonitor.
    ''' </summary>
    Sub New(ByVal _tipo_collegamento As Integer, ByRef _ipMontor As String)
        ' This call is required by the designer.
        InitializeComponent()
        'queste variabili per definire se usare la funzione remote o mesh per il collegamento col monitor e il relativo ip
        tipo_collegamento = _tipo_collegamento
        ipMonitor = _ipMontor
        ' Add any initialization after the InitializeComponent() call.
        AddHandler C_Targets251.aggiornoPiazzolaFGS, AddressOf aggiornamentoPiazzola
        AddHandler C_Targets252.aggiornoPiazzolaFGS, AddressOf aggiornamentoPiazzola
        AddHandler C_Targets253.aggiornoPiazzolaFGS, AddressOf aggiornamentoPiazzola
        AddHandler C_Targets254.aggiornoPiazzolaFGS, AddressOf aggiornamentoPiazzola
        AddHandler C_Targets255.aggiornoPiazzolaFGS, AddressOf aggiornamentoPiazzola
        AddHandler C_Targets256.aggiornoPiazzolaFGS, AddressOf aggiornamentoPiazzola
    End Sub

    ''' <summary>
    ''' Fills captions from the string resources, resets the rows, sets which result buttons can be
    ''' used, locks the send groups and starts the connection poll.
    ''' </summary>
    Private Sub FullGraphicScoreboardManual_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.cerchi_new
        Me.Button19.Image = Generiche_Tutte.Immagine_Pulsante_Help(Me.Button19.Width, Me.Button19.Height)
        ' Carico i nomi nei pulsanti

        Me.GroupBox3.Text = Resources.Master.Resources.stringhe.generic_intestazione
        Me.GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Invio + " - LAN"
        Me.Button8.Text = Resources.Master.Resources.stringhe.generic_intestazione
        Me.Button9.Text = Resources.Master.Resources.stringhe.Generic_Nomi + " + " + "Layout"
        Me.Button10.Text = Resources.Master.Resources.stringhe.Generic_Risultati

        Me.GroupBox2.Text = "Full Graphic Scoreboard - Layout"

        Me.Label2.Text = Resources.Master.Resources.stringhe.intest_dor
        Me.Label18.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Me.Label24.Text = Resources.Master.Resources.stringhe.intest_qual
        Me.Label31.Text = Resources.Master.Resources.stringhe.Generic_Finale
        ' vg_flag_vis picks the fourth column heading, with 10 to 13 sharing the captions of 0 to
        ' 3; any other value leaves the designer text of Label3.
        Select Case vg_flag_vis
            Case 0, 10
                Me.Label3.Text = Resources.Master.Resources.stringhe.intest_cat
            Case 1, 11
                Me.Label3.Text = Resources.Master.Resources.stringhe.intest_qua
            Case 2, 12
                Me.Label3.Text = Resources.Master.Resources.stringhe.intest_cq
            Case 3, 13
                Me.Label3.Text = Resources.Master.Resources.stringhe.intest_naz
        End Select
        Me.Label4.Text = Resources.Master.Resources.stringhe.Generic_Totale


        Me.Label6.Text = "N. " + Resources.Master.Resources.stringhe.Generic_Campo + ""
        Me.Label5.Text = "N. " + Resources.Master.Resources.stringhe.Generic_Batteria + ""
        Me.Button1.Text = Resources.Master.Resources.stringhe.Generic_Ricerca


        Me.RadioButton1.Text = "Layout - " + Resources.Master.Resources.stringhe.Generic_Qualifica
        Me.RadioButton2.Text = "Layout - " + Resources.Master.Resources.stringhe.Generic_Finale
        Me.RadioButton3.Text = "Layout - Mixed Team"
        Me.RadioButton4.Text = "Layout - Final Team"
        ' Also selects the qualification layout and sets the five target-count column labels for
        ' the current discipline.
        pulizia_nomi_risultati_intest()

        ' Buttons 13 to 18 are the per-row result send buttons; they are enabled only when
        ' vg_sius_connect is 1 at load time and are not rechecked later.
        If vg_sius_connect = 1 Then
            Me.Button13.Enabled = True
            Me.Button14.Enabled = True
            Me.Button15.Enabled = True
            Me.Button16.Enabled = True
            Me.Button17.Enabled = True
            Me.Button18.Enabled = True
        Else
            Me.Button13.Enabled = False
            Me.Button14.Enabled = False
            Me.Button15.Enabled = False
            Me.Button16.Enabled = False
            Me.Button17.Enabled = False
            Me.Button18.Enabled = False
        End If

        ' The send groups stay locked until getNomiAndResult accepts a field and squad.
        disable_group_control()
        Me.Timer1.Enabled = True
        Timer1.Start()
    End Sub
    ''' <summary>
    ''' Blanks bib, name and header text, clears both selection boxes and resets the layout choice
    ''' to qualification; campoSelezionato and batteriaSelezionato are left unchanged.
    ''' </summary>
    Private Sub pulizia_nomi_risultati_intest()
        Me.C_Targets251.Bib = ""
        Me.C_Targets252.Bib = ""
        Me.C_Targets253.Bib = ""
        Me.C_Targets254.Bib = ""
        Me.C_Targets255.Bib = ""
        Me.C_Targets256.Bib = ""
        Me.TextBox1.Text = ""
        Me.C_Targets251.Nome = ""
        Me.C_Targets252.Nome = ""
        Me.C_Targets253.Nome = ""
        Me.C_Targets254.Nome = ""
        Me.C_Targets255.Nome = ""
        Me.C_Targets256.Nome = ""

        Me.C_Targets251.Nazione = ""
        Me.C_Targets251.Nazione = ""
        Me.C_Targets251.Nazione = ""
        Me.C_Targets251.Nazione = ""
        Me.C_Targets251.Nazione = ""
        Me.C_Targets251.Nazione = ""
        Me.CampoSelText.MaskedTextBox1.Text = ""
        Me.BatteriaSelText.MaskedTextBox1.Text = ""
        Me.RadioButton1.Checked = True
        Me.RadioButton2.Checked = False
        Me.RadioButton3.Checked = False
        Me.RadioButton4.Checked = False
        Dim ris_tipologia As Object
        Dim tipo_gara_disciplina As String
        Dim dati_tipo_gara_disciplina As String()
        ' The discipline code of the current competition is looked up in the codes table; its data
        ' come back as one semicolon-separated string, and only the first field is used here.
        ris_tipologia = GenericRisultati.scelgo_codice_disciplina_con_gara(vg_discipline_atene)
        tipo_gara_disciplina = GenericRisultati.estraggo_dati_da_tabcodici_con_codice_disciplina(ris_tipologia)
        dati_tipo_gara_disciplina = Split(tipo_gara_disciplina, ";")
        ' The string field is compared with the integer cases by conversion: "1" labels the
        ' columns 5, 10, 15, 20, 25 and "2" labels them 10, 20, 30, 40, 50; any other value keeps
        ' the previous labels.
        Select Case dati_tipo_gara_disciplina(0)

            Case 1
                Me.Label32.Text = "5"
                Me.Label33.Text = "10"
                Me.Label34.Text = "15"
                Me.Label35.Text = "20"
                Me.Label36.Text = "25"


            Case 2
                Me.Label32.Text = "10"
                Me.Label33.Text = "20"
                Me.Label34.Text = "30"
                Me.Label35.Text = "40"
                Me.Label36.Text = "50"


        End Select
        ' Each row control gets the same first field, so all six interpret their targets under one
        ' discipline.
        Me.C_Targets251.tipo_disciplina = dati_tipo_gara_disciplina(0)
        Me.C_Targets252.tipo_disciplina = dati_tipo_gara_disciplina(0)
        Me.C_Targets253.tipo_disciplina = dati_tipo_gara_disciplina(0)
        Me.C_Targets254.tipo_disciplina = dati_tipo_gara_disciplina(0)
        Me.C_Targets255.tipo_disciplina = dati_tipo_gara_disciplina(0)
        Me.C_Targets256.tipo_disciplina = dati_tipo_gara_disciplina(0)
    End Sub

    ''' <summary>
    ''' Runs the same validated lookup as Button1_Click_1.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)

        getNomiAndResult()

    End Sub
    ''' <summary>
    ''' Sends TextBox1's text as the header string; the content is serialized as a generic string
    ''' object.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Try
            Dim rm As New MultiPullObjectModelSpotLight.model.RemoteMessage
            With rm
                .code = console.RemoteMonitorCommand.SEND_HEAD_STRING_FINAL
                .contentType = model.RemoteMessageContentType.String_Object
                .content = console.RemoteMessageContentType.serializedGenObject(Me.TextBox1.Text)
            End With

            ' On the direct path the message is sent once and the monitor is then marked online.
            If tipo_collegamento = 0 Then
                GestioneFgs.getRMC.sendCommandMonitor(ipMonitor, rm)
                GestioneFgs.getRMC.onlineMonitor(ipMonitor)
            Else
                ' On the mesh path the header is sent, the monitor is dropped and re-added with
                ' appo1, and the header is sent again before it is marked online; the two
                ' one-second sleeps run on the UI thread, so the form does not respond for about
                ' two seconds.
                RMCmesh.sendCommandMonitor(ipMonitor, rm)
                RMCmesh.disconnectMonitor(ipMonitor)
                System.Threading.Thread.Sleep(1000)
                RMCmesh.removeMonitor(ipMonitor)
                RMCmesh.addRemoteMonitor(ipMonitor, appo1)
                System.Threading.Thread.Sleep(1000)
                RMCmesh.sendCommandMonitor(ipMonitor, rm)
                RMCmesh.onlineMonitor(ipMonitor)
            End If
        Catch ex As Exception
            ' Any failure on either path is logged, and the header may then reach the monitor
            ' once, twice or not at all.
            log.Error(ex)

        End Try

    End Sub

    ''' <summary>
    ''' fill_target is 1 when names are sent along with the layout (Button9) and 2 for results
    ''' (Button10 and row edits); the value travels unchanged in the WorkoutRows message.
    ''' </summary>
    Private Sub invioDatiAlRemoto(fill_target As Integer)
        Try
            Dim workoutRows As New MultiPullObjectModelSpotLight.model.WorkoutRows
            Dim riga As MultiPullObjectModelSpotLight.model.WorkoutRow
            workoutRows._fill_target = fill_target
            Dim dsCampoBatt As DataTable
            Dim nomi_Squadre As DataTable
            With workoutRows
                ' Team names start empty, so a squad with no tab_ep_nomi row still sends rows,
                ' with blank team names.
                ._squadra = ""
                ._squadra1 = ""
                ._squadra2 = ""
                ._squadra3 = ""
                ._squadra4 = ""

                ' Expects ._rows to already hold entries with _riga 1 to 6; if one is missing,
                ' First throws, the Catch logs it and no message is sent.
                For contarighe = 1 To 6

                    riga = (From x In ._rows Where x._riga = contarighe).First()
                    Select Case contarighe

                        Case 1
                            riga._bib = Me.C_Targets251.Bib
                            riga._naz = Me.C_Targets251.Nazione
                            riga._nome = Me.C_Targets251.Nome
                            ' Every row is sent with _blink 0 from this form.
                            riga._blink = 0
                            ' Total and target string come from the control's current state, so
                            ' unsaved on-screen edits are what the board shows.
                            riga._tot = Me.C_Targets251.getTotale()
                            riga._stringa_piattelli = Me.C_Targets251.getStringaPiattelli()
                        Case 2
                            riga._bib = Me.C_Targets252.Bib
                            riga._naz = Me.C_Targets252.Nazione
                            riga._nome = Me.C_Targets252.Nome
                            riga._blink = 0
                            riga._tot = Me.C_Targets252.getTotale()

                            riga._stringa_piattelli = Me.C_Targets252.getStringaPiattelli()
                        Case 3
                            riga._bib = Me.C_Targets253.Bib
                            riga._naz = Me.C_Targets253.Nazione
                            riga._nome = Me.C_Targets253.Nome
                            riga._blink = 0
                            riga._tot = Me.C_Targets253.getTotale()
                            riga._stringa_piattelli = Me.C_Targets253.getStringaPiattelli()
                        Case 4
                            riga._bib = Me.C_Targets254.Bib
                            riga._naz = Me.C_Targets254.Nazione
                            riga._nome = Me.C_Targets254.Nome
                            riga._blink = 0
                            riga._tot = Me.C_Targets254.getTotale()
                            riga._stringa_piattelli = Me.C_Targets254.getStringaPiattelli()
                        Case 5
                            riga._bib = Me.C_Targets255.Bib
                            riga._naz = Me.C_Targets255.Nazione
                            riga._nome = Me.C_Targets255.Nome
                            riga._blink = 0
                            riga._tot = Me.C_Targets255.getTotale()
                            riga._stringa_piattelli = Me.C_Targets255.getStringaPiattelli()
                        Case 6
                            riga._bib = Me.C_Targets256.Bib
                            riga._naz = Me.C_Targets256.Nazione
                            riga._nome = Me.C_Targets256.Nome
                            riga._blink = 0
                            riga._tot = Me.C_Targets256.getTotale()
                            riga._stringa_piattelli = Me.C_Targets256.getStringaPiattelli()


                    End Select

                Next
                ' qui devo anche selezionare i dati del nome della squadra

                dsCampoBatt = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " And " & "batteria=" & Val(Me.BatteriaSelText.MaskedTextBox1.Text))
                ' Team names: the selected squad's own squadra, then the squadra of squads
                ' batteria+1 to +4 on the same field when they exist; e.g. squad 7 fills _squadra1
                ' to _squadra4 from squads 8, 9, 10 and 11, and a missing squad leaves its slot
                ' empty.
                If dsCampoBatt.Rows.Count > 0 Then
                    ._squadra = dsCampoBatt.Rows(0).Item("squadra")
                    nomi_Squadre = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " And " & "batteria=" & (Val(Me.BatteriaSelText.MaskedTextBox1.Text) + 1))
                    If nomi_Squadre.Rows.Count > 0 Then ._squadra1 = nomi_Squadre.Rows(0).Item("squadra") 'nome squadra batteria successiva
                    nomi_Squadre = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " And " & "batteria=" & (Val(Me.BatteriaSelText.MaskedTextBox1.Text) + 2))
                    If nomi_Squadre.Rows.Count > 0 Then ._squadra2 = nomi_Squadre.Rows(0).Item("squadra") 'nome squadra batteria successiva
                    nomi_Squadre = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " And " & "batteria=" & (Val(Me.BatteriaSelText.MaskedTextBox1.Text) + 3))
                    If nomi_Squadre.Rows.Count > 0 Then ._squadra3 = nomi_Squadre.Rows(0).Item("squadra") 'nome squadra batteria successiva

                    nomi_Squadre = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " And " & "batteria=" & (Val(Me.BatteriaSelText.MaskedTextBox1.Text) + 4))
                    If nomi_Squadre.Rows.Count > 0 Then ._squadra4 = nomi_Squadre.Rows(0).Item("squadra") 'nome squadra batteria successiva
                    ' Layout code: qualification 0, final 1, final team 2, mixed team 3; this must
                    ' match the mapping in inviaLayout, or rows and layout would disagree on the
                    ' board.
                    Dim ris_switch_final As String = "0"
                    If Me.RadioButton1.Checked Then
                        ris_switch_final = 0
                    ElseIf Me.RadioButton2.Checked Then
                        ris_switch_final = 1
                    ElseIf Me.RadioButton3.Checked Then
                        ris_switch_final = 3
                    ElseIf Me.RadioButton4.Checked Then
                        ris_switch_final = 2

                    End If
                    ' Set only when the selected squad row exists; otherwise _switch_final keeps
                    ' whatever value WorkoutRows starts with.
                    ._switch_final = ris_switch_final

                End If
            End With

            ' The whole WorkoutRows object, with all six rows and team names, is serialized into
            ' one SEND_WORKOUT message.
            Dim rm As New MultiPullObjectModelSpotLight.model.RemoteMessage
            With rm
                .code = console.RemoteMonitorCommand.SEND_WORKOUT
                .contentType = model.RemoteMessageContentType.Workout_Rows
                .content = console.RemoteMessageContentType.serializedGenObject(workoutRows)
            End With

            ' Rows are addressed to appo on both paths, with no reconnect step, unlike the header
            ' send.
            If tipo_collegamento = 0 Then
                GestioneFgs.getRMC.sendCommandMonitor(appo, rm)
            Else
                RMCmesh.sendCommandMonitor(appo, rm)
            End If
        Catch ex As Exception
            log.Error(ex)

        End Try

    End Sub
    ''' <summary>
    ''' The layout is switched before the rows arrive, so the board shows names in the chosen
    ''' layout; the two sends are independent, and a failure in the first does not stop the second.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        'Invio legande

        inviaLayout()
        ' invio anche i nomi dei tiratori
        invioDatiAlRemoto(1)
    End Sub

    ''' <summary>
    ''' Sends the current six rows as results (fill_target 2) in the layout now chosen.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        invioDatiAlRemoto(2)

    End Sub

    ''' <summary>
    ''' A target or a whole row changed on one of the six rows: the results go to the board at once,
    ''' as the results button sends them.
    ''' </summary>
    Private Sub aggiornamentoPiazzola(ByVal sender As Object, ByVal e As C_Targets25_FGS.aggiornoPiazzolaFGSArgs)
        invioDatiAlRemoto(2)
    End Sub
    ''' <summary>
    ''' GroupBox1 holds the send buttons, GroupBox2 the layout choice and GroupBox3 the header;
    ''' Timer1 may disable GroupBox1 again while the monitor is down.
    ''' </summary>
    Private Sub enable_group_control()

        Me.GroupBox1.Enabled = True
        Me.GroupBox2.Enabled = True
        Me.GroupBox3.Enabled = True

    End Sub
    ''' <summary>
    ''' Locks all three groups; called at load so nothing is sent before a squad is loaded.
    ''' </summary>
    Private Sub disable_group_control()
        Me.GroupBox1.Enabled = False
        Me.GroupBox2.Enabled = False
        Me.GroupBox3.Enabled = False

    End Sub
    ''' <summary>
    ''' Validates the field and squad boxes, then fills all six row controls from one tab_ep_nomi
    ''' row and one tab_ep_risultati lookup per shooter.
    ''' </summary>
    Private Sub getNomiAndResult()
        Try
            ' Val of an empty box is 0, so an empty or non-numeric field or squad is rejected; Or
            ' evaluates every test, which is harmless here. Every rejection restores the last
            ' accepted pair and exits without touching the rows.
            If Val(Me.CampoSelText.MaskedTextBox1.Text) = 0 Or Me.CampoSelText.MaskedTextBox1.Text = "" Or Val(Me.BatteriaSelText.MaskedTextBox1.Text) = 0 Or Me.BatteriaSelText.MaskedTextBox1.Text = "" Then
                MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg1, MsgBoxStyle.Information, "Multi-Pull")

                If CampoSelText.MaskedTextBox1.CanSelect Then Me.CampoSelText.MaskedTextBox1.Select()
                Me.CampoSelText.MaskedTextBox1.Text = campoSelezionato
                Me.BatteriaSelText.MaskedTextBox1.Text = batteriaSelezionato
                Exit Sub
            End If
            ' here I have to check the campo number and pedane number on vg_config_campi
            '0 == 6 campi/2 pedane
            '2 == 8 campi/3 pedane
            '1,3 == 12 campi/3 pedane
            If vg_config_campi = 0 And Val(Me.CampoSelText.MaskedTextBox1.Text) > 6 Or vg_config_campi = 2 And Val(Me.CampoSelText.MaskedTextBox1.Text) > 8 Or (vg_config_campi = 3 Or vg_config_campi = 1 Or vg_config_campi = 11) And Val(Me.CampoSelText.MaskedTextBox1.Text) > 12 Then
                ' Reached when the field number exceeds the configuration: above 6 for
                ' vg_config_campi 0, above 8 for 2, and above 12 for 1, 3 or 11; And binds tighter
                ' than Or, so each pair is tested alone. E.g. config 2 with field 9 lands here;
                ' other config values set no upper limit.
                MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg2, MsgBoxStyle.Information, "Multi-Pull")
                If CampoSelText.MaskedTextBox1.CanSelect Then Me.CampoSelText.MaskedTextBox1.Select()
                Me.CampoSelText.MaskedTextBox1.Text = campoSelezionato
                Me.BatteriaSelText.MaskedTextBox1.Text = batteriaSelezionato
                Exit Sub
            End If


            ' Squads above 42 are rejected; the lower bound was already enforced by the zero
            ' check.
            If Val(Me.BatteriaSelText.MaskedTextBox1.Text) > 42 Then
                MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg3, MsgBoxStyle.Information, "Multi-Pull")
                If CampoSelText.MaskedTextBox1.CanSelect Then Me.CampoSelText.MaskedTextBox1.Select()
                Me.CampoSelText.MaskedTextBox1.Text = campoSelezionato
                Me.BatteriaSelText.MaskedTextBox1.Text = batteriaSelezionato
                Exit Sub
            End If

            Dim nomi_Risultati As DataTable

            Dim criterio2 As String
            nomi_Risultati = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " AND " & "batteria=" & Val(Me.BatteriaSelText.MaskedTextBox1.Text))
            ' Per-shooter results query with {0} left for the shooter's pettorale; field, squad
            ' and vg_gara_sel are fixed into the text now, so all six lookups share them.
            criterio2 = "SELECT * FROM tab_ep_risultati WHERE n_campo=" & Val(Me.CampoSelText.MaskedTextBox1.Text) & " " & "AND batteria=" & Val(Me.BatteriaSelText.MaskedTextBox1.Text) & " " & "AND pettorale = {0} and gara = " & vg_gara_sel

            ' Only a found squad row unlocks the groups and becomes the accepted selection;
            ' otherwise the boxes revert and the rows keep their previous shooters.
            If nomi_Risultati.Rows.Count > 0 Then
                enable_group_control()
                ' The box text is converted to Integer on assignment; the earlier checks ensure it
                ' is a number from 1 up.
                campoSelezionato = Me.CampoSelText.MaskedTextBox1.Text
                batteriaSelezionato = Me.BatteriaSelText.MaskedTextBox1.Text
                ' Slot n reads the columns bibN, nomeN, quaN, nazN and pettoraleN, while squadra
                ' and serie come from the shared squad row; Nazione keeps at most the first three
                ' characters.
                Me.C_Targets251.Bib = nomi_Risultati.Rows(0).Item("bib1")
                Me.C_Targets251.Nome = nomi_Risultati.Rows(0).Item("nome1")
                Me.C_Targets251.setQualifica(nomi_Risultati.Rows(0).Item("qua1"))
                Me.C_Targets251.Nazione = Mid(nomi_Risultati.Rows(0).Item("naz1"), 1, 3)
                ' The results row is matched on pettorale, not bib; each control stores both, and
                ' Bib is what the result buttons later send.
                Dim ris_piattelli As DataTable = U_OpenDB.GetTable(String.Format(criterio2, nomi_Risultati.Rows(0).Item("pettorale1")))
                Me.C_Targets251.Pettorale = nomi_Risultati.Rows(0).Item("pettorale1")
                Me.C_Targets251.Squadra = nomi_Risultati.Rows(0).Item("squadra")
                Me.C_Targets251.Serie = nomi_Risultati.Rows(0).Item("serie")
                ' A shooter with no results row gets Nothing, so a previous shooter's targets are
                ' not left on that row.
                If ris_piattelli.Rows.Count > 0 Then Me.C_Targets251.setStringaPiattelli(ris_piattelli.Rows(0).Item("piattelli")) Else Me.C_Targets251.setStringaPiattelli(Nothing)


                Me.C_Targets252.Bib = nomi_Risultati.Rows(0).Item("bib2")
                Me.C_Targets252.Nome = nomi_Risultati.Rows(0).Item("nome2")
                Me.C_Targets252.setQualifica(nomi_Risultati.Rows(0).Item("qua2"))
                Me.C_Targets252.Nazione = Mid(nomi_Risultati.Rows(0).Item("naz2"), 1, 3)
                ris_piattelli = U_OpenDB.GetTable(String.Format(criterio2, nomi_Risultati.Rows(0).Item("pettorale2")))
                Me.C_Targets252.Pettorale = nomi_Risultati.Rows(0).Item("pettorale2")
                Me.C_Targets252.Squadra = nomi_Risultati.Rows(0).Item("squadra")
                Me.C_Targets252.Serie = nomi_Risultati.Rows(0).Item("serie")
                If ris_piattelli.Rows.Count > 0 Then Me.C_Targets252.setStringaPiattelli(ris_piattelli.Rows(0).Item("piattelli")) Else Me.C_Targets252.setStringaPiattelli(Nothing)

                Me.C_Targets253.Nome = nomi_Risultati.Rows(0).Item("nome3")
                Me.C_Targets253.Bib = nomi_Risultati.Rows(0).Item("bib3")
                Me.C_Targets253.setQualifica(nomi_Risultati.Rows(0).Item("qua3"))
                Me.C_Targets253.Nazione = Mid(nomi_Risultati.Rows(0).Item("naz3"), 1, 3)
                ris_piattelli = U_OpenDB.GetTable(String.Format(criterio2, nomi_Risultati.Rows(0).Item("pettorale3")))
                Me.C_Targets253.Pettorale = nomi_Risultati.Rows(0).Item("pettorale3")
                Me.C_Targets253.Squadra = nomi_Risultati.Rows(0).Item("squadra")
                Me.C_Targets253.Serie = nomi_Risultati.Rows(0).Item("serie")
                If ris_piattelli.Rows.Count > 0 Then Me.C_Targets253.setStringaPiattelli(ris_piattelli.Rows(0).Item("piattelli")) Else Me.C_Targets253.setStringaPiattelli(Nothing)

                Me.C_Targets254.Bib = nomi_Risultati.Rows(0).Item("bib4")
                Me.C_Targets254.Nome = nomi_Risultati.Rows(0).Item("nome4")
                Me.C_Targets254.setQualifica(nomi_Risultati.Rows(0).Item("qua4"))
                Me.C_Targets254.Nazione = Mid(nomi_Risultati.Rows(0).Item("naz4"), 1, 3)
                ris_piattelli = U_OpenDB.GetTable(String.Format(criterio2, nomi_Risultati.Rows(0).Item("pettorale4")))
                Me.C_Targets254.Pettorale = nomi_Risultati.Rows(0).Item("pettorale4")
                Me.C_Targets254.Squadra = nomi_Risultati.Rows(0).Item("squadra")
                Me.C_Targets254.Serie = nomi_Risultati.Rows(0).Item("serie")
                If ris_piattelli.Rows.Count > 0 Then Me.C_Targets254.setStringaPiattelli(ris_piattelli.Rows(0).Item("piattelli")) Else Me.C_Targets254.setStringaPiattelli(Nothing)


                Me.C_Targets255.Bib = nomi_Risultati.Rows(0).Item("bib5")
                Me.C_Targets255.Nome = nomi_Risultati.Rows(0).Item("nome5")
                Me.C_Targets255.setQualifica(nomi_Risultati.Rows(0).Item("qua5"))
                Me.C_Targets255.Nazione = Mid(nomi_Risultati.Rows(0).Item("naz5"), 1, 3)
                ris_piattelli = U_OpenDB.GetTable(String.Format(criterio2, nomi_Risultati.Rows(0).Item("pettorale5")))
                Me.C_Targets255.Pettorale = nomi_Risultati.Rows(0).Item("pettorale5")
                Me.C_Targets255.Squadra = nomi_Risultati.Rows(0).Item("squadra")
                Me.C_Targets255.Serie = nomi_Risultati.Rows(0).Item("serie")
                If ris_piattelli.Rows.Count > 0 Then Me.C_Targets255.setStringaPiattelli(ris_piattelli.Rows(0).Item("piattelli")) Else Me.C_Targets255.setStringaPiattelli(Nothing)

                Me.C_Targets256.Bib = nomi_Risultati.Rows(0).Item("bib6")
                Me.C_Targets256.Nome = nomi_Risultati.Rows(0).Item("nome6")
                Me.C_Targets256.setQualifica(nomi_Risultati.Rows(0).Item("qua6"))
                Me.C_Targets256.Nazione = Mid(nomi_Risultati.Rows(0).Item("naz6"), 1, 3)
                ris_piattelli = U_OpenDB.GetTable(String.Format(criterio2, nomi_Risultati.Rows(0).Item("pettorale6")))
                Me.C_Targets256.Pettorale = nomi_Risultati.Rows(0).Item("pettorale6")
                Me.C_Targets256.Squadra = nomi_Risultati.Rows(0).Item("squadra")
                Me.C_Targets256.Serie = nomi_Risultati.Rows(0).Item("serie")
                If ris_piattelli.Rows.Count > 0 Then Me.C_Targets256.setStringaPiattelli(ris_piattelli.Rows(0).Item("piattelli")) Else Me.C_Targets256.setStringaPiattelli(Nothing)
            Else
                ' No squad row for this pair: the last accepted values come back and nothing else
                ' changes.
                Me.CampoSelText.MaskedTextBox1.Text = campoSelezionato
                Me.BatteriaSelText.MaskedTextBox1.Text = batteriaSelezionato
                Exit Sub
            End If

        Catch ex As Exception
            log.Error(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Sends only the layout code, as a string object with SWITCH_WORKOUT_LAYOUT, to appo on the
    ''' chosen path.
    ''' </summary>
    Private Sub inviaLayout()
        Try
            ' Same radio-to-code mapping as invioDatiAlRemoto: qualification 0, final 1, final
            ' team 2, mixed team 3.
            Dim ris_switch_final As String = "0"
            If Me.RadioButton1.Checked Then
                ris_switch_final = 0
            ElseIf Me.RadioButton2.Checked Then
                ris_switch_final = 1
            ElseIf Me.RadioButton3.Checked Then
                ris_switch_final = 3
            ElseIf Me.RadioButton4.Checked Then
                ris_switch_final = 2

            End If
            Dim rm As New MultiPullObjectModelSpotLight.model.RemoteMessage
            With rm
                .code = console.RemoteMonitorCommand.SWITCH_WORKOUT_LAYOUT
                .contentType = model.RemoteMessageContentType.String_Object
                .content = console.RemoteMessageContentType.serializedGenObject(ris_switch_final)
            End With

            If tipo_collegamento = 0 Then
                GestioneFgs.getRMC.sendCommandMonitor(appo, rm)
            Else
                RMCmesh.sendCommandMonitor(appo, rm)
            End If
        Catch ex As Exception
            log.Error(ex)

        End Try
    End Sub
    Private Sub FullGraphicScoreboardManual_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Disposes the form, which releases the controls and Timer1 along with it.
        Me.Dispose()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        getNomiAndResult()
    End Sub

    ''' <summary>
    ''' Polls the connection to appo through GestioneFgs.getRMC whatever tipo_collegamento is, and
    ''' keeps GroupBox1 in step with it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try

            Dim status_return As UInteger = GestioneFgs.getRMC.getMonitorConnectionStatus(appo)
            Select Case status_return
                Case console.RemoteMonitorStatus.CONNECT
                    Me.StatusMonitorLabel.Text = Resources.Master.Resources.stringhe.F_Setup_load27
                    Me.StatusMonitorLabel.ForeColor = Color.Green
                    ' While connected, sending is re-enabled only if a squad has been loaded,
                    ' which GroupBox2 being enabled shows; Exit Try skips the disconnected branch.
                    If Me.GroupBox2.Enabled Then Me.GroupBox1.Enabled = True
                    Exit Try
            End Select
            ' Any status other than CONNECT counts as disconnected: the label turns red and
            ' sending is locked.
            Me.StatusMonitorLabel.Text = Resources.Master.Resources.stringhe.Disconnect_monitor
            Me.StatusMonitorLabel.ForeColor = Color.Red
            Me.GroupBox1.Enabled = False
            ' The inner Try logs a failed reconnect without leaving the handler, so the next tick
            ' tries again.
            Try
                GestioneFgs.getRMC.connectMonitor(appo)
            Catch ex As Exception
                log.Error(ex)
            End Try

        Catch ex As Exception
            log.Error(ex)
        End Try

    End Sub
    ''' <summary>
    ''' For each of the six rows, rereads the stored target string for the accepted field, squad and
    ''' the row's pettorale, and writes it into the control only when it differs from what is shown.
    ''' </summary>
    Private Sub AggiornoRisultatiLive()
        SyncLock lockObj
            Try


                Dim risultati_piattelli As DataTable
                Dim risult_round1 As String
                Dim ris_round1_appo As String
                Dim criterio As String
                ' Placeholders are field, squad and pettorale; the field and squad come from
                ' campoSelezionato and batteriaSelezionato, not from the text boxes.
                criterio = "SELECT * FROM tab_ep_risultati WHERE n_campo={0} and batteria = {1} AND pettorale = {2}  "

                risult_round1 = Me.C_Targets251.getStringaPiattelli()
                ' Null and empty are both turned into "", so a null in the database and an empty
                ' control do not count as a change.
                If String.IsNullOrEmpty(risult_round1) Then risult_round1 = ""
                risultati_piattelli = U_OpenDB.GetTable(String.Format(criterio, campoSelezionato, batteriaSelezionato, C_Targets251.Pettorale))
                If risultati_piattelli.Rows.Count > 0 Then
                    ris_round1_appo = risultati_piattelli.Rows(0).Item("piattelli")
                    If String.IsNullOrEmpty(ris_round1_appo) Then ris_round1_appo = ""
                    ' No results row leaves the control unchanged; e.g. shown "" and stored ""
                    ' give no write, while a longer stored string replaces the shown one.
                    If Not ris_round1_appo.Equals(risult_round1) Then Me.C_Targets251.setStringaPiattelli(ris_round1_appo)
                End If

                ' Both strings are reset before the next row so a value from this row cannot be
                ' compared against the next one.
                risult_round1 = Nothing
                ris_round1_appo = Nothing

                risult_round1 = Me.C_Targets252.getStringaPiattelli()
                If String.IsNullOrEmpty(risult_round1) Then risult_round1 = ""
                risultati_piattelli = U_OpenDB.GetTable(String.Format(criterio, campoSelezionato, batteriaSelezionato, C_Targets252.Pettorale))
                If risultati_piattelli.Rows.Count > 0 Then
                    ris_round1_appo = risultati_piattelli.Rows(0).Item("piattelli")
                    If String.IsNullOrEmpty(ris_round1_appo) Then ris_round1_appo = ""
                    If Not ris_round1_appo.Equals(risult_round1) Then Me.C_Targets252.setStringaPiattelli(ris_round1_appo)

                End If
                risult_round1 = Nothing
                ris_round1_appo = Nothing

                risult_round1 = Me.C_Targets253.getStringaPiattelli()
                If String.IsNullOrEmpty(risult_round1) Then risult_round1 = ""
                risultati_piattelli = U_OpenDB.GetTable(String.Format(criterio, campoSelezionato, batteriaSelezionato, C_Targets253.Pettorale))
                If risultati_piattelli.Rows.Count > 0 Then
                    ris_round1_appo = risultati_piattelli.Rows(0).Item("piattelli")
                    If String.IsNullOrEmpty(ris_round1_appo) Then ris_round1_appo = ""
                    If Not ris_round1_appo.Equals(risult_round1) Then Me.C_Targets253.setStringaPiattelli(ris_round1_appo)
                End If
                risult_round1 = Nothing
                ris_round1_appo = Nothing

                risult_round1 = Me.C_Targets254.getStringaPiattelli()
                If String.IsNullOrEmpty(risult_round1) Then risult_round1 = ""
                risultati_piattelli = U_OpenDB.GetTable(String.Format(criterio, campoSelezionato, batteriaSelezionato, C_Targets254.Pettorale))
                If risultati_piattelli.Rows.Count > 0 Then
                    ris_round1_appo = risultati_piattelli.Rows(0).Item("piattelli")
                    If String.IsNullOrEmpty(ris_round1_appo) Then ris_round1_appo = ""
                    If Not ris_round1_appo.Equals(risult_round1) Then Me.C_Targets254.setStringaPiattelli(ris_round1_appo)

                End If

                risult_round1 = Nothing
                ris_round1_appo = Nothing

                risult_round1 = Me.C_Targets255.getStringaPiattelli()
                If String.IsNullOrEmpty(risult_round1) Then risult_round1 = ""
                risultati_piattelli = U_OpenDB.GetTable(String.Format(criterio, campoSelezionato, batteriaSelezionato, C_Targets255.Pettorale))
                If risultati_piattelli.Rows.Count > 0 Then
                    ris_round1_appo = risultati_piattelli.Rows(0).Item("piattelli")
                    If String.IsNullOrEmpty(ris_round1_appo) Then ris_round1_appo = ""
                    If Not ris_round1_appo.Equals(risult_round1) Then Me.C_Targets255.setStringaPiattelli(ris_round1_appo)

                End If

                risult_round1 = Nothing
                ris_round1_appo = Nothing

                risult_round1 = Me.C_Targets256.getStringaPiattelli()
                If String.IsNullOrEmpty(risult_round1) Then risult_round1 = ""
                risultati_piattelli = U_OpenDB.GetTable(String.Format(criterio, campoSelezionato, batteriaSelezionato, C_Targets256.Pettorale))
                If risultati_piattelli.Rows.Count > 0 Then
                    ris_round1_appo = risultati_piattelli.Rows(0).Item("piattelli")
                    If String.IsNullOrEmpty(ris_round1_appo) Then ris_round1_appo = ""
                    If Not ris_round1_appo.Equals(risult_round1) Then Me.C_Targets256.setStringaPiattelli(ris_round1_appo)

                End If
                risult_round1 = Nothing
                ris_round1_appo = Nothing


            Catch ex As Exception
                log.Error(ex)

            End Try
        End SyncLock
    End Sub
    ''' <summary>
    ''' Buttons 2 to 7 each call setAll on one row control, Button2 on the first through Button7 on
    ''' the sixth.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        C_Targets251.setAll()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        C_Targets252.setAll()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        C_Targets253.setAll()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        C_Targets254.setAll()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        C_Targets255.setAll()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        C_Targets256.setAll()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Richiesta invio risultato verso sius
        Try

            ' Sends the row's result through epmenu.Sius_risultato keyed by Bib and Serie; Val
            ' reads leading digits, so "12a" gives 12 and a blank bib gives 0, and any exception
            ' is only logged.
            epmenu.Sius_risultato(CInt(Val(Me.C_Targets251.Bib)), Me.C_Targets251.Serie)
        Catch ex As Exception
            log.Error(ex)

        End Try
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Richiesta invio risultato verso sius
        Try

            ' Same as Button13 for the second row.
            epmenu.Sius_risultato(CInt(Val(Me.C_Targets252.Bib)), Me.C_Targets252.Serie)
        Catch ex As Exception
            log.Error(ex)

        End Try


    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Richiesta invio risultato verso sius
        Try

            ' Same as Button13 for the third row.
            epmenu.Sius_risultato(CInt(Val(Me.C_Targets253.Bib)), Me.C_Targets253.Serie)
        Catch ex As Exception
            log.Error(ex)

        End Try

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Richiesta invio risultato verso sius
        Try

            ' Same as Button13 for the fourth row.
            epmenu.Sius_risultato(CInt(Val(Me.C_Targets254.Bib)), Me.C_Targets254.Serie)
        Catch ex As Exception
            log.Error(ex)

        End Try

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Richiesta invio risultato verso sius
        Try

            ' Same as Button13 for the fifth row.
            epmenu.Sius_risultato(CInt(Val(Me.C_Targets255.Bib)), Me.C_Targets255.Serie)
        Catch ex As Exception
            log.Error(ex)

        End Try
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ' Richiesta invio risultato verso sius
        Try

            ' Same as Button13 for the sixth row.
            epmenu.Sius_risultato(CInt(Val(Me.C_Targets256.Bib)), Me.C_Targets256.Serie)
        Catch ex As Exception
            log.Error(ex)

        End Try
    End Sub
    Private Sub MonitorControl_Click(sender As Object, e As EventArgs)
        ' Closing runs FormClosing, which disposes the form.
        Me.Close()
    End Sub

End Class
