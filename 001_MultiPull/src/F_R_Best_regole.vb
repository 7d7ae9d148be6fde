''' <summary>
''' Lets the user pick the ranking rule for one best-classification record, identified by the code
''' passed to the constructor. The rule is 0 or 1 for the two fixed rules, or a number of 2 or more
''' for a points table kept in tab_best_punti as rows of rank and points. On load the saved rule
''' checks a radio button, and the CheckedChanged handlers route through aggiorno_layout, which
''' sizes the form and, for points, shows the grid. Buttons step between tables, create a new one,
''' or toggle edit mode: clicking a row loads its points, and leaving the textbox saves them and
''' advances to the next rank. Closing writes the current rule back.
''' </summary>
Public Class F_R_Best_regole
    ''' <summary>
    ''' Current rule: 0 or 1 for the fixed rules, or the points table number (2 or more); written
    ''' back to tab_best_classifiche on close.
    ''' </summary>
    Dim valore_regola As Integer = 0
    ''' <summary>
    ''' Zero-based position of the row being edited; rank is taken as rowindex + 1, matching tables
    ''' created with ranks 1 to 1000 in order.
    ''' </summary>
    Dim rowindex As Integer = 0
    Dim _valore_codice As Integer = 0
    ''' <summary>
    ''' 1 while edit mode is on, 0 otherwise; grid clicks and textbox saves act only when it is 1.
    ''' </summary>
    Dim flag_modifica As Integer = 0
    Public Sub New(valore_codice As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' The code is kept for both the load query and the update in FormClosing.
        _valore_codice = valore_codice

    End Sub
 
    Private Sub F_R_Best_regole_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.cerchi_new
        Me.Text = Resources.Master.Resources.stringhe.Generic_Regole

        Me.RadioButton1.Text = Resources.Master.Resources.stringhe.best_5
        Me.RadioButton2.Text = Resources.Master.Resources.stringhe.best_6
        Me.RadioButton3.Text = Resources.Master.Resources.stringhe.Generic_Punti

        ' If there is no row, or the value is null, valore_regola stays 0, so the first radio
        ' button is chosen.
        Dim tabella_classifica As DataTable = epmenu.leggo("SELECT regola FROM tab_best_classifiche WHERE codice_best=@p0", _valore_codice)
        If tabella_classifica.Rows.Count > 0 AndAlso Not IsDBNull(tabella_classifica.Rows(0).Item("regola")) Then
            valore_regola = CInt(tabella_classifica.Rows(0).Item("regola"))
        End If

        ' Setting Checked raises CheckedChanged, which runs aggiorno_layout and sets valore_regola
        ' again from the buttons, keeping a points table number already set.
        Select Case valore_regola
            Case 0
                Me.RadioButton1.Checked = True
                Me.RadioButton2.Checked = False
                Me.RadioButton3.Checked = False
            Case 1
                Me.RadioButton1.Checked = False
                Me.RadioButton2.Checked = True
                Me.RadioButton3.Checked = False
            Case Else
                Me.RadioButton1.Checked = False
                Me.RadioButton2.Checked = False
                Me.RadioButton3.Checked = True
        End Select

    End Sub
    ''' <summary>
    ''' All three handlers do the same thing, and aggiorno_layout recomputes everything from the
    ''' buttons' current state, so it may run more than once per switch.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Call aggiorno_layout()
    End Sub
    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Call aggiorno_layout()
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Call aggiorno_layout()
    End Sub
    Private Sub aggiorno_layout()

        If Me.RadioButton1.Checked Then
            valore_regola = 0
        End If

        If Me.RadioButton2.Checked Then
            valore_regola = 1
        End If

        ' Choosing points starts from table 2 when no points table was shown before.
        If Me.RadioButton3.Checked And valore_regola < 2 Then
            valore_regola = 2
        End If

        ' Fixed rules shrink the form to 313x234 and hide the points controls; a points table
        ' enlarges it to 313x563.
        If Me.RadioButton1.Checked Or Me.RadioButton2.Checked Then
            Me.Size = New System.Drawing.Size(313, 234)
            Me.DataGridView1.Visible = False
            Me.Button8.Visible = False
            Me.Button16.Visible = False
            Me.TextBox1.Visible = False
            Me.Label1.Visible = False
            Me.Button1.Visible = False
            Me.Button2.Visible = False
        Else
            Me.Size = New System.Drawing.Size(313, 563)
            Me.DataGridView1.Visible = True
            Me.Button8.Visible = True
            Me.Button16.Visible = True
            Me.TextBox1.Visible = True
            Me.Label1.Visible = True
            Me.Label1.Text = Resources.Master.Resources.stringhe.Generic_Regole & ": " & valore_regola
            Me.Button1.Visible = True
            Me.Button1.Text = Resources.Master.Resources.stringhe.Generic_Nuovo
            Me.Button2.Visible = True
            Me.Button2.Text = Resources.Master.Resources.stringhe.Modifica_Punteggi

            ' Rebuilding the points view always leaves edit mode off and re-enables navigation.
            Me.flag_modifica = 0
            Me.TextBox1.Enabled = False
            Me.Button8.Enabled = True
            Me.Button16.Enabled = True
            Me.Button1.Enabled = True

            ' Columns are recreated with data names rank and punti, so column 0 holds the rank
            ' that DataGridView1_MouseClick and metto_giallo read.
            Me.DataGridView1.Columns.Clear()
            Call U_UtilitaGrid.crea_colonne(Me.DataGridView1, 1, "rank;punti", Resources.Master.Resources.stringhe.Generic_Posizione & ";" & Resources.Master.Resources.stringhe.Generic_Punti, "70;80", 1)

            Call presento_regola_punti()
        End If


    End Sub
    Private Sub presento_regola_punti()
        ' Fixed rules have no points table to show.
        If valore_regola < 2 Then
            Exit Sub
        End If

        Dim tabella_punti As DataTable

        tabella_punti = U_OpenDB.GetTable("SELECT * FROM tab_best_punti WHERE regola_best=" & valore_regola & " ORDER BY rank ASC")
        ' A number with no rows (for example a saved rule whose rows are gone) falls back to 2 and
        ' fills it with default rows.
        If tabella_punti.Rows.Count = 0 Then
            valore_regola = 2
            Call creo_nuova_regola_punti()
        Else
            Me.DataGridView1.DataSource = tabella_punti
        End If

    End Sub
    ''' <summary>
    ''' Inserts ranks 1 to 1000 with points 1000 - rank (rank 1 gets 999, rank 1000 gets 0), one
    ''' statement per row, ignoring each result, then rereads and binds the table.
    ''' </summary>
    Private Sub creo_nuova_regola_punti()
        Dim nr As Integer = 1
        Do
            Dim comando_mysql As New U_OpenDB.parametri_operate_db
            comando_mysql.query_operate = "INSERT INTO tab_best_punti (regola_best, rank, punti) values (" & valore_regola & "," & nr & "," & 1000 - nr & ")"
            If U_OpenDB.operate_db_multi(comando_mysql) Then
            End If

            nr += 1
        Loop Until nr > 1000

        Dim tabella_punti As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best_punti WHERE regola_best=" & valore_regola & " ORDER BY rank ASC")
        Me.DataGridView1.DataSource = tabella_punti

    End Sub
    Private Sub DataGridView1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseClick
        ' Outside edit mode, clicks on the grid do nothing.
        If Me.flag_modifica = 0 Then
            Exit Sub
        End If

        Dim index As Integer
        ' Column 0 is the rank; rank 7 becomes rowindex 6, the position of that rank in the
        ' rank-ordered table.
        index = Me.DataGridView1.Item(0, Me.DataGridView1.CurrentRow.Index).Value

        Dim tabella_punti As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best_punti WHERE regola_best=" & valore_regola & " ORDER BY rank ASC")

        If e.Button = Windows.Forms.MouseButtons.Left And Me.DataGridView1.Rows.Count > 0 And tabella_punti.Rows.Count > 0 Then
            Me.rowindex = index - 1
            Call presento_punti_su_textbox1()
        End If
    End Sub
    Private Sub presento_punti_su_textbox1()
        Dim tabella_punti As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best_punti WHERE regola_best=" & valore_regola & " ORDER BY rank ASC")
        If tabella_punti.Rows.Count > 0 Then

            Dim punti As Integer = 0
            ' A null points value is shown as 0.
            If Not IsDBNull(tabella_punti.Rows(Me.rowindex).Item("punti")) Then
                punti = tabella_punti.Rows(Me.rowindex).Item("punti")
            End If

            Me.TextBox1.Text = punti
            ' Highlights the grid row whose rank is rowindex + 1.
            Call metto_giallo(0, Me.rowindex + 1)

        End If
    End Sub
    Private Sub aggiorno_punti_e_incremento(new_punti As Integer)

        Dim tabella_punti As DataTable = U_OpenDB.GetTable("SELECT * FROM tab_best_punti WHERE regola_best=" & valore_regola & " ORDER BY rank ASC")
        If tabella_punti.Rows.Count > 0 Then
            ' The reread table is changed in memory so the grid shows the new value at once, while
            ' the UPDATE below writes it by rank.
            tabella_punti.Rows(Me.rowindex).Item("punti") = new_punti
            tabella_punti.AcceptChanges()

            Me.DataGridView1.DataSource = tabella_punti

            Dim comando_mysql As New U_OpenDB.parametri_operate_db
            comando_mysql.query_operate = "UPDATE tab_best_punti SET punti=" & new_punti & " WHERE regola_best=" & valore_regola & " AND rank=" & Me.rowindex + 1
            If U_OpenDB.operate_db_multi(comando_mysql) Then
            End If

            ' Advances to the next rank unless this was the last, so typing values and tabbing out
            ' fills successive ranks.
            If tabella_punti.Rows.Count - 1 > Me.rowindex Then
                Me.rowindex += 1
                Call presento_punti_su_textbox1()
            End If

            ' Past row 10 the grid scrolls so the current row sits ten rows below the top:
            ' rowindex 15 shows row 5 first; any scrolling error is swallowed.
            If Me.rowindex > 10 Then
                Try
                    Me.DataGridView1.FirstDisplayedScrollingRowIndex = Me.rowindex - 10
                    Me.DataGridView1.Rows(Me.rowindex - 10).Selected = True
                    Me.DataGridView1.Rows(Me.rowindex - 10).Cells(0).Selected = True
                Catch ex As Exception
                End Try
            End If

            ' Selecting the text lets the next value typed replace the old one.
            If Me.TextBox1.SelectionLength = 0 Then
                Me.TextBox1.SelectAll()
            End If
            Me.TextBox1.Select()

        End If
    End Sub
    Private Sub TextBox1_leave(sender As Object, e As System.EventArgs) Handles TextBox1.Leave
        ' Saves only in edit mode with non-empty text; KeyPress limits typed input to at most five
        ' digits, so CInt receives at most 99999 from typing.
        If Me.flag_modifica = 1 AndAlso Me.TextBox1.Text <> "" Then
            Call aggiorno_punti_e_incremento(CInt(TextBox1.Text))
            If Me.TextBox1.SelectionLength = 0 Then
                Me.TextBox1.SelectAll()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Backspace passes through; any other non-digit key is replaced so it is not entered.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim allowedChars As String
        allowedChars = "0123456789"
        If e.KeyChar = Chr(8) Then
            'backspace: do nothing
            Return
        End If
        If allowedChars.Contains(e.KeyChar) = False Then
            'Not in our allowed characters
            e.KeyChar = Chr(3)
            Return
        End If
        'Check the length of the textbox. If it's longer than your max, don't allow keypress
        If TextBox1.Text.Length >= 5 Then
            e.KeyChar = Chr(3)
        Else
        End If

    End Sub
    ''' <summary>
    ''' Finds the first grid row whose column 0 equals rank (row 0 if none matches), then asks
    ''' colore_su_riga to colour one column of it yellow; with index 1 it passes an empty row number
    ''' instead, which Button2_Click uses when edit mode ends.
    ''' </summary>
    Private Sub metto_giallo(index As Integer, rank As Integer)
        Dim riga_corrente As Integer = 0

        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            If row.Cells(0).Value = rank Then
                riga_corrente = row.Index
                Exit For
            End If
        Next

        Dim riga_da_colorare As New riga_selezionata
        If index = 0 Then
            riga_da_colorare.n_riga = riga_corrente
        End If
        If index = 1 Then
            riga_da_colorare.n_riga = ""
        End If

        riga_da_colorare.n_colonne = 1
        riga_da_colorare.colore = "giallo"

        Call U_UtilitaGrid.colore_su_riga(Me.DataGridView1, riga_da_colorare, 0)

    End Sub
    ''' <summary>
    ''' Moves up by one only while the highest stored table number is above the current one (highest
    ''' 4, current 3 gives 4); a missing number in between goes through the empty-table path of
    ''' presento_regola_punti.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Dim tabella_job As DataTable

        tabella_job = U_OpenDB.GetTable("SELECT DISTINCT regola_best FROM tab_best_punti ORDER BY regola_best DESC")

        If tabella_job.Rows.Count > 0 Then
            If tabella_job.Rows(0).Item("regola_best") > valore_regola Then
                valore_regola += 1
                Me.rowindex = 0
                Call presento_regola_punti()
                Me.Label1.Text = Resources.Master.Resources.stringhe.Generic_Regole & ": " & valore_regola

            End If
        End If
    End Sub
    Private Sub Button16_Click(sender As System.Object, e As System.EventArgs) Handles Button16.Click
        ' Never goes below 2, the first points table number.
        If valore_regola > 2 Then
            valore_regola -= 1
            Call presento_regola_punti()
            Me.Label1.Text = Resources.Master.Resources.stringhe.Generic_Regole & ": " & valore_regola

        End If
    End Sub
    ''' <summary>
    ''' The new table is numbered one above the highest stored (highest 4 gives 5), or 2 if none
    ''' exist, and is filled with the 1000 default rows.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tabella_job As DataTable
        tabella_job = U_OpenDB.GetTable("SELECT DISTINCT regola_best FROM tab_best_punti ORDER BY regola_best DESC")
        If tabella_job.Rows.Count > 0 Then
            valore_regola = tabella_job.Rows(0).Item("regola_best") + 1
        Else
            valore_regola = 2
        End If
        Call creo_nuova_regola_punti()
        Me.Label1.Text = Resources.Master.Resources.stringhe.Generic_Regole & ": " & valore_regola

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' While editing, navigation and new-table buttons are disabled, so valore_regola cannot
        ' change under the row being edited.
        If Me.flag_modifica = 0 Then
            Me.flag_modifica = 1
            Me.Button2.Text = Resources.Master.Resources.stringhe.epmenu_Aggiorna
            Me.Button8.Enabled = False
            Me.Button16.Enabled = False
            Me.Button1.Enabled = False
            Me.TextBox1.Enabled = True
        Else
            Me.Button2.Text = Resources.Master.Resources.stringhe.Modifica_Punteggi
            Me.flag_modifica = 0
            Me.Button8.Enabled = True
            Me.Button16.Enabled = True
            Me.Button1.Enabled = True
            Me.TextBox1.Enabled = False

            ' Leaving edit mode calls metto_giallo with index 1 and clears the textbox.
            Call metto_giallo(1, Me.rowindex + 1)
            Me.TextBox1.Text = ""

        End If

    End Sub

    Private Sub F_R_Best_regole_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim comando_mysql As New U_OpenDB.parametri_operate_db
        ' Stores the rule as it is when the form closes, fixed or points, for the code given to
        ' the constructor; the result is ignored before the form is disposed.
        comando_mysql.query_operate = "UPDATE tab_best_classifiche SET regola=" & valore_regola & " WHERE codice_best=" & _valore_codice
        If U_OpenDB.operate_db_multi(comando_mysql) Then
        End If
        Me.Dispose()
    End Sub
End Class
