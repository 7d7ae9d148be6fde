' Builds and shows "special" rankings that sum the results of several competition classifications
' into one table, tab_best, keyed by a numeric code. The left grid lists the existing codes.
' Selecting one, or creating or updating one, stores the code in valore_codice, and every compute,
' display, print and delete step reads that field. calcolo_class_speciale rebuilds the rows for
' that code from the linked classifications in tab_best_classifiche, scoring each shooter by the
' stored rule, and then writes rank and position. presento_class_speciale reads the rows back for
' display, so it must run after the calculation, and valore_codice and Label1 must already be set
' when the calculation starts.
Imports System.Data.SqlClient
Imports System.IO
Imports System.Resources
Imports Ionic
Imports Ionic.Zip

Imports System.Data.SqlServerCe
Imports TopicIds_ita
Imports TopicIds_eng

Public Class F_R_Best
    ''' <summary>
    ''' Code of the special classification currently shown. It stays 0 until one is chosen or
    ''' created, and abilito_pulsanti keeps update and print disabled while it is 0.
    ''' </summary>
    Dim valore_codice As Integer = 0
    ''' <summary>
    ''' The menu form's timer is paused for as long as this form is open and is turned back on in
    ''' FormClosing. The result grid starts empty and the buttons start disabled because no code is
    ''' selected yet.
    ''' </summary>
    Private Sub F_R_Best_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        epmenu.Timer1.Enabled = False
        Icon = My.Resources.cerchi_new
        'help
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        ' vg_lingua 1 picks the Italian help file and topic, and any other value picks English.
        ' Help is attached only if the .chm file exists in the Help folder under the application's
        ' base directory.
        Select Case vg_lingua
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Topic As HelpTopicIds_ita = HelpTopicIds_ita.IDH_TOPIC_CLASSIFICHE_SPECIALI
                    Me.HelpProvider1.SetHelpKeyword(Me, Topic)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Topic As HelpTopicIds_eng = HelpTopicIds_eng.IDH_TOPIC_SPECIAL_CLASSIFICATION
                    Me.HelpProvider1.SetHelpKeyword(Me, Topic)
                End If
        End Select
        Label1.Text = Resources.Master.Resources.stringhe.best_1
        Label2.Text = Resources.Master.Resources.stringhe.best_2
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Nuova + "..."
        ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.best_4)
        Button2.Text = Resources.Master.Resources.stringhe.epmenu_Aggiorna + "..."
        ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.epmenu_AggiornaClassifiche)
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Stampa
        ToolTip1.SetToolTip(Button3, Resources.Master.Resources.stringhe.F_G_Class_load8)
        Button5.Text = Resources.Master.Resources.stringhe.F_G_Risultati_load9

        cancello_e_creo_DGV1()
        carico_elenco_classifiche()
        disabilito_pulsanti()

    End Sub
    ''' <summary>
    ''' Called before every rebuild or delete, so update and print stay unavailable while the shown
    ''' data may be stale.
    ''' </summary>
    Private Sub disabilito_pulsanti()
        Button2.Enabled = False
        Button3.Enabled = False

    End Sub
    Private Sub abilito_pulsanti()
        ' Buttons are enabled only once a code has been chosen.
        If valore_codice > 0 Then
            Button2.Enabled = True
            Button3.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the result grid's columns and binds an empty DataTable, which clears any ranking
    ''' shown before. Names, headers and widths are passed as semicolon-separated lists whose
    ''' entries match up by position.
    ''' </summary>
    Private Sub cancello_e_creo_DGV1()
        Dim num_col As Integer
        Dim nome_col As String
        Dim text_col As String
        Dim width_col As String
        Dim visible_col As Integer
        Dim dt As DataTable

        DataGridView1.Columns.Clear()
        num_col = 5
        nome_col = "rank;nome;cat;qua;totale;tessera"
        text_col = Resources.Master.Resources.stringhe.intest_p + ";" + Resources.Master.Resources.stringhe.Generic_Nome + ";" + Resources.Master.Resources.stringhe.intest_cat + ";" + Resources.Master.Resources.stringhe.intest_qua + ";" + Resources.Master.Resources.stringhe.Generic_Tot + ";" + Resources.Master.Resources.stringhe.Generic_Tessera
        width_col = "40;130;50;50;50;80"
        visible_col = 1
        U_UtilitaGrid.crea_colonne(DataGridView1, num_col, nome_col, text_col, width_col, visible_col)
        dt = New DataTable
        DataGridView1.DataSource = dt
    End Sub
    ''' <summary>
    ''' Lists every distinct code and group pair already stored in tab_best. A code appears here
    ''' only after its rows have been computed, and it appears once for each different group name
    ''' stored under it.
    ''' </summary>
    Private Sub carico_elenco_classifiche()
        Dim num_col As Integer
        Dim nome_col As String
        Dim text_col As String
        Dim width_col As String
        Dim visible_col As Integer
        Dim dt As DataTable

        DataGridView2.Columns.Clear()
        num_col = 1
        nome_col = "codice;gruppo"
        text_col = Resources.Master.Resources.stringhe.Generic_Codice + ";" + Resources.Master.Resources.stringhe.Generic_Nome
        width_col = "50;200"
        visible_col = 1
        U_UtilitaGrid.crea_colonne(DataGridView2, num_col, nome_col, text_col, width_col, visible_col)
        dt = U_OpenDB.GetTable("SELECT DISTINCT codice, gruppo FROM tab_best ORDER BY codice")
        DataGridView2.DataSource = dt

    End Sub
    ''' <summary>
    ''' Reads the code from column 0 and the name from column 1 of the current row, then recomputes
    ''' before showing. The displayed totals therefore always reflect the current contents of
    ''' tab_classifiche. Label1 is set first because the calculation writes its text into the group
    ''' column of each inserted row.
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        valore_codice = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value
        Label1.Text = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value
        metto_giallo(0, valore_codice)


        calcolo_class_speciale()
        presento_class_speciale()

        abilito_pulsanti()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lets the user change which classifications are linked to the current code, then recomputes
    ''' and reloads the list. The list reload picks up a code whose rows appear for the first time.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim F_G_Gare_app As F_G_Gare_Fitasc_Copia

        disabilito_pulsanti()
        cancello_e_creo_DGV1()
        F_G_Gare_app = New F_G_Gare_Fitasc_Copia("Classification's Select", valore_codice)
        F_G_Gare_app.ShowDialog()

        calcolo_class_speciale()
        presento_class_speciale()
        carico_elenco_classifiche()
        abilito_pulsanti()
    End Sub
    ''' <summary>
    ''' Finds the row of DataGridView2 whose first cell equals gara and passes its index to
    ''' colore_su_riga. riga stays 0 when no row matches. index 0 uses the found row, and index 1
    ''' passes an empty string instead. Only index 0 is used in this form.
    ''' </summary>
    Private Sub metto_giallo(index As Integer, gara As Integer)
        Dim riga As Integer = 0
        Dim riga_selez As riga_selezionata
        For Each rowww As DataGridViewRow In Me.DataGridView2.Rows
            If rowww.Cells(0).Value = gara Then

                riga = rowww.Index
                Exit For
            End If
        Next

        riga_selez = New riga_selezionata
        If index = 0 Then
            riga_selez.n_riga = riga

        End If
        If index = 1 Then
            riga_selez.n_riga = ""

        End If
        riga_selez.n_colonne = 1
        riga_selez.colore = "giallo"
        U_UtilitaGrid.colore_su_riga(DataGridView2, riga_selez, 0)

    End Sub
    ''' <summary>
    ''' Creates a new special classification. The name dialog returns its text through the shared
    ''' variable appo. If appo is empty, the handler stops here with the buttons still disabled and
    ''' the grid cleared.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim F_G_Gare_app As F_G_Gare_Fitasc_Copia
        Dim F_G_Gare_app_new As F_G_Gare_Class_New
        Dim F_R_Best_regole_app As F_R_Best_regole

        disabilito_pulsanti()
        cancello_e_creo_DGV1()
        F_G_Gare_app_new = New F_G_Gare_Class_New("New Special Classification")
        F_G_Gare_app_new.ShowDialog()

        Label1.Text = StrConv(appo, VbStrConv.ProperCase)
        If appo = "" Then
            Exit Sub

        End If
        ' Picks the lowest unused code. For example, with stored codes 1, 2 and 4, valore_codice
        ' starts at 4 and the loop finds 3 missing, so 3 is used. With codes 1, 2 and 3 none is
        ' missing and 4 is used. With an empty table the code stays 1.
        Dim dat_t As DataTable = U_OpenDB.GetTable("SELECT DISTINCT codice FROM tab_best")
        valore_codice = 1
        If dat_t.Rows.Count > 0 Then
            valore_codice = dat_t.Rows.Count + 1
            For i = 0 To dat_t.Rows.Count - 1
                Dim result = dat_t.Select("codice=" + (i + 1).ToString)
                If result.Count = 0 Then
                    valore_codice = i + 1
                    Exit For
                End If
            Next
        End If

        ' The new code is passed first to the dialog that links classifications and then to the
        ' rules dialog, so tab_best_classifiche holds the links and the rule before the
        ' calculation runs.
        F_G_Gare_app = New F_G_Gare_Fitasc_Copia("Classification's Select", valore_codice)
        F_G_Gare_app.ShowDialog()

        F_R_Best_regole_app = New F_R_Best_regole(valore_codice)
        F_R_Best_regole_app.ShowDialog()

        calcolo_class_speciale()
        presento_class_speciale()
        carico_elenco_classifiche()
        abilito_pulsanti()
    End Sub
    ''' <summary>
    ''' Shows the rows sorted by total, highest first, with ties ordered by name. The label takes
    ''' the group name of the top row. If the code has no rows, the grid and label are left as they
    ''' were.
    ''' </summary>
    Private Sub presento_class_speciale()

        Dim dat As DataTable = U_OpenDB.GetTable("Select * FROM tab_best WHERE codice= " + valore_codice.ToString)
        If dat.Rows.Count > 0 Then

            Dim dv As DataView = dat.DefaultView()
            dv.Sort = "totale DESC, nome"
            Dim dtSorted As DataTable = dv.ToTable()
            Label1.Text = StrConv(dtSorted.Rows(0).Item("gruppo"), VbStrConv.ProperCase)

            DataGridView1.DataSource = dtSorted
        End If
    End Sub
    ''' <summary>
    ''' Only the first distinct rule found for the code is used. If the code has no linked
    ''' classifications, nothing is deleted and no rows are recomputed.
    ''' </summary>
    Private Sub calcolo_class_speciale()
        Dim dat_best As DataTable = U_OpenDB.GetTable("SELECT DISTINCT regola FROM tab_best_classifiche WHERE codice_best= " + valore_codice.ToString)
        If dat_best.Rows.Count > 0 Then
            Dim regola As Integer = dat_best.Rows(0).Item("regola")
            Dim par_operate As New U_OpenDB.parametri_operate_db
            ' The existing rows for this code are removed so the totals are rebuilt from scratch
            ' instead of being added onto the previous run.
            par_operate.query_operate = "DELETE FROM tab_best WHERE codice = " + valore_codice.ToString
            U_OpenDB.operate_db_multi(par_operate)

            Dim dat_best_class As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best_classifiche WHERE codice_best= " + valore_codice.ToString)
            If dat_best_class.Rows.Count > 0 Then
                For i = 0 To dat_best_class.Rows.Count - 1
                    ' Loads the results of one linked classification, identified by gara_class and
                    ' codice_class and ordered by posizione. rif takes the tot_qualifica of the
                    ' first row in that order, and rule 1 measures against it.
                    Dim dat_classif As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_classifiche WHERE gara= " + dat_best_class.Rows(i).Item("gara_class").ToString + " AND cod_gruppo=" + dat_best_class.Rows(i).Item("codice_class").ToString + " ORDER BY posizione ASC")

                    If dat_classif.Rows.Count > 0 Then
                        ' The first linked classification inserts every shooter directly. Later
                        ' ones add to the existing total of a shooter with the same nome, or
                        ' insert a new row. If the first classification has no rows, the later
                        ' branch still inserts the unmatched names, so the result is the same.
                        If i = 0 Then
                            Dim rif As Integer = 0
                            For j = 0 To dat_classif.Rows.Count - 1
                                If j = 0 Then
                                    rif = dat_classif.Rows(j).Item("tot_qualifica")
                                End If
                                Dim punti_tot As Integer = estrai_punteggio_da_inserire(regola, rif, dat_classif.Rows(j).Item("tot_qualifica"), dat_classif.Rows(j).Item("rank"))

                                Dim par_operate_2 As New U_OpenDB.parametri_operate_db
                                ' New rows get rank and posizione 0 until the ranking pass below
                                ' sets them. cat is filled from caratteristica, qua from criterio,
                                ' and gruppo from the current label text. tessera is not written.
                                par_operate_2.query_operate = "INSERT INTO tab_best (codice, posizione, rank, nome, cat, qua, totale, gruppo) values (" + valore_codice.ToString + "," + 0.ToString + "," + 0.ToString + ",'" & testo_sql(dat_classif.Rows(j).Item("nome")) & "', '" & testo_sql(dat_classif.Rows(j).Item("caratteristica")) & "', '" & testo_sql(dat_classif.Rows(j).Item("criterio")) & "', " & punti_tot & ", '" & testo_sql(Label1.Text) & "')"
                                U_OpenDB.operate_db_multi(par_operate_2)
                            Next
                        Else
                            ' tab_best is read once for each linked classification, before its
                            ' shooters are processed, and names are matched against that copy.
                            Dim dat_best_1 As DataTable = U_OpenDB.GetTable("Select * FROM tab_best WHERE codice= " + valore_codice.ToString)
                            If dat_best_1 IsNot Nothing Then
                                Dim rif As Integer = 0
                                For j = 0 To dat_classif.Rows.Count - 1
                                    If j = 0 Then
                                        rif = dat_classif.Rows(j).Item("tot_qualifica")
                                    End If
                                    Dim dato_ins As Integer = 0

                                    For k = 0 To dat_best_1.Rows.Count - 1
                                        If dat_best_1.Rows(k).Item("nome") = dat_classif.Rows(j).Item("nome") Then
                                            ' Worked example with rule 0: a shooter holding 120
                                            ' who scores 118 here is updated to 238.
                                            Dim punti_tot As Integer = dat_best_1.Rows(k).Item("totale") + estrai_punteggio_da_inserire(regola, rif, dat_classif.Rows(j).Item("tot_qualifica"), dat_classif.Rows(j).Item("rank"))
                                            Dim par_operate_2 As New U_OpenDB.parametri_operate_db

                                            par_operate_2.query_operate = "UPDATE tab_best SET totale=" + punti_tot.ToString + " WHERE codice=" + valore_codice.ToString + " AND nome='" & testo_sql(dat_classif.Rows(j).Item("nome")) & "'"
                                            U_OpenDB.operate_db_multi(par_operate_2)
                                            dato_ins = 1
                                            Exit For
                                        End If
                                    Next
                                    If dato_ins = 0 Then
                                        Dim punti_tot As Integer = estrai_punteggio_da_inserire(regola, rif, dat_classif.Rows(j).Item("tot_qualifica"), dat_classif.Rows(j).Item("rank"))
                                        Dim par_operate_2 As New U_OpenDB.parametri_operate_db
                                        par_operate_2.query_operate = "INSERT INTO tab_best (codice, posizione, rank, nome, cat, qua, totale, gruppo) values (" + valore_codice.ToString + "," + 0.ToString + "," + 0.ToString + ",'" & testo_sql(dat_classif.Rows(j).Item("nome")) & "', '" & testo_sql(dat_classif.Rows(j).Item("caratteristica")) & "', '" & testo_sql(dat_classif.Rows(j).Item("criterio")) & "', " & punti_tot & ", '" & testo_sql(Label1.Text) & "')"
                                        U_OpenDB.operate_db_multi(par_operate_2)
                                    End If

                                Next
                            End If
                        End If

                    End If
                Next
            End If

            ' Ranking pass. Rows are sorted by total, highest first, then by name. pos is the
            ' 1-based order. rank goes up only when the total falls below the previous row's
            ' total, so ties share a rank and no numbers are skipped. For example, totals 240, 240
            ' and 230 give ranks 1, 1, 2 and positions 1, 2, 3.
            Dim dat_best_ord As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best WHERE codice= " + valore_codice.ToString)
            If dat_best_ord.Rows.Count > 0 Then
                Dim dv As DataView = dat_best_ord.DefaultView()
                dv.Sort = "totale DESC, nome"
                Dim dtSorted As DataTable = dv.ToTable()
                Dim rank As Integer = 1
                Dim pos As Integer = 1
                For i = 0 To dtSorted.Rows.Count - 1
                    pos = i + 1
                    If i = 0 Then
                        ' This only changes the sorted in-memory copy, and the database value
                        ' comes from the UPDATE below.
                        dtSorted.Rows(i).Item("rank") = rank
                    Else
                        If dtSorted.Rows(i).Item("totale") < dtSorted.Rows(i - 1).Item("totale") Then
                            rank = rank + 1
                        End If

                    End If
                    Dim par_operate_rank As New U_OpenDB.parametri_operate_db
                    ' Each row is located by code, total, name, cat and qua, because no other key
                    ' for the row is read here.
                    par_operate_rank.query_operate = "UPDATE tab_best SET rank=" + rank.ToString + ", posizione=" + pos.ToString + " WHERE codice=" + valore_codice.ToString + " AND totale=" & dtSorted.Rows(i).Item("totale") & " AND nome='" & testo_sql(dtSorted.Rows(i).Item("nome")) & "' AND cat='" & testo_sql(dtSorted.Rows(i).Item("cat")) & "' AND qua='" & testo_sql(dtSorted.Rows(i).Item("qua")) & "'"
                    U_OpenDB.operate_db_multi(par_operate_rank)

                Next

            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns the points one shooter earns from one classification. Rule 0 gives the raw total.
    ''' Rule 1 gives the difference from rif: for example, rif 120 and tot 115 give -5. Rule 2 reads
    ''' tab_best_punti, filtered by regola_best, on every call and returns the punti stored for the
    ''' shooter's rank, or 0 if that rank has no entry. Any other rule gives 0. No return type is
    ''' declared, so callers convert the result to Integer.
    ''' </summary>
    Private Function estrai_punteggio_da_inserire(regola As Integer, rif As Integer, tot As Integer, rank As Integer)
        Dim punti As Integer = 0
        Select Case regola
            Case 0
                punti = tot
            Case 1
                punti = tot - rif
            Case 2

                Dim dat As DataTable = U_OpenDB.GetTable("Select * FROM tab_best_punti WHERE regola_best=" + regola.ToString + " ORDER BY rank ASC")
                If dat.Rows.Count > 0 Then
                    Dim result = dat.Select("rank=" + rank.ToString)
                    If result.Length > 0 Then
                        punti = result(0).Item("punti")
                    End If

                End If
        End Select
        Return punti
    End Function

    Private Function testo_sql(valore As Object) As String
        ' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
        ' it's becomes it''s. Convert.ToString turns DBNull into an empty string.
        Return Replace(Convert.ToString(valore), "'", "''")
    End Function

    ''' <summary>
    ''' The Delete key removes the selected special classification after confirmation. The dialog
    ''' reports the choice through appo_num, and 1 cancels. Both the computed rows and the links for
    ''' the code are deleted, and the list is reloaded.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim titolo As String = Resources.Master.Resources.stringhe.epmenu_msgrichiesta
            Dim tipo As Integer = 3
            Dim msgrif As String = Resources.Master.Resources.stringhe.F_G_Gare_msg1 + ": " + DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString + "?"
            Dim msginf As String = Resources.Master.Resources.stringhe.epmenu_msgprocedere
            Dim button1 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5
            Dim button2 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg4
            Dim MsgBox_sino_elimina_riga As New U_MsgBox_sino(titolo, tipo, msgrif, msginf, button1, button2)
            MsgBox_sino_elimina_riga.ShowDialog()
            Me.Refresh()
            If appo_num = 1 Then
                Exit Sub
            End If
            Dim codice As Integer = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value
            Dim par_operate As New U_OpenDB.parametri_operate_db
            par_operate.query_operate = "DELETE FROM tab_best WHERE codice = " + codice.ToString
            U_OpenDB.operate_db_multi(par_operate)
            par_operate.query_operate = "DELETE FROM tab_best_classifiche WHERE codice_best = " + codice.ToString
            U_OpenDB.operate_db_multi(par_operate)
            cancello_e_creo_DGV1()
            carico_elenco_classifiche()
            disabilito_pulsanti()
        End If
    End Sub

    ''' <summary>
    ''' Wipes every special classification after confirmation, including the points table
    ''' tab_best_punti. Here appo_num 0 means the user chose to proceed.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim titolo As String = ""
        Dim tipo As Integer = 3
        Dim msgrif As String = Resources.Master.Resources.stringhe.cancella_class_speciali
        Dim msginf As String = Resources.Master.Resources.stringhe.epmenu_msgprocedere
        Dim button1 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg5
        Dim button2 As String = Resources.Master.Resources.stringhe.DC_Squadre_msg4
        Dim MsgBox_sino_elimina_riga As New U_MsgBox_sino(titolo, tipo, msgrif, msginf, button1, button2)
        MsgBox_sino_elimina_riga.ShowDialog()
        Me.Refresh()
        If appo_num = 0 Then
            Dim par_operate As New U_OpenDB.parametri_operate_db
            par_operate.query_operate = "DELETE FROM tab_best"
            U_OpenDB.operate_db_multi(par_operate)
            par_operate.query_operate = "DELETE FROM tab_best_classifiche"
            U_OpenDB.operate_db_multi(par_operate)
            par_operate.query_operate = "DELETE FROM tab_best_punti"
            U_OpenDB.operate_db_multi(par_operate)
            cancello_e_creo_DGV1()
            carico_elenco_classifiche()
            disabilito_pulsanti()

        End If
    End Sub

    ''' <summary>
    ''' Prints the rows of the current code. A "premiato" column is added if the table lacks it
    ''' before the table is handed to stampa_classifiche.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim dat As DataTable = U_OpenDB.GetTable("Select * FROM tab_best WHERE codice= " + valore_codice.ToString)
        If dat.Rows.Count > 0 Then
            If Not dat.Columns.Contains("premiato") Then
                dat.Columns.Add("premiato")
            End If

            F_G_Classifiche_Fitasc.stampa_classifiche(dat, "0", 0, Label1.Text, 700, False)
        End If

    End Sub

    ''' <summary>
    ''' Applies the same help file and topic as the form's Load handler.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        Select Case vg_lingua
            Case 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Topic As HelpTopicIds_ita = HelpTopicIds_ita.IDH_TOPIC_CLASSIFICHE_SPECIALI
                    Me.HelpProvider1.SetHelpKeyword(Me, Topic)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Topic As HelpTopicIds_eng = HelpTopicIds_eng.IDH_TOPIC_SPECIAL_CLASSIFICATION
                    Me.HelpProvider1.SetHelpKeyword(Me, Topic)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Turns the menu timer back on after it was paused in Load, and disposes the form.
    ''' </summary>
    Private Sub F_R_Best_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub
End Class
