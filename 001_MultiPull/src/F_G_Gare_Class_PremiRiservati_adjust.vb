' Lets the user enter up to ten prize amounts for each reserved-prize record of the selected race,
' one per linked ranking position, and hands them all back as one semicolon-separated string when
' the form closes. Load fills the grid from tab_premi_riservati and shows the first record.
' Double-clicking a row makes that record current, and aggiorno_maschera then shows its ranking
' names and its stored amounts. All amounts live in the shared array appo_pr, in a slice of ten
' slots picked by indice_class. Each box's Leave handler cleans its text and calls aggiorno_premi,
' which writes the current slice back and refreshes the total. FormClosing joins every slice into
' appo2_appo2.
Imports MySql.Data.MySqlClient
Imports Resources.Master.Resources
Public Class F_G_Gare_Class_PremiRiservati_adjust
    ''' <summary>
    ''' Digit set used by the Leave handlers. Contains on it is true for a single digit, for a run
    ''' of consecutive digits such as "23", and for an empty string.
    ''' </summary>
    Dim numeri_interi As String = "0123456789"
    ''' <summary>
    ''' Prize amounts kept as text, ten slots per grid row: row r, position k (1 to 10) sits at r *
    ''' 10 + k, so slot 0 is never used. With 3 rows the array is sized to 30, and row 2, position
    ''' 10 is slot 30, the last one.
    ''' </summary>
    Dim appo_pr() As String
    ''' <summary>
    ''' Grid row index of the record being edited. It picks which slice of appo_pr the boxes read
    ''' from and write to.
    ''' </summary>
    Dim indice_class As Integer
    ''' <summary>
    ''' Number of records loaded at start. FormClosing joins exactly this many slices of ten.
    ''' </summary>
    Dim tot_class As Integer

    ''' <summary>
    ''' Sets up help and labels, loads every reserved-prize record of the race in vg_gara_sel into
    ''' the grid, sizes appo_pr to match, then shows the first row.
    ''' </summary>
    Private Sub F_G_Gare_Class_PremiRiservati_adjust_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim tb_appo As DataTable
        Dim n_colonne As Integer
        Dim strnomicolonne As String
        Dim strtitolicolonne As String
        Dim strlarghezzecolonne As String
        Dim condizione As Integer
        Dim cod_class As Integer
        Dim class_txt As String

        '***************************************** principali definizioni e variabili 
        Me.Icon = My.Resources.cerchi_new
        'immagini pulsanti
        Me.Button4.Image = Immagine_Pulsante_Help(Me.Button4.Width, Me.Button4.Height)
        '****************
        Select Case vg_lingua
            ' Language 1 uses the Italian help file on the reserved-prizes topic, and any other
            ' value uses the English file and its manual-assignment topic. Help is wired only when
            ' the file exists in the Help folder under the application directory.
            Case 1
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)

                    Dim mioHelpTopicID_ita As HelpTopicIds_ita
                    mioHelpTopicID_ita = HelpTopicIds_ita.IDH_TOPIC_PREMI_RISERVATI
                    HelpProvider1.SetHelpKeyword(Me, CStr(mioHelpTopicID_ita))

                End If
            Case Else
                If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)

                    Dim mioHelpTopicID_eng As HelpTopicIds_eng
                    mioHelpTopicID_eng = HelpTopicIds_eng.IDH_TOPIC_MANUAL_ASSIGNMENT
                    HelpProvider1.SetHelpKeyword(Me, CStr(mioHelpTopicID_eng))

                End If

        End Select
        '
        '***************************************** stringhe
        Label12.Text = stringhe.Generic_Premi
        Label13.Text = stringhe.Generic_Totale

        '***************************************** premi classifiche
        Label2.Text = "---"
        ' All ten position names start as "---", the marker that aggiorno_maschera later tests to
        ' decide which boxes stay disabled.
        Label3.Text = "---"
        Label4.Text = "---"
        Label5.Text = "---"
        Label6.Text = "---"
        Label7.Text = "---"
        Label8.Text = "---"
        Label9.Text = "---"
        Label10.Text = "---"
        Label11.Text = "---"


        '***************************************** 2° datagwidview 57
        tb_appo = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel)

        '*************** datagwidview 2 ********************
        DataGridView2.Columns.Clear()
        n_colonne = 1
        ' Names, titles and widths are semicolon-separated lists read in the same order, so
        ' cod_class is shown 40 wide under the code heading and gruppo 110 wide under the name
        ' heading.
        strnomicolonne = "cod_class;gruppo"
        strtitolicolonne = stringhe.intest_cod & ";" & stringhe.Generic_Nome
        strlarghezzecolonne = "40;110"

        condizione = 1

        crea_colonne(DataGridView2, n_colonne, strnomicolonne, strtitolicolonne, strlarghezzecolonne, condizione)

        DataGridView2.DataSource = tb_appo

        ' An upper bound of rows * 10 gives slots 0 to rows * 10, which are exactly the slots that
        ' r * 10 + k reaches for rows 0 to rows - 1.
        If tb_appo.Rows.Count > 0 Then
            ReDim appo_pr(tb_appo.Rows.Count * 10) '0 non lo uso
        End If

        tot_class = tb_appo.Rows.Count

        Label1.Text = ""

        ' Runs while indice_class is still 0. Whatever the boxes hold at load is therefore stored
        ' as the first row's ten slots, with empty text stored as "0", and the total is shown.
        ' Other rows' slots stay unset until those rows are edited.
        Call aggiorno_premi()

        cod_class = DataGridView2.Item(0, 0).Value 'contiene l'indice della colonna 0 quindi cod_class del record che passo alla maschera
        class_txt = DataGridView2.Item(1, 0).Value.ToString

        ' Row 0 is made current before aggiorno_maschera, which fills the boxes from slots 1 to
        ' 10.
        indice_class = 0

        Label1.Text = class_txt
        Call aggiorno_maschera(cod_class)

    End Sub
    ''' <summary>
    ''' Double-clicking any cell makes its row the record being edited. The code and name are read
    ''' from the first two columns, and indice_class is set before aggiorno_maschera because that
    ''' method fills the boxes from the slice at indice_class.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        Dim cod_class As Integer
        Dim class_txt As String

        cod_class = DataGridView2.Item(0, DataGridView2.CurrentRow.Index).Value 'contiene l'indice della colonna 0 quindi cod_class del record che passo alla maschera
        class_txt = DataGridView2.Item(1, DataGridView2.CurrentRow.Index).Value.ToString

        indice_class = DataGridView2.CurrentRow.Index

        Label1.Text = class_txt
        Call aggiorno_maschera(cod_class)
    End Sub
    ''' <summary>
    ''' Shows one record. It finds the record's row for the race and cod_class and turns each
    ''' ranking code in columns cod_class1 to cod_class10 into a group name from
    ''' tab_gare_classifiche_tipo. It then enables only the boxes that have a name, and loads the
    ''' boxes and the total from the current slice of appo_pr. If no row matches, nothing on screen
    ''' changes.
    ''' </summary>
    Private Sub aggiorno_maschera(ByVal cod_class As Integer)
        Dim tb_appo2 As DataTable
        Dim tb_appo3 As DataTable
        Dim indice As Integer

        ' Only Rows(0) of this result is read below.
        tb_appo2 = GetTable("SELECT * FROM tab_premi_riservati WHERE gara= " & vg_gara_sel & " AND cod_class=" & cod_class)

        If tb_appo2.Rows.Count > 0 Then

            ' Labels are reset first so that names from the previously shown record don't stay
            ' where this record has no ranking.
            Label2.Text = "---"
            Label3.Text = "---"
            Label4.Text = "---"
            Label5.Text = "---"
            Label6.Text = "---"
            Label7.Text = "---"
            Label8.Text = "---"
            Label9.Text = "---"
            Label10.Text = "---"
            Label11.Text = "---"

            ' Position indice reads column "cod_class" & indice and writes label number indice +
            ' 1, so position 1 goes to Label2 and position 10 to Label11. A null code, or a code
            ' of 0 or less, leaves the position at "---".
            For indice = 1 To 10
                If Not IsDBNull(tb_appo2.Rows(0).Item("cod_class" & CStr(indice))) Then

                    If (tb_appo2.Rows(0).Item("cod_class" & CStr(indice)) > 0) Then
                        ' Only the first matching ranking row supplies the gruppo name.
                        tb_appo3 = GetTable("SELECT * FROM tab_gare_classifiche_tipo WHERE cod_class=" & tb_appo2.Rows(0).Item("cod_class" & CStr(indice)))
                        Select Case indice
                            Case 1
                                Label2.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 2
                                Label3.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 3
                                Label4.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 4
                                Label5.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 5
                                Label6.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 6
                                Label7.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 7
                                Label8.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 8
                                Label9.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 9
                                Label10.Text = tb_appo3.Rows(0).Item(("gruppo"))
                            Case 10
                                Label11.Text = tb_appo3.Rows(0).Item(("gruppo"))
                        End Select
                    End If
                End If
            Next

            ' A position with no linked ranking gets its box disabled, so no prize can be typed
            ' there; the other boxes are enabled.
            If Label2.Text = "---" Then
                Me.MaskedTextBox1.Enabled = False
            Else
                Me.MaskedTextBox1.Enabled = True
            End If
            If Label3.Text = "---" Then
                Me.MaskedTextBox2.Enabled = False
            Else
                Me.MaskedTextBox2.Enabled = True
            End If
            If Label4.Text = "---" Then
                Me.MaskedTextBox3.Enabled = False
            Else
                Me.MaskedTextBox3.Enabled = True
            End If
            If Label5.Text = "---" Then
                Me.MaskedTextBox4.Enabled = False
            Else
                Me.MaskedTextBox4.Enabled = True
            End If
            If Label6.Text = "---" Then
                Me.MaskedTextBox5.Enabled = False
            Else
                Me.MaskedTextBox5.Enabled = True
            End If
            If Label7.Text = "---" Then
                Me.MaskedTextBox6.Enabled = False
            Else
                Me.MaskedTextBox6.Enabled = True
            End If
            If Label8.Text = "---" Then
                Me.MaskedTextBox7.Enabled = False
            Else
                Me.MaskedTextBox7.Enabled = True
            End If
            If Label9.Text = "---" Then
                Me.MaskedTextBox8.Enabled = False
            Else
                Me.MaskedTextBox8.Enabled = True
            End If
            If Label10.Text = "---" Then
                Me.MaskedTextBox9.Enabled = False
            Else
                Me.MaskedTextBox9.Enabled = True
            End If
            If Label11.Text = "---" Then
                Me.MaskedTextBox10.Enabled = False
            Else
                Me.MaskedTextBox10.Enabled = True
            End If

            ' Boxes are filled from the current record's slice, so with indice_class 2, position 1
            ' reads slot 21 and position 10 reads slot 30.
            MaskedTextBox1.Text = (appo_pr(indice_class * 10 + 1))
            MaskedTextBox2.Text = (appo_pr(indice_class * 10 + 2))
            MaskedTextBox3.Text = (appo_pr(indice_class * 10 + 3))
            MaskedTextBox4.Text = (appo_pr(indice_class * 10 + 4))
            MaskedTextBox5.Text = (appo_pr(indice_class * 10 + 5))
            MaskedTextBox6.Text = (appo_pr(indice_class * 10 + 6))
            MaskedTextBox7.Text = (appo_pr(indice_class * 10 + 7))
            MaskedTextBox8.Text = (appo_pr(indice_class * 10 + 8))
            MaskedTextBox9.Text = (appo_pr(indice_class * 10 + 9))
            MaskedTextBox10.Text = (appo_pr(indice_class * 10 + 10))
            ' The total is rebuilt with Val, which reads the leading number of each text and gives
            ' 0 for empty text, so "12" and "8" give 20.
            Label14.Text = Val(MaskedTextBox1.Text) + Val(MaskedTextBox2.Text) + Val(MaskedTextBox3.Text) + Val(MaskedTextBox4.Text) + Val(MaskedTextBox5.Text) + Val(MaskedTextBox6.Text) + Val(MaskedTextBox7.Text) + Val(MaskedTextBox8.Text) + Val(MaskedTextBox9.Text) + Val(MaskedTextBox10.Text)

        End If

    End Sub
    ''' <summary>
    ''' Writes the ten box values into the current slice and refreshes the total. It is called after
    ''' each box's Leave and once at load, so appo_pr holds what was last left in the boxes for the
    ''' record being edited.
    ''' </summary>
    Private Sub aggiorno_premi()
        Dim appo_int As Integer
        ' Val returns a Double, and storing the sum in an Integer rounds it, so 0.6 + 0.6 shows 1
        ' rather than 1.2.
        appo_int = Val(MaskedTextBox1.Text) + Val(MaskedTextBox2.Text) + Val(MaskedTextBox3.Text) + Val(MaskedTextBox4.Text) + Val(MaskedTextBox5.Text) + Val(MaskedTextBox6.Text) + Val(MaskedTextBox7.Text) + Val(MaskedTextBox8.Text) + Val(MaskedTextBox9.Text) + Val(MaskedTextBox10.Text)
        Label14.Text = appo_int

        ' Each slot keeps the number Val read, turned back into text, so "7abc" is stored as "7"
        ' and empty text as "0".
        appo_pr(indice_class * 10 + 1) = Val(MaskedTextBox1.Text)
        appo_pr(indice_class * 10 + 2) = Val(MaskedTextBox2.Text)
        appo_pr(indice_class * 10 + 3) = Val(MaskedTextBox3.Text)
        appo_pr(indice_class * 10 + 4) = Val(MaskedTextBox4.Text)
        appo_pr(indice_class * 10 + 5) = Val(MaskedTextBox5.Text)
        appo_pr(indice_class * 10 + 6) = Val(MaskedTextBox6.Text)
        appo_pr(indice_class * 10 + 7) = Val(MaskedTextBox7.Text)
        appo_pr(indice_class * 10 + 8) = Val(MaskedTextBox8.Text)
        appo_pr(indice_class * 10 + 9) = Val(MaskedTextBox9.Text)
        appo_pr(indice_class * 10 + 10) = Val(MaskedTextBox10.Text)

    End Sub
    ''' <summary>
    ''' Text of one character that isn't a digit becomes "0". Longer text becomes "0" when its first
    ''' character isn't a digit, for example "a5", while "12" is kept. Empty text is left alone
    ''' because Contains finds an empty string. aggiorno_premi then saves the box.
    ''' </summary>
    Private Sub MaskedTextBox1_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox1.Leave

        If MaskedTextBox1.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox1.Text) = False Then
                MaskedTextBox1.Text = CStr(0)
            End If

        Else
            ' Both tests must fail to reset the box. When the first character is a digit the first
            ' test already passes, so the outcome depends on the first character alone.
            If numeri_interi.Contains(Mid(MaskedTextBox1.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox1.Text, 1, 2)) = False Then
                MaskedTextBox1.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    ''' <summary>
    ''' Same rule for position 2, and likewise for boxes 3 to 10 below. Each one saves through
    ''' aggiorno_premi into the slot matching its number.
    ''' </summary>
    Private Sub MaskedTextBox2_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox2.Leave
        If MaskedTextBox2.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox2.Text) = False Then
                MaskedTextBox2.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox2.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox2.Text, 1, 2)) = False Then
                MaskedTextBox2.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox3_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox3.Leave
        If MaskedTextBox3.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox3.Text) = False Then
                MaskedTextBox3.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox3.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox3.Text, 1, 2)) = False Then
                MaskedTextBox3.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox4_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox4.Leave
        If MaskedTextBox4.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox4.Text) = False Then
                MaskedTextBox4.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox4.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox4.Text, 1, 2)) = False Then
                MaskedTextBox4.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox5_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox5.Leave
        If MaskedTextBox5.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox5.Text) = False Then
                MaskedTextBox5.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox5.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox5.Text, 1, 2)) = False Then
                MaskedTextBox5.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox6_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox6.Leave
        If MaskedTextBox6.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox6.Text) = False Then
                MaskedTextBox6.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox6.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox6.Text, 1, 2)) = False Then
                MaskedTextBox6.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox7_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox7.Leave
        If MaskedTextBox7.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox7.Text) = False Then
                MaskedTextBox7.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox7.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox7.Text, 1, 2)) = False Then
                MaskedTextBox7.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox8_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox8.Leave
        If MaskedTextBox8.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox8.Text) = False Then
                MaskedTextBox8.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox8.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox8.Text, 1, 2)) = False Then
                MaskedTextBox8.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox9_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox9.Leave
        If MaskedTextBox9.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox9.Text) = False Then
                MaskedTextBox9.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox9.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox9.Text, 1, 2)) = False Then
                MaskedTextBox9.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub

    Private Sub MaskedTextBox10_Leave(sender As Object, e As EventArgs) Handles MaskedTextBox10.Leave

        If MaskedTextBox10.TextLength = 1 Then
            If numeri_interi.Contains(MaskedTextBox10.Text) = False Then
                MaskedTextBox10.Text = CStr(0)
            End If

        Else
            If numeri_interi.Contains(Mid(MaskedTextBox10.Text, 1, 1)) = False And numeri_interi.Contains(Mid(MaskedTextBox10.Text, 1, 2)) = False Then
                MaskedTextBox10.Text = CStr(0)
            End If

        End If

        Call aggiorno_premi()

    End Sub
    ''' <summary>
    ''' Opens the help file for the current language on the same topic chosen at load, and does
    ''' nothing when the file is missing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim soglia_help As Integer

        If vg_lingua = 1 Then
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then

                soglia_help = HelpTopicIds_ita.IDH_TOPIC_PREMI_RISERVATI
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, CStr(soglia_help))

            End If
        Else
            If System.IO.File.Exists(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then

                soglia_help = HelpTopicIds_eng.IDH_TOPIC_MANUAL_ASSIGNMENT
                Help.ShowHelp(Me, System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, CStr(soglia_help))

            End If
        End If
    End Sub

    ''' <summary>
    ''' Before the form goes away, every record's ten amounts are joined into appo2_appo2, record by
    ''' record and position 1 to 10, separated by semicolons. With 2 records the loop reads slots 1
    ''' to 20 and yields 20 values. Slots never set add nothing between their separators.
    ''' </summary>
    Private Sub F_G_Gare_Class_PremiRiservati_adjust_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Dim indice_primo As Integer
        Dim indice_secondo As Integer

        appo2_appo2 = ""

        For indice_primo = 1 To tot_class
            For indice_secondo = 1 To 10
                ' (indice_primo - 1) * 10 + indice_secondo walks slots 1 to tot_class * 10 in
                ' order, so record 2, position 3 is slot 13.
                appo2_appo2 = appo2_appo2 & appo_pr(((indice_primo - 1) * 10) + indice_secondo) & ";"
            Next
        Next

        ' Drops the trailing separator, so 20 values carry 19 semicolons.
        If appo2_appo2.Trim.EndsWith(";") Then appo2_appo2 = appo2_appo2.Substring(0, appo2_appo2.Length - 1)

        Me.Dispose()

    End Sub

End Class
