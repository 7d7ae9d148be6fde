' Sends commands to one range's monitor and manages a small table of stored messages for it. Load
' sets the texts and help, and decides which of the five modes can be used. Each mode's radio
' handler enables its own group of controls through the abi_disabi_* helpers and clears the other
' four. Button1 checks the inputs of the selected mode and builds a byte frame: a leading code,
' the two address digits, the payload, and a final byte of 4. invia_monpc sends that frame after a
' start handshake, either over the mesh link or over one of the two serial ports, and reports the
' outcome through epmenu. The message mode reads and writes tab_tab_monpc and tracks the shown row
' in indice_msg.
Imports System.IO
Imports Resources.Master.Resources

Public Class F_T_MonPc
    ''' <summary>
    ''' The codice of the tab_tab_monpc row shown in TextBox1, or 0 when no stored message is shown.
    ''' Button14 and Button15 step from this value, and Button2 uses it to choose between a first
    ''' insert and an append.
    ''' </summary>
    Private indice_msg As Integer
    ''' <summary>
    ''' The range number. It appears in the title, supplies the two address digits in Button1, and
    ''' filters the names query in sincro mode.
    ''' </summary>
    Private _indice_aggiuntivo As Integer = 0
    Private _serialportDC1 As IO.Ports.SerialPort
    Private _serialportDC2 As IO.Ports.SerialPort
    ''' <summary>
    ''' When 1, all five modes can be used. Any other value leaves only the view mode enabled.
    ''' </summary>
    Private _config As Integer
    Public Sub New(Indice_Aggiuntivo As Integer, SerialportDC1 As IO.Ports.SerialPort, SerialportDC21 As IO.Ports.SerialPort, config As Integer)

        ' Chiamata richiesta da dal designer.
        InitializeComponent()
        _indice_aggiuntivo = Indice_Aggiuntivo
        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21
        _config = config
    End Sub
    Private Sub F_T_MonPc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load disables epmenu.Timer1, so that timer stays stopped while this form talks to the
        ' hardware.
        epmenu.Timer1.Enabled = False

        ProgressBar1.Visible = False
        Me.Icon = My.Resources.cerchi_new
        ' With _config other than 1, the groups and radio buttons for scores, utility, messages
        ' and photo are disabled, which leaves only RadioButton8's view mode.
        If _config = 1 Then
            Me.Text = stringhe.Generic_Monitor + " - " + stringhe.Generic_Campo + " " & _indice_aggiuntivo
        Else
            Me.Text = "FGS - " + stringhe.Generic_Campo + " " & _indice_aggiuntivo
            GroupBox2.Enabled = False
            RadioButton9.Enabled = False
            GroupBox4.Enabled = False
            RadioButton10.Enabled = False
            GroupBox3.Enabled = False
            RadioButton11.Enabled = False
            GroupBox5.Enabled = False
            RadioButton1.Enabled = False
        End If

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        RadioButton8.Text = stringhe.modalita_visualizzazione
        RadioButton9.Text = stringhe.Modifica_Punteggi
        RadioButton10.Text = stringhe.generic_utility
        RadioButton11.Text = stringhe.Generic_msg
        RadioButton1.Text = stringhe.foto
        CheckBox1.Text = stringhe.Generic_Gara
        CheckBox2.Text = stringhe.Generic_Allenamento
        Label1.Text = stringhe.Generic_Pedana
        Label3.Text = stringhe.Generic_Campo
        CheckBox7.Text = stringhe.F_G_Gare_Class_load3
        CheckBox8.Text = stringhe.Generic_Cancella
        CheckBox9.Text = stringhe.Fino_next_start
        Button2.Text = stringhe.Generic_Salva + " " + stringhe.Generic_msg
        TextBox1.Text = stringhe.Scrivere_qui
        CheckBox3.Text = stringhe.Generic_Cancella + ": " + stringhe.Generic_Nomi
        CheckBox12.Text = stringhe.Generic_Cancella + ": " + stringhe.Generic_Risultati
        CheckBox4.Text = stringhe.epmenu_Sincro + " (Compak OnLine)"
        Label2.Text = stringhe.Generic_Pettorale
        CheckBox11.Text = stringhe.DC_Squadre_msg4
        CheckBox10.Text = stringhe.DC_Squadre_msg5
        Label4.Text = stringhe.intervallo
        Label5.Text = stringhe.Generic_Durata
        Button1.Text = stringhe.Generic_Invio
        Button3.Text = stringhe.F_G_Risultati_load9
        ToolTip1.SetToolTip(Button1, stringhe.Invio_msg_mon)
        ToolTip1.SetToolTip(TextBox1, stringhe.Scrivere_qui)
        ' vg_lingua 1 selects the Italian help file and any other value selects the English one.
        ' The F1 help topic is attached only when the matching CHM file exists under the Help
        ' folder.
        Select Case vg_lingua
            Case Is = 1
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help" + "\" + "MultiPullHelp-ITA.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim enum_val_200 As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_MONITOR_CAMPO_EP096M_RC_
                    HelpProvider1.SetHelpKeyword(Me, enum_val_200)
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help" + "\" + "MultiPullHelp-ENG.chm")) Then
                    Me.HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\" + "MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim enum_val_201 As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RANGE_MONITOR_EP096M_PCRAS_
                    HelpProvider1.SetHelpKeyword(Me, enum_val_201)

                End If
        End Select

        ' Starting in view mode, the explicit calls below enable only the CheckBox1/CheckBox2 pair
        ' and disable the scores, utility and message controls.
        RadioButton8.Checked = True
        RadioButton9.Checked = False
        RadioButton10.Checked = False
        RadioButton11.Checked = False
        RadioButton1.Checked = False
        abi_disabi_vista_tiri(1)
        abi_disabi_riparo_tiri(0)
        abi_disabi_nomi_tir(0)
        abi_disabi_msg(0)
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' With 0 it disables the game and training pair. With any other value it enables both and
    ''' unchecks them, so the user has to choose again.
    ''' </summary>
    Private Sub abi_disabi_vista_tiri(abi As Integer)
        If abi = 0 Then
            CheckBox1.Enabled = False
            CheckBox2.Enabled = False
        Else
            CheckBox1.Enabled = True
            CheckBox2.Enabled = True
            CheckBox1.Checked = False
            CheckBox2.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' With 0 it disables the position and range inputs used by the scores mode. With any other
    ''' value it enables them and leaves their text as it is.
    ''' </summary>
    Private Sub abi_disabi_riparo_tiri(abi As Integer)
        If abi = 0 Then
            Label1.Enabled = False
            C_Mask1.MaskedTextBox1.Enabled = False
            Label3.Enabled = False
            C_Mask3.MaskedTextBox1.Enabled = False
        Else
            Label1.Enabled = True
            C_Mask1.MaskedTextBox1.Enabled = True
            Label3.Enabled = True
            C_Mask3.MaskedTextBox1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Even when enabled, the bib label and mask stay disabled. Only checking CheckBox4 turns them
    ''' on.
    ''' </summary>
    Private Sub abi_disabi_nomi_tir(abi As Integer)
        If abi = 0 Then
            CheckBox3.Enabled = False
            CheckBox12.Enabled = False
            CheckBox4.Enabled = False
            Label2.Enabled = False
            C_Mask2.MaskedTextBox1.Enabled = False
        Else
            CheckBox3.Enabled = True
            CheckBox12.Enabled = True
            CheckBox4.Enabled = True
            CheckBox3.Checked = False
            CheckBox12.Checked = False
            CheckBox4.Checked = False
            Label2.Enabled = False
            C_Mask2.MaskedTextBox1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The interval and duration inputs stay disabled in both branches. CheckBox10 enables them.
    ''' </summary>
    Private Sub abi_disabi_foto(abi As Integer)
        If abi = 0 Then
            CheckBox11.Enabled = False
            CheckBox10.Enabled = False
            Label4.Enabled = False
            C_Mask4.MaskedTextBox1.Enabled = False
            Label5.Enabled = False
            C_Mask5.MaskedTextBox1.Enabled = False
            Label6.Enabled = False
            Label7.Enabled = False
        Else
            CheckBox11.Enabled = True
            CheckBox10.Enabled = True
            CheckBox11.Checked = False
            CheckBox10.Checked = False
            Label4.Enabled = False
            C_Mask4.MaskedTextBox1.Enabled = False
            Label5.Enabled = False
            C_Mask5.MaskedTextBox1.Enabled = False
            Label6.Enabled = False
            Label7.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Enabling clears all five message option boxes, so Button1 will refuse to send until one is
    ''' checked again.
    ''' </summary>
    Private Sub abi_disabi_msg(abi As Integer)
        If abi = 0 Then
            CheckBox7.Enabled = False
            CheckBox5.Enabled = False
            CheckBox6.Enabled = False
            CheckBox8.Enabled = False
            CheckBox9.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button14.Enabled = False
            Button15.Enabled = False
            TextBox1.Enabled = False
            TextBox1.Refresh()
        Else
            CheckBox7.Enabled = True
            CheckBox5.Enabled = True
            CheckBox6.Enabled = True
            CheckBox8.Enabled = True
            CheckBox9.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button14.Enabled = True
            Button15.Enabled = True
            TextBox1.Enabled = True
            CheckBox7.Checked = False
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False

        End If
    End Sub
    ''' <summary>
    ''' Each radio handler acts only when its button becomes checked. Unchecking the other four
    ''' fires their handlers as well, but those do nothing because their button is then unchecked.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked = True Then
            abi_disabi_vista_tiri(1)
            abi_disabi_riparo_tiri(0)
            abi_disabi_nomi_tir(0)
            abi_disabi_msg(0)
            abi_disabi_foto(0)
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton1.Checked = False
        End If

    End Sub
    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked = True Then
            abi_disabi_vista_tiri(0)
            abi_disabi_riparo_tiri(1)
            abi_disabi_nomi_tir(0)
            abi_disabi_msg(0)
            abi_disabi_foto(0)
            RadioButton8.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
            RadioButton1.Checked = False
        End If

    End Sub
    Private Sub RadioButton10_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton10.CheckedChanged
        If RadioButton10.Checked = True Then
            abi_disabi_vista_tiri(0)
            abi_disabi_riparo_tiri(0)
            abi_disabi_nomi_tir(1)
            abi_disabi_msg(0)
            abi_disabi_foto(0)
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton11.Checked = False
            RadioButton1.Checked = False
        End If
    End Sub
    Private Sub RadioButton11_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton11.CheckedChanged
        If RadioButton11.Checked = True Then
            abi_disabi_vista_tiri(0)
            abi_disabi_riparo_tiri(0)
            abi_disabi_nomi_tir(0)
            abi_disabi_msg(1)
            abi_disabi_foto(0)
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton1.Checked = False
            ' Entering message mode shows the stored message with the lowest codice. If the table
            ' is empty it shows the placeholder text and sets indice_msg to 0, which Button2
            ' treats as no stored message.
            Dim DT As DataTable = GetTable("SELECT * FROM tab_tab_monpc ORDER BY codice ASC")
            If DT.Rows.Count > 0 Then
                TextBox1.Text = DT.Rows(0).Item("messaggio")
                indice_msg = DT.Rows(0).Item("codice")
            Else
                TextBox1.Text = stringhe.Scrivere_qui
                indice_msg = 0
            End If
        End If
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            abi_disabi_vista_tiri(0)
            abi_disabi_riparo_tiri(0)
            abi_disabi_nomi_tir(0)
            abi_disabi_msg(0)
            abi_disabi_foto(1)
            RadioButton8.Checked = False
            RadioButton9.Checked = False
            RadioButton10.Checked = False
            RadioButton11.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' CheckBox1 and CheckBox2 exclude each other, and Button1 requires exactly one of them to be
    ''' checked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            CheckBox2.Checked = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            CheckBox1.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Names (CheckBox3) and results (CheckBox12) may be checked together, but either one clears
    ''' sincro (CheckBox4) and locks the bib input.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            CheckBox4.Checked = False
            Label2.Enabled = False
            C_Mask2.MaskedTextBox1.Enabled = False
        End If
    End Sub
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked = True Then
            CheckBox4.Checked = False
            Label2.Enabled = False
            C_Mask2.MaskedTextBox1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Sincro excludes both clear options and unlocks the bib field that Button1 requires when
    ''' sincro is on.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            CheckBox3.Checked = False
            CheckBox12.Checked = False
            Label2.Enabled = True
            C_Mask2.MaskedTextBox1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' CheckBox5 through CheckBox9 form a single choice. Each handler clears the other four, so at
    ''' most one message option reaches Button1.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
        End If
    End Sub
    Private Sub CheckBox6_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox6.CheckedChanged
        If CheckBox6.Checked = True Then
            CheckBox5.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
        End If
    End Sub
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked = True Then
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox8.Checked = False
            CheckBox9.Checked = False
        End If
    End Sub
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked = True Then
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox9.Checked = False
        End If
    End Sub
    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked = True Then
            CheckBox5.Checked = False
            CheckBox6.Checked = False
            CheckBox7.Checked = False
            CheckBox8.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' CheckBox10 and CheckBox11 exclude each other. Only CheckBox10 opens the interval and
    ''' duration fields, and Button1 requires both fields to be filled when it is checked.
    ''' </summary>
    Private Sub CheckBox10_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        If CheckBox10.Checked = True Then
            CheckBox11.Checked = False
            Label4.Enabled = True
            C_Mask4.MaskedTextBox1.Enabled = True
            Label5.Enabled = True
            C_Mask5.MaskedTextBox1.Enabled = True
            Label6.Enabled = True
            Label7.Enabled = True
        End If
    End Sub
    Private Sub CheckBox11_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox11.CheckedChanged
        If CheckBox11.Checked = True Then
            CheckBox10.Checked = False
            Label4.Enabled = False
            C_Mask4.MaskedTextBox1.Enabled = False
            Label5.Enabled = False
            C_Mask5.MaskedTextBox1.Enabled = False
            Label6.Enabled = False
            Label7.Enabled = False
        End If
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        ' Moves forward to the next stored message: the lowest codice above indice_msg. With codes
        ' 1, 3 and 7 and indice_msg at 3, this shows row 7. When there is no higher code, the text
        ' and index stay as they are.
        Dim DT As DataTable = GetTable("SELECT * FROM tab_tab_monpc WHERE codice>" & indice_msg & "ORDER BY codice ASC")
        If DT.Rows.Count > 0 Then
            TextBox1.Text = DT.Rows(0).Item("messaggio")
            indice_msg = DT.Rows(0).Item("codice")
        End If
    End Sub
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' Moves backward: the same lookup with codes below indice_msg in descending order, so row
        ' 0 is the nearest lower code.
        Dim DT As DataTable = GetTable("SELECT * FROM tab_tab_monpc WHERE codice<" & indice_msg & "ORDER BY codice DESC")
        If DT.Rows.Count > 0 Then
            TextBox1.Text = DT.Rows(0).Item("messaggio")
            indice_msg = DT.Rows(0).Item("codice")
        End If
    End Sub

    ''' <summary>
    ''' Saves the text as a new message. Single quotes are doubled so the text stays inside the SQL
    ''' string literal.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim updateQuery1 As New parametri_operate_db
        ' With no stored message shown, a non-placeholder text is inserted with codice 1 and
        ' becomes the current message.
        If indice_msg = 0 And (TextBox1.Text <> stringhe.Scrivere_qui) Then
            updateQuery1.query_operate = "INSERT INTO tab_tab_monpc (codice, messaggio) values (" & 1 & ", '" + TextBox1.Text.Replace("'", "''") + "')"
            operate_db_multi(updateQuery1)
            indice_msg = 1
        ElseIf indice_msg > 0 Then
            Dim DT As DataTable = GetTable("SELECT * FROM tab_tab_monpc ORDER BY codice ASC")
            If DT.Rows.Count > 0 Then
                Dim f1 As Integer = 0
                For i = 0 To DT.Rows.Count - 1
                    ' Text equal to any existing message is not stored a second time, and
                    ' indice_msg keeps its value.
                    If DT.Rows(i).Item("messaggio") = TextBox1.Text Then
                        f1 = 1
                        Exit For
                    End If
                Next
                If f1 = 0 Then
                    ' The new code is the last row's codice plus 1, and the rows are ordered
                    ' ascending. With codes 1, 2 and 5 the new row gets 6 and is selected.
                    updateQuery1.query_operate = "INSERT INTO tab_tab_monpc (codice, messaggio) values (" & DT.Rows(DT.Rows.Count - 1).Item("codice") + 1 & ", '" & TextBox1.Text.Replace("'", "''") & "')"
                    operate_db_multi(updateQuery1)
                    indice_msg = DT.Rows(DT.Rows.Count - 1).Item("codice") + 1
                End If
            Else
                ' This branch runs when indice_msg is above 0 but the table holds no rows. It
                ' issues a DELETE on the whole table.
                Dim updateQuery As New parametri_operate_db
                updateQuery.query_operate = "DELETE FROM tab_tab_monpc"
                operate_db_multi(updateQuery)
                If indice_msg = 0 And (TextBox1.Text <> stringhe.Scrivere_qui) Then
                    updateQuery1.query_operate = "INSERT INTO tab_tab_monpc (codice, messaggio) values (" & 1 & ", '" + TextBox1.Text.Replace("'", "''") + "')"
                    operate_db_multi(updateQuery1)
                    indice_msg = 1
                End If
            End If


        End If

    End Sub
    ''' <summary>
    ''' Removes every stored message and goes back to the placeholder with indice_msg 0, the same
    ''' state as an empty table.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim updateQuery1 As New parametri_operate_db
        updateQuery1.query_operate = "DELETE FROM tab_tab_monpc"
        operate_db_multi(updateQuery1)
        TextBox1.Text = stringhe.Scrivere_qui
        indice_msg = 0
    End Sub
    ''' <summary>
    ''' Clicking clears the placeholder text, so the user does not have to delete it before typing.
    ''' Button2 never stores the placeholder on its first insert.
    ''' </summary>
    Private Sub TextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseDown
        If TextBox1.Text = stringhe.Scrivere_qui Then
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cifre As String
        Dim l_invio As Integer
        Dim n_seriale As Integer = 1
        ' Builds the two address digits for this range. Configs 1 and 11: range 7 gives "07" and
        ' range 12 gives "12". Config 3: range 9 gives "02" on the second serial line. Config 2:
        ' ranges above 4 also move to the second serial line, with the digits unchanged.
        Select Case vg_config_campi
            ' Config 0 prefixes "0", so range 3 gives "03".
            Case Is = 0
                cifre = "0" & _indice_aggiuntivo
            Case Is = 1, Is = 11
                If _indice_aggiuntivo < 10 Then
                    cifre = "0" & _indice_aggiuntivo
                Else
                    cifre = "1" & (_indice_aggiuntivo - 10)
                End If
            Case Is = 2
                If _indice_aggiuntivo > 4 Then
                    n_seriale = 2
                End If
                cifre = "0" & _indice_aggiuntivo
            Case Is = 3
                If _indice_aggiuntivo > 6 Then
                    n_seriale = 2
                End If
                If _indice_aggiuntivo < 7 Then
                    cifre = "0" & _indice_aggiuntivo
                Else
                    cifre = "0" & (_indice_aggiuntivo - 7)
                End If
        End Select
        ' Each mode below resizes cmd with ReDim and fills it. l_invio is the byte count actually
        ' sent, and the last of those bytes is always 4.
        Dim cmd(10) As Byte
        l_invio = 0

        If RadioButton8.Checked = True Then
            ' Exactly one of CheckBox1 and CheckBox2 must be checked. Neither checked or both
            ' checked shows the selection prompt and sends nothing.
            If (CheckBox1.Checked = False And CheckBox2.Checked = False) Or (CheckBox1.Checked = True And CheckBox2.Checked = True) Then
                MsgBox(stringhe.Generic_Seleziona)
                Exit Sub
            End If
            ReDim cmd(5)
            cmd(0) = &H11
            ' Assigning a one-character string to a Byte converts it as a number, so the digit "7"
            ' goes out as the value 7, not as its character code.
            cmd(1) = Mid(cifre, 1, 1)
            cmd(2) = Mid(cifre, 2, 1)
            If CheckBox1.Checked = True Then
                ' The fourth byte selects the variant: &H28 for CheckBox1 and &H21 for CheckBox2.
                cmd(3) = &H28
            Else
                cmd(3) = &H21
            End If
            cmd(4) = 4
            l_invio = 5
            invia_monpc(cmd, l_invio, n_seriale)
        End If
        If RadioButton9.Checked = True Then
            ' The position must be from 1 to 5 and the range from 1 to 11. The mask texts are
            ' compared as numbers through implicit conversion.
            If (C_Mask1.MaskedTextBox1.Text = "" OrElse C_Mask1.MaskedTextBox1.Text = 0 OrElse C_Mask1.MaskedTextBox1.Text >= 6) OrElse _
                (C_Mask3.MaskedTextBox1.Text = "" OrElse C_Mask3.MaskedTextBox1.Text = 0 OrElse C_Mask3.MaskedTextBox1.Text >= 12) Then
                MsgBox(stringhe.Generic_Seleziona)
                Exit Sub
            End If
            ReDim cmd(57)
            cmd(0) = 8
            cmd(1) = Mid(cifre, 1, 1)
            cmd(2) = Mid(cifre, 2, 1)
            cmd(3) = &H36
            cmd(4) = C_Mask1.MaskedTextBox1.Text
            Dim batteria As Integer = trovo_batteria_corrente(C_Mask3.MaskedTextBox1.Text)
            ' Reads the scores row for the range typed in C_Mask3, which is not necessarily this
            ' form's range, at the current round and at the typed position.
            Dim DT As DataTable = GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" + C_Mask3.MaskedTextBox1.Text + "AND batteria=" & batteria & " AND posizione=" + C_Mask1.MaskedTextBox1.Text)
            If DT.Rows.Count > 0 Then
                cmd(5) = DT.Rows(0).Item("disciplina")
                ' Bytes 6 to 55 carry the first 50 characters of piattelli, each converted to a
                ' numeric byte.
                For j = 1 To 50
                    cmd(5 + j) = Mid(DT.Rows(0).Item("piattelli"), j, 1)
                Next
            Else
                ' If no scores row is found, the frame still goes out, with discipline 1 and all
                ' 50 targets set to 2.
                cmd(5) = 1
                For j = 1 To 50
                    cmd(5 + j) = 2
                Next
            End If
            cmd(56) = 4
            l_invio = 57
            invia_monpc(cmd, l_invio, n_seriale)
        End If
        If RadioButton10.Checked = True Then
            ' The send is refused when no utility option is checked, when sincro is checked
            ' together with a clear option, or when sincro has no bib.
            If (CheckBox3.Checked = False And CheckBox4.Checked = False And CheckBox12.Checked = False) Or (CheckBox3.Checked = True And CheckBox4.Checked = True) Or (CheckBox12.Checked = True And CheckBox4.Checked = True) Or (CheckBox4.Checked = True And C_Mask2.MaskedTextBox1.Text = "") Then
                MsgBox(stringhe.Generic_Seleziona)
                Exit Sub
            End If
            If CheckBox3.Checked = True Or CheckBox12.Checked = True Then
                ReDim cmd(5)
                cmd(0) = &H10
                cmd(1) = Mid(cifre, 1, 1)
                cmd(2) = Mid(cifre, 2, 1)
                ' The fourth byte encodes what is cleared: &H3A for names and results, &H34 for
                ' names only, &H38 for results only.
                If CheckBox3.Checked = True And CheckBox12.Checked = True Then
                    cmd(3) = &H3A
                End If
                If CheckBox3.Checked = True And CheckBox12.Checked = False Then
                    cmd(3) = &H34
                End If
                If CheckBox3.Checked = False And CheckBox12.Checked = True Then
                    cmd(3) = &H38
                End If
                cmd(4) = 4
                l_invio = 5
                invia_monpc(cmd, l_invio, n_seriale)
            End If
            If CheckBox4.Checked = True Then
                'sincro
                Dim Dt As DataTable = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _indice_aggiuntivo & " ORDER BY batteria ASC")
                If Dt.Rows.Count > 0 Then
                    Dim num As Integer
                    ' The loop scans from the last round backward and deletes rows with no
                    ' matching bib until it reaches the first match, then stops. Rows 0, 1 and 2
                    ' with the bib only in row 1 leave rows 0 and 1. Earlier rows are kept even if
                    ' they do not match.
                    For i = Dt.Rows.Count - 1 To 0 Step -1
                        num = 0
                        If Dt.Rows(i).Item("bib1") = C_Mask2.MaskedTextBox1.Text Then
                            num = 1
                            Exit For
                        ElseIf Dt.Rows(i).Item("bib2") = C_Mask2.MaskedTextBox1.Text Then
                            num = 1
                            Exit For
                        ElseIf Dt.Rows(i).Item("bib3") = C_Mask2.MaskedTextBox1.Text Then
                            num = 1
                            Exit For
                        ElseIf Dt.Rows(i).Item("bib4") = C_Mask2.MaskedTextBox1.Text Then
                            num = 1
                            Exit For
                        ElseIf Dt.Rows(i).Item("bib5") = C_Mask2.MaskedTextBox1.Text Then
                            num = 1
                            Exit For
                        ElseIf Dt.Rows(i).Item("bib6") = C_Mask2.MaskedTextBox1.Text Then
                            num = 1
                            Exit For
                        End If
                        If num = 0 Then
                            Dt.Rows(i).Delete()
                            Dt.AcceptChanges()
                        End If
                    Next
                    Dim appo_num As Integer = 0
                    ' A single remaining row means a single candidate, so its number 1 is used
                    ' without asking.
                    If Dt.Rows.Count = 1 Then
                        appo_num = 1
                    Else
                        Dim DT1 As New DataTable
                        DT1.Columns.Add("bib")
                        DT1.Columns.Add("nome")
                        DT1.Columns.Add("campo")
                        DT1.Columns.Add("batteria")
                        DT1.Columns.Add("num")
                        Dim j = 1
                        ' Only rows whose bib1 to bib6 contain the bib are copied, and only the
                        ' first matching slot in each row. They are numbered 1, 2 and so on in
                        ' round order. If no row matched at all, every row was deleted and the
                        ' selection dialog opens with an empty table.
                        For i = 0 To Dt.Rows.Count - 1
                            If Dt.Rows(i).Item("bib1") = C_Mask2.MaskedTextBox1.Text Then
                                Dim newRow1 As DataRow
                                newRow1 = DT1.NewRow()
                                newRow1.Item("bib") = Dt.Rows(i).Item("bib1")
                                newRow1.Item("nome") = Dt.Rows(i).Item("nome1")
                                newRow1.Item("campo") = Dt.Rows(i).Item("n_campo")
                                newRow1.Item("batteria") = Dt.Rows(i).Item("batteria")
                                newRow1.Item("num") = j
                                DT1.Rows.Add(newRow1)
                                DT1.AcceptChanges()
                                j = j + 1
                            ElseIf Dt.Rows(i).Item("bib2") = C_Mask2.MaskedTextBox1.Text Then

                                Dim newRow1 As DataRow
                                newRow1 = DT1.NewRow()
                                newRow1.Item("bib") = Dt.Rows(i).Item("bib2")
                                newRow1.Item("nome") = Dt.Rows(i).Item("nome2")
                                newRow1.Item("campo") = Dt.Rows(i).Item("n_campo")
                                newRow1.Item("batteria") = Dt.Rows(i).Item("batteria")
                                newRow1.Item("num") = j
                                DT1.Rows.Add(newRow1)
                                DT1.AcceptChanges()
                                j = j + 1
                            ElseIf Dt.Rows(i).Item("bib3") = C_Mask2.MaskedTextBox1.Text Then
                                Dim newRow1 As DataRow
                                newRow1 = DT1.NewRow()
                                newRow1.Item("bib") = Dt.Rows(i).Item("bib3")
                                newRow1.Item("nome") = Dt.Rows(i).Item("nome3")
                                newRow1.Item("campo") = Dt.Rows(i).Item("n_campo")
                                newRow1.Item("batteria") = Dt.Rows(i).Item("batteria")
                                newRow1.Item("num") = j
                                DT1.Rows.Add(newRow1)
                                DT1.AcceptChanges()
                                j = j + 1
                            ElseIf Dt.Rows(i).Item("bib4") = C_Mask2.MaskedTextBox1.Text Then
                                Dim newRow1 As DataRow
                                newRow1 = DT1.NewRow()
                                newRow1.Item("bib") = Dt.Rows(i).Item("bib4")
                                newRow1.Item("nome") = Dt.Rows(i).Item("nome4")
                                newRow1.Item("campo") = Dt.Rows(i).Item("n_campo")
                                newRow1.Item("batteria") = Dt.Rows(i).Item("batteria")
                                newRow1.Item("num") = j
                                DT1.Rows.Add(newRow1)
                                DT1.AcceptChanges()
                                j = j + 1
                            ElseIf Dt.Rows(i).Item("bib5") = C_Mask2.MaskedTextBox1.Text Then
                                Dim newRow1 As DataRow
                                newRow1 = DT1.NewRow()
                                newRow1.Item("bib") = Dt.Rows(i).Item("bib5")
                                newRow1.Item("nome") = Dt.Rows(i).Item("nome5")
                                newRow1.Item("campo") = Dt.Rows(i).Item("n_campo")
                                newRow1.Item("batteria") = Dt.Rows(i).Item("batteria")
                                newRow1.Item("num") = j
                                DT1.Rows.Add(newRow1)
                                DT1.AcceptChanges()
                                j = j + 1
                            ElseIf Dt.Rows(i).Item("bib6") = C_Mask2.MaskedTextBox1.Text Then
                                Dim newRow1 As DataRow
                                newRow1 = DT1.NewRow()
                                newRow1.Item("bib") = Dt.Rows(i).Item("bib6")
                                newRow1.Item("nome") = Dt.Rows(i).Item("nome6")
                                newRow1.Item("campo") = Dt.Rows(i).Item("n_campo")
                                newRow1.Item("batteria") = Dt.Rows(i).Item("batteria")
                                newRow1.Item("num") = j
                                DT1.Rows.Add(newRow1)
                                DT1.AcceptChanges()
                                j = j + 1
                            End If
                        Next
                        Dim c_s As F_T_MonPC_Select = New F_T_MonPC_Select(DT1)
                        c_s.ShowDialog()
                        ' The chosen number comes back through Module1.appo_num after the modal
                        ' dialog closes. A value of 0 sends nothing.
                        appo_num = Module1.appo_num

                    End If

                    If appo_num > 0 Then
                        ReDim cmd(8)
                        cmd(0) = 7
                        cmd(1) = Mid(cifre, 1, 1)
                        cmd(2) = Mid(cifre, 2, 1)
                        Dim cifre_bib As String
                        ' The bib is padded to three digits: 7 gives "007", 42 gives "042" and 123
                        ' stays "123". Each digit is sent as a numeric byte.
                        If Val(C_Mask2.MaskedTextBox1.Text) < 10 Then
                            cifre_bib = "00" & Val(C_Mask2.MaskedTextBox1.Text)
                        End If
                        If Val(C_Mask2.MaskedTextBox1.Text) >= 10 And Val(C_Mask2.MaskedTextBox1.Text) < 100 Then
                            cifre_bib = "0" & Val(C_Mask2.MaskedTextBox1.Text)
                        End If
                        If Val(C_Mask2.MaskedTextBox1.Text) >= 100 Then
                            cifre_bib = Val(C_Mask2.MaskedTextBox1.Text)
                        End If
                        cmd(3) = Mid(cifre_bib, 1, 1)
                        cmd(4) = Mid(cifre_bib, 2, 1)
                        cmd(5) = Mid(cifre_bib, 3, 1)
                        cmd(6) = appo_num
                        cmd(7) = 4
                        l_invio = 8
                        invia_monpc(cmd, l_invio, n_seriale)
                    End If
                End If
            End If
        End If
        If RadioButton11.Checked = True Then
            Dim op_m As Integer = 0
            ' The option codes are checked in this order, so a later checked box would win. The
            ' handlers above keep at most one box checked.
            If CheckBox5.Checked = True Then
                op_m = &H31
            End If
            If CheckBox6.Checked = True Then
                op_m = &H32
            End If
            If CheckBox7.Checked = True Then
                op_m = &H34
            End If
            If CheckBox8.Checked = True Then
                op_m = &H35
            End If
            If CheckBox9.Checked = True Then
                op_m = &H33
            End If
            If op_m = 0 Then
                MsgBox(stringhe.Generic_Seleziona)
                Exit Sub
            End If
            ReDim cmd(50)
            cmd(0) = 6
            cmd(1) = Mid(cifre, 1, 1)
            cmd(2) = Mid(cifre, 2, 1)
            cmd(3) = op_m
            ' The message characters fill bytes 4 to 48 by their character codes. Shorter text is
            ' padded with &H20 up to 45 characters. For "CIAO", bytes 4 to 7 hold the text, bytes
            ' 8 to 48 are padding, and 50 bytes are sent.
            Dim len_msg As Integer = Len(TextBox1.Text)
            For i As Integer = 1 To len_msg
                cmd(3 + i) = AscW(Mid(TextBox1.Text, i, 1))
            Next
            If len_msg < 45 Then
                For i = len_msg + 1 To 45
                    cmd(3 + i) = &H20
                Next
            End If
            cmd(49) = 4
            l_invio = 50
            invia_monpc(cmd, l_invio, n_seriale)
        End If
        If RadioButton1.Checked = True Then
            ' Exactly one of CheckBox10 and CheckBox11 must be checked. With CheckBox10, both
            ' interval and duration must be non-empty.
            If (CheckBox10.Checked = False And CheckBox11.Checked = False) Or (CheckBox10.Checked = True And CheckBox11.Checked = True) Or (CheckBox10.Checked = True And (C_Mask4.MaskedTextBox1.Text = "" Or C_Mask5.MaskedTextBox1.Text = "")) Then
                MsgBox(stringhe.Generic_Seleziona)
                Exit Sub
            End If
            ReDim cmd(8)
            cmd(0) = 18
            cmd(1) = Mid(cifre, 1, 1)
            cmd(2) = Mid(cifre, 2, 1)
            Dim cifre_intervallo As String
            ' Each two-digit field is zero-padded below 10: 5 gives "05", sent as 0 and 5. Values
            ' of 10 or more use their first two characters as typed.
            If Val(C_Mask4.MaskedTextBox1.Text) < 10 Then
                cifre_intervallo = "0" & Val(C_Mask4.MaskedTextBox1.Text)
            Else
                cifre_intervallo = Mid(C_Mask4.MaskedTextBox1.Text, 1, 1) + Mid(C_Mask4.MaskedTextBox1.Text, 2, 1)
            End If

            cmd(3) = Mid(cifre_intervallo, 1, 1)
            cmd(4) = Mid(cifre_intervallo, 2, 1)
            Dim cifre_durata As String
            If Val(C_Mask5.MaskedTextBox1.Text) < 10 Then
                cifre_durata = "0" & Val(C_Mask5.MaskedTextBox1.Text)
            Else
                cifre_durata = Mid(C_Mask5.MaskedTextBox1.Text, 1, 1) + Mid(C_Mask5.MaskedTextBox1.Text, 2, 1)
            End If
            cmd(5) = Mid(cifre_durata, 1, 1)
            cmd(6) = Mid(cifre_durata, 2, 1)
            cmd(7) = 4
            l_invio = 8
            ' CheckBox11 sends the same frame with all four timing digits set to 0.
            If CheckBox11.Checked = True Then
                cmd(3) = 0
                cmd(4) = 0
                cmd(5) = 0
                cmd(6) = 0
            End If
            invia_monpc(cmd, l_invio, n_seriale)
        End If
        ' epmenu.Timer1 was turned off in Load. It is turned back on when this handler runs to
        ' the end, and on closing.
        flag_oncomm = 0
        epmenu.Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' Runs the start handshake and then sends the frame, reporting the result through epmenu's
    ''' text and log. It does nothing when l_invio is 0.
    ''' </summary>
    Private Sub invia_monpc(cmd() As Byte, l_invio As Integer, n_seriale As Integer)
        If l_invio > 0 Then
            ' Configs 1 and 11 go through the mesh link. All other configs use the serial
            ' concentrator on line n_seriale.
            If vg_config_campi = 1 Or vg_config_campi = 11 Then
                ' The flag is reset before sending the single start byte 2. Otherwise an old value
                ' would end the wait at once.
                flag_scambio_concentratore = 0
                Dim cmd_invio_aa(0) As Byte
                cmd_invio_aa(0) = 2
                RMCmesh.sendMesh(cmd_invio_aa)
                Beep()
                Dim TimeOut As Integer = 0
                ' Waits in steps of 10 while DoEvents lets other handlers run. The loop ends only
                ' when something raises the flag, or after 400 rounds when the flag is forced to
                ' 99 and reported as no STX response.
                Do Until flag_scambio_concentratore > 0
                    System.Threading.Thread.Sleep(10)
                    Application.DoEvents()
                    TimeOut += 1
                    If TimeOut > 400 Then
                        flag_scambio_concentratore = 99
                    End If
                Loop
                Select Case flag_scambio_concentratore
                    Case Is = 99
                        epmenu.SetText(stringhe.Com_noresponse + " STX")
                        epmenu.Setlog(stringhe.Com_noresponse + " STX")
                    Case Is = 1
                        ' After a flag of 1, the flag is reset again so the monitor's reply can be
                        ' read from it after the delay bar. A value of 1 means OK, 2 means NO OK,
                        ' and anything else means no response.
                        flag_scambio_concentratore = 0
                        RMCmesh.sendMesh(cmd)
                        Dim p_delay As parametri_delay
                        p_delay.delay = 2000
                        U_Delay.crea_barra_delay(ProgressBar1, p_delay)
                        Application.DoEvents()
                        Select Case flag_scambio_concentratore
                            Case Is = 1
                                epmenu.SetText("MONITOR OK")
                                epmenu.Setlog("MONITOR OK")
                            Case Is = 2
                                epmenu.SetText("MONITOR NO OK")
                                epmenu.Setlog("MONITOR NO OK")
                            Case Else
                                epmenu.SetText(stringhe.Com_noresponse + " MONITOR")
                                epmenu.Setlog(stringhe.Com_noresponse + " MONITOR")
                        End Select
                    Case Else
                        epmenu.SetText(stringhe.Com_errore)
                        epmenu.Setlog(stringhe.Com_errore)

                End Select
            Else
                ' The serial path sends Chr(&H2) first through scambio_conc_new on the line chosen
                ' in Button1. The frame is sent only if that exchange leaves
                ' flag_scambio_concentratore at 1.
                Dim msg1 As String = Chr(&H2)
                Dim p_scambio1 As New parametri_scambio_conc_new
                p_scambio1.msg_da_spedire = msg1
                p_scambio1.n_seriale_1_o_2 = n_seriale
                Dim s_1 As New seriali
                s_1.seriale1 = _serialportDC1
                s_1.seriale2 = _serialportDC2

                scambio_conc_new(p_scambio1, s_1)
                If flag_scambio_concentratore = 1 Then
                    ' The frame and its answer go on the line that took the STX.
                    If n_seriale = 1 Then
                        _serialportDC1.Write(cmd, 0, l_invio)
                    Else
                        _serialportDC2.Write(cmd, 0, l_invio)
                    End If
                    Dim p As New Parametri_ACK_NACK
                    ' The wait for the reply defaults to 20000. analizza_ack_nack reads the reply
                    ' on the same line, drives ProgressBar1, and reports the positive or negative
                    ' text.
                    p.m_delay = 20000
                    If vg_config_campi = 1 Or vg_config_campi = 11 Then
                        p.m_delay = 2000
                    End If
                    p.messaggio_positivo = "MONITOR OK"
                    p.messaggio_negativo = "MONITOR NO-OK"
                    p.n_seriale_1_o_2 = n_seriale
                    p.barra_delay = ProgressBar1
                    Dim s As New seriali_analizza
                    s.seriale1 = _serialportDC1
                    s.seriale2 = _serialportDC2

                    analizza_ack_nack(p, s)
                End If
            End If


        End If

    End Sub

    ''' <summary>
    ''' Opens the same help topic that Load attaches to F1, using the same rule on vg_lingua and the
    ''' same check that the file exists.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If vg_lingua = 1 Then
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help" + "\" + "MultiPullHelp-ITA.chm")) Then
                Dim res As String = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_MONITOR_CAMPO_EP096M_RC_
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help" + "\" + "MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, res)

            End If
        Else
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help" + "\" + "MultiPullHelp-ENG.chm")) Then
                Dim res As String = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_RANGE_MONITOR_EP096M_PCRAS_
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help" + "\" + "MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, res)

            End If
        End If
    End Sub
    Private Sub F_T_MonPc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Turns epmenu.Timer1 back on, also when Button1 left early without reaching its own
        ' re-enable.
        epmenu.Timer1.Enabled = True
        MyBase.Dispose()
    End Sub
End Class
