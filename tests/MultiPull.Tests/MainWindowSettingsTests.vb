' Starts the program with Avvio or AvvioCampi and works the main window's field panel and several
' settings forms the way a user would. It then reads the outcome back from tab_cfg, the field
' tables or Module1 state. Dialogs raised along the way are handled through Risposta: one test
' clicks the reset warning's Yes button, and another records every title it sees. Values are
' checked only after the form's own save step, whether that is Close, a button or an event raised
' by hand. So the save paths themselves are what get tested.
Imports System.Data
Imports System.Net
Imports System.Windows.Forms
Imports Xunit
Imports MultiPull.Tests.ProgramHost
Imports M = Multi_Pull.Module1

''' <summary>
''' The field panels of the main window, the database reset, the software, system and
''' ranking-monitor settings and the licence key, each reached as the main window reaches it.
''' </summary>
Public Class MainWindowSettingsTests

    ''' <summary>A field panel steps forward to the next squad on its field and back.</summary>
    <Fact>
    Public Sub Field_panel_steps_to_the_next_squad_and_back()
        Avvio(Sub(principale)
                  ' Field 1 gets relays 1 and 2, each with its own shooter name, so the name in
                  ' the grid shows which relay the panel is on.
                  For batteria As Integer = 1 To 2
                      Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, squadra, serie, n_piattelli, desgara, giorno, nome1, bib1, pettorale1, naz1, qua1) VALUES (1, @p0, 0, @p0, '1', 25, 'Prova', 1, @p1, @p0, @p0, 'ITA', '0')",
                             batteria, "TIRATORE " & batteria)
                  Next
                  ' The timetable row of squad 1 has no actual time yet.
                  Esegui("INSERT INTO tab_orari (campo, batteria, ora_prevista) VALUES (1, 1, '09:00')")
                  Dim campo As Multi_Pull.C_Maschera_Campo = principale.C_Maschera_Campo1
                  ' A function rather than a value, because the grid is refilled after every step.
                  Dim nome As Func(Of String) = Function() CStr(campo.DataGridView1.Rows(0).Cells(2).Value)
                  campo.aggiorna_griglia(1)
                  Assert.Equal("TIRATORE 1", nome())

                  ' Button4 steps forward, so relay 1 becomes relay 2.
                  campo.Button4.PerformClick()
                  Assert.Equal("2", campo.NumeroBatteria)
                  Assert.Equal("TIRATORE 2", nome())
                  ' Button3 is pressed twice from relay 2. The test expects relay 1 after both
                  ' presses, so stepping back from the first relay must not move the panel.
                  campo.Button3.PerformClick()
                  campo.Button3.PerformClick()
                  Assert.Equal("1", campo.NumeroBatteria)
                  Assert.Equal("TIRATORE 1", nome())
              End Sub)
    End Sub

    ''' <summary>
    ''' Removing the empty squad 1 of a field moves the later squads down; each result row then
    ''' takes the shooter of its own stand.
    ''' </summary>
    <Fact>
    Public Sub Field_panel_removing_an_empty_squad_keeps_each_stand_its_shooter()
        ' vg_gestigare is shared module state. It is saved here and put back in Finally, so later
        ' tests see the old value even if an assertion fails.
        Dim gestione As Integer = M.vg_gestigare
        Try
            Avvio(Sub(principale)
                      M.vg_gestigare = 2
                      ' Only relays 2 and 3 are created, which leaves relay 1 as the empty squad.
                      ' Bibs are relay*10+stand, so relay 3 gets 31 and 32.
                      For batteria As Integer = 2 To 3
                          Esegui("INSERT INTO tab_ep_nomi (n_campo, batteria, gara, squadra, serie, n_piattelli, desgara, giorno, bib1, bib2, pettorale1, pettorale2) VALUES (1, @p0, 0, @p0, '1', 25, 'Prova', 1, @p1, @p2, @p1, @p2)",
                                 batteria, batteria * 10 + 1, batteria * 10 + 2)
                          For posizione As Integer = 1 To 2
                              ' Result rows start with pettorale 0, so any shooter found
                              ' afterwards can only have been written by the removal.
                              Esegui("INSERT INTO tab_ep_risultati (n_campo, batteria, posizione, pettorale, flag) VALUES (1, @p0, @p1, 0, 0)", batteria, posizione)
                          Next
                      Next
                      Dim campo As Multi_Pull.C_Maschera_Campo = principale.C_Maschera_Campo1
                      campo.aggiorna_griglia(1)
                      ' The double-click on Label170 removes the empty squad. Relay 3 then becomes
                      ' relay 2, and its two stands must hold 31 and 32 in position order.
                      Evento(Controllo(Of Label)(campo, "Label170"), "OnDoubleClick", EventArgs.Empty)

                      Dim stand As DataTable = Leggi("SELECT pettorale FROM tab_ep_risultati WHERE n_campo=1 AND batteria=2 ORDER BY posizione")
                      Assert.Equal({31, 32}, stand.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(0))).ToArray())
                  End Sub)
        Finally
            M.vg_gestigare = gestione
        End Try
    End Sub

    ''' <summary>The full reset, once confirmed, empties the competitions and restores the default settings.</summary>
    <Fact>
    Public Sub Full_reset_confirmed_empties_the_data_and_restores_default_settings()
        Avvio(Sub(principale)
                  ' The default club name is read before anything changes, so the reset can be
                  ' compared against it.
                  Dim predefinito As String = CStr(Leggi("SELECT club_name FROM tab_cfg WHERE riga_buona=1").Rows(0)(0))
                  Gara("Prova", M.nome_disciplina(0), 25, 1)
                  Esegui("UPDATE tab_cfg SET club_name=@p0", "CLUB CAMBIATO")
                  Dim avviso As String = Nothing
                  ' Only the reset warning is handled here. Its Yes button is found either by
                  ' DialogResult or by its text with the & accelerator removed.
                  Risposta = Function(dialogo)
                                 If dialogo.Text <> "Warning ! Data Base Reset" Then Return False
                                 avviso = Testo(dialogo)
                                 dialogo.Controls.OfType(Of Button)().First(Function(b) b.DialogResult = DialogResult.Yes OrElse b.Text.Replace("&", "") = "Yes").PerformClick()
                                 Return True
                             End Function
                  principale.ResetTuttoToolStripMenuItem.PerformClick()

                  Assert.NotNull(avviso)
                  Assert.Equal(0, Leggi("SELECT * FROM tab_gare").Rows.Count)
                  Assert.Equal(0, Leggi("SELECT * FROM tab_gare_giorni").Rows.Count)
                  Dim cfg As DataTable = Leggi("SELECT * FROM tab_cfg")
                  ' The reset must leave exactly one settings row, the one with riga_buona 1.
                  Assert.Equal(1, cfg.Rows.Count)
                  Assert.Equal(1, CInt(cfg.Rows(0)("riga_buona")))
                  Assert.Equal(predefinito, CStr(cfg.Rows(0)("club_name")))
              End Sub)
    End Sub

    ''' <summary>The club name and currency changed on the software settings are saved when it closes.</summary>
    <Fact>
    Public Sub Software_settings_save_club_name_and_currency_on_closing()
        Avvio(Sub(principale)
                  Dim f As Multi_Pull.F_Setup_software = Multi_Pull.My.MyProject.Forms.F_Setup_software
                  f.Show()
                  Application.DoEvents()
                  Dim valute As ComboBox = Controllo(Of ComboBox)(f, "ComboBox3")
                  ' Picks an index different from the current one (2 if it is already 1, otherwise
                  ' 1) so the save can be observed. The first three characters of the shown text
                  ' are what valuta must hold.
                  Dim indice As Integer = If(valute.SelectedIndex = 1, 2, 1)
                  valute.SelectedIndex = indice
                  Dim valuta As String = Mid(valute.Text, 1, 3)
                  ' With CheckBox1 ticked, club_gare is expected to be saved as 0.
                  Controllo(Of CheckBox)(f, "CheckBox1").Checked = True
                  Controllo(Of TextBox)(f, "TextBox1").Text = "TIRO A VOLO PROVA"
                  ' Nothing is saved before Close; the assertions read what closing wrote.
                  f.Close()

                  Dim cfg As DataRow = Leggi("SELECT * FROM tab_cfg WHERE riga_buona=1").Rows(0)
                  Assert.Equal("TIRO A VOLO PROVA", CStr(cfg("club_name")))
                  Assert.Equal(valuta, CStr(cfg("valuta")))
                  Assert.Equal(0, CInt(cfg("club_gare")))
              End Sub)
    End Sub

    ''' <summary>A field name and a scoreboard address set on the system settings are saved and the hub is configured.</summary>
    <Fact>
    Public Sub System_settings_save_field_name_and_configure_the_hub()
        AvvioCampi(Sub(principale, dispositivo)
                       Dim f As New Multi_Pull.F_Setup_system(principale.SerialportDC1, principale.SerialportDC21)
                       f.Show()
                       Application.DoEvents()
                       ' The field name and board controls sit inside the nested tab control, so
                       ' they are looked up under it.
                       Dim tab1 As Control = Controllo(Of Control)(f, "C_Combo_Setup_Tab1")
                       Controllo(Of CheckBox)(tab1, "CheckBox1").Checked = True
                       Dim nome As TextBox = Controllo(Of TextBox)(tab1, "TextBox1")
                       nome.Text = "fossa nord"
                       ' Setting Text by code never leaves the box, so OnLeave is raised by hand.
                       ' The name is saved in upper case, so "fossa nord" becomes "FOSSA NORD".
                       Evento(nome, "OnLeave", EventArgs.Empty)
                       f.TextBox1.Text = "127.0.0.1"
                       Dim tabellone As ComboBox = Controllo(Of ComboBox)(tab1, "ComboBox3")
                       tabellone.SelectedIndex = 6
                       ' Setting SelectedIndex by code does not raise SelectionChangeCommitted, so
                       ' that event is raised directly.
                       Evento(tabellone, "OnSelectionChangeCommitted", EventArgs.Empty)
                       ' Button2 saves. config_campi 1 and flag_scambio_concentratore 1 then show
                       ' that the hub was configured.
                       Controllo(Of Button)(f, "Button2").PerformClick()

                       Dim cfg As DataRow = Leggi("SELECT * FROM tab_cfg WHERE riga_buona=1").Rows(0)
                       Assert.Equal("FOSSA NORD", CStr(cfg("nome_campo1")))
                       Assert.Equal("127.0.0.1", CStr(cfg("mon_rete1")))
                       ' The 384x128 board: code 8, digit 2 set.
                       Assert.StartsWith("81", CStr(cfg("campo1")))
                       Assert.Equal(1, CInt(cfg("config_campi")))
                       Assert.Equal(1, M.flag_scambio_concentratore)
                       f.Close()
                   End Sub)
    End Sub

    ''' <summary>The ranking monitor's scroll, pauses and font are sent to it as JSON.</summary>
    <Fact>
    Public Sub Monitor_settings_are_sent_as_json_to_the_monitor()
        Using monitor As New RemoteMonitor.Monitor(IPAddress.Loopback, 2345)
            Avvio(Sub(principale)
                      ' Monitor 1, at this machine, is an 8.xx monitor, as the system settings record it.
                      M.vg_mon_rete1 = "127.0.0.1"
                      Multi_Pull.ConfigHelper.getTabMonitorCfg()
                      Esegui("UPDATE tab_monitor_cfg SET version=@p0 WHERE monitor=1", "8.xx")
                      Dim f As New Multi_Pull.F_Setup_monitor()
                      f.Show()
                      Application.DoEvents()
                      ' The pauses are typed in seconds and sent in milliseconds: 3 becomes
                      ' Pausa_ini 3000 and 2 becomes Pausa_fin 2000. The row count 4 and font size
                      ' 20 pass unchanged.
                      Controllo(Of MaskedTextBox)(f, "MaskedTextBox5").Text = "4"
                      Controllo(Of MaskedTextBox)(f, "MaskedTextBox7").Text = "3"
                      Controllo(Of MaskedTextBox)(f, "MaskedTextBox6").Text = "2"
                      Controllo(Of TrackBar)(f, "TrackBar2").Value = 20
                      Controllo(Of Button)(f, "Button3").PerformClick()

                      ' The settings reach the monitor over the network, so Attendi polls until
                      ' the monitor has stored a non-empty JSON string.
                      Assert.True(Attendi(Function() monitor.Impostazioni <> ""))
                      Dim json As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(monitor.Impostazioni)
                      Assert.Equal(4, CInt(json("FixedRows")))
                      Assert.Equal(3000, CInt(json("Pausa_ini")))
                      Assert.Equal(2000, CInt(json("Pausa_fin")))
                      Assert.Equal(20, CInt(json("FontSize")))
                      f.Close()
                  End Sub)
        End Using
    End Sub

    ''' <summary>A licence key entered is refused and the dialog does not report success.</summary>
    <Fact>
    Public Sub Licence_key_entered_is_refused()
        Avvio(Sub(principale)
                  Dim avvisi As New List(Of String)
                  ' Every dialog title is recorded and answered, so the assertion can require
                  ' exactly one: the data entry error.
                  Risposta = Function(dialogo)
                                 avvisi.Add(dialogo.Text)
                                 Return True
                             End Function
                  Dim f As Multi_Pull.Secure_Key = Multi_Pull.My.MyProject.Forms.Secure_Key
                  f.Show()
                  Application.DoEvents()
                  Controllo(Of TextBox)(f, "txtSerialNumber").Text = "ABCD-EFGH-IJKL-MNOP"
                  Controllo(Of Button)(f, "btnContinue").PerformClick()

                  Assert.Equal({"Data Entry Error"}, avvisi)
                  ' The dialog result must not be OK, so a caller checking it treats the entry as
                  ' failed.
                  Assert.NotEqual(DialogResult.OK, f.DialogResult)
                  Assert.Equal("", Multi_Pull.Common.GetClientLicense().InstallKey)
                  f.Close()
              End Sub)
    End Sub

End Class
