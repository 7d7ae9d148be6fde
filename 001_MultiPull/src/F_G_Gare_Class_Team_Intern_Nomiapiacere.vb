' Maintains, for the competition in vg_gara_sel, the team codes, descriptions and team numbers
' stored in tab_gare_criterio_speciale and shown in DataGridView2. The grid is always bound to
' dt_nomi_team, and each handler that writes rows reloads that table from the database afterwards.
' A double-click copies a row into the two text boxes and into the old-value fields. In update
' mode the save handler then uses those fields to delete that row and insert its replacement. The
' preset button bulk-inserts codes from a language-specific CSV, and the clear button removes
' every row of the competition.
Imports System.IO

Public Class F_G_Gare_Class_Team_Intern_Nomiapiacere

    ''' <summary>
    ''' Rows of the current competition, ordered by code and then team number. The save handler also
    ''' reads it to count existing rows per code, so it has to be reloaded after each write.
    ''' </summary>
    Dim dt_nomi_team As DataTable
    ''' <summary>
    ''' Code, description and team number of the row last double-clicked. Together they identify the
    ''' row to delete in update mode, and an empty code means no row has been picked.
    ''' </summary>
    Dim vecchio_criterio As String = ""
    Dim vecchia_descriz As String = ""
    Dim vecchia_num As Integer
    ''' <summary>
    ''' Grid index of the double-clicked row, used as the highlight fallback when the saved row
    ''' cannot be found again.
    ''' </summary>
    Dim n_riga_incriminata As Integer

    ''' <summary>
    ''' Sets the localized captions, attaches the help file and builds the three grid columns. It
    ''' then loads the competition's rows and starts in new-row mode with empty fields.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Intern_Nomiapiacere_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        Button4.Image = Immagine_Pulsante_Help(CStr(Button4.Width), CStr(Button4.Height))

        Button1.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Preset
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Codice
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Descrizione
        GroupBox3.Text = Resources.Master.Resources.stringhe.Generic_Nome
        RadioButton1.Text = Resources.Master.Resources.stringhe.Generic_Nuovo
        RadioButton2.Text = Resources.Master.Resources.stringhe.epmenu_Aggiorna
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Salva

        Select vg_lingua
            Case Is = 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim RetValue As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAMS_MULTIPLI
                    HelpProvider1.SetHelpKeyword(Me, CStr(RetValue))
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim RetValue As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MULTIPLE_INTERNATIONAL_TEAMS
                    HelpProvider1.SetHelpKeyword(Me, CStr(RetValue))
                End If
        End Select

        'INIZIO DEFINIZIONE DATAGRIDVIEW TEAM NAME
        crea_colonne(DataGridView2, 2, "criterio;descrizione;n_team", Resources.Master.Resources.stringhe.Generic_Nazione + ";" + Resources.Master.Resources.stringhe.Generic_Descrizione + ";" + Resources.Master.Resources.stringhe.Generic_Numero, "50;300;80", 1)

        ' The double-click and highlight code read cells 0, 1 and 2 as code, description and
        ' number, following the column list passed to crea_colonne above.
        dt_nomi_team = GetTable("SELECT * FROM tab_gare_criterio_speciale WHERE gara=" & vg_gara_sel & " ORDER BY criterio, n_team ASC")
        DataGridView2.DataSource = dt_nomi_team

        'FINE DEFINIZIONE DATAGRIDVIEW TEAM NAME

        TextBox1.Text = ""
        TextBox2.Text = ""

        RadioButton1.Checked = True
        RadioButton2.Checked = False


    End Sub

    ''' <summary>
    ''' Doubles every apostrophe so the text stays inside its quoted SQL literal, e.g. Cote d'Ivoire
    ''' becomes Cote d''Ivoire. Convert.ToString turns Nothing or DBNull into an empty string.
    ''' </summary>
    Private Function Testo_Sql(ByVal valore As Object) As String
        Return Convert.ToString(valore).Replace("'", "''")
    End Function

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Both code and description are required. If either is empty the click does nothing and
        ' any pending edit state is kept.
        If TextBox1.Text = "" Or TextBox2.Text = "" Then
            Exit Sub
        Else
            Dim parametri_query As New parametri_operate_db
            Dim parametri_query3 As New parametri_operate_db
            ' The scroll position is saved before the reload so the view can be put back
            ' afterwards.
            Dim perc_vert As Integer = DataGridView2.FirstDisplayedScrollingRowIndex
            Dim nuovo_num As Integer = vecchia_num
            'INIZIO VERIFICA CRITERIO
            Dim vg_team_ins As Integer = 1
            If dt_nomi_team.Rows.Count > 0 Then
                For X As Integer = 0 To dt_nomi_team.Rows.Count - 1
                    If dt_nomi_team.Rows(X).Item("criterio") = TextBox1.Text Then
                        vg_team_ins += 1
                    End If
                Next
            End If
            'FINE VERIFICA CRITERIO
            If RadioButton1.Checked = True Then
                parametri_query.query_operate = "INSERT INTO tab_gare_criterio_speciale (gara, criterio, descrizione, n_team) values (" & vg_gara_sel & ", '" & Testo_Sql(TextBox1.Text) & "' ,'" & Testo_Sql(TextBox2.Text) & "' ," & vg_team_ins & ")"
                operate_db_multi(parametri_query)
            Else
                'cancella la riga vecchia e inserisci la nuova
                If vecchio_criterio <> "" Then
                    ' Editing is done as a delete followed by an insert. The old row is matched on
                    ' all four fields captured at double-click, and its team number is reused
                    ' unless the code changes, in which case the next number for the new code is used.
                    ' Without a prior double-click the old code is empty, so the warning below is
                    ' shown and nothing is written.
                    parametri_query3.query_operate = "DELETE FROM tab_gare_criterio_speciale WHERE gara = " & vg_gara_sel & " AND criterio='" & Testo_Sql(vecchio_criterio) & "' AND descrizione='" & Testo_Sql(vecchia_descriz) & "' AND n_team=" & vecchia_num
                    operate_db_multi(parametri_query3)

                    ' Example: moving FRA 1 to code ITA while ITA 1 and ITA 2 exist gives ITA 3.
                    ' The old row still carried FRA when the count was taken, so it does not count
                    ' toward ITA.
                    If TextBox1.Text <> vecchio_criterio Then nuovo_num = vg_team_ins
                    parametri_query.query_operate = "INSERT INTO tab_gare_criterio_speciale (gara, criterio, descrizione, n_team) values (" & vg_gara_sel & ", '" & Testo_Sql(TextBox1.Text) & "' ,'" & Testo_Sql(TextBox2.Text) & "' ," & nuovo_num & ")"
                    operate_db_multi(parametri_query)
                Else
                    MsgBox(Resources.Master.Resources.stringhe.DC_Risult_msg1, MsgBoxStyle.Information, "Multi-Pull")
                    If TextBox1.CanSelect Then
                        TextBox1.Select()
                    End If
                    Exit Sub
                End If
            End If

            ' The reload makes both the grid and the next per-code count reflect the write just
            ' made.
            dt_nomi_team.Clear()
            dt_nomi_team = GetTable("SELECT * FROM tab_gare_criterio_speciale WHERE gara=" & vg_gara_sel & " ORDER BY criterio, n_team ASC")
            DataGridView2.DataSource = dt_nomi_team

            ' The saved index may not fit the reloaded rows, e.g. -1 when the grid was empty. Any
            ' error here is ignored, and the grid keeps the position the reload gave it.
            Try
                DataGridView2.FirstDisplayedScrollingRowIndex = perc_vert
                DataGridView2.Rows(perc_vert).Selected = True
                DataGridView2.Rows(perc_vert).Cells(0).Selected = True
            Catch ex As Exception


            End Try
            'individua la riga su cu porre il verde
            Dim risult As riga_selezionata = New riga_selezionata
            ' In new mode, the first row whose code and description both equal the text boxes is
            ' highlighted. DBNull cells are skipped before comparing.
            If RadioButton1.Checked = True Then
                For Each row As DataGridViewRow In DataGridView2.Rows

                    If Not IsDBNull(row.Cells(0).Value) Then
                        If row.Cells(0).Value = TextBox1.Text Then
                            If Not IsDBNull(row.Cells(1).Value) Then
                                If row.Cells(1).Value = TextBox2.Text Then
                                    risult.n_riga = row.Index
                                    Exit For
                                End If
                            End If
                        End If
                    End If

                Next
            Else
                ' In edit mode the saved row is found again by code and team number.
                risult.n_riga = n_riga_incriminata
                For Each row As DataGridViewRow In DataGridView2.Rows
                    If Not IsDBNull(row.Cells(0).Value) AndAlso Not IsDBNull(row.Cells(2).Value) Then
                        If row.Cells(0).Value = TextBox1.Text AndAlso CInt(row.Cells(2).Value) = nuovo_num Then
                            risult.n_riga = row.Index
                            Exit For
                        End If
                    End If
                Next
            End If
            'verde
            risult.colore = "verde"
            risult.n_colonne = 2
            colore_su_riga(DataGridView2, risult, 0)


            ' The text boxes, old code and old description are cleared, so another update needs a
            ' fresh double-click. The old team number is left as it was.
            TextBox1.Text = ""
            TextBox2.Text = ""

            vecchio_criterio = ""
            vecchia_descriz = ""

        End If

    End Sub

    ''' <summary>
    ''' Copies the current row into the text boxes and the old-value fields, so that update mode
    ''' deletes exactly that row. The handler does not switch the radio buttons itself.
    ''' </summary>
    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        vecchio_criterio = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString
        vecchia_descriz = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString
        ' CInt needs a numeric value in the third cell.
        vecchia_num = CInt(DataGridView2.Item(2, DataGridView2.CurrentRow.Index).Value)
        TextBox1.Text = vecchio_criterio
        TextBox2.Text = vecchia_descriz
        n_riga_incriminata = DataGridView2.CurrentRow.Index
        'colora la riga selezionata
        Dim risult As riga_selezionata = New riga_selezionata
        risult.n_riga = DataGridView2.CurrentRow.Index
        risult.colore = "verde"
        risult.n_colonne = 2
        colore_su_riga(DataGridView2, risult, 0)

    End Sub

    ''' <summary>
    ''' Deletes every row of the selected competition, not only the selected row, and then rebinds
    ''' the now empty list.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim parametri_query As New parametri_operate_db
        parametri_query.query_operate = "DELETE FROM tab_gare_criterio_speciale WHERE gara=" & vg_gara_sel
        operate_db_multi(parametri_query)
        dt_nomi_team.Clear()
        dt_nomi_team = GetTable("SELECT * FROM tab_gare_criterio_speciale WHERE gara=" & vg_gara_sel & " ORDER BY criterio, n_team ASC")
        DataGridView2.DataSource = dt_nomi_team
    End Sub

    ''' <summary>
    ''' Codes are reduced to at most three uppercase characters when focus leaves the box: "italy"
    ''' becomes "ITA".
    ''' </summary>
    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        TextBox1.Text = StrConv(TextBox1.Text, VbStrConv.Uppercase)
        If Len(TextBox1.Text) > 3 Then
            TextBox1.Text = Mid(TextBox1.Text, 1, 3)
        End If
    End Sub

    ''' <summary>
    ''' Proper case capitalizes each word, so "costa rica" becomes "Costa Rica".
    ''' </summary>
    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        TextBox2.Text = StrConv(TextBox2.Text, VbStrConv.ProperCase)
    End Sub

    ''' <summary>
    ''' Picks the flags CSV by language: 1 Italian, 3 French, 4 Spanish, any other English. Each CSV
    ''' row's codice and descrizione columns are inserted as code and description with team number
    ''' 1. Existing rows are not consulted, so a code already present is added again with number 1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Select Case vg_lingua
            Case Is = 1
                dt_naz = GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/" & "Flags_ita.csv"))
            Case 3
                dt_naz = GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/" & "Flags_fra.csv"))
            Case 4
                dt_naz = GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/" & "Flags_esp.csv"))
            Case Else
                dt_naz = GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/" & "Flags_eng.csv"))
        End Select
        ' A CSV with no rows leaves the table and the grid untouched.
        If dt_naz.Rows.Count > 0 Then
            For X As Integer = 0 To dt_naz.Rows.Count - 1
                Dim parametri_query As New parametri_operate_db
                parametri_query.query_operate = "INSERT INTO tab_gare_criterio_speciale (gara, criterio, descrizione, n_team) values (" & vg_gara_sel & ", '" & Testo_Sql(dt_naz.Rows(X).Item("codice")) & "' ,'" & Testo_Sql(dt_naz.Rows(X).Item("descrizione")) & "' ," & 1 & ")"
                operate_db_multi(parametri_query)
            Next
            dt_nomi_team.Clear()
            dt_nomi_team = GetTable("SELECT * FROM tab_gare_criterio_speciale WHERE gara=" & vg_gara_sel & " ORDER BY criterio, n_team ASC")
            DataGridView2.DataSource = dt_nomi_team
        End If

    End Sub

    ''' <summary>
    ''' Opens the same topic that F1 uses, in Italian for language 1 and in English otherwise.
    ''' Nothing happens if the help file does not exist.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm")) Then
                Dim NavigateTo As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TEAMS_MULTIPLI)
                System.Windows.Forms.Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, NavigateTo)
            End If
        Else
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm")) Then
                Dim NavigateTo As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MULTIPLE_INTERNATIONAL_TEAMS)
                System.Windows.Forms.Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\" & "MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, NavigateTo)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disposes the form as it closes, so it cannot be shown again and a new instance is needed to
    ''' reopen it.
    ''' </summary>
    Private Sub F_G_Gare_Class_Team_Intern_Nomiapiacere_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
