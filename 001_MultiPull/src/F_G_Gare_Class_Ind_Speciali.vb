' Lets the user build special individual rankings and attach them to or detach them from the
' selected competition, vg_gara_sel. Each ranking is a numbered set of criteria with a prize list.
' DataGridView1 lists the rankings found in tab_gare_classifiche_tipo, with a check column for
' those linked in tab_gare_classifica. Double-clicking a ranking opens it: its criteria load into
' DataGridView2 and its prizes into DataGridView3. Six criteria grids add criteria to the open
' ranking, and TextBox1 appends or edits prizes. The open ranking's code is kept in appo_num1,
' with zero meaning none, and salva_classifica rewrites its database rows from memory before
' another ranking opens and when the form closes.
Imports System.IO
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports Ionic.Zip

Public Class F_G_Gare_Class_Ind_Speciali

    ''' <summary>
    ''' Prize position picked by a double-click in DataGridView3; TextBox1_Leave uses it as a
    ''' 1-based index into dt_premi_classifica.
    ''' </summary>
    Dim appo_riga As Integer = 0
    ''' <summary>
    ''' Criterion code taken from column 0 of a criteria grid on double-click, read by
    ''' aggiorno_dt_criteri_classifica.
    ''' </summary>
    Dim valore_criterio As String
    ''' <summary>
    ''' Criterion type tag set by the double-click handler of the grid the code came from, one fixed
    ''' string per grid.
    ''' </summary>
    Dim tipo_criterio As String
    ''' <summary>
    ''' Set to 1 by Button2_Click; the first criterion added afterwards saves the new ranking,
    ''' rebuilds the list and resets it to 0.
    ''' </summary>
    Dim flag_nuova_class As Integer = 0
    ''' <summary>
    ''' Ranking name that salva_classifica writes into the gruppo column of every criterion row of
    ''' the open ranking.
    ''' </summary>
    Dim nome_class_in_lavorazione As String = ""

    ''' <summary>
    ''' Each of the six dt_criterio tables backs one criteria grid and holds criterio and
    ''' descrizione for a single tipo_criterio.
    ''' </summary>
    Dim dt_criterio_3 As New DataTable
    Dim dt_criterio_4 As New DataTable
    Dim dt_criterio_5 As New DataTable
    Dim dt_criterio_6 As New DataTable
    Dim dt_criterio_7 As New DataTable
    Dim dt_criterio_8 As New DataTable
    ''' <summary>
    ''' Rankings shown in DataGridView1, plus a text column "sino" that marks whether each one is
    ''' linked to the current competition.
    ''' </summary>
    Dim dt_classifiche_pri As New DataTable
    Dim dt_classifiche_sel As New DataTable
    ''' <summary>
    ''' The open ranking's criteria and prizes are kept here in memory and only reach the database
    ''' through salva_classifica.
    ''' </summary>
    Dim dt_criteri_classifica As New DataTable
    Dim dt_premi_classifica As New DataTable
    Dim dt_appoggio_premi As New DataTable
    ''' <summary>
    ''' Index of the DataGridView1 row last clicked or double-clicked; the Delete key handler reads
    ''' it instead of the current row.
    ''' </summary>
    Dim riga_selezionata As Integer
    ''' <summary>
    ''' Sets localized texts and help, resets the editing state and fills every grid, so the form
    ''' starts with no ranking open.
    ''' </summary>
    Private Sub F_G_Gare_Class_Ind_Speciali_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = Global.Resources.Master.Resources.stringhe.Generic_Classifiche
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        GroupBox1.Text = Global.Resources.Master.Resources.stringhe.Generic_Classifiche
        GroupBox2.Text = " ------ "
        GroupBox3.Text = Global.Resources.Master.Resources.stringhe.Generic_Criteri
        Button2.Text = Global.Resources.Master.Resources.stringhe.Generic_Nuovo & " " & Global.Resources.Master.Resources.stringhe.Generic_Classifica & ":"
        Label2.Text = Global.Resources.Master.Resources.stringhe.Generic_Nuovo & " " & Global.Resources.Master.Resources.stringhe.Generic_Premio & ":"
        Label3.Text = Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load1 & ":"
        Label6.Text = Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load2 & ":"
        Button1.Text = Global.Resources.Master.Resources.stringhe.Generic_Cancella


        ' The disciplines listed get a Barrage label on CheckBox2, and every other discipline gets
        ' a Finale ISSF label; CheckBox3 keeps the same label in all cases.
        Select Case vg_discipline_atene
            Case nome_disciplina(0), nome_disciplina(1), nome_disciplina(2), nome_disciplina(9), nome_disciplina(15), nome_disciplina(10), nome_disciplina(11), nome_disciplina(12)
                CheckBox2.Text = Global.Resources.Master.Resources.stringhe.Generic_Barrage & " @ 3:"
            Case nome_disciplina(13)
                CheckBox2.Text = Global.Resources.Master.Resources.stringhe.Generic_Barrage & " @ 3:"
            Case Else
                CheckBox2.Text = Global.Resources.Master.Resources.stringhe.Generic_Finale & " ISSF:"
        End Select
        CheckBox3.Text = Global.Resources.Master.Resources.stringhe.Generic_Finale & " @ 6:"

        'ToolTip
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(DataGridView1, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load8)
            ToolTip1.SetToolTip(DataGridView2, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load9)
            ToolTip1.SetToolTip(DataGridView3, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load10)
            ToolTip1.SetToolTip(DataGridView6, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView7, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView8, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView9, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView10, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView11, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(TextBox1, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load13)
            ToolTip1.SetToolTip(Button1, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load14)
            ToolTip1.SetToolTip(CheckBox1, Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_load15)
        End If
        '*********************************
        ' HELP
        Select Case vg_lingua
            Case 1
                If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim hid As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_INDIVIDUALI___SPECIALI
                    HelpProvider1.SetHelpKeyword(Me, hid)
                End If
            Case Else
                If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim hid As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_INDIVIDUAL___SPECIAL
                    HelpProvider1.SetHelpKeyword(Me, hid)
                End If
        End Select
        '*********************************
        Label1.Text = ""
        ' Label4 shows the competition's prize total and Label5 the open ranking's total; both
        ' start at 0 until the totals are computed.
        TextBox1.Text = "" : Label4.Text = "0" : Label5.Text = "0" : Label7.Text = vg_valuta : Label8.Text = vg_valuta
        Label9.Text = ""
        ' appo_num1 = 0 means no ranking is open, so the criteria and prize handlers exit early
        ' and seleziono_classifica skips saving.
        appo_num1 = 0
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        ' Also fills Label4, since creo_tabella_classifiche ends by calling aggiorna_premi_gara.
        creo_tabella_classifiche()
        DataGridView6.Columns.Clear()
        DataGridView7.Columns.Clear()
        DataGridView8.Columns.Clear()
        DataGridView9.Columns.Clear()
        DataGridView10.Columns.Clear()
        DataGridView11.Columns.Clear()
        ' carico DGV6
        Dim n_colonne As Integer = 1
        Dim fields_dgv6 As String = "criterio;descrizione"
        Dim width_colonna_dgv6 As String = "50;98"
        Dim tipo_ordinamento_6 As Integer = 1
        Dim intestazione_6 As String = Global.Resources.Master.Resources.stringhe.intest_naz & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip

        crea_colonne(DataGridView6, n_colonne, fields_dgv6, intestazione_6, width_colonna_dgv6, tipo_ordinamento_6)
        ' Each criteria grid shows one tipo_criterio, and its double-click handler tags the chosen
        ' code with that same type string.
        dt_criterio_3 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'NOC' ORDER BY criterio ASC")
        DataGridView6.DataSource = dt_criterio_3
        ' carico DGV7
        intestazione_6 = "SP1" & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView7, n_colonne, fields_dgv6, intestazione_6, width_colonna_dgv6, tipo_ordinamento_6)
        dt_criterio_4 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'SP1' ORDER BY criterio ASC")
        DataGridView7.DataSource = dt_criterio_4
        ' carico DGV8
        intestazione_6 = "SP2" & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView8, n_colonne, fields_dgv6, intestazione_6, width_colonna_dgv6, tipo_ordinamento_6)
        dt_criterio_5 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'SP2' ORDER BY criterio ASC")
        DataGridView8.DataSource = dt_criterio_5
        ' carico DGV9
        intestazione_6 = "SP3" & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView9, n_colonne, fields_dgv6, intestazione_6, width_colonna_dgv6, tipo_ordinamento_6)
        dt_criterio_6 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'SP3' ORDER BY criterio ASC")
        DataGridView9.DataSource = dt_criterio_6
        ' carico DGV11 YER
        intestazione_6 = "YER" & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView11, n_colonne, fields_dgv6, intestazione_6, width_colonna_dgv6, tipo_ordinamento_6)
        dt_criterio_8 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'YER' ORDER BY criterio ASC")
        DataGridView11.DataSource = dt_criterio_8
        ' carico DGV10
        intestazione_6 = "CLU" & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip
        ' The CLU grid's description column is widened to 200 before its columns are built.
        width_colonna_dgv6 = "50;200"
        crea_colonne(DataGridView10, n_colonne, fields_dgv6, intestazione_6, width_colonna_dgv6, tipo_ordinamento_6)
        dt_criterio_7 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'CLU' ORDER BY criterio ASC")
        DataGridView10.DataSource = dt_criterio_7
        ' il DGV2 rappresenta la configurazione della classifica che occorre costruire:
        creo_DGV2()
        ' carico DGV3 dei premi della classifica
        creo_DGV3()
    End Sub
    ''' <summary>
    ''' Rebuilds DataGridView1 from single-shooter rankings (n_tiratori = 1) whose rows have a
    ''' criterion type other than CAT or QUA, so a ranking is listed only once such a criterion row
    ''' has been saved for it.
    ''' </summary>
    Private Sub creo_tabella_classifiche()
        dt_classifiche_pri.Clear()
        dt_classifiche_pri.Columns.Clear()
        dt_classifiche_pri = GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori= 1 AND (tipo_criterio<>'CAT' AND tipo_criterio<>'QUA')")
        ' "sino" starts as the DC_Squadre_msg4 text for every ranking; codes linked to the
        ' competition are switched to the msg5 text below.
        dt_classifiche_pri.Columns.Add("sino")
        For i = 0 To dt_classifiche_pri.Rows.Count - 1
            dt_classifiche_pri.Rows(i).Item("sino") = Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4
        Next
        ' alimento DGV1 carico la tabella delle classifiche
        dt_classifiche_sel = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 0)
        If dt_classifiche_sel.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                For h = 0 To dt_classifiche_pri.Rows.Count - 1
                    ' Compares each linked code with the listed codes; Exit For stops at the first
                    ' match for that code.
                    If dt_classifiche_pri.Rows(h).Item("cod_class") = dt_classifiche_sel.Rows(i).Item("cod_class") Then
                        dt_classifiche_pri.Rows(h).Item("sino") = Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5
                        dt_classifiche_pri.AcceptChanges()
                        Exit For
                    End If
                Next
            Next
        End If
        DataGridView1.Columns.Clear()
        ' carico DGV1
        Dim n_colonne As Integer = 1
        Dim fields_dgv1 As String = "cod_class;gruppo"
        Dim intestazione_1 As String = Global.Resources.Master.Resources.stringhe.intest_cod & ";" & Global.Resources.Master.Resources.stringhe.Generic_Nome
        Dim width_colonna_dgv1 As String = "40;90"
        Dim tipo_ordinamento_1 As Integer = 1
        crea_colonne(DataGridView1, n_colonne, fields_dgv1, intestazione_1, width_colonna_dgv1, tipo_ordinamento_1)
        ' The check column is added after the two text columns from crea_colonne, so it has index
        ' 2, the index DataGridView1_CellClick tests.
        Dim ChkBoxColumn As New DataGridViewCheckBoxColumn()
        DataGridView1.Columns.Add(ChkBoxColumn)
        ChkBoxColumn.HeaderText = Global.Resources.Master.Resources.stringhe.intest_usata
        ChkBoxColumn.Name = "chk"
        ChkBoxColumn.Width = 70
        If dt_classifiche_pri.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_pri.Rows.Count - 1
                Dim row1(1) As String
                row1(0) = dt_classifiche_pri.Rows(i).Item("cod_class")
                row1(1) = dt_classifiche_pri.Rows(i).Item("gruppo")
                ' Rows are added in table order, so grid row i is set from table row i when its
                ' check cell is filled.
                DataGridView1.Rows.Add(row1)
                If dt_classifiche_pri.Rows(i).Item("sino") = Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5 Then
                    DataGridView1.Rows(i).Cells(2).Value = True
                Else
                    DataGridView1.Rows(i).Cells(2).Value = False
                End If
            Next
        End If
        ' Refreshes the competition prize total after the list has been rebuilt.
        aggiorna_premi_gara()
    End Sub
    ''' <summary>
    ''' Sums the prizes of every ranking linked to the competition into Label4. For example, linked
    ''' rankings with prizes 100 and 50, and 30, give 180.
    ''' </summary>
    Private Sub aggiorna_premi_gara()
        Dim somma As Double = 0
        dt_classifiche_sel = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 0)
        If dt_classifiche_sel.Rows.Count > 0 Then
            ' costruisco tabella con le classifiche della gara selezionate
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                Dim premio As Double
                ' Loads one ranking's prizes at a time; the Select below filters again on the same
                ' code before the amounts are summed.
                dt_appoggio_premi = GetTable("SELECT cod_class, premio FROM tab_gare_classifiche_premi WHERE cod_class= " & dt_classifiche_sel.Rows(i).Item("cod_class"))
                Dim query_where As String = "cod_class='" & dt_classifiche_sel.Rows(i).Item("cod_class") & "'"
                Dim points() As DataRow = dt_appoggio_premi.Select(query_where)
                If points.Count > 0 Then
                    For h = 0 To points.Count - 1
                        ' Double.Parse uses the current culture; if it throws, Val takes the
                        ' leading number of the text instead.
                        Try
                            premio = Double.Parse(points(h).ItemArray(1))
                        Catch ex As Exception
                            premio = Val(points(h).ItemArray(1))
                        End Try
                        somma = somma + premio
                    Next
                End If
            Next
        End If
        Label4.Text = somma
    End Sub
    ''' <summary>
    ''' Sets up the criteria grid columns and loads code 0, a code the allocation in Button2_Click
    ''' does not produce, so dt_criteri_classifica gets its columns for NewRow in
    ''' aggiorno_dt_criteri_classifica.
    ''' </summary>
    Private Sub creo_DGV2()
        DataGridView2.Columns.Clear()
        ' carico DGV2
        Dim n_colonne As Integer = 1
        Dim fields_dgv2 As String = "tipo_criterio;cod_criterio"
        Dim intestazione_2 As String = Global.Resources.Master.Resources.stringhe.Generic_Tipo & ";" & Global.Resources.Master.Resources.stringhe.intest_Descrip
        Dim width_colonna_dgv2 As String = "40;70"
        Dim tipo_ordinamento_2 As Integer = 1
        crea_colonne(DataGridView2, n_colonne, fields_dgv2, intestazione_2, width_colonna_dgv2, tipo_ordinamento_2)
        dt_criteri_classifica = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & 0)
    End Sub
    ''' <summary>
    ''' Same as creo_DGV2 for the prize grid: code 0 only gives dt_premi_classifica its posizione
    ''' and premio columns.
    ''' </summary>
    Private Sub creo_DGV3()
        DataGridView3.Columns.Clear()
        ' carico DGV3
        Dim n_colonne As Integer = 1
        Dim fields_dgv3 As String = "posizione;premio"
        Dim intestazione_3 As String = Global.Resources.Master.Resources.stringhe.intest_pos & ";" & Global.Resources.Master.Resources.stringhe.Generic_Premio
        Dim width_colonna_dgv3 As String = "35;55"
        Dim tipo_ordinamento_3 As Integer = 1
        crea_colonne(DataGridView3, n_colonne, fields_dgv3, intestazione_3, width_colonna_dgv3, tipo_ordinamento_3)
        dt_premi_classifica = GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & 0)
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick

        seleziono_classifica()

    End Sub
    ''' <summary>
    ''' Opens the ranking on DataGridView1's current row. The previous ranking is saved first, while
    ''' appo_num1 and the in-memory tables still hold it; replacing them earlier would lose its
    ''' edits or write them under the new code.
    ''' </summary>
    Private Sub seleziono_classifica()
        Dim cod_class As String
        Dim nome_class As String
        ' This local shadows the field of the same name, so the field is assigned explicitly on
        ' the next lines.
        Dim riga_selezionata As Integer
        cod_class = DataGridView1(0, DataGridView1.CurrentRow.Index).Value
        nome_class = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString
        riga_selezionata = DataGridView1.CurrentRow.Index
        Me.riga_selezionata = DataGridView1.CurrentRow.Index
        TextBox1.Text = "" : Label5.Text = ""
        If appo_num1 > 0 Then ' c'è una class aperta sulla quale ho iniziato a lavorare per cui devo prima verificare se va aggiornata
            ' salvo la classifica
            salva_classifica()
        End If
        appo_num1 = cod_class
        nome_class_in_lavorazione = nome_class
        Label1.Text = nome_class
        GroupBox2.Text = cod_class.ToString & " - " & nome_class
        'seleziono la classifica sulla quale posso lavorare
        dt_criteri_classifica = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & cod_class)
        DataGridView2.DataSource = dt_criteri_classifica
        If dt_criteri_classifica.Rows.Count > 0 Then
            If dt_criteri_classifica.Rows(0).Item("cb") = 0 Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If
            ' A DBNull finale counts as 0. Value 1 checks CheckBox2 and 2 checks CheckBox3; any
            ' other value leaves both boxes as they were.
            Select Case (IIf(IsDBNull(dt_criteri_classifica.Rows(0).Item("finale")), 0, dt_criteri_classifica.Rows(0).Item("finale")))
                Case 0 : CheckBox2.Checked = False : CheckBox3.Checked = False
                Case 1 : CheckBox2.Checked = True : CheckBox3.Checked = False
                Case 2 : CheckBox2.Checked = False : CheckBox3.Checked = True
            End Select
        End If
        ' Loads the prizes and recomputes Label5 from them.
        dt_premi_classifica = GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & cod_class)
        DataGridView3.DataSource = dt_premi_classifica
        aggiorna_premi()
        ' Resets edit mode, so the next amount typed in TextBox1 is appended rather than replacing
        ' a position.
        appo_num2 = 0
        Label9.Text = ""
        ' Row colouring runs only when the ranking has criteria; it passes the row index, the
        ' colour name "giallo" and 2 columns to colore_su_riga.
        If dt_criteri_classifica.Rows.Count > 0 Then
            Dim app_riga_selezionata As riga_selezionata
            app_riga_selezionata = New riga_selezionata()
            app_riga_selezionata.n_riga = riga_selezionata
            app_riga_selezionata.colore = "giallo"
            app_riga_selezionata.n_colonne = 2
            colore_su_riga(DataGridView1, app_riga_selezionata, 0)
        End If
    End Sub
    ''' <summary>
    ''' Sums dt_premi_classifica into Label5 with the same parse-then-Val pattern; for example,
    ''' prizes "100.00" and "50.00" give 150.
    ''' </summary>
    Private Sub aggiorna_premi()
        Dim somma As Double = 0
        If dt_premi_classifica.Rows.Count > 0 Then
            For i = 0 To dt_premi_classifica.Rows.Count - 1
                Dim premio As Double
                Try
                    premio = Double.Parse(dt_premi_classifica.Rows(i).Item("premio"))
                Catch ex As Exception
                    premio = Val(dt_premi_classifica.Rows(i).Item("premio"))
                End Try
                somma = somma + premio
            Next
        End If
        Label5.Text = somma
    End Sub


    ''' <summary>
    ''' Handles clicks on the check column only. Toggling inserts or deletes the link row (gara,
    ''' cod_class, it = 0). The clicked ranking is then opened through seleziono_classifica, which
    ''' first saves the one previously open.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If DataGridView1.CurrentCell.ColumnIndex = 2 Then '<- here is the column index
            Dim riga_selezionata As Integer = DataGridView1.CurrentCellAddress.Y
            Dim sino As Integer = 1
            ' The value read before toggling decides the action: True means the ranking was
            ' linked, so it is unchecked and sino = 0 deletes the link.
            If DataGridView1.CurrentCell.Value = True Then
                DataGridView1.CurrentCell.Value = False
                sino = 0
            Else
                DataGridView1.CurrentCell.Value = True
            End If
            If sino = 0 Then
                Dim parameters_operate As New parametri_operate_db
                parameters_operate.query_operate = "DELETE FROM tab_gare_classifica WHERE gara = " & vg_gara_sel &
                                               "AND it= " & 0 & "AND cod_class=" & DataGridView1.Rows(riga_selezionata).Cells(0).Value
                operate_db_multi(parameters_operate)
            Else
                Dim parameters_operate As New parametri_operate_db
                parameters_operate.query_operate = "INSERT INTO tab_gare_classifica (gara, cod_class, it) values " &
                               "(" & vg_gara_sel & "," & DataGridView1.Rows(riga_selezionata).Cells(0).Value &
                               "," & 0 & ")"
                operate_db_multi(parameters_operate)
            End If
            ' This form sets flag_activate to 1 here and to 4 when closing, and never reads it.
            flag_activate = 1
            seleziono_classifica()
            aggiorna_premi_gara()
        End If
        ' Keeps the field in step on any cell click, so the Delete key acts on the last clicked
        ' row.
        Me.riga_selezionata = DataGridView1.CurrentRow.Index

    End Sub
    ' -----------
    Private Sub DataGridView3_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick
        ' Picks a prize for editing: the position goes to appo_riga, the amount goes to TextBox1,
        ' and appo_num2 = 1 puts TextBox1_Leave into edit mode.
        appo_riga = DataGridView3(0, DataGridView3.CurrentRow.Index).Value
        TextBox1.Text = DataGridView3(1, DataGridView3.CurrentRow.Index).Value
        appo_num2 = 1
        Label9.Text = Global.Resources.Master.Resources.stringhe.Generic_Posizione & "= " & appo_riga
    End Sub
    ''' <summary>
    ''' Commits the typed prize when focus leaves the box. It needs an open ranking and numeric
    ''' text; otherwise it exits without any message.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As System.Object, e As System.EventArgs) Handles TextBox1.Leave
        If IsDBNull(TextBox1.Text) Then
            Exit Sub
        End If
        If TextBox1.Text = "" Then
            Exit Sub
        End If
        If appo_num1 = 0 Then
            Exit Sub
        End If
        Dim valore As Double
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        valore = CDbl(TextBox1.Text)
        ' The amount is reformatted with two decimals under the current culture, and this text is
        ' what gets stored in premio.
        TextBox1.Text = String.Format("{0:n2}", valore)
        Dim nuova_pos As Integer = 1
        ' Append mode ignores a zero amount. The new position is the row count plus 1: with 3
        ' prizes the new one is position 4, and an empty table gives 1.
        If appo_num2 = 0 Then
            If valore = 0 Then Exit Sub
            ' aggiungo una riga al premio
            If dt_premi_classifica.Rows.Count > 0 Then
                nuova_pos = dt_premi_classifica.Rows.Count + 1
            End If
            Dim newRow As DataRow = dt_premi_classifica.NewRow
            newRow("posizione") = nuova_pos
            newRow("premio") = TextBox1.Text
            dt_premi_classifica.Rows.Add(newRow)
            dt_premi_classifica.AcceptChanges()
        Else
            ' devo modificare la posizione o eliminarla
            If valore = 0 And dt_premi_classifica.Rows.Count = appo_riga Then
                ' cancello la riga perchè il premio che ci hanno messo è di zero
                dt_premi_classifica.Rows(appo_riga - 1).Delete()
                dt_premi_classifica.AcceptChanges()
            Else
                ' appo_riga - 1 turns the 1-based position into a row index, which relies on rows
                ' being kept in position order.
                dt_premi_classifica.Rows(appo_riga - 1).Item(1) = TextBox1.Text
            End If
            TextBox1.Text = ""
            appo_num2 = 0
            Label9.Text = ""
        End If
        ' Rebinding comes before salva_classifica because that method reads the prizes from
        ' DataGridView3's cells, not from the table.
        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        aggiorna_premi()
        ' The save must come before aggiorna_premi_gara, which re-reads the prizes from the
        ' database.
        salva_classifica()
        aggiorna_premi_gara()
        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If
    End Sub
    ' -----------
    ' DataGrid criteri
    Private Sub DataGridView6_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView6.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        valore_criterio = DataGridView6(0, DataGridView6.CurrentRow.Index).Value.ToString
        tipo_criterio = "NOC"
        aggiorno_dt_criteri_classifica()
    End Sub
    Private Sub DataGridView7_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView7.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        valore_criterio = DataGridView7(0, DataGridView7.CurrentRow.Index).Value.ToString
        tipo_criterio = "SP1"
        aggiorno_dt_criteri_classifica()
    End Sub
    Private Sub DataGridView8_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView8.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        valore_criterio = DataGridView8(0, DataGridView8.CurrentRow.Index).Value.ToString
        tipo_criterio = "SP2"
        aggiorno_dt_criteri_classifica()
    End Sub
    Private Sub DataGridView9_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView9.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        valore_criterio = DataGridView9(0, DataGridView9.CurrentRow.Index).Value.ToString
        tipo_criterio = "SP3"
        aggiorno_dt_criteri_classifica()
    End Sub
    Private Sub DataGridView10_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView10.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        valore_criterio = DataGridView10(0, DataGridView10.CurrentRow.Index).Value.ToString
        tipo_criterio = "CLU"
        aggiorno_dt_criteri_classifica()
    End Sub
    Private Sub DataGridView11_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView11.CellMouseDoubleClick
        If appo_num1 = 0 Then
            Exit Sub
        End If
        valore_criterio = DataGridView11(0, DataGridView11.CurrentRow.Index).Value.ToString
        tipo_criterio = "YER"
        aggiorno_dt_criteri_classifica()
    End Sub

    ''' <summary>
    ''' Rejects a (type, code) pair already on the open ranking with a message, otherwise adds it in
    ''' memory. For an existing ranking the new row reaches the database at the next
    ''' salva_classifica. A new ranking has no rows in tab_gare_classifiche_tipo yet, so it is saved
    ''' at once and the list is rebuilt to show it.
    ''' </summary>
    Private Sub aggiorno_dt_criteri_classifica()

        If dt_criteri_classifica.Rows.Count > 0 Then
            For i = 0 To dt_criteri_classifica.Rows.Count - 1
                If dt_criteri_classifica.Rows(i).Item("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(i).Item("cod_criterio") = valore_criterio Then
                    MsgBox(Global.Resources.Master.Resources.stringhe.F_G_Gare_Class_msg3, MsgBoxStyle.Information, "Multi-Pull")
                    Exit Sub
                End If
            Next
        End If
        Dim newRow As DataRow = dt_criteri_classifica.NewRow
        newRow("tipo_criterio") = tipo_criterio
        newRow("cod_criterio") = valore_criterio
        ' inserisco i dati nel DB per la gara e la categoria selezionata
        dt_criteri_classifica.Rows.Add(newRow)
        dt_criteri_classifica.AcceptChanges()
        DataGridView2.DataSource = dt_criteri_classifica
        If flag_nuova_class = 1 Then
            flag_nuova_class = 0
            ' Takes the name from Label1, which Button2_Click filled from the new-ranking dialog.
            nome_class_in_lavorazione = Label1.Text
            salva_classifica()
            creo_tabella_classifiche()
        End If

    End Sub
    ''' <summary>
    ''' Rewrites the open ranking by deleting, then re-inserting, its rows in both tables. It writes
    ''' one criterion row per entry, so a ranking left with no criteria has no tipo rows and
    ''' disappears from DataGridView1.
    ''' </summary>
    Private Sub salva_classifica()
        ' qui devo salvare in DB la configurazione della classifica che è stata modificata
        ' devo salvare nella tabella tab_gare_classifiche_tipo: cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb
        ' elimino in DB tutte le righe con il cod_class selezionato
        Dim parameters_delete1 As New parametri_operate_db
        Dim parameters_operate As New parametri_operate_db
        parameters_delete1.query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & appo_num1
        operate_db_multi(parameters_delete1)
        ' cb is stored as 1 when CheckBox1 is checked, otherwise 0.
        Dim campo_cb As Integer = 0
        If CheckBox1.Checked Then
            campo_cb = 1
        End If
        ' finale is 0 for neither box, 1 for CheckBox2 only and 2 for CheckBox3 only. Both checked
        ' would give 0, but the CheckedChanged handlers keep the boxes exclusive.
        Dim campo_finale As Integer = 0
        If CheckBox2.Checked = True And CheckBox3.Checked = False Then
            campo_finale = 1
        End If
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then
            campo_finale = 2
        End If

        For i = 0 To dt_criteri_classifica.Rows.Count - 1
            ' n_tiratori is written as 1, which the list queries filter on, and min, max and
            ' tipo_team are written as 0. Quotes in the name are doubled.
            parameters_operate.query_operate = "INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) values " &
                                                "(" & appo_num1 & ", '" & Replace(nome_class_in_lavorazione, "'", "''") & "', '" & dt_criteri_classifica.Rows(i).Item("tipo_criterio") & "', '" &
                                                dt_criteri_classifica.Rows(i).Item("cod_criterio") & "', " & 1 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & campo_cb & ", " & campo_finale & ")"
            operate_db_multi(parameters_operate)
        Next
        ' salvo in tab_gare_classifiche_premi
        parameters_delete1.query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & appo_num1
        operate_db_multi(parameters_delete1)
        ' posizione is written as a number and premio as quoted text, exactly as the grid shows
        ' it.
        For i = 0 To DataGridView3.Rows.Count - 1
            parameters_operate.query_operate = "INSERT INTO tab_gare_classifiche_premi (cod_class, posizione, premio) values " &
                                                "(" & appo_num1 & ", " & DataGridView3.Rows(i).Cells(0).Value & ", '" &
                                                DataGridView3.Rows(i).Cells(1).Value & "')"
            operate_db_multi(parameters_operate)
        Next
    End Sub

    ''' <summary>
    ''' The Delete key removes the ranking at the field riga_selezionata (row 0 if nothing has been
    ''' clicked yet) from all three tables. The tab_gare_classifica delete has no gara filter, so
    ''' the ranking's links to every competition go too.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim cod_class_da_cancellare As Integer
            cod_class_da_cancellare = DataGridView1(0, riga_selezionata).Value
            ' cancello le tab in DB
            Dim parameters_operate As New parametri_operate_db
            parameters_operate.query_operate = "DELETE FROM tab_gare_classifica WHERE cod_class = " & cod_class_da_cancellare
            operate_db_multi(parameters_operate)
            parameters_operate.query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & cod_class_da_cancellare
            operate_db_multi(parameters_operate)
            parameters_operate.query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & cod_class_da_cancellare
            operate_db_multi(parameters_operate)
            ' Clears the in-memory tables only when the deleted ranking is the open one.
            If appo_num1 = cod_class_da_cancellare Then
                dt_criteri_classifica.Rows.Clear()
                dt_premi_classifica.Rows.Clear()
                DataGridView2.DataSource = dt_criteri_classifica
                DataGridView3.DataSource = dt_premi_classifica
                GroupBox2.Text = " ------ "
            End If
            creo_tabella_classifiche()

            Label1.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The Delete key removes the criterion matched by both type and code, only when exactly one
    ''' row matches; aggiorno_dt_criteri_classifica keeps pairs unique. The ranking is saved
    ''' straight away.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete Then
            If dt_criteri_classifica.Rows.Count > 0 Then
                Dim valore_1 As String
                Dim valore_2 As String
                valore_1 = DataGridView2(0, DataGridView2.CurrentRow.Index).Value.ToString
                valore_2 = DataGridView2(1, DataGridView2.CurrentRow.Index).Value.ToString
                Dim query_where As String = "tipo_criterio='" & valore_1 & "' AND cod_criterio='" & valore_2 & "'"
                Dim points() As DataRow = dt_criteri_classifica.Select(query_where)
                If points.Count = 1 Then
                    points(0).Delete()
                    dt_criteri_classifica.AcceptChanges()
                End If
                DataGridView2.DataSource = dt_criteri_classifica
                ' salvo tutto in DB 
                salva_classifica()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a new ranking. It checks the limit, asks for a name, saves the open ranking and
    ''' picks a free code. It then clears the criteria and prize tables; nothing is written until
    ''' the first criterion is added.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' nuova classifica
        Dim dt_classifiche_ind As DataTable
        dt_classifiche_ind = GetTable("SELECT DISTINCT cod_class FROM tab_gare_classifiche_tipo WHERE n_tiratori=" & 1)
        ' The limit counts rankings: a ranking with three criteria counts once.
        If dt_classifiche_ind.Rows.Count >= 49 Then
            Dim titolo As String = Global.Resources.Master.Resources.stringhe.epmenu_msginformazione
            Dim stile_msg As Integer = 2
            Dim appo_testo As String = Global.Resources.Master.Resources.stringhe.operazione_non_possibile & vbCr & vbCr &
                Global.Resources.Master.Resources.stringhe.max_class_per_finale
            Dim appo_msg As String = ""
            Dim dialog_MsgBox_ok = New U_MsgBox_ok(titolo, stile_msg, appo_testo, appo_msg)
            dialog_MsgBox_ok.ShowDialog()
            Exit Sub
        End If
        ' apro una maschera dove posso inserire un nuovo gruppo o classifica
        Dim appo_dialog As F_G_Gare_Class_New
        appo_dialog = New F_G_Gare_Class_New("New Individual Classification")
        appo_dialog.ShowDialog()

        ' appo is read after the dialog closes. Label1 is set before the check, and an empty value
        ' exits before the open ranking is touched.
        Label1.Text = StrConv(appo, VbStrConv.ProperCase)
        If appo = "" Then
            Exit Sub
        End If
        If appo_num1 > 0 Then
            salva_classifica()
        End If
        ' Only codes below 300 take part in the allocation.
        dt_classifiche_sel = GetTable("SELECT DISTINCT cod_class FROM tab_gare_classifiche_tipo WHERE cod_class<" & 300)
        appo_num1 = 1
        ' Takes the first gap in 1..n, or n + 1 if there is none. For example, codes 1, 2 and 4
        ' give 3, while codes 1, 2 and 3 give 4.
        If dt_classifiche_sel.Rows.Count > 0 Then
            appo_num1 = dt_classifiche_sel.Rows.Count + 1
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                Dim query_where As String = "cod_class=" & i + 1
                Dim points() As DataRow = dt_classifiche_sel.Select(query_where)
                If points.Count = 0 Then
                    appo_num1 = i + 1
                    Exit For
                End If
            Next
        End If
        GroupBox2.Text = appo_num1.ToString & " - " & Label1.Text
        dt_criteri_classifica.Rows.Clear()
        dt_premi_classifica.Rows.Clear()
        DataGridView2.DataSource = dt_criteri_classifica
        DataGridView3.DataSource = dt_premi_classifica
        ' Marks the ranking as new, so aggiorno_dt_criteri_classifica saves it and relists it when
        ' the first criterion is added.
        flag_nuova_class = 1
    End Sub

    ''' <summary>
    ''' Clears every prize of the open ranking and saves. With no ranking open, only the grid and
    ''' Label5 change, and the competition total is recomputed from the database.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' cancello tutte le righe posizione/premio
        dt_premi_classifica.Rows.Clear()
        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        appo_num2 = 0
        aggiorna_premi()
        If appo_num1 > 0 Then
            salva_classifica()
        End If
        aggiorna_premi_gara()
        If TextBox1.CanSelect Then
            TextBox1.Select()
        End If
    End Sub

    ''' <summary>
    ''' Checking one final option unchecks the other; unchecking a box leaves the other as it is.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox3.Checked = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox2.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the CHM topic for this form, Italian when vg_lingua is 1 and English otherwise, only
    ''' if the help file exists.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        '*********************************
        ' HELP
        If vg_lingua = 1 Then
            If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"})) Then
                'Handling the question from Various Places 
                Dim s_HelpKey As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_INDIVIDUALI___SPECIALI
                Help.ShowHelp(Me, System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"}), HelpNavigator.TopicId, s_HelpKey)
            End If
        Else
            If IO.File.Exists(IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"})) Then
                Dim s_HelpKey As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_INDIVIDUAL___SPECIAL
                Help.ShowHelp(Me, System.IO.Path.Combine({AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"}),
                              HelpNavigator.TopicId, s_HelpKey)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the open ranking, if any, before closing, so pending criterion or checkbox changes are
    ''' kept; then sets flag_activate to 4 and disposes the form.
    ''' </summary>
    Private Sub F_G_Gare_Class_Ind_Speciali_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        If appo_num1 > 0 Then
            salva_classifica()
        End If
        ' chiudo il form
        flag_activate = 4
        Me.Cursor = Cursors.Arrow
        MyBase.Dispose()
    End Sub


End Class
