' Lets the user pick, from eight lists of criterion codes, the values to use for a group draw, and
' returns the choice as one string in the shared variable appo. On load, it takes the distinct
' values of the columns cat, qua, naz, sp1, sp2, sp3, clu and yer in the shooter table given to
' the constructor. It looks each value up in tab_gare_criteri under a matching tipo_criterio and
' copies the matches into a per-grid table with the flag n set to 0. Clicking a grid row toggles
' that row's n between 0 and 1 and repaints the grid. On closing, every flagged code is written
' into appo as TYPE=code pairs and the form disposes itself, so callers read appo only after the
' form has closed.
Imports Multi_Pull.DataSet_mp
Imports System.Data.OleDb
Imports System.IO
Imports log4net
Imports Resources.Master.Resources


Public Class F_G_FormaSquadre_Gruppi
    ''' <summary>
    ''' One table per grid, in order CAT, QUA, NOC, SP1, SP2, SP3, CLU, YER for grids 1 to 8. Each
    ''' row holds a code, its description and the flag n, where 1 means selected and 0 means not.
    ''' The Click handlers and FormClosing address rows by the same index the grid shows, so rows
    ''' are only ever appended in Load.
    ''' </summary>
    Dim dt_criterio_1 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_2 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_3 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_4 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_5 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_6 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_7 As New DataSet_mp.dt_criteriDataTable
    Dim dt_criterio_8 As New DataSet_mp.dt_criteriDataTable
    ''' <summary>
    ''' The shooters to be grouped, read only during Load. It must contain the columns cat, qua,
    ''' naz, sp1, sp2, sp3, clu and yer, or the ToTable calls in Load fail.
    ''' </summary>
    Dim _dt_con_tiratori_da_associare As DataTable
    ''' <summary>
    ''' Keeps the caller's table for Load, which is where all the reading happens.
    ''' </summary>
    Public Sub New(dt_con_tiratori_da_associare As DataTable)
        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        _dt_con_tiratori_da_associare = dt_con_tiratori_da_associare
        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

    End Sub

    ''' <summary>
    ''' Builds the eight selection grids in a fixed sequence: column setup, distinct values from the
    ''' shooter table, lookup of each value in tab_gare_criteri, then binding. It finishes by
    ''' clearing appo, so the string built on closing never carries leftovers from an earlier use of
    ''' the form.
    ''' </summary>
    Private Sub F_G_FormaSquadre_Gruppi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim N_valori As Integer
        Dim elenco_nomi_colonne As String
        Dim elenco_intestazioni_colonne As String
        Dim elenco_larghezza_colonne As String
        Dim dt_appoggio As DataTable

        Me.Icon = My.Resources.Resources.cerchi_new
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)


        ' A vg_lingua of 1 selects the Italian help file and any other value selects the English
        ' one. If the chosen file is missing, no F1 help is attached to the form and nothing is
        ' reported.
        Select Case vg_lingua
            Case 1
                If File.Exists((Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"))) Then
                    HelpProvider1.HelpNamespace = (Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"))
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    HelpProvider1.SetHelpKeyword(Me, CInt(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SORTEGGIO_PER_GRUPPI))
                End If
            Case Else
                If File.Exists((Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"))) Then
                    HelpProvider1.HelpNamespace = (Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"))
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    HelpProvider1.SetHelpKeyword(Me, CInt(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_GROUP_DRAW))
                End If
        End Select
        Label1.Text = stringhe.F_G_FormaSquadre_msg32
        ' Columns are cleared so that crea_colonne starts each grid from an empty column set.
        DataGridView1.Columns.Clear()
        DataGridView2.Columns.Clear()
        DataGridView3.Columns.Clear()
        DataGridView4.Columns.Clear()
        DataGridView5.Columns.Clear()
        DataGridView6.Columns.Clear()
        DataGridView7.Columns.Clear()
        DataGridView8.Columns.Clear()
        ' The three column names, their order and the widths are shared by all eight grids, and
        ' only the headers change per grid. The flag n comes third, with an empty header and a
        ' width of 0, and the Click handlers read it as cell index 2.
        N_valori = 2
        elenco_nomi_colonne = "criterio;descrizione;n"
        elenco_intestazioni_colonne = stringhe.intest_cat & ";" & stringhe.intest_Descrip & ";"
        elenco_larghezza_colonne = "50;100;0"
        crea_colonne(DataGridView1, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        ' ToTable with True returns distinct values of cat over the default view, so any filter
        ' set on that view also limits the list. For example, shooters with cat A, A and B give
        ' two rows, A and B.
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "cat")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            ' Loads every CAT criterion once, so each distinct value is matched in memory instead
            ' of with one query per value.
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'CAT'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                ' Single quotes are doubled so a code containing a quote does not break the filter
                ' expression. Only the first match dr(0) is used, and a value with no entry in
                ' tab_gare_criteri is skipped and never shown.
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("cat").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_1.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    ' The n copied from the database is overwritten at once, so every row starts
                    ' unselected whatever the stored value was.
                    nuova_riga.Item("n") = 0
                    dt_criterio_1.Rows.Add(nuova_riga)
                    ' Committing after each add leaves every row Unchanged, so the table holds no
                    ' pending edits.
                    dt_criterio_1.AcceptChanges()
                End If
            Next
        End If

        ' Same steps as the CAT block, for column qua and criterion type QUA, filling grid 2.
        elenco_intestazioni_colonne = stringhe.intest_qua & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView2, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "qua")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'QUA'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("qua").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_2.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_2.Rows.Add(nuova_riga)
                    dt_criterio_2.AcceptChanges()
                End If
            Next
        End If

        ' The column naz is matched against criterion type NOC, not against a type named after the
        ' column. This grid also feeds the NOC= pairs on closing.
        elenco_intestazioni_colonne = stringhe.intest_naz & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView3, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "naz")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'NOC'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("naz").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_3.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_3.Rows.Add(nuova_riga)
                    dt_criterio_3.AcceptChanges()
                End If
            Next
        End If


        ' Same steps for column sp1 and type SP1, using a literal header instead of a localized
        ' string.
        elenco_intestazioni_colonne = "SP1" & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView4, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "sp1")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'SP1'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("sp1").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_4.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_4.Rows.Add(nuova_riga)
                    dt_criterio_4.AcceptChanges()
                End If
            Next
        End If

        ' Same steps for column sp2 and type SP2, filling grid 5.
        elenco_intestazioni_colonne = "SP2" & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView5, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "sp2")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'SP2'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("sp2").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_5.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_5.Rows.Add(nuova_riga)
                    dt_criterio_5.AcceptChanges()
                End If
            Next
        End If

        ' Same steps for column sp3 and type SP3, filling grid 6.
        elenco_intestazioni_colonne = "SP3" & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView6, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "sp3")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'SP3'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("sp3").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_6.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_6.Rows.Add(nuova_riga)
                    dt_criterio_6.AcceptChanges()
                End If
            Next
        End If

        ' Same steps for column clu and type CLU, filling grid 7.
        elenco_intestazioni_colonne = "CLU" & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView7, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "clu")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'CLU'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("clu").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_7.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_7.Rows.Add(nuova_riga)
                    dt_criterio_7.AcceptChanges()
                End If
            Next
        End If

        ' Same steps for column yer and type YER, filling grid 8.
        elenco_intestazioni_colonne = "YER" & ";" & stringhe.intest_Descrip & ";"
        crea_colonne(DataGridView8, N_valori, elenco_nomi_colonne, elenco_intestazioni_colonne, elenco_larghezza_colonne, 1)
        dt_appoggio = _dt_con_tiratori_da_associare.DefaultView.ToTable(True, "yer")
        If dt_appoggio.Rows.Count > 0 Then
            Dim dt_criteri As DataTable
            dt_criteri = GetTable("SELECT criterio, descrizione, n FROM tab_gare_criteri WHERE tipo_criterio= 'YER'")
            For i = 0 To dt_appoggio.Rows.Count - 1
                Dim dr() As DataRow = dt_criteri.Select("criterio='" & dt_appoggio.Rows(i)("yer").ToString().Replace("'", "''") & "'")
                If dr.Length > 0 Then
                    Dim nuova_riga As DataRow
                    nuova_riga = dt_criterio_8.NewRow
                    nuova_riga.Item("criterio") = dr(0)("criterio")
                    nuova_riga.Item("descrizione") = dr(0)("descrizione")
                    nuova_riga.Item("n") = dr(0)("n")
                    nuova_riga.Item("n") = 0
                    dt_criterio_8.Rows.Add(nuova_riga)
                    dt_criterio_8.AcceptChanges()
                End If
            Next
        End If


        ' Binding happens only after all eight tables are filled, so each grid shows its complete
        ' list at once.
        DataGridView1.DataSource = dt_criterio_1
        DataGridView2.DataSource = dt_criterio_2
        DataGridView3.DataSource = dt_criterio_3
        DataGridView4.DataSource = dt_criterio_4
        DataGridView5.DataSource = dt_criterio_5
        DataGridView6.DataSource = dt_criterio_6
        DataGridView7.DataSource = dt_criterio_7
        DataGridView8.DataSource = dt_criterio_8

        ' Cleared here because FormClosing appends to appo and checks for an empty string to
        ' decide whether a separator is needed.
        appo = ""
    End Sub

    ''' <summary>
    ''' Toggles the selection of the clicked row and repaints the whole grid. The loop finds the
    ''' table row whose index equals the grid's current row, which holds only while the grid keeps
    ''' the table's row order.
    ''' </summary>
    Private Sub DataGridView1_Click(sender As Object, e As EventArgs) Handles DataGridView1.Click
        Dim i As Integer
        For i = 0 To dt_criterio_1.Rows.Count - 1
            If i = DataGridView1.CurrentRow.Index Then
                ' Any value other than 0 counts as selected and is switched back to 0, so after
                ' one click the flag is always 0 or 1.
                If dt_criterio_1.Rows(i).Item("n") = 0 Then
                    dt_criterio_1.Rows(i).Item("n") = 1
                Else
                    dt_criterio_1.Rows(i).Item("n") = 0
                End If
                ' Commits the toggle so the row state stays Unchanged, as it was after Load.
                dt_criterio_1.AcceptChanges()
                Exit For
            End If
        Next
        ' Every row is repainted, not only the clicked one, so the colours always match the
        ' current flags. Cell 2 is n, and rows whose n is DBNull are left unpainted.
        For Each row As DataGridViewRow In DataGridView1.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                ' A flag of 0 passes "normale" and a flag of 1 passes "giallo" to colore_su_riga.
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView1, righe_selezionate, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same toggle and repaint as DataGridView1_Click, on dt_criterio_2 and grid 2.
    ''' </summary>
    Private Sub DataGridView2_Click(sender As Object, e As EventArgs) Handles DataGridView2.Click
        Dim i As Integer
        For i = 0 To dt_criterio_2.Rows.Count - 1
            If i = DataGridView2.CurrentRow.Index Then
                If dt_criterio_2.Rows(i).Item("n") = 0 Then
                    dt_criterio_2.Rows(i).Item("n") = 1
                Else
                    dt_criterio_2.Rows(i).Item("n") = 0
                End If
                dt_criterio_2.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView2.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView2, righe_selezionate, 1)
            End If

        Next


    End Sub

    ''' <summary>
    ''' Same toggle and repaint, on dt_criterio_3 and grid 3, which feeds the NOC= pairs.
    ''' </summary>
    Private Sub DataGridView3_Click(sender As Object, e As EventArgs) Handles DataGridView3.Click
        Dim i As Integer
        For i = 0 To dt_criterio_3.Rows.Count - 1
            If i = DataGridView3.CurrentRow.Index Then
                If dt_criterio_3.Rows(i).Item("n") = 0 Then
                    dt_criterio_3.Rows(i).Item("n") = 1
                Else
                    dt_criterio_3.Rows(i).Item("n") = 0
                End If
                dt_criterio_3.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView3.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView3, righe_selezionate, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same toggle and repaint, on dt_criterio_4 and grid 4.
    ''' </summary>
    Private Sub DataGridView4_Click(sender As Object, e As EventArgs) Handles DataGridView4.Click
        Dim i As Integer
        For i = 0 To dt_criterio_4.Rows.Count - 1
            If i = DataGridView4.CurrentRow.Index Then
                If dt_criterio_4.Rows(i).Item("n") = 0 Then
                    dt_criterio_4.Rows(i).Item("n") = 1
                Else
                    dt_criterio_4.Rows(i).Item("n") = 0
                End If
                dt_criterio_4.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView4.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView4, righe_selezionate, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same toggle and repaint, on dt_criterio_5 and grid 5.
    ''' </summary>
    Private Sub DataGridView5_Click(sender As Object, e As EventArgs) Handles DataGridView5.Click
        Dim i As Integer
        For i = 0 To dt_criterio_5.Rows.Count - 1
            If i = DataGridView5.CurrentRow.Index Then
                If dt_criterio_5.Rows(i).Item("n") = 0 Then
                    dt_criterio_5.Rows(i).Item("n") = 1
                Else
                    dt_criterio_5.Rows(i).Item("n") = 0
                End If
                dt_criterio_5.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView5.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView5, righe_selezionate, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same toggle and repaint, on dt_criterio_6 and grid 6.
    ''' </summary>
    Private Sub DataGridView6_Click(sender As Object, e As EventArgs) Handles DataGridView6.Click
        Dim i As Integer
        For i = 0 To dt_criterio_6.Rows.Count - 1
            If i = DataGridView6.CurrentRow.Index Then
                If dt_criterio_6.Rows(i).Item("n") = 0 Then
                    dt_criterio_6.Rows(i).Item("n") = 1
                Else
                    dt_criterio_6.Rows(i).Item("n") = 0
                End If
                dt_criterio_6.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView6.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView6, righe_selezionate, 1)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Same toggle and repaint, on dt_criterio_7 and grid 7.
    ''' </summary>
    Private Sub DataGridView7_Click(sender As Object, e As EventArgs) Handles DataGridView7.Click
        Dim i As Integer
        For i = 0 To dt_criterio_7.Rows.Count - 1
            If i = DataGridView7.CurrentRow.Index Then
                If dt_criterio_7.Rows(i).Item("n") = 0 Then
                    dt_criterio_7.Rows(i).Item("n") = 1
                Else
                    dt_criterio_7.Rows(i).Item("n") = 0
                End If
                dt_criterio_7.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView7.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView7, righe_selezionate, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Same toggle and repaint, on dt_criterio_8 and grid 8.
    ''' </summary>
    Private Sub DataGridView8_Click(sender As Object, e As EventArgs) Handles DataGridView8.Click
        Dim i As Integer
        For i = 0 To dt_criterio_8.Rows.Count - 1
            If i = DataGridView8.CurrentRow.Index Then
                If dt_criterio_8.Rows(i).Item("n") = 0 Then
                    dt_criterio_8.Rows(i).Item("n") = 1
                Else
                    dt_criterio_8.Rows(i).Item("n") = 0
                End If
                dt_criterio_8.AcceptChanges()
                Exit For
            End If
        Next
        For Each row As DataGridViewRow In DataGridView8.Rows
            If IsDBNull(row.Cells(2).Value) = False Then
                Dim righe_selezionate As New riga_selezionata
                righe_selezionate.n_riga = row.Index
                If row.Cells(2).Value = 0 Then
                    righe_selezionate.colore = "normale"
                Else
                    righe_selezionate.colore = "giallo"
                End If
                righe_selezionate.n_colonne = 1
                colore_su_riga(DataGridView8, righe_selezionate, 1)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Opens the form's help topic on demand, using the same language rule and help files as Load.
    ''' If the file is missing, clicking does nothing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim yourPage As String
        If vg_lingua = 1 Then
            If File.Exists((Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"))) Then
                ' The numeric topic id is converted to text, and ShowHelp receives it as the topic
                ' parameter.
                yourPage = CInt(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SORTEGGIO_PER_GRUPPI)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, yourPage)
            End If
        Else
            If File.Exists((Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"))) Then
                yourPage = CInt(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_GROUP_DRAW)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, yourPage)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Collects every flagged code into appo in a fixed order: CAT, QUA, NOC, SP1, SP2, SP3, CLU,
    ''' YER. Within each type, codes follow the grid row order. For example, CAT codes A and B plus
    ''' NOC code X give "CAT=A;CAT=B;NOC=X". With nothing selected, appo stays empty.
    ''' </summary>
    Private Sub F_G_FormaSquadre_Gruppi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim i As Integer
        If dt_criterio_1.Rows.Count > 0 Then
            For i = 0 To dt_criterio_1.Rows.Count - 1
                If dt_criterio_1.Rows(i).Item("n") = 1 Then
                    ' The empty-string test is shared across all eight types, so only the first
                    ' pair in the whole string has no leading semicolon, whichever type it comes
                    ' from.
                    If appo = "" Then
                        appo = appo & "CAT=" & dt_criterio_1.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";CAT=" & dt_criterio_1.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' Same collection for the QUA grid. Its pairs follow any CAT pairs and start with a
        ' semicolon whenever appo already holds something.
        If dt_criterio_2.Rows.Count > 0 Then
            For i = 0 To dt_criterio_2.Rows.Count - 1
                If dt_criterio_2.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "QUA=" & dt_criterio_2.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";QUA=" & dt_criterio_2.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' The codes of grid 3 come from column naz and are written under the prefix NOC.
        If dt_criterio_3.Rows.Count > 0 Then
            For i = 0 To dt_criterio_3.Rows.Count - 1
                If dt_criterio_3.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "NOC=" & dt_criterio_3.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";NOC=" & dt_criterio_3.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' Same collection for SP1 codes from grid 4.
        If dt_criterio_4.Rows.Count > 0 Then
            For i = 0 To dt_criterio_4.Rows.Count - 1
                If dt_criterio_4.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "SP1=" & dt_criterio_4.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";SP1=" & dt_criterio_4.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' Same collection for SP2 codes from grid 5.
        If dt_criterio_5.Rows.Count > 0 Then
            For i = 0 To dt_criterio_5.Rows.Count - 1
                If dt_criterio_5.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "SP2=" & dt_criterio_5.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";SP2=" & dt_criterio_5.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' Same collection for SP3 codes from grid 6.
        If dt_criterio_6.Rows.Count > 0 Then
            For i = 0 To dt_criterio_6.Rows.Count - 1
                If dt_criterio_6.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "SP3=" & dt_criterio_6.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";SP3=" & dt_criterio_6.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' Same collection for CLU codes from grid 7.
        If dt_criterio_7.Rows.Count > 0 Then
            For i = 0 To dt_criterio_7.Rows.Count - 1
                If dt_criterio_7.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "CLU=" & dt_criterio_7.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";CLU=" & dt_criterio_7.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If

        ' Same collection for YER codes from grid 8, which always come last in the string.
        If dt_criterio_8.Rows.Count > 0 Then
            For i = 0 To dt_criterio_8.Rows.Count - 1
                If dt_criterio_8.Rows(i).Item("n") = 1 Then
                    If appo = "" Then
                        appo = appo & "YER=" & dt_criterio_8.Rows(i).Item("criterio")
                    Else
                        appo = appo & ";YER=" & dt_criterio_8.Rows(i).Item("criterio")
                    End If
                End If
            Next
        End If
        ' The form disposes itself once appo is complete, so the selection tables cannot be reused
        ' and appo is the only result left for the caller.
        Dispose()
    End Sub

End Class
