' Edits the price schemes stored in tab_gare_iscrizioni. The left grid lists each scheme code with
' its type, the right grid lists the attribute rows of the chosen scheme, and six boxes show the
' prices of one attribute. The shared vg_eco_iscrizione holds the chosen code, appo holds its type
' and appo1 holds the attribute shown in the boxes, so each refresh calls setto_nome_groupbox2,
' creo_DGV2 and aggiorno_prezzi in that order. Leaving a price box writes all six boxes into the
' matching in-memory row, then salva_dati deletes the scheme and inserts every row again. The
' Delete key drops a whole scheme or one attribute row.
Imports log4net
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.IO
Imports System.IO.Stream


Imports SelviRa
Imports MultiPullObjectModel
Imports MultiPullMessage


Public Class F_G_Gare_eco
    ''' <summary>
    ''' Scheme list bound to DataGridView1, with one row per distinct cod_iscriz and tipologia pair;
    ''' it is reloaded from the database after a wizard run or a scheme delete.
    ''' </summary>
    Private dt_listini As New DataTable
    ''' <summary>
    ''' Attribute rows of the selected scheme, bound to DataGridView2. salva_dati rebuilds the
    ''' scheme's database rows from this table, so it must hold every row that should survive a
    ''' save.
    ''' </summary>
    Private dt_iscrizioni As New DataTable


    Private Sub F_G_Gare_eco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Captions come from the shared string resources, so the form shows the text of whichever
        ' resource set is in use.
        Me.Text = Resources.Master.Resources.stringhe.Generic_Datieconomici
        Me.Icon = My.Resources.cerchi_new
        ' The help button image is drawn at the button's own size.
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        'tendina a sinistra
        GroupBox1.Text = Resources.Master.Resources.stringhe.F_G_Gare_Eco_load1
        GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Iscrizioni
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Nuovo

        Label2.Text = Resources.Master.Resources.stringhe.Generic_Tipo_Tiratore & ":"
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Iscrizione
        Label4.Text = Resources.Master.Resources.stringhe.Generic_ReIscrizione
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Cauzione
        Label8.Text = Resources.Master.Resources.stringhe.Generic_ServCampo
        Label10.Text = Resources.Master.Resources.stringhe.Generic_Reintegro
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Finale

        ' Language 1 wires F1 to the Italian help file and any other value to the English one;
        ' when the file is missing, the help provider is left without a help file.
        Select Case vg_lingua
            Case 1
                If File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim topicID = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_ECONOMICO
                    HelpProvider1.SetHelpKeyword(Me, topicID)
                End If
            Case Else
                If File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim topicID = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___ECONOMICAL
                    HelpProvider1.SetHelpKeyword(Me, topicID)
                End If
        End Select

        'per prima cosa aggiorno la tabella archivio listini (listini per calcolo costi tiratori per gara)
        aggiorno_DGV1_listini()
        ' vg_eco_iscrizione keeps the last scheme between openings. Zero means none is chosen, so
        ' the first listed scheme is selected; otherwise the previous choice is found again, or the
        ' first listed scheme when the previous one has no rows left.
        If dt_listini.Rows.Count > 0 Then
            If vg_eco_iscrizione = 0 Then
                vg_eco_iscrizione = dt_listini.Rows(0).Item("cod_iscriz")
                appo = dt_listini.Rows(0).Item("tipologia")
            Else
                Dim riga() As DataRow
                ' Select filters the loaded list: a previous code 7 that is no longer listed
                ' returns an empty array, so the code and type of row 0 are taken instead.
                riga = dt_listini.Select("cod_iscriz=" & vg_eco_iscrizione)
                If riga.Length = 0 Then
                    vg_eco_iscrizione = dt_listini.Rows(0).Item("cod_iscriz")
                    appo = dt_listini.Rows(0).Item("tipologia")
                Else
                    appo = riga(0).Item("tipologia")
                End If
            End If
        Else
            ' With no schemes at all, the code is reset to 0 and the type is emptied, which makes
            ' the refresh show the generic title and makes modifica_aggiungi_prezzo exit without
            ' saving.
            vg_eco_iscrizione = 0
            appo = ""
        End If
        ' The order matters: creo_DGV2 must load dt_iscrizioni before the boxes are filled,
        ' because later edits are matched against that table by the attribute that aggiorno_prezzi
        ' stores in appo1.
        setto_nome_groupbox2()
        creo_DGV2()
        ' The boxes open on the attribute whose name equals the localized Generic_Iscrizione
        ' string; if the scheme has no such row, they stay blank.
        aggiorno_prezzi(Resources.Master.Resources.stringhe.Generic_Iscrizione)

    End Sub


    '----------------- tabella listini ------------------------------------------------------
    Private Sub aggiorno_DGV1_listini()
        DataGridView1.Columns.Clear()

        ' Field names, headers and widths are semicolon-separated lists that must stay in matching
        ' order, here two of each.
        crea_colonne(DataGridView1, 1, "cod_iscriz;tipologia",
                     Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Tipo, "50;185", 1)

        ' DISTINCT over both columns gives one row per code and type pair, so a code stored with
        ' two different types would be listed twice.
        dt_listini = GetTable("SELECT DISTINCT cod_iscriz, tipologia FROM tab_gare_iscrizioni")
        DataGridView1.DataSource = dt_listini


    End Sub

    '----------------- dettagli listini ------------------------------------------------------
    Private Sub setto_nome_groupbox2()
        ' pos defaults to 0, so when the code is not found the first row is highlighted and the
        ' title keeps its previous text.
        Dim pos As Integer
        If vg_eco_iscrizione > 0 Then
            For Each r As DataGridViewRow In DataGridView1.Rows
                ' Column 0 holds cod_iscriz; the first row equal to the shared code sets the
                ' title, so code 4 becomes "4 - " followed by its type.
                If r.Cells(0).Value = vg_eco_iscrizione Then
                    GroupBox2.Text = r.Cells(0).Value & " - " & r.Cells(1).Value
                    pos = r.Index
                    Exit For
                End If
            Next
            ' The found row is painted yellow through colore_su_riga; DataGridView1_Sorted calls
            ' this method again because sorting moves the row to a new index.
            Dim riga As New riga_selezionata
            riga.n_riga = pos
            riga.colore = "giallo"
            riga.n_colonne = 1
            colore_su_riga(DataGridView1, riga, 0)
        Else
            GroupBox2.Text = Resources.Master.Resources.stringhe.Generic_Iscrizioni
        End If

    End Sub

    Private Sub creo_DGV2()
        ' Loads every attribute row of the chosen scheme; the code is concatenated unquoted into
        ' the SQL.
        dt_iscrizioni = GetTable("SELECT * FROM tab_gare_iscrizioni WHERE cod_iscriz= " & vg_eco_iscrizione)

        DataGridView2.Columns.Clear()
        ' Seven field names, seven headers and seven widths must stay aligned; column 0 is
        ' attributo, which the double-click and Delete handlers of DataGridView2 read.
        crea_colonne(DataGridView2, 6,
                     "attributo;iscrizione;reiscrizione1;serviziocampo;cauzione;reintegro;finali",
                     Resources.Master.Resources.stringhe.Generic_Tipologia & ";" & Resources.Master.Resources.stringhe.Generic_Iscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ReIscrizione & ";" & Resources.Master.Resources.stringhe.Generic_ServCampo _
                     & ";" & Resources.Master.Resources.stringhe.Generic_Cauzione & ";" & Resources.Master.Resources.stringhe.Generic_Reintegro & ";" & Resources.Master.Resources.stringhe.Generic_Finale,
                     "90;65;65;65;65;65;70", 1)

        DataGridView2.DataSource = dt_iscrizioni
        ' appo is overwritten with the type of the first detail row; with no rows, it keeps its
        ' previous value.
        If dt_iscrizioni.Rows.Count > 0 Then
            appo = dt_iscrizioni.Rows(0).Item("tipologia")
        End If
    End Sub


    Private Sub aggiorno_prezzi(ByVal criterio As String)
        ' appo1 remembers which attribute the boxes show, so modifica_aggiungi_prezzo can find the
        ' row to update.
        appo1 = criterio ' attributo da modificare
        Dim dt_mod As DataTable
        ' Single quotes in the attribute are doubled, so names containing an apostrophe still
        ' match inside the SQL literal.
        dt_mod = GetTable("SELECT * FROM tab_gare_iscrizioni WHERE cod_iscriz= " & vg_eco_iscrizione & " AND attributo='" & Replace(criterio, "'", "''") & "'")

        ' The label and boxes are cleared first, so an attribute with no stored row leaves them
        ' empty instead of showing the previous attribute's prices.
        Label2.Text = ""
        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""
        If dt_mod.Rows.Count > 0 Then
            Label2.Text = Resources.Master.Resources.stringhe.Generic_Tipo_Tiratore & ": " & dt_mod.Rows(0).Item("attributo")

            ' Each price is copied only when it is not DBNull, so a null column leaves its box
            ' empty.
            If Not IsDBNull(dt_mod.Rows(0).Item("iscrizione")) Then TextBox1.Text = dt_mod.Rows(0).Item("iscrizione")
            If Not IsDBNull(dt_mod.Rows(0).Item("reiscrizione1")) Then TextBox2.Text = dt_mod.Rows(0).Item("reiscrizione1")
            If Not IsDBNull(dt_mod.Rows(0).Item("serviziocampo")) Then TextBox3.Text = dt_mod.Rows(0).Item("serviziocampo")
            If Not IsDBNull(dt_mod.Rows(0).Item("cauzione")) Then TextBox4.Text = dt_mod.Rows(0).Item("cauzione")
            If Not IsDBNull(dt_mod.Rows(0).Item("reintegro")) Then TextBox5.Text = dt_mod.Rows(0).Item("reintegro")

            If Not IsDBNull(dt_mod.Rows(0).Item("finali")) Then TextBox6.Text = dt_mod.Rows(0).Item("finali")
        End If


    End Sub

    '****************e tabella listini

    Private Sub DataGridView1_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Dim id_iscrizione As String
        ' The code in column 0 of the current row becomes the shared selection, then the title,
        ' detail grid and boxes are refreshed in the usual order.
        id_iscrizione = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value
        vg_eco_iscrizione = id_iscrizione

        setto_nome_groupbox2()
        creo_DGV2()                                        ' carico i dati sul datagridview2
        aggiorno_prezzi(Resources.Master.Resources.stringhe.Generic_Iscrizione)         ' carico i dati dalla tabella sulle label
    End Sub

    Private Sub DataGridView2_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView2.DoubleClick
        ' Column 0 of the current detail row is the attribute; loading it also sets appo1, so the
        ' next box edit updates that row.
        Dim attributo As String = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString  'attributo
        aggiorno_prezzi(attributo)

        Dim riga As New riga_selezionata
        riga.n_riga = DataGridView2.CurrentRow.Index
        riga.colore = "verde"
        riga.n_colonne = 6
        colore_su_riga(DataGridView2, riga, 0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The wizard runs modally with the argument Economical, and flag_wizard is reset to 0 once
        ' it closes.
        Dim wizard As New W_1("Economical")
        wizard.ShowDialog() 'viene restituito appo  

        flag_wizard = 0
        ' The grids reload only when the shared code is above 0 after the dialog, in the same
        ' order as on load; otherwise the form is left as it was.
        If vg_eco_iscrizione > 0 Then
            aggiorno_DGV1_listini()
            setto_nome_groupbox2()
            creo_DGV2()                                        ' carico i dati sul datagridview2
            aggiorno_prezzi(Resources.Master.Resources.stringhe.Generic_Iscrizione)         ' carico i dati dalla tabella sulle label
        End If
    End Sub


    Private Sub modifica_aggiungi_prezzo()

        ' Nothing is saved without a scheme type in appo or with an empty first price box;
        ' salva_dati writes appo into every row's tipologia.
        If appo = "" Or TextBox1.Text = "" Then Exit Sub
        If TextBox1.Text = "" Then TextBox1.Text = 0
        ' Other blank boxes become 0, so the stored row holds a number text rather than an empty
        ' string.
        If TextBox2.Text = "" Then TextBox2.Text = 0
        If TextBox3.Text = "" Then TextBox3.Text = 0
        If TextBox4.Text = "" Then TextBox4.Text = 0
        If TextBox5.Text = "" Then TextBox5.Text = 0
        If TextBox6.Text = "" Then TextBox6.Text = 0

        If dt_iscrizioni.Rows.Count > 0 Then

            ' Only the first row whose attributo equals appo1 is changed; when none matches, the
            ' table stays as it was, but salva_dati still rewrites the scheme from it.
            For x As Integer = 0 To dt_iscrizioni.Rows.Count - 1
                If dt_iscrizioni.Rows(x).Item("attributo") = appo1 Then
                    dt_iscrizioni.Rows(x).Item("attributo") = appo1
                    ' The box texts are assigned as they stand after the Leave handlers formatted
                    ' them with two decimals and group separators.
                    dt_iscrizioni.Rows(x).Item("iscrizione") = TextBox1.Text
                    dt_iscrizioni.Rows(x).Item("reiscrizione1") = TextBox2.Text
                    dt_iscrizioni.Rows(x).Item("serviziocampo") = TextBox3.Text
                    dt_iscrizioni.Rows(x).Item("cauzione") = TextBox4.Text
                    dt_iscrizioni.Rows(x).Item("reintegro") = TextBox5.Text
                    dt_iscrizioni.Rows(x).Item("finali") = TextBox6.Text
                    ' AcceptChanges commits the edit in memory only; the database is written by
                    ' salva_dati, which ignores row states and reinserts every row.
                    dt_iscrizioni.AcceptChanges()
                    Exit For
                End If
            Next
        End If


        DataGridView2.DataSource = dt_iscrizioni
        salva_dati()
    End Sub

    Private Sub salva_dati()
        Dim lista_query As New parametri_operate_db
        Dim singola_riga As New parametri_operate_db
        ' Deleting first lets the loop below write the full current set of rows for the code; with
        ' an empty dt_iscrizioni, the scheme is left with no rows at all.
        lista_query.query_operate = "DELETE FROM tab_gare_iscrizioni WHERE cod_iscriz = " & vg_eco_iscrizione
        operate_db_multi(lista_query)
        Dim cat_qua As Integer
        cat_qua = 0
        If dt_iscrizioni.Rows.Count > 0 Then
            ' cat_qua is read from the first row only and written into every inserted row; it
            ' stays 0 when there are no rows or the value is null.
            If Not IsDBNull(dt_iscrizioni.Rows(0).Item("cat_qua")) Then
                cat_qua = dt_iscrizioni.Rows(0).Item("cat_qua")
            End If
        End If

        For Each r As DataRow In dt_iscrizioni.Rows

            Dim v1 As String = ""
            Dim v2 As String = ""
            Dim v3 As String = ""
            Dim v4 As String = ""
            Dim v5 As String = ""
            Dim v6 As String = ""
            ' Null prices are written as empty strings rather than as NULL.
            If Not IsDBNull(r("iscrizione")) Then v1 = r("iscrizione")
            If Not IsDBNull(r("reiscrizione1")) Then v2 = r("reiscrizione1")
            If Not IsDBNull(r("serviziocampo")) Then v3 = r("serviziocampo")
            If Not IsDBNull(r("cauzione")) Then v4 = r("cauzione")
            If Not IsDBNull(r("reintegro")) Then v5 = r("reintegro")
            If Not IsDBNull(r("finali")) Then v6 = r("finali")
            ' Every text value has its single quotes doubled; the scheme code and cat_qua go in
            ' unquoted, and tipologia comes from appo, not from the row.
            singola_riga.query_operate = "INSERT INTO TAB_GARE_ISCRIZIONI (attributo, iscrizione, reiscrizione1, serviziocampo, cauzione, reintegro, cod_iscriz, tipologia, cat_qua, finali) values ('" & _
               Replace(r("attributo").ToString, "'", "''") & "','" & Replace(v1, "'", "''") & "' ,'" & Replace(v2, "'", "''") & "' ,'" & Replace(v3, "'", "''") & "' ,'" & Replace(v4, "'", "''") & "' ,'" & Replace(v5, "'", "''") & "' ," & vg_eco_iscrizione & " ,'" & Replace(appo, "'", "''") & "' ," & cat_qua & " ," & _
               "'" & Replace(v6, "'", "''") & "')"
            ' singola_riga is reused, with its query text replaced before each call, so one
            ' statement runs per row.
            operate_db_multi(singola_riga)
        Next r
    End Sub

    Private Sub DataGridView1_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Delete Then
            If DataGridView1.CurrentRow Is Nothing Then Exit Sub
            Dim id_iscrizione As String
            id_iscrizione = DataGridView1.Item(0, DataGridView1.CurrentRow.Index).Value

            Dim lista_query As New parametri_operate_db
            ' Every attribute row with this code is removed at once, with no confirmation step.
            lista_query.query_operate = "DELETE FROM tab_gare_iscrizioni WHERE cod_iscriz = " & id_iscrizione
            operate_db_multi(lista_query)

            ' The list is rebound without rebuilding its columns. The first remaining scheme
            ' becomes the selection, or code 0 with an empty type when none is left.
            dt_listini = GetTable("SELECT DISTINCT cod_iscriz, tipologia FROM tab_gare_iscrizioni")
            DataGridView1.DataSource = dt_listini

            If dt_listini.Rows.Count > 0 Then
                vg_eco_iscrizione = dt_listini.Rows(0).Item("cod_iscriz")
                appo = dt_listini.Rows(0).Item("tipologia")
            Else
                vg_eco_iscrizione = 0
                appo = ""
            End If

            setto_nome_groupbox2()
            creo_DGV2()
            aggiorno_prezzi(Resources.Master.Resources.stringhe.Generic_Iscrizione)
        End If
    End Sub

    Private Sub DataGridView2_KeyUp(sender As Object, e As KeyEventArgs) Handles DataGridView2.KeyUp
        If e.KeyCode = Keys.Delete Then
            If DataGridView2.CurrentRow Is Nothing Then Exit Sub
            Dim attributo As String
            attributo = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value.ToString

            Dim riga() As DataRow
            ' The in-memory row is removed only when exactly one row has this attribute; with
            ' duplicates nothing is deleted, yet salva_dati still rewrites the scheme.
            riga = dt_iscrizioni.Select("attributo='" & Replace(attributo, "'", "''") & "'")
            If riga.Count = 1 Then
                riga(0).Delete()
                dt_iscrizioni.AcceptChanges()
            End If

            DataGridView2.DataSource = dt_iscrizioni
            ' salva_dati pushes the reduced table to the database; removing the last row leaves
            ' the code with no rows there, while DataGridView1 keeps its current list.
            salva_dati()

            ' The boxes return to the Generic_Iscrizione attribute, which also resets appo1.
            aggiorno_prezzi(Resources.Master.Resources.stringhe.Generic_Iscrizione)         ' carico i dati dalla tabella sulle label
        End If
    End Sub

    Private Sub DataGridView1_Sorted(sender As Object, e As EventArgs) Handles DataGridView1.Sorted
        ' Sorting changes row indexes, so the highlighted row and title are located again by code.
        setto_nome_groupbox2()
    End Sub


    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim EST As String = "0123456789"
        Dim IT As String = "0123456789,"
        Dim ENG As String = "0123456789."
        ' Backspace always passes. With vg_sep 0 only digits and a comma are allowed, otherwise
        ' digits and a dot, and any other key is swapped for Chr(3), a control character that is
        ' not added to the text; with vg_sep 0, typing 1.5 yields 15.
        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If vg_sep = 0 Then
                If Not IT.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            Else
                If Not ENG.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            End If
        End If
    End Sub

    Private Sub TextBox1_Leave(sender As Object, e As EventArgs) Handles TextBox1.Leave
        ' A blank or non-numeric box becomes 0 so CDbl does not fail on it.
        If Not IsNumeric(TextBox1.Text) Then TextBox1.Text = 0
        ' IsNumeric and CDbl use the current culture, so with Italian settings 1234,5 becomes
        ' 1234.5 and is shown as 1.234,50.
        Dim num As Double = CDbl(TextBox1.Text)
        TextBox1.Text = String.Format("{0:n2}", num)

        ' Each leave saves the whole scheme through modifica_aggiungi_prezzo, even when the value
        ' did not change.
        modifica_aggiungi_prezzo()
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox1_KeyPress, applied to TextBox2.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        Dim EST As String = "0123456789"
        Dim IT As String = "0123456789,"
        Dim ENG As String = "0123456789."
        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If vg_sep = 0 Then
                If Not IT.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            Else
                If Not ENG.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as TextBox1_Leave: a non-numeric text becomes 0, then it is formatted with two
    ''' decimals and the scheme is saved.
    ''' </summary>
    Private Sub TextBox2_Leave(sender As Object, e As EventArgs) Handles TextBox2.Leave
        If Not IsNumeric(TextBox2.Text) Then TextBox2.Text = 0
        Dim num As Double = CDbl(TextBox2.Text)
        TextBox2.Text = String.Format("{0:n2}", num)
        modifica_aggiungi_prezzo()
    End Sub

    ''' <summary>
    ''' Same key filter as TextBox1_KeyPress, applied to TextBox3.
    ''' </summary>
    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress
        Dim EST As String = "0123456789"
        Dim IT As String = "0123456789,"
        Dim ENG As String = "0123456789."
        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If vg_sep = 0 Then
                If Not IT.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            Else
                If Not ENG.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same normalise, format and save steps as TextBox1_Leave, for TextBox3.
    ''' </summary>
    Private Sub TextBox3_Leave(sender As Object, e As EventArgs) Handles TextBox3.Leave
        If Not IsNumeric(TextBox3.Text) Then TextBox3.Text = 0
        Dim num As Double = CDbl(TextBox3.Text)
        TextBox3.Text = String.Format("{0:n2}", num)
        modifica_aggiungi_prezzo()
    End Sub


    ''' <summary>
    ''' Same key filter as TextBox1_KeyPress, applied to TextBox4.
    ''' </summary>
    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox4.KeyPress
        Dim EST As String = "0123456789"
        Dim IT As String = "0123456789,"
        Dim ENG As String = "0123456789."
        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If vg_sep = 0 Then
                If Not IT.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            Else
                If Not ENG.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same normalise, format and save steps as TextBox1_Leave, for TextBox4.
    ''' </summary>
    Private Sub TextBox4_Leave(sender As Object, e As EventArgs) Handles TextBox4.Leave
        If Not IsNumeric(TextBox4.Text) Then TextBox4.Text = 0
        Dim num As Double = CDbl(TextBox4.Text)
        TextBox4.Text = String.Format("{0:n2}", num)
        modifica_aggiungi_prezzo()
    End Sub


    ''' <summary>
    ''' Same key filter as TextBox1_KeyPress, applied to TextBox5.
    ''' </summary>
    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox5.KeyPress
        Dim EST As String = "0123456789"
        Dim IT As String = "0123456789,"
        Dim ENG As String = "0123456789."
        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If vg_sep = 0 Then
                If Not IT.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            Else
                If Not ENG.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same normalise, format and save steps as TextBox1_Leave, for TextBox5.
    ''' </summary>
    Private Sub TextBox5_Leave(sender As Object, e As EventArgs) Handles TextBox5.Leave
        If Not IsNumeric(TextBox5.Text) Then TextBox5.Text = 0
        Dim num As Double = CDbl(TextBox5.Text)
        TextBox5.Text = String.Format("{0:n2}", num)
        modifica_aggiungi_prezzo()
    End Sub


    ''' <summary>
    ''' Same key filter as TextBox1_KeyPress, applied to TextBox6, which feeds the finali column.
    ''' </summary>
    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox6.KeyPress
        Dim EST As String = "0123456789"
        Dim IT As String = "0123456789,"
        Dim ENG As String = "0123456789."
        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If vg_sep = 0 Then
                If Not IT.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            Else
                If Not ENG.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same normalise, format and save steps as TextBox1_Leave; the result goes to finali.
    ''' </summary>
    Private Sub TextBox6_Leave(sender As Object, e As EventArgs) Handles TextBox6.Leave
        If Not IsNumeric(TextBox6.Text) Then TextBox6.Text = 0
        Dim num As Double = CDbl(TextBox6.Text)
        TextBox6.Text = String.Format("{0:n2}", num)
        modifica_aggiungi_prezzo()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Opens the same topic that F1 is wired to on load, choosing the file by vg_lingua;
        ' nothing opens when the file is absent.
        If vg_lingua = 1 Then
            If File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                Dim topicID As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_ECONOMICO)

                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, topicID)
            End If
        Else
            If File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim topicID As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___ECONOMICAL)

                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, topicID)
            End If
        End If

    End Sub

    Private Sub F_G_Gare_eco_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing sets the shared flag_activate to 3 and disposes the form, so a new instance is
        ' needed to show it again.
        flag_activate = 3
        MyBase.Dispose()
    End Sub


End Class
