''' <summary>
''' A selector for one numbered slot, chosen by n_campo, that lets the user enter a number from 1 to
''' 12 or, when vg_lett_num is 1, a letter from A to L. It shows the matching vg_nome_campo name in
''' Label9 and a scheme description for the selected competition (vg_gara_sel) in Label1. On load it
''' reads the slot's vg_campo_odt_usatoN global and looks up "campo" plus that number in
''' tab_gare_schemi. On leaving the box it checks the entry against vg_n_campi and writes the result
''' back to the same global. Double-clicking toggles the shared vg_campo_rif, and Button1 opens a
''' scheme dialog that hands its result back through the globals appo and appo_num.
''' </summary>
Public Class C_Schema25
    Private descrizione_combo As String
    ''' <summary>
    ''' Number accepted by the last aggiorna_nome_campo call, or 0 when the entry was rejected or
    ''' unrecognised; aggiorno_campi_per_odt copies it into the slot's global.
    ''' </summary>
    Private numero_campo_per_odt As Integer
    ''' <summary>
    ''' Per-instance toggle for seleziona_campo_rif: 0 means the next double-click selects this slot
    ''' as the reference, 1 means it clears the reference.
    ''' </summary>
    Private flag_on_off_rif As Integer

    Private _n_campo As Integer

    Private Sub C_Schema25_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = Resources.Master.Resources.stringhe.Generic_indefinito
        Label6.Text = Resources.Master.Resources.stringhe.Generic_Schema & ": "
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Dettagli
        TextBox1.Text = ""
        Label9.Text = ""
        Dim seq_gest As Integer = 0

        ' n_campo must be set before the load event; with a value outside 1 to 12 no case matches
        ' and TextBox1 stays empty. A stored 0 also leaves the box empty.
        Select Case n_campo
            Case 1
                If vg_campo_odt_usato1 > 0 Then TextBox1.Text = vg_campo_odt_usato1
            Case 2
                If vg_campo_odt_usato2 > 0 Then TextBox1.Text = vg_campo_odt_usato2
            Case 3
                If vg_campo_odt_usato3 > 0 Then TextBox1.Text = vg_campo_odt_usato3
            Case 4
                If vg_campo_odt_usato4 > 0 Then TextBox1.Text = vg_campo_odt_usato4
            Case 5
                If vg_campo_odt_usato5 > 0 Then TextBox1.Text = vg_campo_odt_usato5
            Case 6
                If vg_campo_odt_usato6 > 0 Then TextBox1.Text = vg_campo_odt_usato6
            Case 7
                If vg_campo_odt_usato7 > 0 Then TextBox1.Text = vg_campo_odt_usato7
            Case 8
                If vg_campo_odt_usato8 > 0 Then TextBox1.Text = vg_campo_odt_usato8
            Case 9
                If vg_campo_odt_usato9 > 0 Then TextBox1.Text = vg_campo_odt_usato9
            Case 10
                If vg_campo_odt_usato10 > 0 Then TextBox1.Text = vg_campo_odt_usato10
            Case 11
                If vg_campo_odt_usato11 > 0 Then TextBox1.Text = vg_campo_odt_usato11
            Case 12
                If vg_campo_odt_usato12 > 0 Then TextBox1.Text = vg_campo_odt_usato12
        End Select

        Select Case vg_discipline_atene

            ' These four disciplines read only the first row of tab_gare_schemi. That table has no
            ' ORDER BY here, unlike the trap and paper branch.
            Case nome_disciplina(0), nome_disciplina(9), nome_disciplina(15), nome_disciplina(1)
                Dim tb_schemi_gara As DataTable = GetTable("SELECT * FROM tab_gare_schemi WHERE gara= " & vg_gara_sel)

                'Controllo se codice schema presente
                If TextBox1.Text <> "" Then
                    If tb_schemi_gara.Rows.Count > 0 Then 'c'è almeno un giorno in cui è stata fatta la gara
                        ' The column name is built from the numeric text, so a stored 3 reads
                        ' column "campo3". This lookup must run before the letter conversion
                        ' below, or the name would become "campoC".
                        If Not IsDBNull(tb_schemi_gara.Rows(0).Item("campo" & TextBox1.Text)) Then
                            seq_gest = tb_schemi_gara.Rows(0).Item("campo" & TextBox1.Text)  'codice schema
                        End If
                    End If
                End If

                Dim stringa_letter As String = "ABCDEFGHIJKL"
                If vg_lett_num = 1 And TextBox1.Text <> "" Then
                    ' Converts the stored number into its letter for display: Val("3") - 1 = 2
                    ' picks index 2 of the string, which is "C".
                    TextBox1.Text = stringa_letter(Val(TextBox1.Text) - 1)
                End If

                'stampo nome campo del potenziometro
                aggiorna_nome_campo()

                'scrivo nome schema
                Dim nomi_schemi As New DataTable
                ' aggiorna_nome_campo has already run on the converted text by this point.
                ' Disciplines 0, 9 and 15 take their description from tab_schemi_compak and
                ' discipline 1 from tab_schemi_sporting. A seq_gest of 0 leaves the table empty,
                ' so Label1 keeps its undefined text.
                If vg_discipline_atene = nome_disciplina(0) OrElse vg_discipline_atene = nome_disciplina(9) OrElse vg_discipline_atene = nome_disciplina(15) Then
                    If seq_gest > 0 Then nomi_schemi = GetTable("SELECT * FROM tab_schemi_compak WHERE codice= " & seq_gest)
                ElseIf seq_gest > 0 Then
                    nomi_schemi = GetTable("SELECT * FROM tab_schemi_sporting WHERE codice= " & seq_gest)
                End If

                If nomi_schemi.Rows.Count > 0 Then
                    ' For descriptions starting with "Fitasc", only the tail from character 8 is
                    ' shown after intest_N. That is one character when the description is exactly
                    ' 8 long, otherwise two, so a 9-character description shows characters 8 and
                    ' 9.
                    If Mid(nomi_schemi.Rows(0).Item("descrizione"), 1, 6) = "Fitasc" Then
                        Dim numero As String

                        If Len(nomi_schemi.Rows(0).Item("descrizione")) = 8 Then
                            numero = Mid(nomi_schemi.Rows(0).Item("descrizione"), 8, 1)
                        Else
                            numero = Mid(nomi_schemi.Rows(0).Item("descrizione"), 8, 2)
                        End If
                        Label1.Text = Resources.Master.Resources.stringhe.intest_N & " " & numero
                    Else
                        Label1.Text = nomi_schemi.Rows(0).Item("descrizione")
                    End If
                End If

            Case nome_disciplina(3), nome_disciplina(4)
                'trap e paper
                Dim tb_schemi_gara As DataTable = GetTable("SELECT * FROM tab_gare_schemi WHERE gara= " & vg_gara_sel & " ORDER BY giorno")

                If TextBox1.Text <> "" Then
                    If tb_schemi_gara.Rows.Count > 0 Then
                        ' Every competition day, in giorno order, adds its value for this column.
                        ' The first row adds the intest_N prefix and later rows are joined with
                        ' "/", so values 4 and 7 give intest_N followed by " 4/7". Rows with a
                        ' null value are skipped.
                        For i As Integer = 0 To tb_schemi_gara.Rows.Count - 1
                            If Not IsDBNull(tb_schemi_gara.Rows(i).Item("campo" & TextBox1.Text)) Then
                                If i = 0 Then
                                    Label1.Text = Resources.Master.Resources.stringhe.intest_N & " " & tb_schemi_gara.Rows(i).Item("campo" & TextBox1.Text)
                                Else
                                    Label1.Text = Label1.Text & "/" & tb_schemi_gara.Rows(i).Item("campo" & TextBox1.Text)
                                End If
                            End If
                        Next
                    End If
                End If


                ' As in the branch above, the letter conversion happens only after the column
                ' lookup that needs the numeric text.
                Dim stringa_letter As String = "ABCDEFGHIJKL"
                If vg_lett_num = 1 And TextBox1.Text <> "" Then
                    TextBox1.Text = stringa_letter(Val(TextBox1.Text) - 1)
                End If

                'stampo nome campo del potenziometro
                aggiorna_nome_campo()
            ' Any other discipline disables the details button and both labels, but TextBox1 stays
            ' editable and still updates the slot on leave.
            Case Else
                'serie
                Button1.Enabled = False
                Label6.Enabled = False
                Label1.Enabled = False

        End Select

    End Sub


    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Backspace (Chr(8)) always passes, so the user can delete in either mode.
        If e.KeyChar = Chr(8) Then Exit Sub
        Dim testo_num As String = "1234567890"
        Dim testo_mist As String = "ABCDEFGHIJKLabcdefghijkl"
        Dim testo As String
        ' With vg_lett_num = 0 only digits pass. Otherwise only the letters A to L pass, in either
        ' case. The filter works per key, so "13" or "0" can be typed and are only rejected when
        ' the box is left.
        If vg_lett_num = 0 Then testo = testo_num Else testo = testo_mist
        ' A rejected character is replaced by Chr(3) instead of the typed key.
        If Not testo.Contains(e.KeyChar) Then e.KeyChar = Chr(3)
    End Sub

    Private Sub TextBox1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Leave
        ' Proper case turns a lowercase "c" into "C" so it matches the letter cases in
        ' aggiorna_nome_campo. Digits are unchanged.
        TextBox1.Text = StrConv(TextBox1.Text, vbProperCase)
        Dim ritorno As Integer = aggiorna_nome_campo()
        ' A rejected entry is cleared, and the slot's global is written with 0, because
        ' aggiorna_nome_campo reset numero_campo_per_odt. controlli_campi is then skipped.
        If ritorno = 0 Then
            TextBox1.Text = ""
            aggiorno_campi_per_odt()
            Exit Sub
        End If
        aggiorno_campi_per_odt()
        ' Only an accepted entry reaches the cross-slot check on F_G_Gare_ranges, after the global
        ' has been updated.
        F_G_Gare_ranges.controlli_campi()


    End Sub

    ''' <summary>
    ''' Returns 1 when the text names an available number and 0 otherwise. Numbers 1 and 2 are
    ''' always available; 3 and 4 need vg_n_campi &gt; 0, 5 and 6 need &gt; 1, 7 and 8 need &gt; 3,
    ''' and 9 to 12 need &gt; 4. For example, with vg_n_campi = 2, "6" or "F" is accepted and "7"
    ''' returns 0.
    ''' </summary>
    Private Function aggiorna_nome_campo()
        Label9.Text = ""
        ' Both outputs are cleared first, so a rejected or empty entry leaves Label9 blank and the
        ' number at 0.
        numero_campo_per_odt = 0
        Dim ritorno As Integer = 1
        Select Case TextBox1.Text
            Case "1", "A"
                Label9.Text = vg_nome_campo1
                numero_campo_per_odt = 1
            Case "2", "B"
                Label9.Text = vg_nome_campo2
                numero_campo_per_odt = 2
            Case "3", "C"
                If vg_n_campi > 0 Then
                    Label9.Text = vg_nome_campo3
                    numero_campo_per_odt = 3
                Else
                    ritorno = 0
                End If
            Case "4", "D"
                If vg_n_campi > 0 Then
                    Label9.Text = vg_nome_campo4
                    numero_campo_per_odt = 4
                Else
                    ritorno = 0
                End If
            Case "5", "E"
                If vg_n_campi > 1 Then
                    Label9.Text = vg_nome_campo5
                    numero_campo_per_odt = 5
                Else
                    ritorno = 0
                End If
            Case "6", "F"
                If vg_n_campi > 1 Then
                    Label9.Text = vg_nome_campo6
                    numero_campo_per_odt = 6
                Else
                    ritorno = 0
                End If
            Case "7", "G"
                If vg_n_campi > 3 Then
                    Label9.Text = vg_nome_campo7
                    numero_campo_per_odt = 7
                Else
                    ritorno = 0
                End If
            Case "8", "H"
                If vg_n_campi > 3 Then
                    Label9.Text = vg_nome_campo8
                    numero_campo_per_odt = 8
                Else
                    ritorno = 0
                End If
            Case "9", "I"
                If vg_n_campi > 4 Then
                    Label9.Text = vg_nome_campo9
                    numero_campo_per_odt = 9
                Else
                    ritorno = 0
                End If
            Case "10", "J"
                If vg_n_campi > 4 Then
                    Label9.Text = vg_nome_campo100
                    numero_campo_per_odt = 10
                Else
                    ritorno = 0
                End If
            Case "11", "K"
                If vg_n_campi > 4 Then
                    Label9.Text = vg_nome_campo110
                    numero_campo_per_odt = 11
                Else
                    ritorno = 0
                End If
            Case "12", "L"
                If vg_n_campi > 4 Then
                    Label9.Text = vg_nome_campo120
                    numero_campo_per_odt = 12
                Else
                    ritorno = 0
                End If

            Case Else
                ritorno = 0
        End Select
        Return ritorno
    End Function

    ''' <summary>
    ''' Writes the last accepted number, or 0, into the vg_campo_odt_usatoN global picked by
    ''' n_campo. This is the same global the load event reads back.
    ''' </summary>
    Private Sub aggiorno_campi_per_odt()
        Select Case n_campo
            Case 1
                vg_campo_odt_usato1 = numero_campo_per_odt
            Case 2
                vg_campo_odt_usato2 = numero_campo_per_odt
            Case 3
                vg_campo_odt_usato3 = numero_campo_per_odt
            Case 4
                vg_campo_odt_usato4 = numero_campo_per_odt
            Case 5
                vg_campo_odt_usato5 = numero_campo_per_odt
            Case 6
                vg_campo_odt_usato6 = numero_campo_per_odt
            Case 7
                vg_campo_odt_usato7 = numero_campo_per_odt
            Case 8
                vg_campo_odt_usato8 = numero_campo_per_odt
            Case 9
                vg_campo_odt_usato9 = numero_campo_per_odt
            Case 10
                vg_campo_odt_usato10 = numero_campo_per_odt
            Case 11
                vg_campo_odt_usato11 = numero_campo_per_odt
            Case 12
                vg_campo_odt_usato12 = numero_campo_per_odt
        End Select

    End Sub

    Private Sub Label9_DoubleClick(sender As Object, e As EventArgs) Handles Label9.DoubleClick
        seleziona_campo_rif()

    End Sub

    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick
        seleziona_campo_rif()
    End Sub

    ''' <summary>
    ''' The first double-click maps the box text (number or letter) to vg_campo_rif and highlights
    ''' this slot through evidenza_campo_rif(n_campo). The next double-click sets it back to 0 and
    ''' passes 0. The toggle state is per instance while vg_campo_rif is shared.
    ''' </summary>
    Private Sub seleziona_campo_rif()
        If flag_on_off_rif = 0 Then
            flag_on_off_rif = 1
            Select Case TextBox1.Text
                Case "1", "A"
                    vg_campo_rif = 1
                Case "2", "B"
                    vg_campo_rif = 2
                Case "3", "C"
                    vg_campo_rif = 3
                Case "4", "D"
                    vg_campo_rif = 4
                Case "5", "E"
                    vg_campo_rif = 5
                Case "6", "F"
                    vg_campo_rif = 6
                Case "7", "G"
                    vg_campo_rif = 7
                Case "8", "H"
                    vg_campo_rif = 8
                Case "9", "I"
                    vg_campo_rif = 9
                Case "10", "J"
                    vg_campo_rif = 10
                Case "11", "K"
                    vg_campo_rif = 11
                Case "12", "L"
                    vg_campo_rif = 12
            End Select
            F_G_Gare_ranges.evidenza_campo_rif(n_campo)

        Else
            flag_on_off_rif = 0
            vg_campo_rif = 0
            F_G_Gare_ranges.evidenza_campo_rif(0)
        End If


    End Sub

    ''' <summary>
    ''' Loads this slot's stored number into the shared appo_num before either dialog opens, so the
    ''' dialog and the lookup below see the current selection.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'verifica
        Select Case n_campo
            Case 1
                appo_num = vg_campo_odt_usato1
            Case 2
                appo_num = vg_campo_odt_usato2
            Case 3
                appo_num = vg_campo_odt_usato3
            Case 4
                appo_num = vg_campo_odt_usato4
            Case 5
                appo_num = vg_campo_odt_usato5
            Case 6
                appo_num = vg_campo_odt_usato6
            Case 7
                appo_num = vg_campo_odt_usato7
            Case 8
                appo_num = vg_campo_odt_usato8
            Case 9
                appo_num = vg_campo_odt_usato9
            Case 10
                appo_num = vg_campo_odt_usato10
            Case 11
                appo_num = vg_campo_odt_usato11
            Case 12
                appo_num = vg_campo_odt_usato12
        End Select

        ' Cleared so that only a description set while the dialog is open changes Label1; a dialog
        ' closed without a choice leaves it as it was.
        appo = ""

        If vg_discipline_atene = nome_disciplina(0) Or vg_discipline_atene = nome_disciplina(1) Or vg_discipline_atene = nome_disciplina(9) Or vg_discipline_atene = nome_disciplina(15) Then
            F_G_Gare_Ranges_Schemi.ShowDialog()
            If appo <> "" Then
                ' Same tail extraction as in the load event: the 8th character alone for an
                ' 8-character value, otherwise characters 8 and 9.
                If Mid(appo, 1, 6) = "Fitasc" Then
                    Dim numero As String

                    If Len(appo) = 8 Then
                        numero = Mid(appo, 8, 1)
                    Else
                        numero = Mid(appo, 8, 2)
                    End If
                    Label1.Text = Resources.Master.Resources.stringhe.intest_N & " " & numero
                Else
                    Label1.Text = appo
                End If

            End If
        Else
            ' After the trap dialog, the label is rebuilt from every day's value for column
            ' "campo" plus appo_num. Unlike the load event, no intest_N prefix is added.
            F_G_Gare_Ranges_Schemi_trap.ShowDialog()
            Dim tb_schemi_gara As DataTable = GetTable("SELECT * FROM tab_gare_schemi WHERE gara=" & vg_gara_sel & " ORDER BY giorno")

            ' appo_num is 0 when the slot has no accepted number; the label is then left
            ' unchanged.
            If tb_schemi_gara.Rows.Count > 0 AndAlso appo_num > 0 Then
                For i As Integer = 0 To tb_schemi_gara.Rows.Count - 1
                    If i = 0 Then
                        ' The column uses the numeric field number, even when the box shows a
                        ' letter. A day with no scheme for the field shows as empty.
                        Label1.Text = tb_schemi_gara.Rows(i).Item("campo" & appo_num).ToString
                    Else
                        Label1.Text = Label1.Text & "/" & tb_schemi_gara.Rows(i).Item("campo" & appo_num).ToString
                    End If
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Slot index from 1 to 12 that picks which vg_campo_odt_usatoN global this control reads and
    ''' writes. It must be set before the control loads.
    ''' </summary>
    Public Property n_campo As Integer
        Get
            Return _n_campo
        End Get
        Set(ByVal value As Integer)
            _n_campo = value
        End Set
    End Property
End Class
