' Manages the individual rankings of the selected competition: a list of ranking codes with a tick
' for those the competition uses, the category and qualification criteria of the ranking being
' edited, and its prize list by position. Picking a ranking loads its criteria and prizes into
' in-memory tables, and edits change only those tables. salva_classifica then rewrites the whole
' ranking by deleting its rows in tab_gare_classifiche_tipo and tab_gare_classifiche_premi and
' inserting the current ones. appo_num1 holds the code in work; after load it is 99999, and every
' path that switches ranking, edits prizes or closes the form saves first only when it differs
' from 99999. Prize totals for the ranking and for the whole competition are recomputed after each
' change.
Imports System.IO

Public Class F_G_Gare_Class_Ind
    ''' <summary>
    ''' Position of the prize row chosen by double-click in DataGridView3, counted from 1, so it
    ''' indexes dt_premi_classifica as appo_riga - 1.
    ''' </summary>
    Dim appo_riga As Integer = 0
    ''' <summary>
    ''' Criterion code and its type ("CAT" or "QUA"), set by a double-click in DataGridView4 or
    ''' DataGridView5 and consumed by aggiorno_dt_criteri_classifica.
    ''' </summary>
    Dim valore_criterio As String
    Dim tipo_criterio As String
    ''' <summary>
    ''' Set to 1 by Button2 when a new code is reserved; cleared when the first criterion is added,
    ''' which is the moment that saves the new ranking and rebuilds the list.
    ''' </summary>
    Dim flag_nuova_class As Integer = 0
    ''' <summary>
    ''' Name written into the gruppo column of every criteria row on save.
    ''' </summary>
    Dim nome_class_in_lavorazione As String = ""
    ''' <summary>
    ''' dt_classifiche_pri feeds the ranking list, dt_classifiche_sel holds codes linked to the
    ''' competition, dt_criteri_classifica and dt_premi_classifica hold the ranking in work, and
    ''' dt_appoggio_premi is scratch for the competition total.
    ''' </summary>
    Dim dt_criterio_1, dt_criterio_2, dt_classifiche_pri, dt_classifiche_sel, dt_criteri_classifica, dt_premi_classifica, dt_appoggio_premi As New DataTable
    ''' <summary>
    ''' Row of DataGridView1 last clicked; the Delete key acts on this row, not on the current cell.
    ''' </summary>
    Dim riga_selezionata As Integer
    ''' <summary>
    ''' Becomes 1 only for disciplines that fall to Case Else below; then Label10 is shown next to
    ''' CheckBox2 and its "2017"/"2022" text decides the finale value saved.
    ''' </summary>
    Dim flag_vedo_finale22 As Integer = 0

    Private Sub F_G_Gare_Class_Ind_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Resources.Master.Resources.stringhe.Generic_Classifiche
        Me.Icon = My.Resources.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        GroupBox1.Text = Resources.Master.Resources.stringhe.Generic_Classifiche
        GroupBox2.Text = " ------ "
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Criteri
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Nuovo & " " & Resources.Master.Resources.stringhe.Generic_Classifica & ":"
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Nuovo & " " & Resources.Master.Resources.stringhe.Generic_Premio & ":"
        Label3.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load1 & ":"
        Label6.Text = Resources.Master.Resources.stringhe.F_G_Gare_Class_load2 & ":"
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        CheckBox5.Text = Resources.Master.Resources.stringhe.Priorita & ": " & Resources.Master.Resources.stringhe.epmenu_PerQualifica

        ' The discipline only changes the caption of CheckBox2 and whether Label10 can appear; the
        ' value saved for CheckBox2 depends on Label10 in salva_classifica.
        Select Case vg_discipline_atene
            Case nome_disciplina(0), nome_disciplina(1), nome_disciplina(2), nome_disciplina(9), nome_disciplina(15), nome_disciplina(10), nome_disciplina(11), nome_disciplina(12)
                CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Barrage & " @ 3:"
            Case nome_disciplina(13)
                CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Barrage & " @ 3:"
            Case Else
                CheckBox2.Text = Resources.Master.Resources.stringhe.Generic_Finale & " ISSF:"
                flag_vedo_finale22 = 1
        End Select


        CheckBox3.Text = Resources.Master.Resources.stringhe.Generic_Finale & " @ 6:"
        CheckBox4.Text = Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg14 & ":"
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Seleziona & "..."
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(DataGridView1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load8)
            ToolTip1.SetToolTip(DataGridView2, Resources.Master.Resources.stringhe.F_G_Gare_Class_load9)
            ToolTip1.SetToolTip(DataGridView3, Resources.Master.Resources.stringhe.F_G_Gare_Class_load10)
            ToolTip1.SetToolTip(DataGridView4, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(DataGridView5, Resources.Master.Resources.stringhe.F_G_Gare_Class_load11)
            ToolTip1.SetToolTip(TextBox1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load13)
            ToolTip1.SetToolTip(Button1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load14)
            ToolTip1.SetToolTip(CheckBox1, Resources.Master.Resources.stringhe.F_G_Gare_Class_load15)
            ToolTip1.SetToolTip(CheckBox5, Resources.Master.Resources.stringhe.priorita_spiega)
        End If
        ' vg_lingua 1 selects the Italian help file, any other value the English one; if the file
        ' is absent no help is wired to F1.
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim helpId As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_INDIVIDUALI___STANDARD
                    Me.HelpProvider1.SetHelpKeyword(Me, helpId)
                End If
            Case Else
                If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")
                    Me.HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim helpId As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_INDIVIDUAL___STANDARD
                    Me.HelpProvider1.SetHelpKeyword(Me, helpId)
                End If
        End Select


        Label1.Text = ""
        TextBox1.Text = ""
        Label4.Text = "0"
        Label5.Text = "0"
        Label7.Text = vg_valuta
        Label8.Text = vg_valuta
        Label9.Text = ""
        ' 99999 means no ranking is loaded, so the first selection and an early close save
        ' nothing.
        appo_num1 = 99999
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False
        ' Setting CheckBox4 here raises its CheckedChanged only if it was unchecked, which would
        ' hide Button3 and set appo1_appo1 to "1000".
        CheckBox4.Checked = True
        CheckBox5.Checked = True
        Label10.Visible = False
        ' Builds the ranking list and the competition prize total before the criteria grids exist.
        creo_tabella_classifiche()

        DataGridView4.Columns.Clear()
        DataGridView5.Columns.Clear()

        Dim quante_col As Integer
        Dim dove_name, dove_text, dove_width As String
        Dim n_tab As Integer


        ' dove_name, dove_text and dove_width are semicolon-separated lists with one entry per
        ' column, in matching order.
        quante_col = 1
        dove_name = "criterio;descrizione"
        dove_text = Resources.Master.Resources.stringhe.intest_cat & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        dove_width = "50;110"
        n_tab = 1
        crea_colonne(DataGridView4, quante_col, dove_name, dove_text, dove_width, n_tab)

        ' Category criteria feed DataGridView4 and qualification criteria DataGridView5; a
        ' double-click on either adds that criterion to the ranking in work.
        dt_criterio_1 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'CAT' ORDER BY criterio ASC")
        DataGridView4.DataSource = dt_criterio_1

        dove_text = Resources.Master.Resources.stringhe.intest_qua & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        crea_colonne(DataGridView5, quante_col, dove_name, dove_text, dove_width, n_tab)
        dt_criterio_2 = GetTable("SELECT criterio, descrizione FROM tab_gare_criteri WHERE tipo_criterio= 'QUA' ORDER BY criterio ASC")
        DataGridView5.DataSource = dt_criterio_2
        ' creo_DGV2 and creo_DGV3 fill dt_criteri_classifica and dt_premi_classifica with code 0
        ' data without binding them, so the grids stay empty until a ranking is chosen.
        creo_DGV2()
        creo_DGV3()


    End Sub

    ''' <summary>
    ''' Reads the distinct (cod_class, gruppo) pairs of single-shooter rows with CAT or QUA
    ''' criteria, ensures code 0 exists, marks the codes linked to the competition, fills
    ''' DataGridView1 by hand with a tick column, and refreshes the competition total. A ranking
    ''' left with no criteria rows has no row in tab_gare_classifiche_tipo and so drops out of this
    ''' list.
    ''' </summary>
    Private Sub creo_tabella_classifiche()
        dt_classifiche_pri.Clear()
        dt_classifiche_pri.Columns.Clear()


        Dim operate_db As New parametri_operate_db


        dt_classifiche_pri = GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori= 1 AND (tipo_criterio='CAT' OR tipo_criterio='QUA')")

        ' Code 0 must always be present; if missing, a row named Generic_Open with type CAT and an
        ' empty criterion is inserted and the query rerun so it appears.
        Dim resultsd As DataRow() = dt_classifiche_pri.Select("cod_class=" & 0)
        If resultsd.Length = 0 Then
            operate_db.query_operate = "INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale) values (" &
            0 & ", '" & Convert.ToString(Resources.Master.Resources.stringhe.Generic_Open).Replace("'", "''") & "', '" &
            "CAT" & "', '" &
            "', " & 1 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ")"

            operate_db_multi(operate_db)
            dt_classifiche_pri.Clear()
            dt_classifiche_pri.Columns.Clear()
            dt_classifiche_pri = GetTable("SELECT DISTINCT cod_class, gruppo FROM tab_gare_classifiche_tipo WHERE n_tiratori= 1 AND (tipo_criterio='CAT' OR tipo_criterio='QUA')")

        End If

        ' "sino" holds the text DC_Squadre_msg4 for unused codes and DC_Squadre_msg5 for used
        ' ones; the fill loop below compares this text to set the tick.
        dt_classifiche_pri.Columns.Add("sino")

        For i = 0 To dt_classifiche_pri.Rows.Count - 1
            Dim xf1 As DataRow = dt_classifiche_pri.Rows(i)
            xf1.Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg4
        Next i

        ' Links are rows of tab_gare_classifica for vg_gara_sel with it = 0; CellClick inserts and
        ' deletes these same rows.
        dt_classifiche_sel = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 0)


        ' Example: linked codes 0 and 3 against list codes 0, 1, 3 mark the rows for 0 and 3. Exit
        ' For marks only the first list row carrying a code, even if the same code appears with a
        ' second gruppo.
        If dt_classifiche_sel.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                For i1 = 0 To dt_classifiche_pri.Rows.Count - 1
                    If dt_classifiche_pri.Rows(i1)("cod_class") = dt_classifiche_sel.Rows(i)("cod_class") Then
                        Dim xf1 As DataRow = dt_classifiche_pri.Rows(i1)
                        xf1.Item("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5
                        dt_classifiche_pri.AcceptChanges()
                        Exit For
                    End If
                Next i1
            Next i
        End If

        DataGridView1.Columns.Clear()

        Dim quante_col As Integer
        Dim dove_name, dove_text, dove_width As String
        Dim n_tab As Integer

        quante_col = 1
        dove_name = "cod_class;gruppo"
        dove_text = Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Nome
        dove_width = "40;90"
        n_tab = 1
        crea_colonne(DataGridView1, quante_col, dove_name, dove_text, dove_width, n_tab)

        ' Added after crea_colonne, so the tick is column 2, the index CellClick and the fill loop
        ' rely on.
        Dim CheckBoxColumn As New DataGridViewCheckBoxColumn()
        DataGridView1.Columns.Add(CheckBoxColumn)
        CheckBoxColumn.HeaderText = Resources.Master.Resources.stringhe.intest_usata
        CheckBoxColumn.Name = "chk"
        CheckBoxColumn.Width = 70

        If dt_classifiche_pri.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_pri.Rows.Count - 1
                ' Grid rows are added in table order, so grid row i matches dt_classifiche_pri row
                ' i.
                Dim row() As String = {dt_classifiche_pri.Rows(i)("cod_class"), dt_classifiche_pri.Rows(i)("gruppo")}
                DataGridView1.Rows.Add(row)
                If dt_classifiche_pri.Rows(i)("sino") = Resources.Master.Resources.stringhe.DC_Squadre_msg5 Then
                    DataGridView1.Rows(i).Cells(2).Value = True
                Else
                    DataGridView1.Rows(i).Cells(2).Value = False
                End If
            Next i
        End If
        aggiorna_premi_gara()
    End Sub

    ''' <summary>
    ''' Sums every prize of every ranking linked to the competition into Label4. Example: ranking 0
    ''' with prizes 100 and 50 plus ranking 2 with 30 gives 180.
    ''' </summary>
    Private Sub aggiorna_premi_gara()
        Dim premio_tot As Double = 0
        Dim premio_ogni As Double = 0


        dt_classifiche_sel = GetTable("SELECT cod_class FROM tab_gare_classifica WHERE gara= " & vg_gara_sel & "AND it= " & 0)
        If dt_classifiche_sel.Rows.Count > 0 Then
            For i = 0 To dt_classifiche_sel.Rows.Count - 1
                dt_appoggio_premi = GetTable("SELECT cod_class, premio FROM tab_gare_classifiche_premi WHERE cod_class= " & dt_classifiche_sel.Rows(i)("cod_class"))
                Dim resultsd As DataRow() = dt_appoggio_premi.Select("cod_class='" & dt_classifiche_sel.Rows(i)("cod_class") & "'")
                If resultsd.Count > 0 Then
                    For i4 = 0 To resultsd.Count - 1
                        ' Double.Parse uses the current culture; on failure Val reads leading
                        ' digits with "." as decimal point, so "12,50" there gives 12 and text
                        ' with no leading digits gives 0.
                        Try
                            premio_ogni = Double.Parse(resultsd(i4).ItemArray.GetValue(1))
                        Catch ex As Exception
                            premio_ogni = Val(resultsd(i4).ItemArray.GetValue(1))
                        End Try
                        premio_tot = premio_tot + premio_ogni
                    Next i4
                End If

            Next i
        End If
        Label4.Text = premio_tot
    End Sub

    ''' <summary>
    ''' Sets the columns of the criteria grid and loads code 0 criteria unbound.
    ''' </summary>
    Private Sub creo_DGV2()

        DataGridView2.Columns.Clear()


        Dim quante_col As Integer
        Dim dove_name, dove_text, dove_width As String
        Dim n_tab As Integer

        quante_col = 1
        dove_name = "tipo_criterio;cod_criterio"
        dove_text = Resources.Master.Resources.stringhe.Generic_Tipo & ";" & Resources.Master.Resources.stringhe.intest_Descrip
        dove_width = "60;70"
        n_tab = 1
        crea_colonne(DataGridView2, quante_col, dove_name, dove_text, dove_width, n_tab)

        ' Gives dt_criteri_classifica the full column set of tab_gare_classifiche_tipo, which
        ' aggiorno_dt_criteri_classifica needs for NewRow before any ranking is picked.
        dt_criteri_classifica = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & 0)

    End Sub

    ''' <summary>
    ''' Sets the columns of the prize grid and loads code 0 prizes unbound, giving
    ''' dt_premi_classifica its posizione and premio columns.
    ''' </summary>
    Private Sub creo_DGV3()
        DataGridView3.Columns.Clear()

        Dim quante_col As Integer
        Dim dove_name, dove_text, dove_width As String
        Dim n_tab As Integer

        quante_col = 1
        dove_name = "posizione;premio"
        dove_text = Resources.Master.Resources.stringhe.intest_pos & ";" & Resources.Master.Resources.stringhe.Generic_Premio
        dove_width = "35;65"
        n_tab = 1
        crea_colonne(DataGridView3, quante_col, dove_name, dove_text, dove_width, n_tab)

        dt_premi_classifica = GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & 0)
    End Sub

    Private Sub DataGridView1_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        seleziono_classifica()
    End Sub

    ''' <summary>
    ''' Loads the ranking at the current row of DataGridView1: saves the previous one, switches
    ''' appo_num1 and the name, then loads criteria, option ticks and prizes.
    ''' </summary>
    Private Sub seleziono_classifica()
        Dim valore_classifica As String = DataGridView1(0, DataGridView1.CurrentRow.Index).Value
        Dim descr_classifica As String = DataGridView1(1, DataGridView1.CurrentRow.Index).Value.ToString
        Dim riga As Integer = DataGridView1.CurrentRow.Index
        riga_selezionata = DataGridView1.CurrentRow.Index
        TextBox1.Text = ""
        Label5.Text = ""

        '========== Salvo Classifica precedente ==================================================================
        If appo_num1 <> 99999 Then
            salva_classifica()
        End If
        appo_num1 = valore_classifica
        nome_class_in_lavorazione = descr_classifica

        Label1.Text = descr_classifica
        GroupBox2.Text = valore_classifica & " - " & descr_classifica

        dt_criteri_classifica = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & valore_classifica)
        ' Code 0 hides its criteria grid, and the double-click handlers of DataGridView4 and
        ' DataGridView5 exit for code 0, so its criteria cannot be changed here.
        If valore_classifica > 0 Then
            DataGridView2.DataSource = dt_criteri_classifica
            DataGridView2.Visible = True
        Else
            DataGridView2.Visible = False
        End If
        ' Options are read from the first criteria row only, since salva_classifica writes the
        ' same cb, finale, serie and and_or on every row. With no rows, the ticks keep the
        ' previous ranking's state.
        If dt_criteri_classifica.Rows.Count > 0 Then
            If dt_criteri_classifica.Rows(0)("cb") = 0 Then
                CheckBox1.Checked = False
            Else
                CheckBox1.Checked = True
            End If

            ' finale 0 clears both finals, 1 and 22 tick CheckBox2 with Label10 "2017" or "2022",
            ' 2 ticks CheckBox3; NULL counts as 0 and other values leave the ticks unchanged.
            ' Ticking CheckBox2 fires its handler, which writes "2017", so the "2022" line must
            ' come after it.
            Dim valore_finale As Object = IIf(IsDBNull(dt_criteri_classifica.Rows(0)("finale")), 0, dt_criteri_classifica.Rows(0)("finale"))
            Select Case valore_finale
                Case 0
                    CheckBox2.Checked = False
                    CheckBox3.Checked = False
                    Label10.Visible = False
                Case 1
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                    If flag_vedo_finale22 = 1 Then
                        Label10.Visible = True
                        Label10.Text = "2017"
                    Else
                        Label10.Visible = False
                    End If

                Case 22
                    CheckBox2.Checked = True
                    CheckBox3.Checked = False
                    If flag_vedo_finale22 = 1 Then
                        Label10.Visible = True
                        Label10.Text = "2022"
                    Else
                        Label10.Visible = False
                    End If

                Case 2
                    CheckBox2.Checked = False
                    CheckBox3.Checked = True
                    Label10.Visible = False
            End Select

            ' A NULL serie counts as "1000", and only "1000" ticks CheckBox4; the value is kept in
            ' appo1_appo1 because salva_classifica writes that, not the tick.
            Dim stato_ablo As Object = IIf(IsDBNull(dt_criteri_classifica.Rows(0)("serie")), "1000", dt_criteri_classifica.Rows(0)("serie"))
            If stato_ablo = "1000" Then
                CheckBox4.Checked = True
            Else
                CheckBox4.Checked = False
            End If
            appo1_appo1 = stato_ablo


            ' NULL and_or counts as 0; any other value ticks CheckBox5.
            Dim stato_andor As Object = IIf(IsDBNull(dt_criteri_classifica.Rows(0)("and_or")), 0, dt_criteri_classifica.Rows(0)("and_or"))
            If stato_andor = 0 Then
                CheckBox5.Checked = False
            Else
                CheckBox5.Checked = True
            End If

        End If

        dt_premi_classifica = GetTable("SELECT posizione, premio FROM tab_gare_classifiche_premi WHERE cod_class=" & valore_classifica)
        DataGridView3.DataSource = dt_premi_classifica
        aggiorna_premi()
        ' appo_num2 = 0 puts TextBox1 back in append mode so the next prize entered adds a row.
        appo_num2 = 0
        Label9.Text = ""

        ' The row is highlighted only when the ranking has criteria rows.
        If dt_criteri_classifica.Rows.Count > 0 Then
            Dim r As New riga_selezionata
            r.n_riga = CStr(riga)
            r.colore = "giallo"
            r.n_colonne = 2
            colore_su_riga(DataGridView1, r, 0)
        End If

    End Sub

    ''' <summary>
    ''' Totals the in-memory prize list into Label5, parsing each premio as aggiorna_premi_gara
    ''' does.
    ''' </summary>
    Private Sub aggiorna_premi()
        Dim premio_tot As Double = 0
        Dim premio_ogni As Double = 0

        If dt_premi_classifica.Rows.Count > 0 Then
            For i = 0 To dt_premi_classifica.Rows.Count - 1
                Try
                    premio_ogni = Double.Parse(dt_premi_classifica.Rows(i)("premio"))
                Catch ex As Exception
                    premio_ogni = Val(dt_premi_classifica.Rows(i)("premio"))
                End Try
                premio_tot = premio_tot + premio_ogni
            Next i
        End If
        Label5.Text = premio_tot
    End Sub

    ''' <summary>
    ''' Only clicks on the tick column act: the tick is flipped by code and the link for vg_gara_sel
    ''' is deleted or inserted at once, then the ranking is loaded (saving the previous one) and the
    ''' competition total refreshed.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim riga As Integer = DataGridView1.CurrentCellAddress.Y
        Dim flag As Integer = 1
        If DataGridView1.CurrentCell.ColumnIndex = 2 Then
            If DataGridView1.CurrentCell.Value = True Then
                DataGridView1.CurrentCell.Value = False
                flag = 0
            Else
                DataGridView1.CurrentCell.Value = True
            End If

            If flag = 0 Then
                Dim operate_db As New parametri_operate_db

                operate_db.query_operate = "DELETE FROM tab_gare_classifica WHERE gara = " & vg_gara_sel & "AND it= " & 0 & "AND cod_class=" & DataGridView1.Rows(riga).Cells(0).Value

                operate_db_multi(operate_db)
            Else
                Dim operate_db As New parametri_operate_db
                operate_db.query_operate = "INSERT INTO tab_gare_classifica (gara, cod_class, it) values (" & vg_gara_sel & "," & DataGridView1.Rows(riga).Cells(0).Value & "," & 0 & ")"


                operate_db_multi(operate_db)
            End If
            flag_activate = 1

            seleziono_classifica()
            aggiorna_premi_gara()
        End If
        ' Updated on every click, so a later Delete key acts on the last clicked row.
        riga_selezionata = DataGridView1.CurrentRow.Index
    End Sub

    ''' <summary>
    ''' Puts TextBox1 in edit mode for the chosen prize: appo_num2 = 1 makes the next Leave change
    ''' that position instead of appending.
    ''' </summary>
    Private Sub DataGridView3_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView3.CellMouseDoubleClick
        appo_riga = DataGridView3(0, DataGridView3.CurrentRow.Index).Value
        TextBox1.Text = DataGridView3(1, DataGridView3.CurrentRow.Index).Value
        appo_num2 = 1
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Posizione & "= " & appo_riga
    End Sub

    ''' <summary>
    ''' Commits the prize in TextBox1 when focus leaves it: appends in append mode, edits or removes
    ''' in edit mode, then saves and refreshes totals.
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As System.EventArgs) Handles TextBox1.Leave

        If IsDBNull(TextBox1.Text) = True Then Exit Sub
        If TextBox1.Text = "" Then Exit Sub


        Dim appo_valore As Double
        ' CDbl reads the text in the current culture; text that is not a number is ignored.
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        appo_valore = CDbl(TextBox1.Text)
        ' The prize is stored as this formatted text with two decimals in the current culture.
        TextBox1.Text = String.Format("{0:n2}", appo_valore)
        Dim appo_nuova_riga As Integer = 1
        ' Append mode ignores zero; the new position is count + 1, so with three rows the entry
        ' becomes position 4, and with none it becomes 1.
        If appo_num2 = 0 Then
            If appo_valore = 0 Then Exit Sub
            If dt_premi_classifica.Rows.Count > 0 Then
                appo_nuova_riga = dt_premi_classifica.Rows.Count + 1
            End If
            Dim row1 As DataRow = dt_premi_classifica.NewRow
            row1.Item("posizione") = appo_nuova_riga
            row1.Item("premio") = TextBox1.Text
            dt_premi_classifica.Rows.Add(row1)
            dt_premi_classifica.AcceptChanges()
        Else


            ' In edit mode zero removes the row only when it is the last position, so positions
            ' stay 1..n; zero elsewhere is stored as a zero prize. Example: four rows, editing 4
            ' with 0 deletes it; editing 2 with 0 keeps row 2 at zero.
            If appo_valore = 0 And dt_premi_classifica.Rows.Count = appo_riga Then
                dt_premi_classifica.Rows(appo_riga - 1).Delete()
                dt_premi_classifica.AcceptChanges()
            Else
                dt_premi_classifica.Rows(appo_riga - 1).Item(1) = TextBox1.Text
            End If
            TextBox1.Text = ""
            appo_num2 = 0
            Label9.Text = ""
        End If

        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        aggiorna_premi()
        ' Saved at once when a ranking is loaded, so the prize change reaches the database without
        ' switching ranking.
        If appo_num1 <> 99999 Then salva_classifica()
        aggiorna_premi_gara()
        If TextBox1.CanSelect = True Then TextBox1.Select()
    End Sub

    ''' <summary>
    ''' Code 0 is excluded here, matching the hidden criteria grid for it.
    ''' </summary>
    Private Sub DataGridView4_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView4.CellMouseDoubleClick
        If appo_num1 = 0 Then Exit Sub
        valore_criterio = DataGridView4(0, DataGridView4.CurrentRow.Index).Value.ToString
        tipo_criterio = "CAT"

        aggiorno_dt_criteri_classifica()

    End Sub
    Private Sub DataGridView5_CellMouseDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView5.CellMouseDoubleClick
        If appo_num1 = 0 Then Exit Sub
        valore_criterio = DataGridView5(0, DataGridView5.CurrentRow.Index).Value.ToString
        tipo_criterio = "QUA"

        aggiorno_dt_criteri_classifica()

    End Sub

    ''' <summary>
    ''' Adds the pending criterion to the ranking in work unless the same type and code are already
    ''' there, in which case a message is shown and nothing changes.
    ''' </summary>
    Private Sub aggiorno_dt_criteri_classifica()
        Dim new_row As DataRow
        If dt_criteri_classifica.Rows.Count > 0 Then
            For i = 0 To dt_criteri_classifica.Rows.Count - 1
                If dt_criteri_classifica.Rows(i)("tipo_criterio") = tipo_criterio And dt_criteri_classifica.Rows(i)("cod_criterio") = valore_criterio Then
                    MsgBox(Resources.Master.Resources.stringhe.F_G_Gare_Class_msg3, vbInformation, "Multi-Pull")
                    Exit Sub
                End If
            Next i
        End If

        new_row = dt_criteri_classifica.NewRow
        new_row.Item("tipo_criterio") = tipo_criterio
        new_row.Item("cod_criterio") = valore_criterio
        dt_criteri_classifica.Rows.Add(new_row)
        dt_criteri_classifica.AcceptChanges()
        DataGridView2.DataSource = dt_criteri_classifica

        ' A ranking made by Button2 is saved and the list rebuilt only on its first criterion; for
        ' an existing ranking the new criterion reaches the database at the next save (switch,
        ' prize change, criterion delete or close).
        If flag_nuova_class = 1 Then
            flag_nuova_class = 0
            nome_class_in_lavorazione = Label1.Text
            salva_classifica()
            creo_tabella_classifiche()
        End If


    End Sub

    ''' <summary>
    ''' Rewrites ranking appo_num1: deletes its criteria rows, inserts one per row of
    ''' dt_criteri_classifica carrying the same name and options, with n_tiratori 1 and min, max and
    ''' tipo_team 0, then rewrites its prizes. Prizes are read from DataGridView3, not from
    ''' dt_premi_classifica.
    ''' </summary>
    Private Sub salva_classifica()
        Dim operate_db As New parametri_operate_db
        Dim operate_db_app As New parametri_operate_db

        operate_db.query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & appo_num1
        operate_db_multi(operate_db)

        Dim flag1 As Integer = 0 'se z'era criterio temporale
        If CheckBox1.Checked = True Then flag1 = 1

        Dim flag2 As Integer = 0 'finali: 0= nessuna, 1= a 3, 2= a 6
        ' A ticked CheckBox2 gives 1 or 22 from Label10's text, a ticked CheckBox3 gives 2, and
        ' anything else leaves 0. The comment above gives the older meanings and does not list 22.
        If CheckBox2.Checked = True And CheckBox3.Checked = False And Label10.Text = "2017" Then flag2 = 1
        If CheckBox2.Checked = True And CheckBox3.Checked = False And Label10.Text = "2022" Then flag2 = 22
        If CheckBox2.Checked = False And CheckBox3.Checked = True Then flag2 = 2
        Dim flag3 As Integer = 0 'se qua and or cat < 0
        If CheckBox5.Checked = True Then flag3 = 1
        ' With no criteria rows nothing is inserted, so the ranking vanishes from the list at the
        ' next rebuild.
        For i = 0 To dt_criteri_classifica.Rows.Count - 1
            operate_db_app.query_operate = "INSERT INTO tab_gare_classifiche_tipo (cod_class, gruppo, tipo_criterio, cod_criterio, n_tiratori, min, max, tipo_team, cb, finale, serie, and_or) values (" &
            appo_num1 & ", '" & Replace(nome_class_in_lavorazione, "'", "''") & "', '" &
            Convert.ToString(dt_criteri_classifica.Rows(i)("tipo_criterio")).Replace("'", "''") & "', '" &
            Convert.ToString(dt_criteri_classifica.Rows(i)("cod_criterio")).Replace("'", "''") & "', " & 1 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & flag1 & ", " & flag2 & ", '" & Convert.ToString(appo1_appo1).Replace("'", "''") & "', " & flag3 & ")"
            operate_db_multi(operate_db_app)
        Next

        ' The same operate_db object is reused for the second delete after its query text is
        ' replaced.
        operate_db.query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & appo_num1
        operate_db_multi(operate_db)

        For i = 0 To DataGridView3.Rows.Count - 1
            operate_db_app.query_operate = "INSERT INTO tab_gare_classifiche_premi (cod_class, posizione, premio) values (" & appo_num1 & ", " & DataGridView3.Rows(i).Cells(0).Value & ", '" & Convert.ToString(DataGridView3.Rows(i).Cells(1).Value).Replace("'", "''") & "')"
            operate_db_multi(operate_db_app)
        Next
    End Sub



    ''' <summary>
    ''' Delete removes the ranking at riga_selezionata from links, criteria and prizes, for every
    ''' competition since no gara filter is used; code 0 is refused with a message.
    ''' </summary>
    Private Sub DataGridView1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete Then
            Dim valore_classifica_sele As Integer = DataGridView1(0, riga_selezionata).Value

            If valore_classifica_sele = 0 Then
                MsgBox(Resources.Master.Resources.stringhe.open_non_si_cancella, MsgBoxStyle.Exclamation, "Multi-Pull")
                Exit Sub
            End If


            Dim operate_db As New parametri_operate_db

            operate_db.query_operate = "DELETE FROM tab_gare_classifica WHERE cod_class = " & valore_classifica_sele
            operate_db_multi(operate_db)

            operate_db.query_operate = "DELETE FROM tab_gare_classifiche_tipo WHERE cod_class = " & valore_classifica_sele
            operate_db_multi(operate_db)

            operate_db.query_operate = "DELETE FROM tab_gare_classifiche_premi WHERE cod_class = " & valore_classifica_sele
            operate_db_multi(operate_db)

            ' If the deleted ranking is the one in work, its in-memory tables and title are
            ' cleared before the list is rebuilt.
            If appo_num1 = valore_classifica_sele Then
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
    ''' Delete removes the criterion whose type and code match the current row, only when exactly
    ''' one row matches, and saves the ranking immediately.
    ''' </summary>
    Private Sub DataGridView2_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete Then
            If dt_criteri_classifica.Rows.Count > 0 Then
                Dim tipo_criterio_canc As String = DataGridView2(0, DataGridView2.CurrentRow.Index).Value.ToString
                Dim cod_criterio_canc As String = DataGridView2(1, DataGridView2.CurrentRow.Index).Value.ToString
                Dim resultsd As DataRow() = dt_criteri_classifica.Select("tipo_criterio='" & tipo_criterio_canc & "' AND cod_criterio='" & cod_criterio_canc & "'")
                If resultsd.Count = 1 Then
                    resultsd(0).Delete()
                    dt_criteri_classifica.AcceptChanges()
                End If
                DataGridView2.DataSource = dt_criteri_classifica
                salva_classifica()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reserves a code for a new ranking after asking for its name; nothing is written until its
    ''' first criterion is added.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim dt_ap As DataTable
        dt_ap = GetTable("SELECT DISTINCT cod_class FROM tab_gare_classifiche_tipo WHERE n_tiratori=" & 1)
        ' Counts classes: one class with three criteria counts once.
        If dt_ap.Rows.Count >= 49 Then
            Dim frm_msg As New U_MsgBox_ok(Resources.Master.Resources.stringhe.epmenu_msginformazione, 2, Resources.Master.Resources.stringhe.operazione_non_possibile & Chr(13) & Chr(13) & Resources.Master.Resources.stringhe.max_class_per_finale, "")
            frm_msg.ShowDialog()
            Exit Sub
        End If


        Dim frm_new As F_G_Gare_Class_New
        frm_new = New F_G_Gare_Class_New("New Individual Classification")
        frm_new.ShowDialog()

        ' The name is read from appo after the dialog closes and shown in proper case; an empty
        ' name ends here, leaving Label1 empty.
        Label1.Text = StrConv(appo, vbProperCase)
        If appo = "" Then Exit Sub

        ' The ranking in work is saved before appo_num1 is replaced.
        If appo_num1 <> 99999 Then
            salva_classifica()
        End If

        ' Picks the lowest free code from 1 among codes below 300, else count + 1. Example: codes
        ' 0, 1, 2, 4 give count 4; checks find 1 and 2, miss 3, so 3 is used.
        dt_classifiche_sel = GetTable("SELECT DISTINCT cod_class FROM tab_gare_classifiche_tipo WHERE cod_class<" & 300)
        appo_num1 = 1
        If dt_classifiche_sel.Rows.Count > 0 Then
            appo_num1 = dt_classifiche_sel.Rows.Count + 1
            For i = 0 To dt_classifiche_sel.Rows.Count - 1

                Dim resultsd As DataRow() = dt_classifiche_sel.Select("cod_class=" & i + 1)
                If resultsd.Count = 0 Then
                    appo_num1 = i + 1
                    Exit For
                End If

            Next i

        End If

        GroupBox2.Text = appo_num1 & " - " & Label1.Text
        dt_criteri_classifica.Rows.Clear()
        dt_premi_classifica.Rows.Clear()
        DataGridView2.DataSource = dt_criteri_classifica
        DataGridView3.DataSource = dt_premi_classifica
        ' Tables are emptied and the flag set so aggiorno_dt_criteri_classifica saves and lists
        ' the ranking on its first criterion.
        flag_nuova_class = 1
    End Sub

    ''' <summary>
    ''' Clears all prizes of the ranking in work and saves at once when one is loaded.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        dt_premi_classifica.Rows.Clear()
        DataGridView3.DataSource = dt_premi_classifica
        TextBox1.Text = ""
        appo_num2 = 0
        aggiorna_premi()
        If appo_num1 <> 99999 Then salva_classifica()
        aggiorna_premi_gara()
        If TextBox1.CanSelect = True Then TextBox1.Select()
    End Sub

    ''' <summary>
    ''' CheckBox2 and CheckBox3 exclude each other; ticking CheckBox2 resets Label10 to "2017" where
    ''' the label is used.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then
            CheckBox3.Checked = False
            If flag_vedo_finale22 = 1 Then
                Label10.Visible = True
                Label10.Text = "2017"
            Else
                Label10.Visible = False
            End If
        Else
            Label10.Visible = False
        End If
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked Then
            CheckBox2.Checked = False
            Label10.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Clicking the label switches between "2017" and "2022", which salva_classifica turns into
    ''' finale 1 or 22.
    ''' </summary>
    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
        If Label10.Text = "2017" Then
            Label10.Text = "2022"
        Else
            Label10.Text = "2017"
        End If
    End Sub

    ''' <summary>
    ''' Opens the help topic directly from the same file choice as the form's F1 help.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")) Then
                Dim helpId As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_INDIVIDUALI___STANDARD)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, helpId)

            End If
        Else
            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")) Then
                Dim helpId As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_INDIVIDUAL___STANDARD)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, helpId)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Ticked forces appo1_appo1 to "1000" and hides Button3; unticked keeps the current
    ''' appo1_appo1 and shows Button3.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked Then
            Button3.Visible = False
            appo1_appo1 = "1000"
        Else
            Button3.Visible = True
        End If

    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Passes the ranking name and vg_n_piatt_serie / vg_n_piatt_ind, a floating division.
        Dim frm_serie As New F_G_Gare_Class_Ind_serie(Label1.Text, vg_n_piatt_serie / vg_n_piatt_ind)
        frm_serie.ShowDialog()
    End Sub


    ''' <summary>
    ''' Saves the ranking in work if one is loaded, then sets flag_activate to 4 before disposing
    ''' the form.
    ''' </summary>
    Private Sub F_G_Gare_Class_Ind_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor


        If appo_num1 <> 99999 Then
            salva_classifica()
        End If

        flag_activate = 4
        Me.Cursor = Cursors.Arrow
        MyBase.Dispose()
    End Sub
End Class
