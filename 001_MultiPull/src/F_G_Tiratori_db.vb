Imports System.IO
Imports Ionic.Zip
Imports Multi_Pull.TopicIds_ita
Imports Multi_Pull.TopicIds_eng
Imports System.Text
Imports System.Net

''' <summary>
''' Windows form that lists shooters from a local table and returns the chosen one through shared
''' globals (nome_db, cat_db, qua_db, tessera_db, ISSF_ID). It also deletes entries and rebuilds the
''' table from a downloaded zip, a downloaded pipe-delimited export, a user-chosen CSV or the
''' bundled ISSF_ID CSV. Every import ends by storing vg_DB_tipo and calling carica_archivio(0). The
''' grid layout depends on that value, so the pick handler's cell indexes must match it.
''' </summary>
Public Class F_G_Tiratori_db
    ''' <summary>
    ''' Last table fetched by carica_archivio before sorting. Label1's shooter count, both after a
    ''' reload and after an import, reads its row count.
    ''' </summary>
    Private dt_tiratori_db As New DataTable
    ''' <summary>
    ''' Mode set by the constructor. 0 browses tab_tiratori_db and allows deleting and the full
    ''' pick. 1 lists tab_tiratori rows of the competition in vg_gara_sel and disables Button1,
    ''' Button2 and Button5. 2 lists tab_tiratori_mix rows of that competition.
    ''' </summary>
    Private _indice_aggiuntivo As Integer = 0
    ''' <summary>
    ''' Name prefix that nome_db held when the form opened. It is kept because Load clears nome_db,
    ''' and the delete handler puts it back so the reloaded list keeps the same filter.
    ''' </summary>
    Private nome_db_search As String
    ''' <summary>
    ''' Name of the last entry extracted by Decompress. OpenDb appends it to the Fitav folder path
    ''' to build its data source, so Decompress must run first.
    ''' </summary>
    Private MdbFileName As String
    Private anno_db As String
    ''' <summary>
    ''' Stop request. Button4 sets it to 1, and the import loops in OpenDb and nuovo_fitav check it
    ''' after each row; they can only see the click because they call Application.DoEvents. Both
    ''' reset it to 0 before they start.
    ''' </summary>
    Private flag_stop As Integer = 0
    ''' <summary>
    ''' Indice_Aggiuntivo selects the mode kept in _indice_aggiuntivo. Load reads it, so it must be
    ''' set here, before the form is shown.
    ''' </summary>
    Public Sub New(ByVal Indice_Aggiuntivo As Integer)

        ' Chiamata richiesta da Progettazione Windows Form
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni 'Init' dopo la chiamata a InitializeComponent().
        _indice_aggiuntivo = Indice_Aggiuntivo

    End Sub
    ''' <summary>
    ''' Sets texts, tooltips (only when vg_tools is 1) and F1 help. It then loads the grid filtered
    ''' by the incoming nome_db and only afterwards clears the shared result globals, so a caller
    ''' whose form closes without a double-click finds them empty.
    ''' </summary>
    Private Sub F_G_Tiratori_db_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = Resources.Master.Resources.stringhe.Generic_Tiratori
        Me.Icon = My.Resources.cerchi_new
        Button6.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button6.Width, Button6.Height)

        ProgressBar1.Visible = False
        Button1.Text = "FITAV..."

        Button5.Text = Resources.Master.Resources.stringhe.F_G_TiratDB_load2
        Label100.Text = Resources.Master.Resources.stringhe.F_G_TiratDB_load3

        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_TiratDB_load4f)
            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_G_TiratDB_load5)
            ToolTip1.SetToolTip(Button5, Resources.Master.Resources.stringhe.F_G_TiratDB_load6)
            ToolTip1.SetToolTip(DataGridView1, Resources.Master.Resources.stringhe.F_G_TiratDB_load7)
        End If

        Button4.Visible = False

        Select Case vg_lingua 'impostare la lingua
            Case 1
                ' The F1 topic is attached only when the language-specific .chm file exists in the
                ' Help folder under the application directory; otherwise HelpProvider1 gets no
                ' namespace.
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim key As HelpTopicIds_ita = HelpTopicIds_ita.IDH_TOPIC_DATABASE_INTERNO
                    HelpProvider1.SetHelpKeyword(Me, CInt(key))
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim key As HelpTopicIds_eng = HelpTopicIds_eng.IDH_TOPIC_INTERNAL_DB
                    HelpProvider1.SetHelpKeyword(Me, CInt(key))
                End If
        End Select

        ' The prefix is captured here because the globals are cleared below. carica_archivio reads
        ' nome_db directly, so the load call must stay before the clearing.
        nome_db_search = nome_db

        ' filtro 1 asks for the prefix filter; in mode 0 carica_archivio falls back to the full
        ' list when nome_db is empty.
        carica_archivio(1)

        nome_db = ""
        tessera_db = ""
        ISSF_ID = ""
        cat_db = ""
        qua_db = ""
        anno_db = ""
        ' In mode 1 the archive is read-only: the download, CSV import and clear-all buttons
        ' cannot be used.
        If _indice_aggiuntivo = 1 Then
            Button1.Enabled = False
            Button2.Enabled = False
            Button5.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Returns the double-clicked row through the shared globals, then closes the form.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick

        ' Column 0 is nome in every layout built by carica_archivio. Apostrophes are turned back
        ' into "?" because carica_archivio restored them only for display; for example "D'ANGELO,
        ' Luca" becomes "D?ANGELO, Luca", the form stored in the table.
        nome_db = Replace(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value.ToString, "'", "?")
        cat_db = ""
        qua_db = ""
        tessera_db = ""
        ISSF_ID = ""
        ' In mode 0 the other fields are read by column index, so each Case must mirror the column
        ' order carica_archivio chose for the same vg_flag_vis. Adding or moving a column there
        ' shifts these indexes; for 2/12, tessera is at index 3 because both cat and qua come
        ' before it.
        If _indice_aggiuntivo = 0 Then
            Select Case vg_flag_vis
                Case 0, 10
                    If Not IsDBNull(DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        cat_db = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                    If Not IsDBNull(DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        tessera_db = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                Case 1, 11

                    If Not IsDBNull(DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        qua_db = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                    If Not IsDBNull(DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        tessera_db = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                Case 2, 12

                    If Not IsDBNull(DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        cat_db = DataGridView1.Item(1, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                    If Not IsDBNull(DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        qua_db = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                    If Not IsDBNull(DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        tessera_db = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                ' Layout nome;naz;tessera;ISSF_ID: cat_db and qua_db stay empty, and ISSF_ID is
                ' read from index 3.
                Case 3, 13

                    If Not IsDBNull(DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        tessera_db = DataGridView1.Item(2, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
                    If Not IsDBNull(DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString) Then
                        ISSF_ID = DataGridView1.Item(3, DataGridView1.CurrentRow.Index).Value.ToString
                    End If
            End Select
        Else
            ' In modes 1 and 2 only the name is returned, and it replaces the "?" form set above
            ' with the displayed text, apostrophes included.
            If Not IsDBNull(DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value.ToString) Then
                nome_db = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value.ToString
            End If
        End If

        ' Close is posted through BeginInvoke, so it runs after this handler has returned instead
        ' of while the grid is still raising its event.
        Me.BeginInvoke(New MethodInvoker(AddressOf Close))
    End Sub

    ''' <summary>
    ''' In mode 0 the Delete key removes, after confirmation, every archive row whose stored name
    ''' equals the selected one. It then reloads the list with the original filter.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
        If _indice_aggiuntivo = 0 Then
            If e.KeyCode = Keys.Delete Then
                Dim nome_rimuovere As String = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value.ToString
                ' The table stores apostrophes as "?", so the WHERE clause uses the converted name
                ' while the prompt shows the readable one.
                Dim nome_visual As String = Replace(nome_rimuovere, "'", "?")

                Dim msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 3, Resources.Master.Resources.stringhe.F_G_Tiratori_msg2 + ": " + nome_rimuovere + "?", Resources.Master.Resources.stringhe.epmenu_msgprocedere, Resources.Master.Resources.stringhe.DC_Squadre_msg5, Resources.Master.Resources.stringhe.DC_Squadre_msg4)
                msg.ShowDialog()

                Me.Refresh()
                ' appo_num is the shared global the dialog leaves its answer in; 1 cancels the
                ' deletion.
                If appo_num = 1 Then
                    Exit Sub
                End If

                Dim pagamento As New parametri_operate_db
                pagamento.query_operate = "DELETE FROM tab_tiratori_db WHERE nome = '" & nome_visual & "'"
                operate_db_multi(pagamento)

                ' Load cleared nome_db, so the starting prefix is put back before reloading.
                ' Without it, nome_db would be empty and the reload would show the whole table.
                nome_db = nome_db_search
                carica_archivio(1)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the grid columns for the current vg_flag_vis and vg_DB_tipo and fetches the rows for
    ''' the mode. It turns "?" back into apostrophes, sorts by name and binds the result. filtro 1
    ''' filters by nome_db as a name prefix; 0 loads everything.
    ''' </summary>
    Private Sub carica_archivio(filtro As Integer)
        Dim Numero As Integer
        DataGridView1.Columns.Clear()

        ' Defaults fit the seven-name layout used when vg_DB_tipo is 2. nomi, intestazioni and
        ' capienze are parallel semicolon lists, one entry per column, passed to crea_colonne
        ' together with the column count; the last width, 0, belongs to anno.
        Dim colonne As Integer = 6
        Dim nomi As String = ""
        Dim intestazioni As String = ""
        Dim capienze As String = "180;40;60;80;60;120;0"
        ' Index of the anno column, which is always the last name in nomi. The colouring at the
        ' end reads it to mark rows from other years.
        Dim colonna_sort As Integer = 6
        ' vg_flag_vis picks the classification columns: 0/10 category, 1/11 qualification, 2/12
        ' both, 3/13 nationality. vg_DB_tipo 2 selects the per-discipline columns written by the
        ' two download imports; other values use the generic cat, qua and ISSF_ID columns written
        ' by the CSV imports.
        Select Case vg_flag_vis
            Case 0, 10
                If vg_DB_tipo = 2 Then
                    ' The current discipline decides which column suffix is shown. nome_disciplina
                    ' entries 0 and 9 share _pc, 5 and 6 share _dt, and any discipline not listed
                    ' falls back to _fo.
                    Select Case vg_discipline_atene
                        Case nome_disciplina(0), nome_disciplina(9)
                            nomi = "nome;cat_pc;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(1)
                            nomi = "nome;cat_sp;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(2)
                            nomi = "nome;cat_fu;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(5), nome_disciplina(6)
                            nomi = "nome;cat_dt;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(7)
                            nomi = "nome;cat_sk;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(15)
                            nomi = "nome;cat_el;tessera;data_nascita;societa;descrsoc;anno"
                        Case Else
                            nomi = "nome;cat_fo;tessera;data_nascita;societa;descrsoc;anno"
                    End Select
                    ' The club header appears twice because both societa and descrsoc are shown.
                    ' The trailing separator leaves an empty last header for the zero-width anno
                    ' column.
                    intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";" & Resources.Master.Resources.stringhe.Generic_Datadinascita & ";" & Resources.Master.Resources.stringhe.Generic_Club & ";" & Resources.Master.Resources.stringhe.Generic_Club & ";"
                Else
                    colonne = 4
                    colonna_sort = 4
                    capienze = "240;100;80;120;0"
                    nomi = "nome;cat;tessera;ISSF_ID;anno"
                    intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";ISSF_ID;"
                End If
            Case 1, 11
                If vg_DB_tipo = 2 Then
                    Select Case vg_discipline_atene
                        Case nome_disciplina(0), nome_disciplina(9)
                            nomi = "nome;qua_pc;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(1)
                            nomi = "nome;qua_sp;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(2)
                            nomi = "nome;qua_fu;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(5), nome_disciplina(6)
                            nomi = "nome;qua_dt;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(7)
                            nomi = "nome;qua_sk;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(15)
                            nomi = "nome;qua_el;tessera;data_nascita;societa;descrsoc;anno"
                        Case Else
                            nomi = "nome;qua_fo;tessera;data_nascita;societa;descrsoc;anno"
                    End Select
                    intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";" & Resources.Master.Resources.stringhe.Generic_Datadinascita & ";" & Resources.Master.Resources.stringhe.Generic_Club & ";" & Resources.Master.Resources.stringhe.Generic_Club & ";"
                Else
                    colonne = 4
                    colonna_sort = 4
                    capienze = "240;100;80;120;0"
                    nomi = "nome;qua;tessera;ISSF_ID;anno"
                    intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";ISSF_ID;"
                End If
            Case 2, 12
                If vg_DB_tipo = 2 Then
                    Select Case vg_discipline_atene
                        Case nome_disciplina(0), nome_disciplina(9)
                            nomi = "nome;cat_pc;qua_pc;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(1)
                            nomi = "nome;cat_sp;qua_sp;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(2)
                            nomi = "nome;cat_fu;qua_fu;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(5), nome_disciplina(6)
                            nomi = "nome;cat_dt;qua_dt;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(7)
                            nomi = "nome;cat_sk;qua_sk;tessera;data_nascita;societa;descrsoc;anno"
                        Case nome_disciplina(15)
                            nomi = "nome;cat_el;qua_el;tessera;data_nascita;societa;descrsoc;anno"
                        Case Else
                            nomi = "nome;cat_fo;qua_fo;tessera;data_nascita;societa;descrsoc;anno"
                    End Select
                    ' With both category and qualification there are eight names, so colonne and
                    ' colonna_sort move to 7 and the width list gains an entry.
                    colonne = 7
                    colonna_sort = 7
                    capienze = "150;40;40;60;80;60;110;0"
                    intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";" & Resources.Master.Resources.stringhe.Generic_Datadinascita & ";" & Resources.Master.Resources.stringhe.Generic_Club & ";" & Resources.Master.Resources.stringhe.Generic_Club & ";"
                Else
                    colonne = 5
                    colonna_sort = 5
                    capienze = "220;60;60;80;120;0"
                    nomi = "nome;cat;qua;tessera;ISSF_ID;anno"
                    intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";ISSF_ID;"
                End If
            ' The nationality layout ignores vg_DB_tipo and always uses the generic columns,
            ' nome;naz;tessera;ISSF_ID;anno.
            Case 3, 13
                colonne = 4
                colonna_sort = 4
                capienze = "220;120;80;120;0"
                nomi = "nome;naz;tessera;ISSF_ID;anno"
                intestazioni = Resources.Master.Resources.stringhe.Generic_Nome & ";" & Resources.Master.Resources.stringhe.intest_naz & ";" & Resources.Master.Resources.stringhe.Generic_Tessera & ";ISSF_ID;"
        End Select

        Numero = 1
        crea_colonne(DataGridView1, colonne, nomi, intestazioni, capienze, Numero)

        ' The source table depends on the mode: 0 reads the shared archive, 1 and 2 read the
        ' competitor tables for vg_gara_sel. Only mode 0 honours filtro. Modes 1 and 2 always
        ' apply the nome_db prefix, which matches every name when nome_db is empty.
        Select Case _indice_aggiuntivo
            Case 0
                ' An empty prefix forces the unfiltered query. As a prefix example, nome_db "ROS"
                ' keeps both "ROSSI, Mario" and "ROSATI, Anna".
                If nome_db = "" Then
                    filtro = 0
                End If
                If filtro = 0 Then
                    dt_tiratori_db = GetTable("SELECT * FROM tab_tiratori_db")
                End If
                If filtro = 1 Then
                    dt_tiratori_db = GetTable("SELECT * FROM tab_tiratori_db WHERE nome LIKE '" & nome_db & "%'")
                End If
            Case 1
                dt_tiratori_db = GetTable("SELECT * FROM tab_tiratori WHERE gara=" & vg_gara_sel & " AND nome LIKE '" & nome_db & "%'")
            Case 2
                dt_tiratori_db = GetTable("SELECT * FROM tab_tiratori_mix WHERE gara=" & vg_gara_sel & " AND nome LIKE '" & nome_db & "%'")
        End Select
        Dim i As Integer
        ' Names are stored with "?" in place of apostrophes and restored here for display. The
        ' pick and delete handlers convert them back.
        For i = 0 To dt_tiratori_db.Rows.Count - 1
            dt_tiratori_db.Rows(i)("nome") = Replace(dt_tiratori_db.Rows(i)("nome"), "?", "'")
        Next
        ' Sorting is applied to a copy made by ToTable. dt_tiratori_db keeps the fetch order, and
        ' the grid binds to the sorted copy.
        Dim dv As DataView = dt_tiratori_db.DefaultView
        dv.Sort = "nome ASC"
        Dim dt_sort As DataTable = dv.ToTable
        DataGridView1.DataSource = dt_sort

        ' The count is taken from the unsorted table, which has the same number of rows as the
        ' grid.
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ": " & dt_tiratori_db.Rows.Count
        ' Only the per-discipline layout checks the year. Every visible cell turns red in a row
        ' whose anno value differs from the current year, including a row where anno is empty.
        If vg_DB_tipo = 2 Then
            For Each ac As DataGridViewRow In DataGridView1.Rows
                If ac.Cells(colonna_sort).Value.ToString <> Date.Now.Year.ToString Then
                    For ij As Integer = 0 To colonne - 1
                        ac.Cells(ij).Style.ForeColor = Color.Red
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Empties the whole archive table without asking, manual entries included, then reloads the
    ''' now empty list.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim pagamento As New parametri_operate_db
        pagamento.query_operate = "DELETE FROM tab_tiratori_db "
        operate_db_multi(pagamento)
        carica_archivio(0)
    End Sub

    ''' <summary>
    ''' appo_num is read after the dialog closes: 0 runs vecchio_fitav, any other value runs
    ''' nuovo_fitav.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim msg As New U_MsgBox_sino(Resources.Master.Resources.stringhe.epmenu_msgrichiesta, 1, "Scegliere il tipo di DataBase scaricare dal sito Fitav", "", "Vecchio Archivio", "Nuovo Archivio")
        msg.ShowDialog()
        If appo_num = 0 Then
            vecchio_fitav()
        Else
            nuovo_fitav()
        End If
    End Sub
    ''' <summary>
    ''' Downloads a zip into the Fitav folder under the application directory, extracts it and hands
    ''' over to OpenDb, which updates the table. The progress bar is set to 5, 10 and 20 along the
    ''' way, and OpenDb carries it on from there.
    ''' </summary>
    Private Sub vecchio_fitav()
        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento & " ..."
        Me.Refresh()

        Dim fitav_download_sito As String = "http://62.152.112.91/banca-dati-5/data/download/"
        Dim fitav_nome_file As String = "anates.zip"
        Dim percorso_scarica As String = Nothing

        Dim wb As New WebClient
        percorso_scarica = fitav_download_sito & fitav_nome_file
        ProgressBar1.Value = 5

        ' The same folder path is built again in OpenDb to open the extracted file, so the two
        ' must stay identical.
        Dim scegli_percorso As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Fitav\")

        If My.Computer.FileSystem.DirectoryExists(scegli_percorso) = False Then
            My.Computer.FileSystem.CreateDirectory(scegli_percorso)
        End If


        ' DownloadFile overwrites an earlier archive of the same name in that folder.
        wb.DownloadFile(percorso_scarica, scegli_percorso & fitav_nome_file)

        ProgressBar1.Value = 10
        Decompress(New System.IO.FileInfo(scegli_percorso & fitav_nome_file))
        ProgressBar1.Value = 20
        OpenDb()

        Me.Cursor = Cursors.Arrow
        ProgressBar1.Visible = False

    End Sub
    ''' <summary>
    ''' Extracts every entry next to the zip, overwriting silently, and records each entry name in
    ''' MdbFileName. With several entries, the last one in the archive is the name OpenDb will open.
    ''' </summary>
    Private Sub Decompress(ByVal fi As FileInfo)
        Using zip As ZipFile = ZipFile.Read(fi.FullName)
            Dim e As ZipEntry
            For Each e In zip
                e.Extract(fi.DirectoryName, ExtractExistingFileAction.OverwriteSilently)
                Me.MdbFileName = e.FileName
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Turns a value into SQL literal text. Nothing or DBNull gives an empty string, and each
    ''' single quote is doubled, so "D'ANGELO" becomes "D''ANGELO" inside the quotes the caller
    ''' adds.
    ''' </summary>
    Private Shared Function testo_sql(ByVal valore As Object) As String
        If valore Is Nothing OrElse IsDBNull(valore) Then
            Return ""
        End If
        Return Replace(valore.ToString, "'", "''")
    End Function

    ''' <summary>
    ''' Reads the AnaTiratori table of the extracted Jet database and merges it into
    ''' tab_tiratori_db. It first deletes rows from earlier imports, except those with an empty
    ''' tessera or a non-zero socio_campo. Each source row then updates a surviving row with the
    ''' same tessera or is inserted. Afterwards vg_DB_tipo becomes 2 and the grid reloads.
    ''' </summary>
    Private Sub OpenDb()
        flag_stop = 0
        ' Button4 is the stop button, shown only while an import loop is running.
        Button4.Location = New Point(726, 77)
        Button4.Visible = True

        Dim dt_tiratori_iniziale As DataTable = GetTable("SELECT * FROM tab_tiratori_db")

        Dim scegli_percorso As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Fitav\")

        If My.Computer.FileSystem.DirectoryExists(scegli_percorso) = False Then
            My.Computer.FileSystem.CreateDirectory(scegli_percorso)
        End If

        ' The Jet 4.0 OLE DB provider opens the extracted .mdb file. The Finally below closes the
        ' connection even when a read throws.
        Dim conexionOle As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & scegli_percorso & MdbFileName & ";")
        Try

        Dim SqlCommand As New OleDb.OleDbCommand()
        conexionOle.Open()
        SqlCommand.Connection = conexionOle
        ' The row count is read first only to scale the progress bar.
        SqlCommand.CommandText = "SELECT count(*) as quanti FROM AnaTiratori"

        Dim dr As OleDb.OleDbDataReader = SqlCommand.ExecuteReader()
        Dim cont As Integer = 0
        While (dr.Read())
            cont = dr("quanti")
        End While
        dr.Close()

        Dim SqlCommand2 As New OleDb.OleDbCommand()
        SqlCommand2.Connection = conexionOle
        SqlCommand2.CommandText = "SELECT * FROM AnaTiratori"

        Dim dr2 As OleDb.OleDbDataReader = SqlCommand2.ExecuteReader()


        Dim pagamento As New parametri_operate_db
        ' Removes previously imported rows. A row survives when its tessera is empty or
        ' socio_campo is non-zero, so hand-added entries and rows flagged in socio_campo keep
        ' their data through the import.
        pagamento.query_operate = "DELETE FROM tab_tiratori_db WHERE tessera <> '' AND (socio_campo=" & 0 & " OR socio_campo IS NULL )"
        operate_db_multi(pagamento)

        ' Snapshot taken after the delete and never refreshed. The found-check below only sees
        ' surviving rows, so if the source holds the same tessera twice, both rows are inserted.
        Dim dt_tiratori1_db As DataTable = GetTable("SELECT * FROM tab_tiratori_db")
        Dim contatore As Integer = 0

        While (dr2.Read())
            ' Apostrophes become "?" before splitting, so list words such as "TORRE?" match a
            ' token that ended in an apostrophe in the source.
            Dim Nome_inserire_appo_1 As String = Replace(dr2("Cognome_Nome").ToString, "'", "?")
            Dim parte_cognome As String = String.Empty
            Dim parte_nome As String = String.Empty
            Dim array_app() As String = Split(Nome_inserire_appo_1, " ")
            Dim Nome_inserire As String = ""
            ' Splits "SURNAME NAME" on spaces. One token gives a surname only; two give surname
            ' and name. With three, a first token in the particle list joins the second as the
            ' surname: "DE LUCA MARIO" gives "DE LUCA" and "MARIO". Otherwise "ROSSI GIAN LUCA"
            ' gives "ROSSI" and "GIAN LUCA".
            Select Case array_app.Length
                Case 1
                    parte_cognome = array_app(0)
                Case 2
                    parte_cognome = array_app(0)
                    parte_nome = array_app(1)
                Case 3
                    If array_app(0) = "DEGLI" Or array_app(0) = "DI" Or array_app(0) = "DAL" Or array_app(0) = "TORRE?" Or array_app(0) = "DE" Or array_app(0) = "LA" Or _
                        array_app(0) = "DEL" Or array_app(0) = "DELLA" Or array_app(0) = "DA" Or array_app(0) = "DALLA" Or array_app(0) = "DALLE" Or array_app(0) = "DALLI" Or array_app(0) = "DEGLI" Or _
                         array_app(0) = "DEI" Or array_app(0) = "DELLI" Or array_app(0) = "DELLE" Or array_app(0) = "DELLO" Or array_app(0) = "DALLO" _
                             Or array_app(0) = "LE" Or array_app(0) = "LO" Then
                        parte_cognome = array_app(0) & " " & array_app(1)
                        parte_nome = array_app(2)
                    Else
                        parte_cognome = array_app(0)
                        parte_nome = array_app(1) & " " & array_app(2)
                    End If
                ' With four or more tokens, a first token in this list makes the first three
                ' tokens the surname and the fourth the name. Otherwise only the first two tokens
                ' are used and the rest are dropped.
                Case Else
                    If array_app(0) = "ROVERETI" Or array_app(0) = "FIORAN" Or array_app(0) = "MELANDRI" Or array_app(0) = "CASALINI" Or array_app(0) = "VERZOTTI" Or array_app(0) = "BORGHINI" Or _
                         array_app(0) = "LAMPO" Or array_app(0) = "FERE?" Or array_app(0) = "TORNIELLI" Or array_app(0) = "PELLE?" Or array_app(0) = "SERRAVALLE" Then
                        parte_cognome = array_app(0) & " " & array_app(1) & " " & array_app(2)
                        parte_nome = array_app(3)
                    Else
                        parte_cognome = array_app(0)
                        parte_nome = array_app(1)
                    End If
            End Select

            ' The result is "SURNAME, Name"; for example "DE LUCA" and "MARIO" become "DE LUCA,
            ' Mario". The search prefix and the UPDATE's WHERE compare against this form.
            Nome_inserire = StrConv(parte_cognome, VbStrConv.Uppercase) & ", " & StrConv(parte_nome, VbStrConv.ProperCase)
            Dim Codice_inserire As String = ""
            If Not IsDBNull(dr2("Codice")) Then
                Codice_inserire = dr2("Codice")
            End If
            Dim data_nascita As String = ""
            ' Swaps the first two parts of a slash-separated date, so "03/12/1985" becomes
            ' "12/03/1985". A value without exactly three parts leaves data_nascita empty.
            If Not IsDBNull(dr2("Data_Nascita")) Then
                Dim array_datanascita() As String = Split(dr2("Data_Nascita"), "/")
                If array_datanascita.Length = 3 Then
                    data_nascita = array_datanascita(1) & "/" & array_datanascita(0) & "/" & array_datanascita(2)
                End If
            End If
            Dim anno As String = ""
            If Not IsDBNull(dr2("Anno")) Then
                anno = dr2("Anno")
            End If
            Dim tessera_inserire As String = ""
            If Not IsDBNull(dr2("Tessera")) Then
                tessera_inserire = dr2("Tessera")
            End If

            Dim naz_inserire As String = ""
            If Not IsDBNull(dr2("Nazionalita")) Then
                naz_inserire = dr2("Nazionalita")
            End If
            Dim societa_inserire As String = ""
            If Not IsDBNull(dr2("Societa")) Then
                societa_inserire = dr2("Societa")
            End If
            Dim descrsoc_inserire As String = ""
            If Not IsDBNull(dr2("DescrSoc")) Then
                descrsoc_inserire = Replace(dr2("DescrSoc").ToString, "'", "?")
            End If

            Dim cat_lavoro As String = ""
            If Not IsDBNull(dr2("Presso")) Then ' string !!!
                cat_lavoro = dr2("Presso")
            End If
            Dim space_place_of_birth As String = ""
            If Not IsDBNull(dr2("Luogo_Nascita")) Then ' string !!!
                space_place_of_birth = dr2("Luogo_Nascita")
            End If

            Dim cat_fo As String = ""
            Dim cat_sk As String = ""
            Dim cat_dt As String = ""
            Dim cat_pc As String = ""
            Dim cat_el As String = ""
            Dim cat_fu As String = ""
            Dim cat_sp As String = ""
            Dim cat_tc As String = ""
            Dim cat_ta As String = ""
            ' Luogo_Nascita is read as a packed code of at least nine characters, one per
            ' discipline in the order fo, sk, dt, pc, el, fu, sp, tc, ta. A shorter value leaves
            ' every cat_ field empty.
            If space_place_of_birth <> "" And space_place_of_birth.Length >= 9 Then
                cat_fo = Mid(space_place_of_birth, 1, 1)
                cat_sk = Mid(space_place_of_birth, 2, 1)
                cat_dt = Mid(space_place_of_birth, 3, 1)
                cat_pc = Mid(space_place_of_birth, 4, 1)
                cat_el = Mid(space_place_of_birth, 5, 1)
                cat_fu = Mid(space_place_of_birth, 6, 1)
                cat_sp = Mid(space_place_of_birth, 7, 1)
                cat_tc = Mid(space_place_of_birth, 8, 1)
                cat_ta = Mid(space_place_of_birth, 9, 1)
            End If
            Dim qua_fo As String = ""
            Dim qua_sk As String = ""
            Dim qua_dt As String = ""
            Dim qua_pc As String = ""
            Dim qua_el As String = ""
            Dim qua_fu As String = ""
            Dim qua_sp As String = ""
            Dim qua_tc As String = ""
            Dim qua_ta As String = ""
            ' Presso is read the same way, with two characters per discipline and 18 in all.
            ' Characters 1-2 go to qua_fo, 3-4 to qua_sk, and so on up to 17-18 for qua_ta; a
            ' shorter value leaves every qua_ field empty.
            If cat_lavoro <> "" And cat_lavoro.Length >= 18 Then
                qua_fo = Mid(cat_lavoro, 1, 2)
                qua_sk = Mid(cat_lavoro, 3, 2)
                qua_dt = Mid(cat_lavoro, 5, 2)
                qua_pc = Mid(cat_lavoro, 7, 2)
                qua_el = Mid(cat_lavoro, 9, 2)
                qua_fu = Mid(cat_lavoro, 11, 2)
                qua_sp = Mid(cat_lavoro, 13, 2)
                qua_tc = Mid(cat_lavoro, 15, 2)
                qua_ta = Mid(cat_lavoro, 17, 2)
            End If
            ' Linear search by tessera in the snapshot; the first match is enough to choose the
            ' update path.
            Dim trovato_datatable As Integer = 0
            If dt_tiratori1_db.Rows.Count > 0 Then
                For i = 0 To dt_tiratori1_db.Rows.Count - 1
                    If dt_tiratori1_db.Rows(i)("tessera") = tessera_inserire Then
                        trovato_datatable = 1
                        Exit For
                    End If
                Next
            End If

            ' The UPDATE needs both nome and tessera to match. A surviving row whose stored name
            ' differs from the rebuilt one is left as it is, and no insert is made for that source
            ' row.
            If trovato_datatable > 0 Then
                Dim pagamento1 As New parametri_operate_db
                pagamento1.query_operate = "UPDATE tab_tiratori_db SET anno ='" & testo_sql(anno) & "', naz='" & testo_sql(naz_inserire) & "', data_nascita='" & testo_sql(data_nascita) & "', societa='" & testo_sql(societa_inserire) & "', descrsoc='" & testo_sql(descrsoc_inserire) & _
                    "', cat_fo='" & testo_sql(cat_fo) & "', cat_sk='" & testo_sql(cat_sk) & "', cat_dt='" & testo_sql(cat_dt) & "', cat_pc='" & testo_sql(cat_pc) & "', cat_el='" & testo_sql(cat_el) & "', cat_fu='" & testo_sql(cat_fu) & "', cat_sp='" & testo_sql(cat_sp) & "', cat_tc='" & testo_sql(cat_tc) & "', cat_ta='" & testo_sql(cat_ta) & _
                    "', qua_fo='" & testo_sql(qua_fo) & "', qua_sk='" & testo_sql(qua_sk) & "', qua_dt='" & testo_sql(qua_dt) & "', qua_pc='" & testo_sql(qua_pc) & "', qua_el='" & testo_sql(qua_el) & "', qua_fu='" & testo_sql(qua_fu) & "', qua_sp='" & testo_sql(qua_sp) & "', qua_tc='" & testo_sql(qua_tc) & "', qua_ta='" & testo_sql(qua_ta) & _
                     "' WHERE nome='" & testo_sql(Nome_inserire) & "' AND tessera='" & testo_sql(tessera_inserire) & "'"
                operate_db_multi(pagamento1)
            Else
                Dim pagamento2 As New parametri_operate_db
                pagamento2.query_operate = "INSERT INTO tab_tiratori_db (codice, nome, anno, naz, tessera, data_nascita, societa, descrsoc, cat_fo, cat_sk, cat_dt, cat_pc, cat_el, cat_fu, cat_sp, cat_tc, cat_ta, qua_fo, qua_sk, qua_dt, qua_pc, qua_el, qua_fu, qua_sp, qua_tc, qua_ta) values ('" & testo_sql(Codice_inserire) & "','" & testo_sql(Nome_inserire) & "', '" & testo_sql(anno) & "', '" & testo_sql(naz_inserire) & "', '" & testo_sql(tessera_inserire) & "', '" & testo_sql(data_nascita) & "', '" & testo_sql(societa_inserire) & "', '" & testo_sql(descrsoc_inserire) & "', '" & testo_sql(cat_fo) & "', '" & testo_sql(cat_sk) & "', '" & testo_sql(cat_dt) & _
                    "', '" & testo_sql(cat_pc) & "', '" & testo_sql(cat_el) & "', '" & testo_sql(cat_fu) & "', '" & testo_sql(cat_sp) & "', '" & testo_sql(cat_tc) & "', '" & testo_sql(cat_ta) & _
                    "', '" & testo_sql(qua_fo) & "', '" & testo_sql(qua_sk) & "', '" & testo_sql(qua_dt) & "', '" & testo_sql(qua_pc) & "', '" & testo_sql(qua_el) & "', '" & testo_sql(qua_fu) & "', '" & testo_sql(qua_sp) & "', '" & testo_sql(qua_tc) & "', '" & testo_sql(qua_ta) & "')"
                operate_db_multi(pagamento2)
            End If

            contatore = contatore + 1
            ' Progress runs from 20 towards 80 over the source rows. With cont 200, row 50 gives
            ' 20 + 3000/200 = 35. DoEvents lets the stop click and repaints through between rows.
            ProgressBar1.Value = 20 + (60 * contatore) / cont
            Application.DoEvents()
            ' Stopping leaves rows already written in place, and the code below still switches
            ' vg_DB_tipo to 2.
            If flag_stop > 0 Then
                Exit While
            End If
        End While
        dr2.Close()

        Button4.Visible = False
        ' Marks the archive as the per-discipline kind and saves the setting, so carica_archivio
        ' and later sessions use the per-discipline layout.
        vg_DB_tipo = 2
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_DB_tipo())
        ProgressBar1.Value = 90
        carica_archivio(0)
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ": " & dt_tiratori_db.Rows.Count
        Finally
            conexionOle.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Downloads the current year's export as UTF-8 text, one record per LF-separated line with
    ''' fields split by "|", and merges it into tab_tiratori_db as OpenDb does. Rows from earlier
    ''' imports are deleted, then each record updates by tessera or is inserted. A download error
    ''' shows a message and returns before anything is deleted.
    ''' </summary>
    Private Sub nuovo_fitav()

        Me.Cursor = Cursors.WaitCursor
        ProgressBar1.Value = 0
        ProgressBar1.Visible = True
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Aggiornamento & " ..."
        Me.Refresh()
        Dim val_ritorno As String = ""
        Dim righe_antes() As String
        Try
            ' Sets the protocols offered for the HTTPS request below; SecurityProtocol is a
            ' process-wide setting, so it also applies to later requests.
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3 Or SecurityProtocolType.Tls Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
            Dim wc As New WebClient()
            wc.Encoding = Encoding.UTF8
            ' The address ends with the current year, so the export requested always matches
            ' Date.Now.Year.
            val_ritorno = wc.DownloadString(New Uri("https://sif2020.fitav.it/api/anates/getExport/" & Date.Now.Year.ToString))
            MsgBox("Contenuto Scaricato" & vbNewLine & "Dimensione " & val_ritorno.Length.ToString & " bytes")
        Catch ex As Exception
            MsgBox("Errori durante il download del contenuto Antes " & ex.ToString)
            Me.Cursor = Cursors.Arrow
            ProgressBar1.Visible = False
            Exit Sub
        End Try
        ' Split on LF only, so a CR before it would stay at the end of the line's last field. A
        ' trailing LF leaves an empty last line, which the field-count check skips.
        righe_antes = Split(val_ritorno, vbLf)
        ' Split returns at least one element even for empty content, so once the download succeeds
        ' this block, including the delete, always runs.
        If righe_antes.Length > 0 Then
            flag_stop = 0
            Button4.Location = New Point(726, 77)
            Button4.Visible = True
            Me.Refresh()
            Dim pagamento As New parametri_operate_db
            pagamento.query_operate = "DELETE FROM tab_tiratori_db WHERE tessera <> '' AND (socio_campo=" & 0 & " OR socio_campo IS NULL )"
            operate_db_multi(pagamento)

            Dim dt_tiratori1_db As DataTable = GetTable("SELECT * FROM tab_tiratori_db")
            Dim contatore As Integer = 0

            For i As Integer = 0 To righe_antes.Length - 1
                Dim colonne_nelriga() As String = Split(righe_antes(i), "|")
                ' Lines with fewer than 17 fields are skipped and do not advance the progress bar.
                ' Fields used by index: 0 codice, 2 surname, 3 first name, 5 birth date, 9
                ' cod_fis, 10 nationality text, 11 tessera, 12 anno, 13 written to societa, 16 the
                ' discipline list.
                If colonne_nelriga.Length >= 17 Then
                    Dim Codice_inserire As String = ""
                    If Not IsDBNull(colonne_nelriga(0)) Then
                        Codice_inserire = colonne_nelriga(0)
                    End If
                    ' Apostrophes are replaced with spaces here rather than "?". The name is built
                    ' as "SURNAME, Name", e.g. "D ANGELO, Luca".
                    Dim Nome_inserire As String = StrConv(Replace(colonne_nelriga(2), "'", " "), VbStrConv.Uppercase) & ", " & StrConv(Replace(colonne_nelriga(3), "'", " "), VbStrConv.ProperCase)
                    Dim data_nascita As String = ""
                    If Not IsDBNull(colonne_nelriga(5)) Then
                        data_nascita = colonne_nelriga(5)
                    End If
                    Dim cod_fis As String = ""
                    If Not IsDBNull(colonne_nelriga(9)) Then
                        cod_fis = colonne_nelriga(9)
                    End If
                    Dim naz_inserire As String = ""
                    Dim naz_inserire_descrizione As String = ""
                    If Not IsDBNull(colonne_nelriga(10)) Then
                        naz_inserire = colonne_nelriga(10)
                    End If
                    ' Flags_ita.csv maps a Descrizione to a Codice. The nationality text is
                    ' matched exactly against Descrizione and the Codice is stored in naz; with no
                    ' match, naz stays empty.
                    Dim dt_lookup_naz As DataTable = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_ita.csv"))
                    If dt_lookup_naz.Rows.Count > 0 Then
                        For naz_id = 0 To dt_lookup_naz.Rows.Count - 1
                            If dt_lookup_naz.Rows(naz_id)("Descrizione") = naz_inserire Then
                                naz_inserire_descrizione = dt_lookup_naz.Rows(naz_id)("Codice")
                                Exit For
                            End If
                        Next
                    End If

                    Dim tessera_inserire As String = ""
                    If Not IsDBNull(colonne_nelriga(11)) Then
                        tessera_inserire = colonne_nelriga(11)
                    End If
                    Dim anno_inserire As String = ""
                    If Not IsDBNull(colonne_nelriga(12)) Then
                        anno_inserire = colonne_nelriga(12)
                    End If
                    Dim naz_inserire_2 As String = ""
                    If Not IsDBNull(colonne_nelriga(13)) Then
                        naz_inserire_2 = colonne_nelriga(13)
                    End If
                    Dim societa_inserire As String = ""
                    Dim descrsoc_inserire As String = ""
                    If Not IsDBNull(colonne_nelriga(16)) Then
                        descrsoc_inserire = colonne_nelriga(16)
                    End If
                    Dim cat_fo As String = ""
                    Dim cat_sk As String = ""
                    Dim cat_dt As String = ""
                    Dim cat_pc As String = ""
                    Dim cat_el As String = ""
                    Dim cat_fu As String = ""
                    Dim cat_sp As String = ""
                    Dim cat_tc As String = ""
                    Dim cat_ta As String = ""
                    Dim qua_fo As String = ""
                    Dim qua_sk As String = ""
                    Dim qua_dt As String = ""
                    Dim qua_pc As String = ""
                    Dim qua_el As String = ""
                    Dim qua_fu As String = ""
                    Dim qua_sp As String = ""
                    Dim qua_tc As String = ""
                    Dim qua_ta As String = ""
                    Dim terzo_fo As String = ""
                    Dim terzo_sk As String = ""
                    Dim terzo_dt As String = ""
                    Dim terzo_pc As String = ""
                    Dim terzo_el As String = ""
                    Dim terzo_fu As String = ""
                    Dim terzo_sp As String = ""
                    Dim terzo_tc As String = ""
                    Dim terzo_ta As String = ""

                    ' Field 16 holds ";"-separated groups, each with four comma-separated parts:
                    ' discipline key, category, qualification and a third value.
                    ' "FO,A,1,x;SK,B,2,y" sets cat_fo "A", qua_fo "1", cat_sk "B" and qua_sk "2".
                    ' Groups without exactly four parts or with an unknown key are ignored; "F3"
                    ' fills the same fields as "FO", so the later group wins.
                    If descrsoc_inserire <> "" Then
                        Dim array_ogg() As String = Split(descrsoc_inserire, ";")
                        If array_ogg.Length > 0 Then
                            For array_primolivello = 0 To array_ogg.Length - 1
                                Dim array_lettopercoppia() As String = Split(array_ogg(array_primolivello), ",")
                                If array_lettopercoppia.Length = 4 Then
                                    Select Case array_lettopercoppia(0)
                                        Case "FO", "F3"
                                            cat_fo = array_lettopercoppia(1)
                                            qua_fo = array_lettopercoppia(2)
                                            terzo_fo = array_lettopercoppia(3)
                                        Case "SK"
                                            cat_sk = array_lettopercoppia(1)
                                            qua_sk = array_lettopercoppia(2)
                                            terzo_sk = array_lettopercoppia(3)
                                        Case "DT"
                                            cat_dt = array_lettopercoppia(1)
                                            qua_dt = array_lettopercoppia(2)
                                            terzo_dt = array_lettopercoppia(3)
                                        Case "PC"
                                            cat_pc = array_lettopercoppia(1)
                                            qua_pc = array_lettopercoppia(2)
                                            terzo_pc = array_lettopercoppia(3)
                                        Case "EL"
                                            cat_el = array_lettopercoppia(1)
                                            qua_el = array_lettopercoppia(2)
                                            terzo_el = array_lettopercoppia(3)
                                        Case "FU"
                                            cat_fu = array_lettopercoppia(1)
                                            qua_fu = array_lettopercoppia(2)
                                            terzo_fu = array_lettopercoppia(3)
                                        Case "SP"
                                            cat_sp = array_lettopercoppia(1)
                                            qua_sp = array_lettopercoppia(2)
                                            terzo_sp = array_lettopercoppia(3)
                                        Case "TC"
                                            cat_tc = array_lettopercoppia(1)
                                            qua_tc = array_lettopercoppia(2)
                                            terzo_tc = array_lettopercoppia(3)
                                        Case "TA"
                                            cat_ta = array_lettopercoppia(1)
                                            qua_ta = array_lettopercoppia(2)
                                            terzo_ta = array_lettopercoppia(3)
                                    End Select
                                End If
                            Next
                        End If
                    End If

                    ' Same snapshot search as in OpenDb: a match means this tessera survived the
                    ' delete.
                    Dim trovato_datatable As Integer = 0
                    If dt_tiratori1_db.Rows.Count > 0 Then
                        For k = 0 To dt_tiratori1_db.Rows.Count - 1
                            If dt_tiratori1_db.Rows(k)("tessera") = tessera_inserire Then
                                trovato_datatable = 1
                                Exit For
                            End If
                        Next
                    End If

                    ' Besides the fields OpenDb writes, cod_fis is set. naz receives the Codice
                    ' from the flags lookup and societa receives field 13.
                    If trovato_datatable > 0 Then
                        Dim pagamento1 As New parametri_operate_db
                        pagamento1.query_operate = "UPDATE tab_tiratori_db SET anno ='" & testo_sql(anno_inserire) & "', naz='" & testo_sql(naz_inserire_descrizione) & "', data_nascita='" & testo_sql(data_nascita) & "', societa='" & testo_sql(naz_inserire_2) & "', descrsoc='" & testo_sql(societa_inserire) & _
                            "', cat_fo='" & testo_sql(cat_fo) & "', cat_sk='" & testo_sql(cat_sk) & "', cat_dt='" & testo_sql(cat_dt) & "', cat_pc='" & testo_sql(cat_pc) & "', cat_el='" & testo_sql(cat_el) & "', cat_fu='" & testo_sql(cat_fu) & "', cat_sp='" & testo_sql(cat_sp) & "', cat_tc='" & testo_sql(cat_tc) & "', cat_ta='" & testo_sql(cat_ta) & _
                            "', qua_fo='" & testo_sql(qua_fo) & "', qua_sk='" & testo_sql(qua_sk) & "', qua_dt='" & testo_sql(qua_dt) & "', qua_pc='" & testo_sql(qua_pc) & "', qua_el='" & testo_sql(qua_el) & "', qua_fu='" & testo_sql(qua_fu) & "', qua_sp='" & testo_sql(qua_sp) & "', qua_tc='" & testo_sql(qua_tc) & "', qua_ta='" & testo_sql(qua_ta) & _
                             "', cod_fis='" & testo_sql(cod_fis) & "' WHERE nome='" & testo_sql(Nome_inserire) & "' AND tessera='" & testo_sql(tessera_inserire) & "'"
                        operate_db_multi(pagamento1)
                    Else
                        Dim pagamento2 As New parametri_operate_db
                        pagamento2.query_operate = "INSERT INTO tab_tiratori_db (codice, nome, anno, naz, tessera, data_nascita, societa, descrsoc, cat_fo, cat_sk, cat_dt, cat_pc, cat_el, cat_fu, cat_sp, cat_tc, cat_ta, qua_fo, qua_sk, qua_dt, qua_pc, qua_el, qua_fu, qua_sp, qua_tc, qua_ta, cod_fis) values ('" & testo_sql(Codice_inserire) & "','" & testo_sql(Nome_inserire) & "', '" & testo_sql(anno_inserire) & "', '" & testo_sql(naz_inserire_descrizione) & "', '" & testo_sql(tessera_inserire) & "', '" & testo_sql(data_nascita) & "', '" & testo_sql(naz_inserire_2) & "', '" & testo_sql(societa_inserire) & "', '" & testo_sql(cat_fo) & "', '" & testo_sql(cat_sk) & "', '" & testo_sql(cat_dt) & _
                            "', '" & testo_sql(cat_pc) & "', '" & testo_sql(cat_el) & "', '" & testo_sql(cat_fu) & "', '" & testo_sql(cat_sp) & "', '" & testo_sql(cat_tc) & "', '" & testo_sql(cat_ta) & _
                            "', '" & testo_sql(qua_fo) & "', '" & testo_sql(qua_sk) & "', '" & testo_sql(qua_dt) & "', '" & testo_sql(qua_pc) & "', '" & testo_sql(qua_el) & "', '" & testo_sql(qua_fu) & "', '" & testo_sql(qua_sp) & "', '" & testo_sql(qua_tc) & "', '" & testo_sql(qua_ta) & "', '" & testo_sql(cod_fis) & "')"
                        operate_db_multi(pagamento2)
                    End If

                    contatore = contatore + 1
                    ' Progress is scaled by all lines, skipped ones included, so it can stop short
                    ' of 80. With 1000 lines of which 990 are valid, the last valid one gives 20 +
                    ' 59400/1000 = 79.4.
                    ProgressBar1.Value = 20 + (60 * contatore) / righe_antes.Length
                    Application.DoEvents()
                    If flag_stop > 0 Then
                        Exit For
                    End If
                End If
            Next

        End If
        ' Runs whether the loop finished, was stopped or found no valid line, so vg_DB_tipo
        ' becomes 2 in every case once the download succeeded.
        Button4.Visible = False
        vg_DB_tipo = 2
        ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_DB_tipo())
        ProgressBar1.Value = 90
        carica_archivio(0)
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Tiratori & ": " & dt_tiratori_db.Rows.Count
        Me.Cursor = Cursors.Arrow
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Only opens the file dialog. The import runs in OFD_FileOk, which fires when the user
    ''' confirms a file.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        OFD.FileName = ""
        OFD.Filter = "Microsoft Excel Files *.csv|*.csv"
        OFD.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the chosen CSV into the shared dt_appoggio_entries, and F_G_Tiratori_Fitasc_Import
    ''' stores the user's column mapping in flag_selezione_colonne. Each slot holds a source column
    ''' name, or "---" when unmapped. Every row is then inserted as a new record with no duplicate
    ''' check.
    ''' </summary>
    Private Sub OFD_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OFD.FileOk
        If Not String.IsNullOrEmpty(OFD.FileName) Then

            dt_appoggio_entries = CsvUtil.GetTableFromCSV_sep_a_richiesta(OFD.FileName) ' da dove inizia conto tutte le colonne portandole nel datatable

            If dt_appoggio_entries.Rows.Count > 0 Then
                ' Global flag set before the mapping dialog is shown.
                flag_import_db_esterno = 1
                F_G_Tiratori_Fitasc_Import.ShowDialog()
                Me.Cursor = Cursors.WaitCursor
                ' Slot 1 (surname) is required. When it is unmapped nothing is inserted, but the
                ' setting change and reload below still run.
                If flag_selezione_colonne(1) <> "---" Then

                    Dim pagamento As New parametri_operate_db
                    For r = 0 To dt_appoggio_entries.Rows.Count - 1
                        Dim Nome_inserire As String = String.Empty
                        If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(1))) Then
                            Nome_inserire = StrConv(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(1)), VbStrConv.Uppercase)
                        End If

                        ' Slot 2 appends the first name, giving "SURNAME, Name". Apostrophes then
                        ' become "?", the form stored in the table.
                        If flag_selezione_colonne(2) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(2))) Then
                                Nome_inserire = Nome_inserire & ", " & StrConv(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(2)), VbStrConv.ProperCase)
                            End If
                        End If
                        Nome_inserire = Replace(Nome_inserire, "'", "?")

                        ' Each optional slot defaults to "---", and a mapped but empty cell also
                        ' becomes "---". Mid trims values before storing: tessera to 50
                        ' characters, category, qualification and nationality to 3, so "italia"
                        ' becomes "ITA".
                        Dim Tessera_inserire As String = "---"
                        If flag_selezione_colonne(0) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(0))) Then
                                Tessera_inserire = StrConv(Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(0)), 1, 50), VbStrConv.Uppercase)
                            End If
                            If Tessera_inserire = "" Then
                                Tessera_inserire = "---"
                            Else
                                Tessera_inserire = Replace(Tessera_inserire, "'", "?")
                            End If
                        End If

                        Dim Cat_Inserire As String = "---"
                        If flag_selezione_colonne(3) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(3))) Then
                                Cat_Inserire = StrConv(Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(3)), 1, 3), VbStrConv.Uppercase)
                            End If
                            If Cat_Inserire = "" Then
                                Cat_Inserire = "---"
                            Else
                                Cat_Inserire = Replace(Cat_Inserire, "'", "?")
                            End If
                        End If

                        Dim Qua_Inserire As String = "---"
                        If flag_selezione_colonne(4) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(4))) Then
                                Qua_Inserire = StrConv(Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(4)), 1, 3), VbStrConv.Uppercase)
                            End If
                            If Qua_Inserire = "" Then
                                Qua_Inserire = "---"
                            Else
                                Qua_Inserire = Replace(Qua_Inserire, "'", "?")
                            End If
                        End If
                        Dim Naz_Inserire As String = "---"
                        If flag_selezione_colonne(5) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(5))) Then
                                Naz_Inserire = StrConv(Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(5)), 1, 3), VbStrConv.Uppercase)
                            End If
                            If Naz_Inserire = "" Then
                                Naz_Inserire = "---"
                            Else
                                Naz_Inserire = Replace(Naz_Inserire, "'", "?")
                            End If
                        End If

                        Dim Data_Inserire As String = "---"
                        Dim Data_Inserire_visual As String = "---"
                        If flag_selezione_colonne(6) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(6))) Then
                                ' Slot 6 is used twice: characters 8 to 10 of the cell go to
                                ' Data_Inserire and the first 10 characters to
                                ' Data_Inserire_visual. A value shorter than 8 characters yields
                                ' an empty string for the first, which then becomes "---".
                                Data_Inserire = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(6)), 8, 3)
                            End If
                            If Data_Inserire = "" Then
                                Data_Inserire = "---"
                            Else
                                Data_Inserire = Replace(Data_Inserire, "'", "?")
                            End If
                            Data_Inserire_visual = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(6)), 1, 10)
                            If Data_Inserire_visual = "" Then
                                Data_Inserire_visual = "---"
                            Else
                                Data_Inserire_visual = Replace(Data_Inserire_visual, "'", "?")
                            End If
                        End If
                        Dim Societa_inserire_id As String = "---"
                        If flag_selezione_colonne(7) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(7))) Then
                                ' The club id is trimmed to 3 characters and set in proper case.
                                ' Apostrophes are not replaced here; testo_sql doubles them in the
                                ' INSERT.
                                Societa_inserire_id = StrConv(Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(7)), 1, 3), VbStrConv.ProperCase)
                            End If
                            If Societa_inserire_id = "" Then
                                Societa_inserire_id = "---"
                            End If
                        End If

                        Dim Societa_inserire_desc As String = "---"
                        If flag_selezione_colonne(8) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(8))) Then
                                Societa_inserire_desc = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(8)), 1, 50)
                            End If
                            If Societa_inserire_desc = "" Then
                                Societa_inserire_desc = "---"
                            Else
                                Societa_inserire_desc = Replace(Societa_inserire_desc, "'", "?")
                            End If
                        End If
                        Dim Presso_inserire As String = "---"
                        If flag_selezione_colonne(9) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(9))) Then
                                Presso_inserire = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(9)), 1, 100)
                            End If
                            If Presso_inserire = "" Then
                                Presso_inserire = "---"
                            Else
                                Presso_inserire = Replace(Presso_inserire, "'", "?")
                            End If
                        End If

                        Dim cell_inserire As String = "---"
                        If flag_selezione_colonne(10) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(10))) Then
                                cell_inserire = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(10)), 1, 100)
                            End If
                            If cell_inserire = "" Then
                                cell_inserire = "---"
                            Else
                                cell_inserire = Replace(cell_inserire, "'", "?")
                            End If
                        End If
                        Dim sp1_inserire As String = "---"
                        If flag_selezione_colonne(12) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(12))) Then
                                sp1_inserire = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(12)), 1, 3)
                            End If
                            If sp1_inserire = "" Then
                                sp1_inserire = "---"
                            Else
                                sp1_inserire = Replace(sp1_inserire, "'", "?")
                            End If
                        End If
                        Dim sp2_inserire As String = "---"
                        If flag_selezione_colonne(13) <> "---" Then
                            If Not IsDBNull(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(13))) Then
                                sp2_inserire = Mid(dt_appoggio_entries.Rows(r).Item(flag_selezione_colonne(13)), 1, 3)
                            End If
                            If sp2_inserire = "" Then
                                sp2_inserire = "---"
                            Else
                                sp2_inserire = Replace(sp2_inserire, "'", "?")
                            End If
                        End If

                        ' Values are matched to the column list by position, so any edit must keep
                        ' both lists in the same order. sp3 is always "---". The same
                        ' parametri_operate_db object is reused, with only its query text changing
                        ' per row.
                        pagamento.query_operate = "INSERT INTO tab_tiratori_db (nome, cat, qua, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, ISSF_ID) values ('" & testo_sql(Nome_inserire) & "', '" & testo_sql(Cat_Inserire) & "', '" & testo_sql(Qua_Inserire) & "', '" & testo_sql(Naz_Inserire) & "', '" & testo_sql(sp1_inserire) & "', '" & testo_sql(sp2_inserire) & "', '---', '" & testo_sql(Societa_inserire_id) & "', '" & testo_sql(Data_Inserire) & "', '" & testo_sql(Societa_inserire_desc) & "', '" & testo_sql(Presso_inserire) & "', '" & testo_sql(cell_inserire) & "', '" & testo_sql(Data_Inserire_visual) & "', '" & testo_sql(Tessera_inserire) & "')"
                        operate_db_multi(pagamento)
                    Next

                End If
                ' Marks the archive as the generic kind (0) even when no row was inserted, so
                ' carica_archivio uses the cat/qua/tessera/ISSF_ID layout.
                vg_DB_tipo = 0
                ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_DB_tipo())
                carica_archivio(0)
            End If
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the bundled Miscellaneus/ISSF_ID.csv, reading columns FAMILY_NAM, FIRST_NAME, NAT,
    ''' BIRTHDAY and ISSF_ID, and inserts one row per line with other fields empty or "---". Nothing
    ''' happens when the file is missing. A file with no rows still switches the setting to 1.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/ISSF_ID.csv")) Then
            Dim dt_ISSF As DataTable = CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Miscellaneus/ISSF_ID.csv"))
            If dt_ISSF.Rows.Count > 0 Then
                Dim pagamento As New parametri_operate_db
                Me.Cursor = Cursors.WaitCursor
                ProgressBar1.Value = 0
                ProgressBar1.Visible = True
                Dim nome_inserire As String
                For i As Integer = 0 To dt_ISSF.Rows.Count - 1
                    ' The name parts are joined as "FAMILY, FIRST" with no case change and no "?"
                    ' replacement; testo_sql doubles any apostrophe.
                    nome_inserire = dt_ISSF.Rows(i)("FAMILY_NAM") & ", " & dt_ISSF.Rows(i)("FIRST_NAME")
                    pagamento.query_operate = "INSERT INTO tab_tiratori_db (nome, cat, qua, naz, sp1, sp2, sp3, clu, yer, tessera, cellulare, email, data_nascita, issf_id) values ('" &
                        testo_sql(nome_inserire) & "', '" & "', '" & "', '" & testo_sql(dt_ISSF.Rows(i)("NAT")) & "', '" & "---" & "', '" & "---" & "', '" & "---" & "', '" & "" & "', '" & "" & "', '" & "" & "', '" & "" & "', '" & "" & "', '" &
                        testo_sql(dt_ISSF.Rows(i)("BIRTHDAY")) & "', '" & testo_sql(dt_ISSF.Rows(i)("ISSF_ID")) & "')"
                    operate_db_multi(pagamento)
                    ' Progress reaches 80 on the last row. With 101 rows, row 50 gives 80 * 50/100
                    ' = 40.
                    ProgressBar1.Value = 80 * (i / (dt_ISSF.Rows.Count - 1))
                Next
            End If
            ' Setting 1 selects the generic layout in carica_archivio, as 0 does.
            vg_DB_tipo = 1
            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_DB_tipo())
            ProgressBar1.Value = 90
            carica_archivio(0)
        End If
        Me.Cursor = Cursors.Arrow
        ProgressBar1.Visible = False
    End Sub

    ''' <summary>
    ''' Only raises flag_stop. The running import sees it after its next DoEvents and leaves after
    ''' finishing the current row.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Application.DoEvents()
        flag_stop = 1
    End Sub

    ''' <summary>
    ''' Opens the same language-specific help topic that Load attaches to F1. Nothing happens when
    ''' the .chm file is missing.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If vg_lingua = 1 Then
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim key As String = CInt(HelpTopicIds_ita.IDH_TOPIC_DATABASE_INTERNO)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, key)
            End If
        Else
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim key As String = CInt(HelpTopicIds_eng.IDH_TOPIC_INTERNAL_DB)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, key)
            End If
        End If
    End Sub

    Private Sub F_G_Tiratori_db_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        MyBase.Dispose()
    End Sub
End Class
