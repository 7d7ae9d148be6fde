Imports System.Data.SqlServerCe

''' <summary>
''' Target scheme of one field for Compak (tab_schemi_compak) or Sporting (tab_schemi_sporting)
''' competitions, opened from C_Schema25 with the field number in appo_num. Each C_Schema1 holds
''' one target: the trap letter (piattelloN) and the throw type (tipo_lancioN). A scheme can be
''' created, changed and saved, and chosen for the field: tab_gare_schemi.campoN takes its code
''' and its description comes back in appo ("" when the window is closed without choosing).
''' </summary>
Public Class F_G_Gare_Ranges_Schemi

    ''' <summary>
    ''' Set from appo_num on Load. Only values 1 to 12 match a campoN column of tab_gare_schemi, so
    ''' any other value skips both reading and assigning the field's scheme.
    ''' </summary>
    Private campo As Integer
    ''' <summary>
    ''' Chosen once on Load and concatenated into every query, so it only ever holds one of the two
    ''' scheme table names.
    ''' </summary>
    Private tabella As String
    ''' <summary>
    ''' Code of the scheme on screen. mostro_schema sets it only when the row exists, and
    ''' nuovo_schema sets it to the highest code plus one. salvo_schema uses it to decide between
    ''' UPDATE and INSERT.
    ''' </summary>
    Private codice_schema As Integer

    ''' <summary>
    ''' Each call builds a new array in fixed order, so index i - 1 always matches the column suffix
    ''' i, from piattello1/tipo_lancio1 up to 25.
    ''' </summary>
    Private Function schemi() As C_Schema1()
        Return {C_Schema1_1, C_Schema1_2, C_Schema1_3, C_Schema1_4, C_Schema1_5, C_Schema1_6, C_Schema1_7, C_Schema1_8, C_Schema1_9, C_Schema1_10,
                C_Schema1_11, C_Schema1_12, C_Schema1_13, C_Schema1_14, C_Schema1_15, C_Schema1_16, C_Schema1_17, C_Schema1_18, C_Schema1_19, C_Schema1_20,
                C_Schema1_21, C_Schema1_22, C_Schema1_23, C_Schema1_24, C_Schema1_25}
    End Function

    Private Sub F_G_Gare_Ranges_Schemi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        campo = appo_num
        appo = ""
        tabella = "tab_schemi_sporting"
        ' Only these three disciplines use the Compak table; every other discipline, including an
        ' empty one, uses Sporting.
        If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            tabella = "tab_schemi_compak"
        End If
        Me.Text = Resources.Master.Resources.stringhe.Generic_Schema & " - " & Resources.Master.Resources.stringhe.Generic_Campo & " " & campo
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Descrizione
        Dim pedane() As Label = {Label2, Label3, Label4, Label5, Label6}
        For i As Integer = 0 To 4
            pedane(i).Text = Resources.Master.Resources.stringhe.Generic_Pedana & " " & (i + 1)
        Next
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Nuovo
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Seleziona
        DataGridView1.Columns.Clear()
        ' Column 0 holds the code, which Shown and CellClick read with Item(0, row).
        crea_colonne(DataGridView1, 1, "codice;descrizione", Resources.Master.Resources.stringhe.intest_cod & ";" & Resources.Master.Resources.stringhe.Generic_Descrizione, "50;190", 1)
        carico_elenco()
    End Sub

    ''' <summary>
    ''' The scheme is shown once the C_Schema1 controls have loaded, since their Load clears them.
    ''' </summary>
    Private Sub F_G_Gare_Ranges_Schemi_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Dim codice As Integer = 0
        Dim gara_schemi As DataTable = GetTable("SELECT * FROM tab_gare_schemi WHERE gara=" & vg_gara_sel)
        ' Only the first returned row is read. A null campoN leaves codice at 0.
        If gara_schemi.Rows.Count > 0 And campo >= 1 And campo <= 12 Then
            If Not IsDBNull(gara_schemi.Rows(0)("campo" & campo)) Then codice = gara_schemi.Rows(0)("campo" & campo)
        End If
        ' Falls back to the first listed scheme, which has the lowest code since the list is
        ' ordered by codice. For example, a field with no stored scheme and codes 3 and 5 in the
        ' table shows scheme 3. An empty list opens a new scheme instead.
        If codice = 0 And DataGridView1.Rows.Count > 0 Then codice = DataGridView1.Item(0, 0).Value
        If codice > 0 Then mostro_schema(codice) Else nuovo_schema()
    End Sub

    Private Sub carico_elenco()
        DataGridView1.DataSource = GetTable("SELECT codice, descrizione FROM " & tabella & " ORDER BY codice")
    End Sub

    Private Sub mostro_schema(ByVal codice As Integer)
        Dim cmd As New SqlCeCommand("SELECT * FROM " & tabella & " WHERE codice = @codice", connessione_db)
        cmd.Parameters.AddWithValue("@codice", codice)
        Dim schema As New DataTable
        schema.Load(cmd.ExecuteReader())
        cmd.Dispose()
        ' An unknown code changes nothing: the previous scheme and codice_schema stay on screen.
        If schema.Rows.Count = 0 Then Exit Sub
        codice_schema = codice
        TextBox1.Text = schema.Rows(0)("descrizione").ToString
        For i As Integer = 1 To 25
            Dim piattello As String = schema.Rows(0)("piattello" & i).ToString
            ' DBNull.ToString gives "", so a null or empty target is shown as "-". A null throw
            ' type becomes 0.
            schemi()(i - 1).valore_piattello = IIf(piattello = "", "-", piattello)
            schemi()(i - 1).numero_lancio = IIf(IsDBNull(schema.Rows(0)("tipo_lancio" & i)), 0, schema.Rows(0)("tipo_lancio" & i))
        Next
        aggiorno_tutti_i_controlli_in_base_alle_proprieta()
    End Sub

    Private Sub nuovo_schema()
        ' MAX over an empty table is null, so the first scheme gets code 1. With a highest code of
        ' 7 the new scheme is 8. Nothing is written until salvo_schema.
        Dim massimo As Object = GetTable("SELECT MAX(codice) AS massimo FROM " & tabella).Rows(0)("massimo")
        codice_schema = IIf(IsDBNull(massimo), 0, massimo) + 1
        TextBox1.Text = ""
        ' Blank targets use the same "-" and 0 that mostro_schema shows for empty columns.
        For Each s As C_Schema1 In schemi()
            s.valore_piattello = "-"
            s.numero_lancio = 0
        Next
        aggiorno_tutti_i_controlli_in_base_alle_proprieta()
    End Sub

    ''' <summary>
    ''' Shows again every target from the C_Schema1 properties; C_Schema1 calls it after a throw
    ''' type is picked.
    ''' </summary>
    Public Sub aggiorno_tutti_i_controlli_in_base_alle_proprieta()
        For Each s As C_Schema1 In schemi()
            s.aggiorna_valore_piattello()
            s.aggiorna_numero_lancio()
        Next
    End Sub

    Private Sub salvo_schema()
        ' The same command is reused for the write, so @codice, added here for the count, also
        ' serves the UPDATE or INSERT below.
        Dim cmd As New SqlCeCommand("SELECT COUNT(*) FROM " & tabella & " WHERE codice = @codice", connessione_db)
        cmd.Parameters.AddWithValue("@codice", codice_schema)
        Dim esiste As Boolean = CInt(cmd.ExecuteScalar()) > 0
        Dim campi As String = "descrizione = @descrizione"
        Dim nomi As String = "codice, descrizione"
        Dim valori As String = "@codice, @descrizione"
        cmd.Parameters.AddWithValue("@descrizione", TextBox1.Text)
        For i As Integer = 1 To 25
            ' Three strings are built in step: the SET list, the column names and the
            ' placeholders. For i = 1 this adds ", piattello1 = @p1, tipo_lancio1 = @t1" to the
            ' SET list, and each placeholder gets a parameter of the same name.
            campi &= ", piattello" & i & " = @p" & i & ", tipo_lancio" & i & " = @t" & i
            nomi &= ", piattello" & i & ", tipo_lancio" & i
            valori &= ", @p" & i & ", @t" & i
            ' A blank target is stored as "-", not as null.
            cmd.Parameters.AddWithValue("@p" & i, schemi()(i - 1).valore_piattello)
            cmd.Parameters.AddWithValue("@t" & i, schemi()(i - 1).numero_lancio)
        Next
        If esiste Then
            cmd.CommandText = "UPDATE " & tabella & " SET " & campi & " WHERE codice = @codice"
        Else
            cmd.CommandText = "INSERT INTO " & tabella & " (" & nomi & ") VALUES (" & valori & ")"
        End If
        cmd.ExecuteNonQuery()
        cmd.Dispose()
        ' Reloads the list so a new or renamed scheme appears in the grid.
        carico_elenco()
    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        mostro_schema(DataGridView1.Item(0, e.RowIndex).Value)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        nuovo_schema()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        salvo_schema()
    End Sub

    ''' <summary>
    ''' Saves the scheme shown and gives it to the field for the whole competition.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Outside fields 1 to 12 nothing is saved, the window stays open and appo stays "".
        If campo < 1 Or campo > 12 Then Exit Sub
        salvo_schema()
        ' The WHERE matches every row of the competition, so every day's row gets this code. When
        ' no row exists, a single row is inserted with giorno 1.
        Dim cmd As New SqlCeCommand("UPDATE tab_gare_schemi SET campo" & campo & " = @codice WHERE gara = @gara", connessione_db)
        cmd.Parameters.AddWithValue("@codice", codice_schema)
        cmd.Parameters.AddWithValue("@gara", vg_gara_sel)
        If cmd.ExecuteNonQuery() = 0 Then
            cmd.CommandText = "INSERT INTO tab_gare_schemi (gara, giorno, campo" & campo & ") VALUES (@gara, 1, @codice)"
            cmd.ExecuteNonQuery()
        End If
        cmd.Dispose()
        ' appo is set only here, so closing any other way returns the "" set on Load.
        appo = TextBox1.Text
        Me.Close()
    End Sub

    Private Sub F_G_Gare_Ranges_Schemi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub

End Class
