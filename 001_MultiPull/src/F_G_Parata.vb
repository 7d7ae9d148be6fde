' Runs a parade screen for the selected gara: it fills a grid of nations with flag images and a
' tick image, lets the operator pick a nation, and plays that nation's anthem through an
' AudioPlayer. Load fills the grid in one of two modes chosen by the constructor argument. Mode 0
' lists the distinct nations found in ds_tiratori for the gara, sorted by name, with
' vg_club_nazione moved to the top. Mode 1 lists the rank-1 nation of each group taken from
' tab_parata and tab_classifiche. The selected code and anthem path live in fields that the
' transport buttons read, and the player's PositionChanged event drives the progress bar, the
' animated bars and the end-of-track reset. epmenu.Timer1 is disabled while the form is open and
' re-enabled when it closes.
Imports MySql.Data.MySqlClient
Imports MediaControl.AudioPlayer
Imports MediaControl
Imports System.IO
Imports System.Math
Imports Resources.Master.Resources

Public Class F_G_Parata
    ''' <summary>
    ''' Mode chosen by the constructor; Load builds the grid only for 0 or 1, while the help code
    ''' treats every non-zero value like 1.
    ''' </summary>
    Private _indice_aggiuntivo As Integer = 0
    ''' <summary>
    ''' Three-letter nation code of the current selection, set by a grid double-click or derived
    ''' from the file name picked in ButtonOpen_Click.
    ''' </summary>
    Private codice_nazione_da_suonare As String
    Private player As New MediaControl.AudioPlayer 'Create and Instantiate AudioPlayer 
    ''' <summary>
    ''' Table bound to DataGridView1; Load builds it and DataGridView1_DoubleClick later updates its
    ''' "chk" image in place.
    ''' </summary>
    Private dt_nazioni_ordered As DataTable
    ''' <summary>
    ''' Full path of the audio file ButtonPlay opens; it keeps its last value until a double-click
    ''' finds an anthem or a file is chosen.
    ''' </summary>
    Private indirizzo_inno As String
    Private FoundIt As Boolean
    ''' <summary>
    ''' Starts True because nothing plays yet; Play, Pause, Stop and Mute all update it, and
    ''' DrawVolumeBars reads it.
    ''' </summary>
    Private Muted As Boolean = True

    ''' <summary>
    ''' Only stores the mode; everything that depends on it happens in Load and Button4_Click.
    ''' </summary>
    Sub New(ByVal Indice_Aggiuntivo As Integer)
        InitializeComponent()
        'indice_aggiuntivo=0 - Nazioni classificate alla gara precedente
        'indice_aggiuntivo=1 - Podio assoluto in una gara opped il primo gradino in una prova in cascata
        _indice_aggiuntivo = Indice_Aggiuntivo
    End Sub

    Private Sub F_G_Parata_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Imposto lo Zero Timer per Forzare il Log-Out
        epmenu.Timer1.Enabled = False

        ' This title is replaced later by a fixed English title in both mode branches.
        Me.Text = stringhe.Generic_Parata
        Me.Icon = My.Resources.cerchi_new

        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        GroupBox1.Text = stringhe.Generic_Gara
        Label7.Text = ""

        GroupBox5.Text = stringhe.F_G_parata_load1
        Label2.Text = stringhe.Generic_Durata
        Label6.Text = stringhe.Generic_Posizione

        ToolTip1.SetToolTip(GroupBox1, stringhe.Generic_Gara)
        ToolTip1.SetToolTip(DataGridView1, stringhe.F_G_parata_load2)
        ToolTip1.SetToolTip(ButtonPlay, stringhe.F_G_parata_load3)
        ToolTip1.SetToolTip(ButtonStop, stringhe.F_G_parata_load4)
        ToolTip1.SetToolTip(ButtonPause, stringhe.F_G_parata_load5)
        ToolTip1.SetToolTip(ButtonMute, stringhe.F_G_parata_load6)
        ToolTip1.SetToolTip(ButtonOpen, stringhe.F_G_parata_load7)

        ' Sets up F1 help: vg_lingua 1 uses the ITA help file and any other value uses the ENG
        ' one, with the topic chosen by mode; nothing is set when the file is missing.
        Select Case vg_lingua
            Case Is = 1
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim ind As Integer
                    If _indice_aggiuntivo = 0 Then
                        ind = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CERIMONIA_APERTURA
                    Else
                        ind = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PREMIAZIONI
                    End If
                    HelpProvider1.SetHelpKeyword(Me, ind)
                End If
            Case Else

                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim ind As Integer
                    If _indice_aggiuntivo = 0 Then
                        ind = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_OPENING_CERIMONY
                    Else
                        ind = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MEDALS

                    End If
                    HelpProvider1.SetHelpKeyword(Me, ind)
                End If
        End Select

        ' Puts "gara - desgara" of the row matching vg_gara_sel in Label7; if no row matches,
        ' Label7 stays empty and loading goes on.
        If dt_gare_ddg.Rows.Count > 0 Then
            For i = 0 To dt_gare_ddg.Rows.Count - 1
                If dt_gare_ddg.Rows(i).Item("gara") = vg_gara_sel Then
                    Label7.Text = dt_gare_ddg.Rows(i).Item("gara") & " - " & dt_gare_ddg.Rows(i).Item("desgara")
                    Exit For
                End If
            Next
        Else
            ' With no gare loaded, the form warns the user, re-enables the timer and closes
            ' without building the grid.
            Dim frm_msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_parata_msg1, "")
            frm_msg.ShowDialog()
            'Imposto lo Zero Timer per Forzare il Log-Out
            epmenu.Timer1.Enabled = True
            ' BeginInvoke queues Close to run after Load returns, so the close does not happen in
            ' the middle of the Load handler.
            Me.BeginInvoke(New MethodInvoker(AddressOf Close))
            Exit Sub
        End If


        Select Case _indice_aggiuntivo
            Case Is = 0
                Me.Text = "Parade - Opening Cerimony"
                'Crea le colonne
                Call crea_colonne(DataGridView1, 1, "naz;descrizione",
                                  stringhe.intest_cod + ";" + stringhe.Generic_Nazione, "40;120", 0)

                ' The image columns bind through DataPropertyName to the byte-array columns
                ' "bandiera" and "chk", and the grid shows those bytes as images.
                Dim datagridviewImageColumn1 As New DataGridViewImageColumn
                datagridviewImageColumn1.HeaderText = stringhe.Generic_Bandiera
                datagridviewImageColumn1.Width = 120
                datagridviewImageColumn1.DataPropertyName = "bandiera"
                DataGridView1.Columns.Add(datagridviewImageColumn1)

                Dim datagridviewImageColumn2 As New DataGridViewImageColumn
                datagridviewImageColumn2.HeaderText = stringhe.intest_usata
                datagridviewImageColumn2.Width = 120
                datagridviewImageColumn2.DataPropertyName = "chk"
                DataGridView1.Columns.Add(datagridviewImageColumn2)

                'Riempio la datatable delle Nazioni
                Select Case vg_lingua
                    ' The CSV of nation codes and names is picked by language: 1 ita, 3 fra, 4
                    ' esp, anything else eng; dt_naz is a shared table that this overwrites.
                    Case Is = 1
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_ita.csv"))
                    Case Is = 3
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_fra.csv"))
                    Case Is = 4
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_esp.csv"))
                    Case Else
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_eng.csv"))
                End Select

                'DataTable con le Nazioni della Gara selezionata
                Dim dr_tira() As DataRow = ds_tiratori.Select("gara=" & vg_gara_sel)
                Dim dtt As New DataTable
                Dim dt_nazioni As Object
                ' ToTable(True, "naz") keeps one row per distinct nation code among the gara's
                ' rows; with no rows, an empty table with just "naz" is built so the column
                ' additions below still work.
                If dr_tira.Length > 0 Then
                    dtt = dr_tira.CopyToDataTable()
                    dt_nazioni = (dtt.DefaultView.ToTable(True, "naz"))
                Else
                    dt_nazioni = New DataTable
                    dt_nazioni.Columns.Add("naz")
                End If

                ' The Contains checks let these columns be added whichever branch built the table.
                If Not dt_nazioni.Columns.Contains("descrizione") Then dt_nazioni.Columns.Add("descrizione")
                If Not dt_nazioni.Columns.Contains("bandiera") Then dt_nazioni.Columns.Add("bandiera", GetType(System.Byte()))
                If Not dt_nazioni.Columns.Contains("chk") Then dt_nazioni.Columns.Add("chk", GetType(System.Byte()))

                ' Every row starts with checkno.jpg as its "chk" image; DataGridView1_DoubleClick
                ' swaps in checksi.jpg once a nation has been played.
                Dim Folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/")
                Dim ImmaginePresente As String = Folder & "checkno.jpg"
                Dim FolderBandiere As String = ""
                If dt_nazioni.Rows.Count > 0 Then
                    FolderBandiere = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                    Dim ImmagineMancante As String = FolderBandiere & "blank.jpg"

                    For i = 0 To dt_nazioni.Rows.Count - 1
                        'Leggo la descrizione della Nazione
                        Dim Rows() As System.Data.DataRow
                        ' Looks the code up in the CSV's "codice" column; with no match,
                        ' "descrizione" stays empty for that row.
                        Rows = dt_naz.Select("codice='" & dt_nazioni.Rows(i).Item("naz") & "'")
                        If Rows.Length > 0 Then
                            dt_nazioni.Rows(i).Item("descrizione") = Rows(0).Item("descrizione")
                        End If
                        ' Flags are read from Flags/<code>.jpg, and Flags/blank.jpg is used when
                        ' that file does not exist, so every row gets some image.
                        Dim DaCaricare = FolderBandiere & dt_nazioni.Rows(i).Item("naz") & ".jpg"
                        If System.IO.File.Exists(DaCaricare) Then
                            dt_nazioni.Rows(i).Item("bandiera") = IO.File.ReadAllBytes(DaCaricare)
                        Else
                            dt_nazioni.Rows(i).Item("bandiera") = IO.File.ReadAllBytes(ImmagineMancante)
                        End If
                        dt_nazioni.Rows(i).Item("chk") = IO.File.ReadAllBytes(ImmaginePresente)
                    Next

                End If

                ' Adds the nation count to the group box caption, e.g. ": 12".
                GroupBox5.Text = GroupBox5.Text & ":  " & dt_nazioni.Rows.Count

                'Ordino la tabella in ordine alfabetico del nome della Nazione
                Dim dv As Object = dt_nazioni.DefaultView
                ' The view sorts by nation name and ToTable copies the rows in that order, so the
                ' grid sees a plain table already in alphabetical order.
                dv.Sort = "descrizione ASC"
                dt_nazioni_ordered = dv.ToTable

                'Individuo la Riga con dentro la Nazione del proprio Club
                Dim dr_Naz() As DataRow = dt_nazioni_ordered.Select("naz='" & vg_club_nazione & "'")

                'Se la Nazione del proprio Club è presente, allora la individuo e la Porto in Prima Posizione
                If dr_Naz.Length > 0 Then
                    'Prendo il contenuto della Riga
                    Dim naz = dr_Naz(0).Item("naz")
                    ' The values are copied out before the loop below deletes the source row.
                    Dim desc = dr_Naz(0).Item("descrizione")
                    Dim bnd = dr_Naz(0).Item("bandiera")
                    'Creo appositamente una nuova riga con i contenuti e la spedisco sulla prima riga della tabella ordinata
                    For i = 0 To dt_nazioni_ordered.Rows.Count - 1
                        ' Exit For ends the scan after the single match, because the delete and
                        ' insert shift the row positions.
                        If dt_nazioni_ordered.Rows(i).Item("naz") = naz Then
                            dt_nazioni_ordered.Rows(i).Delete()
                            Dim drNew As DataRow = dt_nazioni_ordered.NewRow
                            drNew.Item("naz") = naz
                            drNew.Item("descrizione") = desc
                            drNew.Item("bandiera") = bnd
                            drNew.Item("chk") = IO.File.ReadAllBytes(ImmaginePresente)
                            ' InsertAt 0 rebuilds the club's nation as the first row of the ordered
                            ' table, with its "chk" image reset to the unticked one.
                            dt_nazioni_ordered.Rows.InsertAt(drNew, 0)
                            ' AcceptChanges commits the delete and insert, so the bound table
                            ' keeps no rows pending removal.
                            dt_nazioni_ordered.AcceptChanges()
                            Exit For
                        End If
                    Next
                End If

                DataGridView1.DataSource = dt_nazioni_ordered

                Label1.Text = ""
                PictureBox1.Image = Nothing

                ' The warning appears but the rest of Load still runs, and the form closes only
                ' when the queued Close executes.
                If dt_nazioni.Rows.Count = 0 Then
                    Dim frm_msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_parata_msg6, "")
                    frm_msg.ShowDialog()
                    Me.BeginInvoke(New MethodInvoker(AddressOf Close))
                End If

                ' Transport controls stay disabled until Play is pressed; a double-click or a
                ' chosen file enables only ButtonPlay.
                SetButtons(False)
                DrawText()
                ' The handler is attached once per Load, in each mode branch, so the player's
                ' position events update this form.
                AddHandler player.PositionChanged, New PositionEventHandler(AddressOf Position_Tick)

            Case Is = 1 'Formo il Podio Assoluto della GARA
                Me.Text = "Parade - Awards"
                'Crea le colonne
                Call crea_colonne(DataGridView1, 2, "naz;descrizione;ordine",
                                  stringhe.intest_cod + ";" + stringhe.Generic_Nazione + ";" + stringhe.F_C_Report62,
                                  "40;150;40", 0)

                ' Narrower columns than mode 0 leave room for the extra "ordine" column.
                Dim datagridviewImageColumn1 As New DataGridViewImageColumn
                datagridviewImageColumn1.HeaderText = stringhe.Generic_Bandiera
                datagridviewImageColumn1.Width = 80
                datagridviewImageColumn1.DataPropertyName = "bandiera"
                DataGridView1.Columns.Add(datagridviewImageColumn1)

                Dim datagridviewImageColumn2 As New DataGridViewImageColumn
                datagridviewImageColumn2.HeaderText = stringhe.intest_usata
                datagridviewImageColumn2.Width = 90
                datagridviewImageColumn2.DataPropertyName = "chk"
                DataGridView1.Columns.Add(datagridviewImageColumn2)

                'Riempio la datatable delle Nazioni
                Select Case vg_lingua
                    Case Is = 1
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_ita.csv"))
                    Case Is = 3
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_fra.csv"))
                    Case Is = 4
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_esp.csv"))
                    Case Else
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_eng.csv"))
                End Select

                'DataTable con le Nazioni della Gara selezionata
                Dim dt_N As New DataTable

                ' "ordine" is Int32 so that sorting is numeric; as text, 10 would sort before 9.
                If Not dt_N.Columns.Contains("descrizione") Then dt_N.Columns.Add("descrizione")
                If Not dt_N.Columns.Contains("naz") Then dt_N.Columns.Add("naz")
                If Not dt_N.Columns.Contains("bandiera") Then dt_N.Columns.Add("bandiera", GetType(System.Byte()))
                If Not dt_N.Columns.Contains("chk") Then dt_N.Columns.Add("chk", GetType(System.Byte()))
                If Not dt_N.Columns.Contains("ordine") Then dt_N.Columns.Add("ordine", System.Type.GetType("System.Int32"))

                ' The rows of tab_parata come ordered by "ordine", and each one names a group
                ' whose winner is searched in the loop below.
                Dim dt_parate As DataTable = GetTable("SELECT * FROM tab_parata WHERE gara=" & vg_gara_sel & " ORDER BY ordine ASC")

                If dt_parate.Rows.Count > 0 Then
                    Dim i_ord As Integer = 1
                    ' Gruppo has its single quotes doubled before it goes into the SQL literal,
                    ' e.g. O'Neil becomes O''Neil; only rank 1 is fetched for each group.
                    For i = 0 To dt_parate.Rows.Count - 1
                        Dim dt_premiazione As DataTable = GetTable("SELECT * FROM tab_classifiche WHERE gara=" & vg_gara_sel & " AND gruppo='" _
                                                                   & Replace(dt_parate.Rows(i).Item("gruppo").ToString, "'", "''") & "' AND cod_gruppo=" & dt_parate.Rows(i).Item("cod_gruppo") _
                                                                   & " AND rank=" & 1)
                        ' Only groups that have a rank-1 row and a positive "ordine" are kept,
                        ' numbered 1, 2, 3 in turn: ordine values 0, 2, 5, 7 give rows 1, 2, 3,
                        ' with the 0 left out.
                        If dt_premiazione.Rows.Count > 0 And dt_parate.Rows(i).Item("ordine") > 0 Then
                            Dim dr_N As DataRow = dt_N.NewRow
                            dr_N.Item("ordine") = i_ord
                            dr_N.Item("descrizione") = dt_premiazione.Rows(0).Item("gruppo")
                            ' The winner's "caratteristica" value serves as the nation code for
                            ' the flag, name and anthem lookups.
                            dr_N.Item("naz") = dt_premiazione.Rows(0).Item("caratteristica")
                            dt_N.Rows.Add(dr_N)
                            dt_N.AcceptChanges()
                            i_ord = i_ord + 1
                        End If
                    Next
                End If

                If Not dt_N.Columns.Contains("chk") Then dt_N.Columns.Add("chk", GetType(System.Byte()))

                Dim Folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/")
                Dim ImmaginePresente As String = Folder & "checkno.jpg"
                Dim FolderBandiere As String = ""
                If dt_N.Rows.Count > 0 Then
                    FolderBandiere = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Flags/")
                    Dim ImmagineMancante As String = FolderBandiere & "blank.jpg"

                    For i = 0 To dt_N.Rows.Count - 1
                        'Leggo la descrizione della Nazione
                        Dim Rows() As System.Data.DataRow
                        Rows = dt_naz.Select("codice='" & dt_N.Rows(i).Item("naz") & "'")
                        If Rows.Length > 0 Then
                            ' The description becomes "group - nation name"; with no CSV match it
                            ' stays as the group name alone.
                            dt_N.Rows(i).Item("descrizione") = dt_N.Rows(i).Item("descrizione") & " - " & Rows(0).Item("descrizione")
                        End If
                        Dim DaCaricare = FolderBandiere & dt_N.Rows(i).Item("naz") & ".jpg"
                        If System.IO.File.Exists(DaCaricare) Then
                            dt_N.Rows(i).Item("bandiera") = IO.File.ReadAllBytes(DaCaricare)
                        Else
                            dt_N.Rows(i).Item("bandiera") = IO.File.ReadAllBytes(ImmagineMancante)
                        End If
                        dt_N.Rows(i).Item("chk") = IO.File.ReadAllBytes(ImmaginePresente)
                    Next

                End If

                ' Adds the count of listed winners to the group box caption.
                GroupBox5.Text = GroupBox5.Text & ":  " & dt_N.Rows.Count

                'Ordino la tabella in ordine decrescente di Ordine della premiazione
                Dim dv As DataView = dt_N.DefaultView
                ' Descending order puts the highest award number first: rows numbered 1, 2, 3 are
                ' shown as 3, 2, 1.
                dv.Sort = "ordine DESC"
                dt_nazioni_ordered = dv.ToTable

                DataGridView1.DataSource = dt_nazioni_ordered

                Label1.Text = ""
                PictureBox1.Image = Nothing

                If dt_N.Rows.Count = 0 Then
                    Dim frm_msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_parata_msg5, "")
                    frm_msg.ShowDialog()
                    Me.BeginInvoke(New MethodInvoker(AddressOf Close))
                End If

                SetButtons(False)
                DrawText()
                AddHandler player.PositionChanged, New PositionEventHandler(AddressOf Position_Tick)

        End Select

    End Sub

    Private Sub DataGridView1_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView1.DoubleClick
        ' The first grid column holds the code and the second the description, matching the field
        ' order given to crea_colonne.
        codice_nazione_da_suonare = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value.ToString

        Label1.Text = codice_nazione_da_suonare & " - " & DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
        ' Shows the nation's flag, or blank.jpg when no flag file exists for the code.
        If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", codice_nazione_da_suonare & ".jpg")) Then
            PictureBox1.Image = System.Drawing.Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", codice_nazione_da_suonare & ".jpg"))
        Else
            PictureBox1.Image = System.Drawing.Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/blank.jpg"))
        End If

        Dim Folder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/")
        Dim ImmaginePresente As String = Folder & "checksi.jpg"
        ' Marks the played nation by replacing its "chk" bytes with checksi.jpg in the bound
        ' table; only the first row with that code changes.
        For i = 0 To dt_nazioni_ordered.Rows.Count - 1
            If dt_nazioni_ordered.Rows(i).Item("naz") = codice_nazione_da_suonare Then
                dt_nazioni_ordered.Rows(i).Item("chk") = IO.File.ReadAllBytes(ImmaginePresente)
                Exit For
            End If
        Next

        ' Assigning the same table again leaves the grid bound to the row whose "chk" image was
        ' just changed.
        DataGridView1.DataSource = dt_nazioni_ordered

        Dim audio_ext As String = ".wav"
        ' Anthems are looked up as Anthem\<code>.wav; when the file is missing, ButtonPlay and
        ' indirizzo_inno keep their previous state.
        Dim indirizzo As String = AppDomain.CurrentDomain.BaseDirectory & "Anthem\" & codice_nazione_da_suonare & audio_ext
        If System.IO.File.Exists(indirizzo) Then
            indirizzo_inno = indirizzo
            ButtonPlay.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' A previously opened file is closed before the new one opens; when the path does not exist,
    ''' only a warning is shown.
    ''' </summary>
    Private Sub btnPlayAudio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlay.Click
        If System.IO.File.Exists(indirizzo_inno) Then
            If player.bFileIsOpen = True Then
                player.Close()
            End If

            Call SetButtons(True)
            player.Open(indirizzo_inno)
            ' Play starts only if Open succeeded; it clears Pause and Muted so Pause and Mute
            ' begin from the playing state.
            If player.bFileIsOpen = True Then
                player.Play()
                player.Pause = False
                Muted = False
                ButtonMute.Image = ImageList1.Images.Item(4)
                ' TrackBar2's range is the player's duration, in the same units as Position, so
                ' Position_Tick can copy positions straight into it.
                TrackBar2.Maximum = player.Duration()
                Label4.Text = player.TimeCalculation(player.Duration)

                ' The volume slider runs from 0 to 1000, the same range DrawVolumeBars divides by.
                TrackBar1.Maximum = 1000
                TrackBar1.Value = player.Volume
            End If
        Else
            Dim frm_msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_parata_msg2, "")
            frm_msg.ShowDialog()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Close releases the file, so playing again needs Play, which reopens indirizzo_inno from the
    ''' beginning.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click
        Call player.Close()
        Muted = True
        Label4.Text = "00:00:00"
        Label5.Text = "00:00:00"
        TrackBar2.Value = 0
        TrackBar1.Value = 0
        TrackBar2.Enabled = False
        TrackBar1.Enabled = False
        ' Image 5 of ImageList1 is the mute-button image used whenever sound is off or stopped;
        ' image 4 is used whenever it is audible.
        ButtonMute.Image = ImageList1.Images.Item(5)
        ' Redraws the static title bitmap over whatever bars were last painted.
        DrawText()
    End Sub

    ''' <summary>
    ''' Toggles the pause state and keeps Muted and the slider states in step; while paused,
    ''' DrawVolumeBars also forces Volume to 0.
    ''' </summary>
    Private Sub ButtonPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPause.Click
        If player.Pause = False Then
            player.Pause = True
            Muted = True
            ButtonMute.Image = ImageList1.Images.Item(5)
            TrackBar2.Enabled = False
            TrackBar1.Enabled = False
        Else
            player.Pause = False
            Muted = False
            ButtonMute.Image = ImageList1.Images.Item(4)
            TrackBar2.Enabled = True
            TrackBar1.Enabled = True
        End If
    End Sub

    Private Sub ButtonMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMute.Click
        If Muted = False Then
            ' SetAudioOff and SetAudioOn are separate from Volume, which DrawVolumeBars keeps
            ' rewriting during playback.
            player.SetAudioOff()
            ' Muted only records the state for the button; the player itself is switched by
            ' SetAudioOff and SetAudioOn.
            ButtonMute.Image = ImageList1.Images.Item(5)
            Muted = True
        Else
            player.SetAudioOn()
            ButtonMute.Image = ImageList1.Images.Item(4)
            Muted = False
        End If
    End Sub

    ''' <summary>
    ''' Turns all six transport controls on or off together; Load passes False and Play passes True.
    ''' </summary>
    Private Sub SetButtons(ByVal Enable As Boolean)
        ButtonPlay.Enabled = Enable
        ButtonPause.Enabled = Enable
        ButtonStop.Enabled = Enable
        ButtonMute.Enabled = Enable
        TrackBar1.Enabled = Enable
        TrackBar2.Enabled = Enable

    End Sub

    ''' <summary>
    ''' Lets the operator play any audio file; the nation code comes from the file name and drives
    ''' the flag and the name shown.
    ''' </summary>
    Private Sub ButtonOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOpen.Click
        FoundIt = False
        Try
            OpenFileDialog1.Filter = "Music Formats|*.mp3;*.ram;*.rm;*.wav;*.wma;*.mid|mp3 (*.mp3)|*.mp3" & _
                                     "|ram (*.ram)|*.ram|rm (*.rm)|*.rm|wav (*.wav)|*.wav|wma (*.wma)|*.wma|mid (*.mid)|*.mid"

            OpenFileDialog1.RestoreDirectory = True
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Title = "Choose Music File:"
            OpenFileDialog1.CheckFileExists = True
            OpenFileDialog1.CheckPathExists = True
            OpenFileDialog1.Multiselect = False
            Dim result As DialogResult = OpenFileDialog1.ShowDialog()

            If result = DialogResult.OK Then
                indirizzo_inno = OpenFileDialog1.FileName
                FoundIt = True
                ButtonPlay.Enabled = True

                ' Takes the three characters just before a four-character extension: for a name
                ' ending "ITA.wav", position Len - 6 is the "I", giving "ITA".
                codice_nazione_da_suonare = Mid(OpenFileDialog1.FileName, Len(OpenFileDialog1.FileName) - 6, 3)
                Label1.Text = codice_nazione_da_suonare & " - "
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", codice_nazione_da_suonare & ".jpg")) Then
                    PictureBox1.Image = System.Drawing.Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/", codice_nazione_da_suonare & ".jpg"))
                Else
                    PictureBox1.Image = System.Drawing.Image.FromFile(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/blank.jpg"))
                End If

                'Riempio la datatable delle Nazioni
                Select Case vg_lingua
                    ' The CSV is reloaded by language because dt_naz may not hold the current
                    ' language's names.
                    Case Is = 1
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_ita.csv"))
                    Case Is = 3
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_fra.csv"))
                    Case Is = 4
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_esp.csv"))
                    Case Else
                        dt_naz = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_eng.csv"))
                End Select

                Dim Rows() As System.Data.DataRow
                Rows = dt_naz.Select("codice='" + codice_nazione_da_suonare + "'")
                ' When the code is not in the CSV, the label shows a message instead of a name and
                ' the flag box is hidden.
                If Rows.Length > 0 Then
                    Label1.Text = codice_nazione_da_suonare & " - " & Rows(0).Item("descrizione")
                Else
                    Label1.Text = stringhe.F_G_parata_msg3
                    PictureBox1.Visible = False
                End If

            End If


        Catch ex As Exception
            ' Any exception from the dialog, the image load or the CSV read is reported with a
            ' generic warning and nothing else changes.
            Dim frm_msg As New U_MsgBox_ok(stringhe.epmenu_msgattenzione, 3, stringhe.F_G_parata_msg4, "")
            frm_msg.ShowDialog()
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Dragging the bar seeks the player directly; its range was set to the duration in Play.
    ''' </summary>
    Private Sub TrackBar2_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        player.Position = TrackBar2.Value
    End Sub

    ''' <summary>
    ''' This slider's value is also copied to Volume on every position tick while playing and not
    ''' paused.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        player.Volume = TrackBar1.Value
    End Sub

    ''' <summary>
    ''' Fires on each player position change; besides updating the progress display, it also
    ''' repaints the animated bars and detects the end of the track.
    ''' </summary>
    Private Sub Position_Tick(ByVal sender As Object, _
                      ByVal e As MediaControl.PositionChangedEventArgs)

        TrackBar2.Value = e.NewPosition
        Label5.Text = player.TimeCalculation(e.NewPosition)

        ' Bars are drawn only when the window is in the Normal state, not minimized or maximized.
        If Me.WindowState = FormWindowState.Normal Then DrawVolumeBars()

        ' The end is detected only when the reported position equals the duration exactly; the
        ' player is then stopped and the display reset.
        If e.NewPosition = player.Duration() Then
            player.Stop()
            DrawText()
            ButtonMute.Image = ImageList1.Images.Item(5)
            Label5.Text = "00:00:00"
            TrackBar2.Value = 0
        End If

    End Sub

    ''' <summary>
    ''' Builds a bitmap the size of PicView with two fixed captions and assigns it as the image, so
    ''' it stays visible until DrawVolumeBars paints over the control.
    ''' </summary>
    Private Sub DrawText()
        Dim w As Integer = PicView.Width
        Dim h As Integer = PicView.Height
        Dim myBitmap As Bitmap
        Dim newGraphics As Graphics
        Dim myFont As Font
        Dim myString As String

        PicView.Image = Nothing

        myBitmap = New Bitmap(w, h)
        newGraphics = Graphics.FromImage(myBitmap)

        'draw text 1
        myFont = New System.Drawing.Font("ARIAL", 24, FontStyle.Bold)
        ' Text positions are fixed pixel offsets, so a smaller PicView clips the captions.
        myString = "Multi-Pull"
        newGraphics.DrawString(myString, myFont, New SolidBrush(color:=Color.Azure), 20, 60)

        'draw text 2
        myFont = New System.Drawing.Font("Arial", 18, FontStyle.Bold Or FontStyle.Italic)
        myString = "Audio Player"
        newGraphics.DrawString(myString, myFont, New SolidBrush(color:=Color.Yellow), 200, 100)

        PicView.Image = myBitmap

        ' Only the Graphics is disposed; the bitmap is still in use as PicView.Image.
        newGraphics.Dispose()
        myBitmap = Nothing
    End Sub

    ''' <summary>
    ''' Paints about 38 bars straight onto PicView, with heights limited by the current volume and
    ''' varied at random, giving a moving level display.
    ''' </summary>
    Private Sub DrawVolumeBars()

        Dim w As Integer = PicView.Width
        Dim h As Integer = PicView.Height
        Dim blankY As Integer = h - 20
        Dim PI As Double = Math.PI

        ' Volume is set from the slider and then set to 0 while paused, so the pause state decides
        ' the final value.
        If Muted = False Then
            player.Volume = TrackBar1.Value
        End If

        If player.Pause Then
            player.Volume = 0
        Else
            player.Volume = TrackBar1.Value
        End If

        ' factor maps the 0 to 1000 volume range onto the control height: with h = 200 and volume
        ' 500 the bar limit is 100 pixels.
        Dim factor As Double = Convert.ToDouble(h) / 1000
        ' CreateGraphics draws on the control surface, not into PicView.Image, so DrawText's
        ' bitmap is left as it is.
        Dim g As Graphics = PicView.CreateGraphics()

        ' Blocks the calling thread for 150 ms before each repaint.
        System.Threading.Thread.Sleep(150)

        g.Clear(PicView.BackColor)

        Dim rnd As New Random

        ' The X offset is w / 20 per radian, so the angles from -3π to 3π cover about ±0.47w
        ' around the centre, inside the control.
        Dim frq As Double = CDbl(w) / 20
        Dim myPen As New Pen(Color.SteelBlue)
        Dim aBrush As New System.Drawing.SolidBrush(Color.SkyBlue)

        ' A 0.5 step over -3π to 3π gives 38 angles, one bar each.
        For angle As Double = -3 * PI To 3 * PI Step 0.5

            Dim sine As Double = Math.Sin(angle)
            Dim sine_abs As Double = Math.Abs(sine)
            Dim X As Double = CDbl(w) / 2 + frq * angle
            Dim htmp As Integer = Convert.ToInt32(factor * player.Volume())
            ' The floor of 40 keeps rnd.Next(5, htmp - 30) valid: the upper bound is at least 10,
            ' so it never falls below the lower bound of 5.
            If htmp < 40 Then htmp = 40
            Dim height As Double = rnd.Next(5, htmp - 30)
            ' The random height is scaled by |sin|, so bars near multiples of π are short and bars
            ' in between are tall.
            Dim Y As Double = blankY - height * sine_abs

            Dim Pt1 As New Point(Convert.ToInt32(X), h - 10)
            Dim Pt2 As New Point(Convert.ToInt32(X), Convert.ToInt32(Y))
            g.DrawLine(myPen, Pt1, Pt2)

            ' A 3 by 3 square is placed 10 pixels above the bar top and shifted one pixel left so
            ' it is centred on the line.
            Dim Pt3 As New Point(Convert.ToInt32(X), Convert.ToInt32(Y))
            Pt3.X -= 1
            Pt3.Y -= 10

            Dim rect1 As New Rectangle(Pt3, New Size(3, 3))
            g.FillRectangle(aBrush, rect1)
        Next

        myPen.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the help file for the current language directly, with the same topic choice by mode as
    ''' the F1 setup in Load.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If vg_lingua = 1 Then
            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim ind As String
                If _indice_aggiuntivo = 0 Then
                    ind = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_CERIMONIA_APERTURA
                Else
                    ind = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PREMIAZIONI
                End If
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, ind)
            End If
        Else
            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim ind As String
                If _indice_aggiuntivo = 0 Then
                    ind = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_OPENING_CERIMONY
                Else
                    ind = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MEDALS
                End If
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, ind)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Stops and releases the audio, then re-enables epmenu.Timer1, which Load disabled; the
    ''' early-exit paths in Load also end up here when their queued Close runs.
    ''' </summary>
    Private Sub F_G_Parata_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        player.Stop()
        player.Close()

        'Imposto lo Zero Timer per Forzare il Log-Out
        epmenu.Timer1.Enabled = True
        Me.Dispose()

    End Sub


End Class
