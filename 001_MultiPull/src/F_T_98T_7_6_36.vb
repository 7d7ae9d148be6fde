' A Windows form that lets an operator fill six 8-character scoreboard rows for one field and send
' them, or a reset command, through RMCmesh or one of two serial ports. Three radio buttons pick
' the mode: rows built from tab_ep_nomi and tab_ep_risultati for the numbers in C_Mask1 and
' C_Mask2, rows taken from messages saved in tab_tab_098TBH36, or a reset of name and result
' zones. Each refresh first runs cancello_layout_tabellone, so text boxes and the six C_Piattelli
' controls never keep an earlier selection. Button11 turns the rows into a byte frame and passes
' it to invia_tab_36, which does a start-byte exchange and reads the outcome from the global
' flag_scambio_concentratore. epmenu.Timer1 is stopped while the form is open and restarted on
' closing.
Imports System.IO.Ports
Imports Resources.Master.Resources

Public Class F_T_98T_7_6_36

    ''' <summary>
    ''' Field index given by the caller. It picks which vg_campoN string is read and written, is
    ''' shown on Label3, and becomes the two-character field number that Button11 puts into each
    ''' frame.
    ''' </summary>
    Dim _indice_aggiuntivo As Integer = 0
    ''' <summary>
    ''' Saved messages as last read by carico_combo_messaggi. aggiorno_messaggio searches this
    ''' cached table rather than the database, so it sees only rows present at the last reload, in
    ''' the same order as ComboBox1's items.
    ''' </summary>
    Dim dt_messaggi As New DataTable()
    ''' <summary>
    ''' Both ports come from the constructor. They are used only on the non-mesh path of
    ''' invia_tab_36, for the start byte, the command bytes and the ACK wait.
    ''' </summary>
    Private _serialportDC1 As SerialPort
    Private _serialportDC2 As SerialPort

    ''' <summary>
    ''' InitializeComponent must run before any control is touched. The constructor only stores the
    ''' index and the two ports, and all control setup waits for the Load event.
    ''' </summary>
    Public Sub New(Indice_Aggiuntivo As Integer, SerialportDC1 As IO.Ports.SerialPort, SerialportDC21 As SerialPort)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        _indice_aggiuntivo = Indice_Aggiuntivo
        _serialportDC1 = SerialportDC1
        _serialportDC2 = SerialportDC21

    End Sub

    Private Sub F_T_98T_7_6_36_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Stopped here and restarted in FormClosing, so epmenu's timer does not run while this
        ' form is open.
        epmenu.Timer1.Enabled = False

        ProgressBar1.Visible = False

        Me.Icon = My.Resources.cerchi_new

        ' Immagine_Pulsante_Help receives the button's current width and height, so the help
        ' picture is produced at the button's size.
        Button5.Image = Immagine_Pulsante_Help(Button5.Width, Button5.Height)

        GroupBox1.Text = "        " + stringhe.Generic_Nomi
        Label1.Text = stringhe.Generic_Campo
        Label2.Text = stringhe.Generic_Batteria

        GroupBox3.Text = "        " + stringhe.Generic_Messaggi
        Button8.Text = stringhe.Generic_Nuovo
        Button9.Text = stringhe.Generic_Cancella
        Button10.Text = stringhe.Generic_Salva

        GroupBox7.Text = "        " + stringhe.Generic_Reset
        CheckBox6.Text = stringhe.Generic_Nomi + ": "
        CheckBox5.Text = stringhe.Generic_Risultati + ": "

        GroupBox6.Text = stringhe.Generic_Invio
        ' Label3 shows the constructor's field index, not the C_Mask1 value used for the database
        ' lookups.
        Label3.Text = stringhe.Generic_Campo + ": " & _indice_aggiuntivo
        Button11.Text = stringhe.Generic_Invio

        ToolTip1.SetToolTip(C_Mask1.MaskedTextBox1, stringhe.DC_Risult_load2)
        ToolTip1.SetToolTip(C_Mask2.MaskedTextBox1, stringhe.DC_Risult_load3)
        ToolTip1.SetToolTip(Button1, stringhe.F_Tabellone_load1)
        ToolTip1.SetToolTip(Button2, stringhe.F_Tabellone_load2)
        ToolTip1.SetToolTip(Button3, stringhe.F_Tabellone_load3)
        ToolTip1.SetToolTip(Button4, stringhe.F_Tabellone_load4)
        ToolTip1.SetToolTip(Button8, stringhe.F_Tabellone_load6)
        ToolTip1.SetToolTip(Button9, stringhe.F_Tabellone_load7)
        ToolTip1.SetToolTip(Button10, stringhe.F_Tabellone_load8)
        ToolTip1.SetToolTip(ComboBox1, stringhe.F_Tabellone_load9)
        ToolTip1.SetToolTip(CheckBox6, stringhe.F_Tabellone_load10)
        ToolTip1.SetToolTip(CheckBox5, stringhe.F_Tabellone_load11)
        ToolTip1.SetToolTip(Button11, stringhe.F_Tabellone_load12)
        ToolTip1.SetToolTip(PictureBox1, stringhe.F_Tabellone_load13)

        '-----------------------------------------------------------------------------
        '      HELP MANAGER
        '-----------------------------------------------------------------------------
        Select Case vg_lingua
            Case 1
                ' Language 1 wires F1 to the Italian .chm file and any other value to the English
                ' one, at a fixed topic id. When the file is absent, F1 gets no help target and
                ' nothing else changes.
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim helpTopicItemId As TopicIds_ita.HelpTopicIds_ita
                    helpTopicItemId = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TABELLONI_QUALIFICA_EP098TBH_7_6_36
                    HelpProvider1.SetHelpKeyword(Me, helpTopicItemId)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim helpTopicItemId As TopicIds_eng.HelpTopicIds_eng
                    helpTopicItemId = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_QUALIFICATION_SCOREBOARD_EP098TBH_7_6_36
                    HelpProvider1.SetHelpKeyword(Me, helpTopicItemId)
                End If
        End Select
        '---------------------------------------------------------------------
        '---------------------------------------------------------------------

        ComboBox1.Items.Clear()
        ' The combo is emptied first because carico_combo_messaggi only appends. Index Count - 1
        ' selects the last saved message, or -1 (no selection) when the table is empty.
        carico_combo_messaggi()
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1

        ' Both selectors start at 1, the lower bound that Button1 and Button3 also keep.
        C_Mask1.MaskedTextBox1.Text = 1
        C_Mask2.MaskedTextBox1.Text = 1

        ' This first refresh sees whatever radio state the designer left. The RadioButton1.Checked
        ' assignment below triggers RadioButton1_CheckedChanged, and so a second refresh, only if
        ' it actually changes the value.
        aggiorno_frame_abilitati()

        Me.Text = stringhe.Generic_Tabellone + " - EP098TBH 7-6-36"
        Label12.Text = stringhe.Generic_Tabellone + " - EP098TBH 7-6-36"

        GroupBox1.Enabled = True
        RadioButton1.Enabled = True
        RadioButton1.Checked = True

        ' Unchecking the other two radio buttons leaves the names and results group as the only
        ' active one when the form appears.
        RadioButton3.Checked = False
        RadioButton6.Checked = False

    End Sub

    ''' <summary>
    ''' Blanks the whole preview: the six row boxes, the six totals in TextBox13 to TextBox18, and
    ''' all six C_Piattelli controls. Each control receives piattelli_vuota and macchine_vuota with
    ''' discipline type 1 and abbreviation "---". Every loader calls this first, so anything a query
    ''' or message does not set shows empty.
    ''' </summary>
    Private Sub cancello_layout_tabellone()


        'Non mi serve fare tanto casino: cancello il contenuto delle textbox riga1, riga2, riga3, riga4, riga5, riga6

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""

        ' With the names and results mode active, TextBox7 to TextBox12 get the row numbers 1 to
        ' 6. In the message and reset modes they are left blank.
        If RadioButton1.Checked Then
            TextBox7.Text = "1"
            TextBox8.Text = "2"
            TextBox9.Text = "3"
            TextBox10.Text = "4"
            TextBox11.Text = "5"
            TextBox12.Text = "6"
        Else
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox9.Text = ""
            TextBox10.Text = ""
            TextBox11.Text = ""
            TextBox12.Text = ""
        End If

        TextBox13.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = ""
        TextBox17.Text = ""
        TextBox18.Text = ""

        Dim seq1 As String = piattelli_vuota
        Dim seq2 As String = piattelli_vuota
        Dim seq3 As String = piattelli_vuota
        Dim seq4 As String = piattelli_vuota
        Dim seq5 As String = piattelli_vuota
        Dim seq6 As String = piattelli_vuota
        Dim man1 As String = macchine_vuota
        Dim man2 As String = macchine_vuota
        Dim man3 As String = macchine_vuota
        Dim man4 As String = macchine_vuota
        Dim man5 As String = macchine_vuota
        Dim man6 As String = macchine_vuota

        Dim tipo_disciplina As Integer = 1
        Dim abbreviazione_disciplina As String = "---"

        ' One sequenza_piattelli instance serves all six controls. The discipline fields are set
        ' once, and only the sequence and machine strings change before each aggiorna_piattelli
        ' call.
        Dim par_sq As New sequenza_piattelli()

        par_sq.tipo_disciplina = tipo_disciplina
        par_sq.abbreviazione_disciplina = abbreviazione_disciplina
        par_sq.sequenza_generica = seq1
        par_sq.macchine_generica = man1
        C_Piattelli1.aggiorna_piattelli(par_sq)

        par_sq.sequenza_generica = seq2
        par_sq.macchine_generica = man2
        C_Piattelli2.aggiorna_piattelli(par_sq)

        par_sq.sequenza_generica = seq3
        par_sq.macchine_generica = man3
        C_Piattelli3.aggiorna_piattelli(par_sq)

        par_sq.sequenza_generica = seq4
        par_sq.macchine_generica = man4
        C_Piattelli4.aggiorna_piattelli(par_sq)

        par_sq.sequenza_generica = seq5
        par_sq.macchine_generica = man5
        C_Piattelli5.aggiorna_piattelli(par_sq)

        par_sq.sequenza_generica = seq6
        par_sq.macchine_generica = man6
        C_Piattelli6.aggiorna_piattelli(par_sq)


    End Sub

    Private Sub aggiorno_frame_abilitati()

        ' Enables the group whose radio button is checked, disables the other two, and reloads
        ' only that group's content. Because the layout is cleared first, the reset mode ends with
        ' an empty preview. Called from Load and from each radio handler.
        cancello_layout_tabellone()

        'aggiorno GroupRisultati
        If RadioButton1.Checked = False Then
            Button1.Enabled = False
            Button2.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            C_Mask1.Enabled = False
            C_Mask2.Enabled = False
            Label1.Enabled = False
            Label2.Enabled = False
        Else
            Button1.Enabled = True
            Button2.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            C_Mask1.Enabled = True
            C_Mask2.Enabled = True
            Label1.Enabled = True
            Label2.Enabled = True
            ' Database rows are fetched only when this group is active, so switching to it shows
            ' the current C_Mask1 and C_Mask2 selection.
            aggiorno_nomi_risultati()
        End If

        'aggiorno GroupMessaggi
        If RadioButton3.Checked = False Then
            Button8.Enabled = False
            Button9.Enabled = False
            Button10.Enabled = False
            ComboBox1.Enabled = False
        Else
            Button8.Enabled = True
            Button9.Enabled = True
            Button10.Enabled = True
            ComboBox1.Enabled = True
            ' Fills the rows from the message currently selected in ComboBox1.
            aggiorno_messaggio()
        End If

        'aggiorno GroupReset
        If RadioButton6.Checked = False Then
            CheckBox6.Enabled = False
            CheckBox5.Enabled = False
        Else
            CheckBox6.Enabled = True
            CheckBox5.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Reads the names row and the result rows matching C_Mask1 (n_campo) and C_Mask2 (batteria).
    ''' It fills TextBox1 to TextBox6 with row texts, the six C_Piattelli controls and the totals.
    ''' Only the first tab_ep_nomi row is used, and tab_ep_risultati rows are placed by their
    ''' posizione value. With no matches, the preview stays as cancello_layout_tabellone left it.
    ''' </summary>
    Private Sub aggiorno_nomi_risultati()

        Dim dt As New DataTable
        ' Val keeps only the leading number of the mask text, so only a numeric literal reaches
        ' the SQL: "3" gives n_campo=3 and empty text gives 0.
        dt = U_OpenDB.GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & Val(C_Mask1.MaskedTextBox1.Text) & " and batteria = " & Val(C_Mask2.MaskedTextBox1.Text))

        Dim dt2 As New DataTable
        dt2 = U_OpenDB.GetTable("SELECT * FROM tab_ep_risultati WHERE n_campo=" & Val(C_Mask1.MaskedTextBox1.Text) & " and batteria = " & Val(C_Mask2.MaskedTextBox1.Text))

        ' Cleared after both queries, so old rows disappear even when neither table returns
        ' anything.
        cancello_layout_tabellone()

        If dt.Rows.Count > 0 Then

            Dim bib1 As String = ""
            Dim bib2 As String = ""
            Dim bib3 As String = ""
            Dim bib4 As String = ""
            Dim bib5 As String = ""
            Dim bib6 As String = ""

            ' A null bib stays empty here and becomes "0000" in the padding below.
            If IsDBNull(dt.Rows(0)("bib1")) = False Then
                bib1 = dt.Rows(0)("bib1")
            End If

            If IsDBNull(dt.Rows(0)("bib2")) = False Then
                bib2 = dt.Rows(0)("bib2")
            End If

            If IsDBNull(dt.Rows(0)("bib3")) = False Then
                bib3 = dt.Rows(0)("bib3")
            End If

            If IsDBNull(dt.Rows(0)("bib4")) = False Then
                bib4 = dt.Rows(0)("bib4")
            End If

            If IsDBNull(dt.Rows(0)("bib5")) = False Then
                bib5 = dt.Rows(0)("bib5")
            End If

            If IsDBNull(dt.Rows(0)("bib6")) = False Then
                bib6 = dt.Rows(0)("bib6")
            End If

            ' Left-pads each bib to four characters with zeros: "7" becomes "0007" and "" becomes
            ' "0000". Values already four or more characters long are kept unchanged.
            Select Case bib1.Length
                Case 0
                    bib1 = "0000"
                Case 1
                    bib1 = "000" + bib1
                Case 2
                    bib1 = "00" + bib1
                Case 3
                    bib1 = "0" + bib1
                Case Else
            End Select

            Select Case bib2.Length
                Case 0
                    bib2 = "0000"
                Case 1
                    bib2 = "000" + bib2
                Case 2
                    bib2 = "00" + bib2
                Case 3
                    bib2 = "0" + bib2
                Case Else
            End Select

            Select Case bib3.Length
                Case 0
                    bib3 = "0000"
                Case 1
                    bib3 = "000" + bib3
                Case 2
                    bib3 = "00" + bib3
                Case 3
                    bib3 = "0" + bib3
                Case Else
            End Select

            Select Case bib4.Length
                Case 0
                    bib4 = "0000"
                Case 1
                    bib4 = "000" + bib4
                Case 2
                    bib4 = "00" + bib4
                Case 3
                    bib4 = "0" + bib4
                Case Else
            End Select

            Select Case bib5.Length
                Case 0
                    bib5 = "0000"
                Case 1
                    bib5 = "000" + bib5
                Case 2
                    bib5 = "00" + bib5
                Case 3
                    bib5 = "0" + bib5
                Case Else
            End Select

            Select Case bib6.Length
                Case 0
                    bib6 = "0000"
                Case 1
                    bib6 = "000" + bib6
                Case 2
                    bib6 = "00" + bib6
                Case 3
                    bib6 = "0" + bib6
                Case Else
            End Select


            ' Each name starts as eight spaces. A non-empty value gets those spaces appended and
            ' is cut to eight below, so "ABC" becomes "ABC" plus five spaces, while a null or
            ' empty name stays blank.
            Dim nome1 As String = Space(8)
            Dim nome2 As String = Space(8)
            Dim nome3 As String = Space(8)
            Dim nome4 As String = Space(8)
            Dim nome5 As String = Space(8)
            Dim nome6 As String = Space(8)

            If IsDBNull(dt.Rows(0)("nome1")) = False Then
                If dt.Rows(0)("nome1") <> "" Then
                    ' Every "?" stored in the name is displayed as an apostrophe.
                    nome1 = Replace(dt.Rows(0)("nome1"), "?", "'") + nome1
                End If
            End If

            If IsDBNull(dt.Rows(0)("nome2")) = False Then
                If dt.Rows(0)("nome2") <> "" Then
                    nome2 = Replace(dt.Rows(0)("nome2"), "?", "'") + nome2
                End If
            End If

            If IsDBNull(dt.Rows(0)("nome3")) = False Then
                If dt.Rows(0)("nome3") <> "" Then
                    nome3 = Replace(dt.Rows(0)("nome3"), "?", "'") + nome3
                End If
            End If

            If IsDBNull(dt.Rows(0)("nome4")) = False Then
                If dt.Rows(0)("nome4") <> "" Then
                    nome4 = Replace(dt.Rows(0)("nome4"), "?", "'") + nome4
                End If
            End If

            If IsDBNull(dt.Rows(0)("nome5")) = False Then
                If dt.Rows(0)("nome5") <> "" Then
                    nome5 = Replace(dt.Rows(0)("nome5"), "?", "'") + nome5
                End If
            End If

            If IsDBNull(dt.Rows(0)("nome6")) = False Then
                If dt.Rows(0)("nome6") <> "" Then
                    nome6 = Replace(dt.Rows(0)("nome6"), "?", "'") + nome6
                End If
            End If

            ' Mid(..., 1, 8) trims each name to exactly eight characters, the width of one row
            ' block in the frame Button11 builds.
            nome1 = Mid(nome1, 1, 8)
            nome2 = Mid(nome2, 1, 8)
            nome3 = Mid(nome3, 1, 8)
            nome4 = Mid(nome4, 1, 8)
            nome5 = Mid(nome5, 1, 8)
            nome6 = Mid(nome6, 1, 8)


            Dim bib1ris As String = "   "
            Dim bib2ris As String = "   "
            Dim bib3ris As String = "   "
            Dim bib4ris As String = "   "
            Dim bib5ris As String = "   "
            Dim bib6ris As String = "   "

            Dim naz1 As String = "   "
            Dim naz2 As String = "   "
            Dim naz3 As String = "   "
            Dim naz4 As String = "   "
            Dim naz5 As String = "   "
            Dim naz6 As String = "   "

            If IsDBNull(dt.Rows(0)("naz1")) = False Then
                naz1 = dt.Rows(0)("naz1")
            End If

            If IsDBNull(dt.Rows(0)("naz2")) = False Then
                naz2 = dt.Rows(0)("naz2")
            End If

            If IsDBNull(dt.Rows(0)("naz3")) = False Then
                naz3 = dt.Rows(0)("naz3")
            End If

            If IsDBNull(dt.Rows(0)("naz4")) = False Then
                naz4 = dt.Rows(0)("naz4")
            End If

            If IsDBNull(dt.Rows(0)("naz5")) = False Then
                naz5 = dt.Rows(0)("naz5")
            End If

            If IsDBNull(dt.Rows(0)("naz6")) = False Then
                naz6 = dt.Rows(0)("naz6")
            End If


            ' Only the naz text before the first "/" is kept. It is padded with three spaces and
            ' cut to three characters, so "ABC/DEF" gives "ABC", "X" gives "X" plus two spaces,
            ' and a null value gives three spaces.
            Dim wn1() As String = naz1.Split("/")
            Dim wn2() As String = naz2.Split("/")
            Dim wn3() As String = naz3.Split("/")
            Dim wn4() As String = naz4.Split("/")
            Dim wn5() As String = naz5.Split("/")
            Dim wn6() As String = naz6.Split("/")

            bib1ris = wn1(0) + bib1ris
            bib2ris = wn2(0) + bib2ris
            bib3ris = wn3(0) + bib3ris
            bib4ris = wn4(0) + bib4ris
            bib5ris = wn5(0) + bib5ris
            bib6ris = wn6(0) + bib6ris

            bib1ris = Mid(bib1ris, 1, 3)
            bib2ris = Mid(bib2ris, 1, 3)
            bib3ris = Mid(bib3ris, 1, 3)
            bib4ris = Mid(bib4ris, 1, 3)
            bib5ris = Mid(bib5ris, 1, 3)
            bib6ris = Mid(bib6ris, 1, 3)

            ' Character 4 of the vg_campoN string for this form's index picks the row format. A
            ' value equal to 0 gives bib, a space and the naz part (4+1+3 = 8 characters when bib
            ' is four long); anything else gives the eight-character name. An index outside 1 to 8
            ' leaves the rows blank.
            Select Case _indice_aggiuntivo
                Case 1
                    If Mid(vg_campo1, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 2
                    If Mid(vg_campo2, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 3
                    If Mid(vg_campo3, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 4
                    If Mid(vg_campo4, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 5
                    If Mid(vg_campo5, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 6
                    If Mid(vg_campo6, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 7
                    If Mid(vg_campo7, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
                Case 8
                    If Mid(vg_campo8, 4, 1) = 0 Then
                        TextBox1.Text = bib1 + " " + bib1ris
                        TextBox2.Text = bib2 + " " + bib2ris
                        TextBox3.Text = bib3 + " " + bib3ris
                        TextBox4.Text = bib4 + " " + bib4ris
                        TextBox5.Text = bib5 + " " + bib5ris
                        TextBox6.Text = bib6 + " " + bib6ris
                    Else
                        TextBox1.Text = nome1
                        TextBox2.Text = nome2
                        TextBox3.Text = nome3
                        TextBox4.Text = nome4
                        TextBox5.Text = nome5
                        TextBox6.Text = nome6
                    End If
            End Select


        End If


        'Risultati

        If dt2.Rows.Count > 0 Then

            ' Each position starts from the empty sequence and machine strings, so a posizione
            ' with no result row keeps the blank display.
            Dim seq1 As String = piattelli_vuota
            Dim seq2 As String = piattelli_vuota
            Dim seq3 As String = piattelli_vuota
            Dim seq4 As String = piattelli_vuota
            Dim seq5 As String = piattelli_vuota
            Dim seq6 As String = piattelli_vuota
            Dim man1 As String = macchine_vuota
            Dim man2 As String = macchine_vuota
            Dim man3 As String = macchine_vuota
            Dim man4 As String = macchine_vuota
            Dim man5 As String = macchine_vuota
            Dim man6 As String = macchine_vuota

            Dim tipo_disciplina As Integer = 1
            Dim abbreviazione_disciplina As String = "---"

            ' Example for the discipline code: rows for positions 2 and 3 with codes 5 and 7 give
            ' 5. A position 1 row overwrites the code whenever it is read, so a later one with
            ' code 9 sets 9.
            Dim codice As Integer = 0

            For i As Integer = 0 To dt2.Rows.Count - 1

                ' Rows whose posizione is not 1 to 6 match no Case and are ignored.
                Select Case dt2.Rows(i)("posizione")

                    Case 1
                        seq1 = dt2.Rows(i)("piattelli")
                        If Not IsDBNull(dt2.Rows(i)("macchine")) Then
                            man1 = dt2.Rows(i)("macchine")
                        End If
                        codice = dt2.Rows(i)("disciplina")

                    Case 2
                        seq2 = dt2.Rows(i)("piattelli")
                        If Not IsDBNull(dt2.Rows(i)("macchine")) Then
                            man2 = dt2.Rows(i)("macchine")
                        End If

                        If codice = 0 Then
                            codice = dt2.Rows(i)("disciplina")
                        End If

                    Case 3
                        seq3 = dt2.Rows(i)("piattelli")
                        If Not IsDBNull(dt2.Rows(i)("macchine")) Then
                            man3 = dt2.Rows(i)("macchine")
                        End If
                        If codice = 0 Then
                            codice = dt2.Rows(i)("disciplina")
                        End If

                    Case 4
                        seq4 = dt2.Rows(i)("piattelli")
                        If Not IsDBNull(dt2.Rows(i)("macchine")) Then
                            man4 = dt2.Rows(i)("macchine")
                        End If
                        If codice = 0 Then
                            codice = dt2.Rows(i)("disciplina")
                        End If

                    Case 5
                        seq5 = dt2.Rows(i)("piattelli")
                        If Not IsDBNull(dt2.Rows(i)("macchine")) Then
                            man5 = dt2.Rows(i)("macchine")
                        End If
                        If codice = 0 Then
                            codice = dt2.Rows(i)("disciplina")
                        End If

                    Case 6
                        seq6 = dt2.Rows(i)("piattelli")
                        If Not IsDBNull(dt2.Rows(i)("macchine")) Then
                            man6 = dt2.Rows(i)("macchine")
                        End If
                        If codice = 0 Then
                            codice = dt2.Rows(i)("disciplina")
                        End If

                End Select

            Next

            Dim dt_cod As New DataTable

            ' A code with no tab_codici row, including 0 when no result row set one, leaves the
            ' defaults: type 1 and "---".
            dt_cod = U_OpenDB.GetTable("SELECT * FROM tab_codici WHERE codice = " & codice)
            If dt_cod.Rows.Count > 0 Then

                tipo_disciplina = dt_cod.Rows(0)("flag_c")
                abbreviazione_disciplina = dt_cod.Rows(0)("descrizione")

            End If

            Dim par_sq As New sequenza_piattelli()

            par_sq.tipo_disciplina = tipo_disciplina
            par_sq.abbreviazione_disciplina = abbreviazione_disciplina
            par_sq.sequenza_generica = seq1
            par_sq.macchine_generica = man1
            C_Piattelli1.aggiorna_piattelli(par_sq)

            par_sq.sequenza_generica = seq2
            par_sq.macchine_generica = man2
            C_Piattelli2.aggiorna_piattelli(par_sq)

            par_sq.sequenza_generica = seq3
            par_sq.macchine_generica = man3
            C_Piattelli3.aggiorna_piattelli(par_sq)

            par_sq.sequenza_generica = seq4
            par_sq.macchine_generica = man4
            C_Piattelli4.aggiorna_piattelli(par_sq)

            par_sq.sequenza_generica = seq5
            par_sq.macchine_generica = man5
            C_Piattelli5.aggiorna_piattelli(par_sq)

            par_sq.sequenza_generica = seq6
            par_sq.macchine_generica = man6
            C_Piattelli6.aggiorna_piattelli(par_sq)

            Dim ztot1 As Integer = 0
            Dim ztot2 As Integer = 0
            Dim ztot3 As Integer = 0
            Dim ztot4 As Integer = 0
            Dim ztot5 As Integer = 0
            Dim ztot6 As Integer = 0

            ' Counts, for each position, how many of the first 50 sequence characters equal 1. For
            ' example, "1101" followed by zeros gives 3. The six counts go to TextBox13 to
            ' TextBox18.
            For c As Integer = 1 To 50

                If Mid(seq1, c, 1) = 1 Then
                    ztot1 = ztot1 + 1
                End If
                If Mid(seq2, c, 1) = 1 Then
                    ztot2 = ztot2 + 1
                End If
                If Mid(seq3, c, 1) = 1 Then
                    ztot3 = ztot3 + 1
                End If
                If Mid(seq4, c, 1) = 1 Then
                    ztot4 = ztot4 + 1
                End If
                If Mid(seq5, c, 1) = 1 Then
                    ztot5 = ztot5 + 1
                End If
                If Mid(seq6, c, 1) = 1 Then
                    ztot6 = ztot6 + 1
                End If

            Next

            TextBox13.Text = ztot1
            TextBox14.Text = ztot2
            TextBox15.Text = ztot3
            TextBox16.Text = ztot4
            TextBox17.Text = ztot5
            TextBox18.Text = ztot6

        End If

    End Sub

    ''' <summary>
    ''' Lowers the C_Mask1 value by one and reloads. At 1 the click does nothing.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If Val(C_Mask1.MaskedTextBox1.Text) > 1 Then
            C_Mask1.MaskedTextBox1.Text = Val(C_Mask1.MaskedTextBox1.Text) - 1
            aggiorno_nomi_risultati()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Raises the C_Mask1 value by one and reloads. At 8 the click does nothing.
        If Val(C_Mask1.MaskedTextBox1.Text) < 8 Then
            C_Mask1.MaskedTextBox1.Text = Val(C_Mask1.MaskedTextBox1.Text) + 1
            aggiorno_nomi_risultati()
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Lowers the C_Mask2 value by one and reloads. At 1 the click does nothing.
        If Val(C_Mask2.MaskedTextBox1.Text) > 1 Then
            C_Mask2.MaskedTextBox1.Text = Val(C_Mask2.MaskedTextBox1.Text) - 1
            aggiorno_nomi_risultati()
        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click


        ' Raises the C_Mask2 value on every click and reloads. No upper bound is checked here,
        ' unlike Button2.
        C_Mask2.MaskedTextBox1.Text = Val(C_Mask2.MaskedTextBox1.Text) + 1
        aggiorno_nomi_risultati()

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user picks, so the SelectedIndex assignments in
    ''' Load, Button8, Button9 and Button10 do not reload the rows.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox1.SelectionChangeCommitted

        aggiorno_messaggio()

    End Sub

    ''' <summary>
    ''' Deletes every saved message whose descrizione equals the selected item, with apostrophes
    ''' doubled for the SQL literal. It then reloads the list and selects the last entry, or nothing
    ''' when the list is now empty. The rows on screen are left as they were.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click


        Dim par_op_db As New U_OpenDB.parametri_operate_db()

        par_op_db.query_operate = "DELETE FROM tab_tab_098TBH36 WHERE descrizione='" & Replace(ComboBox1.SelectedItem, "'", "''") & "'"

        U_OpenDB.operate_db_multi(par_op_db)

        ComboBox1.Items.Clear()
        carico_combo_messaggi()
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1

    End Sub

    ''' <summary>
    ''' Adds the placeholder text stringhe.F_Tabellone_msg1 as an extra item, selects it and blanks
    ''' the rows. The item exists only in the list until Button10 stores it under whatever text the
    ''' combo shows then.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        ComboBox1.Items.Clear()
        carico_combo_messaggi()
        ComboBox1.Items.Add(stringhe.F_Tabellone_msg1)
        ComboBox1.SelectedIndex = ComboBox1.Items.Count - 1

        cancello_layout_tabellone()

    End Sub

    ''' <summary>
    ''' Saves by delete-then-insert on descrizione. A description saved twice keeps a single row
    ''' holding the latest six texts.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click


        Dim messaggio As String

        ' Captured before the list is rebuilt, so the loop at the end can find the saved entry
        ' again.
        messaggio = ComboBox1.Text

        Dim par_op_db As New U_OpenDB.parametri_operate_db()

        par_op_db.query_operate = "DELETE FROM tab_tab_098TBH36 WHERE descrizione='" + Replace(messaggio, "'", "''") + "'"

        U_OpenDB.operate_db_multi(par_op_db)

        Dim par_op_db_1 As New U_OpenDB.parametri_operate_db()

        ' Apostrophes in each value are doubled so they fit inside the quoted SQL literals. The
        ' row texts are stored as shown, without padding to eight.
        par_op_db_1.query_operate = "INSERT INTO tab_tab_098TBH36 (descrizione, riga1, riga2, riga3, riga4, riga5, riga6) " +
                                    "values ('" + Replace(ComboBox1.Text, "'", "''") + "', '" + Replace(TextBox1.Text, "'", "''") + "', '" + Replace(TextBox2.Text, "'", "''") + "', '" + Replace(TextBox3.Text, "'", "''") + _
                                     "', '" + Replace(TextBox4.Text, "'", "''") + "', '" + Replace(TextBox5.Text, "'", "''") + "', '" + Replace(TextBox6.Text, "'", "''") + "')"

        U_OpenDB.operate_db_multi(par_op_db_1)

        ComboBox1.Items.Clear()
        carico_combo_messaggi()

        'Riposiziono il combo sul messaggio appena salvato in database

        For a As Integer = 0 To ComboBox1.Items.Count - 1

            ' Walks the rebuilt list until the combo text equals the saved description. If none
            ' matches, the last item stays selected.
            ComboBox1.SelectedIndex = a

            If ComboBox1.Text = messaggio Then
                Exit Sub
            End If

        Next

    End Sub

    ''' <summary>
    ''' Clears the preview, then copies riga1 to riga6 of the first cached message whose descrizione
    ''' equals the selected item into TextBox1 to TextBox6. A null or empty column gives "" through
    ''' ToString and leaves its box blank. It depends on dt_messaggi, so carico_combo_messaggi must
    ''' have run first.
    ''' </summary>
    Private Sub aggiorno_messaggio()


        cancello_layout_tabellone()

        If dt_messaggi.Rows.Count > 0 Then

            ' DataTable.Select takes a filter expression, so apostrophes in the description are
            ' doubled here just as in the SQL statements.
            Dim foundRows As DataRow() = dt_messaggi.[Select]("descrizione='" & Replace(ComboBox1.SelectedItem, "'", "''") & "'")
            Dim rcm As Integer = foundRows.Count

            If rcm > 0 Then

                If foundRows(0)("riga1").ToString() <> "" Then
                    TextBox1.Text = foundRows(0)("riga1").ToString()
                End If

                If foundRows(0)("riga2").ToString() <> "" Then
                    TextBox2.Text = foundRows(0)("riga2").ToString()
                End If

                If foundRows(0)("riga3").ToString() <> "" Then
                    TextBox3.Text = foundRows(0)("riga3").ToString()
                End If

                If foundRows(0)("riga4").ToString() <> "" Then
                    TextBox4.Text = foundRows(0)("riga4").ToString()
                End If

                If foundRows(0)("riga5").ToString() <> "" Then
                    TextBox5.Text = foundRows(0)("riga5").ToString()
                End If

                If foundRows(0)("riga6").ToString() <> "" Then
                    TextBox6.Text = foundRows(0)("riga6").ToString()
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Replaces dt_messaggi with every row of tab_tab_098TBH36 and appends each descrizione to
    ''' ComboBox1 in row order. It does not clear the combo, so each caller clears it first; combo
    ''' indexes then match the table rows.
    ''' </summary>
    Private Sub carico_combo_messaggi()

        dt_messaggi = U_OpenDB.GetTable("SELECT * FROM tab_tab_098TBH36")

        If dt_messaggi.Rows.Count > 0 Then

            For i As Integer = 0 To dt_messaggi.Rows.Count - 1
                ComboBox1.Items.Add(dt_messaggi.Rows(i)("descrizione"))
            Next

        End If


    End Sub

    ''' <summary>
    ''' Each radio handler unchecks the other two when its own button becomes checked, then
    ''' refreshes. Those unchecks fire the other handlers too, so one click can run
    ''' aggiorno_frame_abilitati several times. The final run happens after all states are set.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        If RadioButton1.Checked = True Then
            RadioButton3.Checked = False
            RadioButton6.Checked = False
        End If

        aggiorno_frame_abilitati()

    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged

        If RadioButton3.Checked = True Then
            RadioButton1.Checked = False
            RadioButton6.Checked = False
        End If

        aggiorno_frame_abilitati()

    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged

        If RadioButton6.Checked = True Then
            RadioButton1.Checked = False
            RadioButton3.Checked = False
        End If

        aggiorno_frame_abilitati()

    End Sub

    ''' <summary>
    ''' Refuses to send when no mode is active, or when the reset mode has neither checkbox ticked.
    ''' Otherwise it reloads the configuration, derives the field number and controller from
    ''' vg_config_campi and _indice_aggiuntivo, builds a text or reset frame and hands it to
    ''' invia_tab_36.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        If RadioButton1.Checked = False And RadioButton3.Checked = False And _
            (RadioButton6.Checked = False Or (RadioButton6.Checked = True And CheckBox6.Checked = False _
                                              And CheckBox5.Checked = False)) Then

            MsgBox(stringhe.F_Tabellone_msg2, MsgBoxStyle.Information, "Multi-Pull")

        Else

            '*********************************************
            'Carico i parametri di configurazione da db
            '*********************************************

            ConfigHelper.aggiorna_tab_cfg(ConfigHelper.HT_cfg_system())

            Dim num_campo_tabellone As String
            ' n_campo_dc selects the port in invia_tab_36. It stays 1 except in configurations 2
            ' and 3 for higher field indexes.
            Dim n_campo_dc As Integer = 1

            '-----------------------------------------------------------
            'alla luce della nuova configurazione determino indici ecc..
            '-----------------------------------------------------------

            Select Case vg_config_campi

                Case 0
                    num_campo_tabellone = "0" & _indice_aggiuntivo

                ' Index 3 gives "03", and index 12 gives "1" followed by 12 - 10, which is "12".
                Case 1, 11
                    If _indice_aggiuntivo < 10 Then
                        num_campo_tabellone = "0" & _indice_aggiuntivo
                    Else
                        num_campo_tabellone = "1" & (_indice_aggiuntivo - 10)
                    End If

                Case 2
                    ' Fields 5 and above are grouped under the second field controller.
                    If _indice_aggiuntivo > 4 Then
                        n_campo_dc = 2
                    End If
                    num_campo_tabellone = "0" & _indice_aggiuntivo

                ' Example: index 5 gives "05" on controller 1, while index 8 gives "0" followed by
                ' 8 - 7, which is "01", on controller 2.
                Case 3
                    If _indice_aggiuntivo > 6 Then
                        n_campo_dc = 2
                    End If
                    If _indice_aggiuntivo < 7 Then
                        num_campo_tabellone = "0" & _indice_aggiuntivo
                    Else
                        num_campo_tabellone = "0" & (_indice_aggiuntivo - 7)
                    End If

            End Select

            Dim L_invio As Integer

            Dim w1 As String = Space(8)
            Dim w2 As String = Space(8)
            Dim w3 As String = Space(8)
            Dim w4 As String = Space(8)
            Dim w5 As String = Space(8)
            Dim w6 As String = Space(8)

            ' Padding with eight spaces and cutting to eight below means "AB" goes out as "AB"
            ' plus six spaces, and longer text loses everything past the eighth character.
            w1 = TextBox1.Text + Space(8)
            w2 = TextBox2.Text + Space(8)
            w3 = TextBox3.Text + Space(8)
            w4 = TextBox4.Text + Space(8)
            w5 = TextBox5.Text + Space(8)
            w6 = TextBox6.Text + Space(8)

            w1 = Mid(w1, 1, 8)
            w2 = Mid(w2, 1, 8)
            w3 = Mid(w3, 1, 8)
            w4 = Mid(w4, 1, 8)
            w5 = Mid(w5, 1, 8)
            w6 = Mid(w6, 1, 8)

            If RadioButton1.Checked = True Or RadioButton3.Checked = True Then

                'Modalita' Standard di test e messaggi

                Dim comando_txt_36(53) As Byte

                ' The text frame is 54 bytes long. Bytes 0 to 4 are the header, bytes 5 to 52 hold
                ' six 8-byte row blocks, and byte 53 closes the frame. L_invio = 54 sends all of
                ' it.
                comando_txt_36(0) = 9
                comando_txt_36(1) = 50
                ' The field number's characters are converted to Byte by value, not by character
                ' code: "0" becomes 0 and "3" becomes 3.
                comando_txt_36(2) = Mid(num_campo_tabellone, 1, 1)
                comando_txt_36(3) = Mid(num_campo_tabellone, 2, 1)
                comando_txt_36(4) = 48

                comando_txt_36(53) = 255

                L_invio = 54

                For k As Integer = 1 To 8
                    ' Character k of each padded row becomes its Asc code at offset k of that
                    ' row's block. Row 1 fills bytes 5 to 12 and row 6 fills bytes 45 to 52.
                    comando_txt_36(4 + k) = CByte(Asc(Mid(w1, k, 1)))
                    comando_txt_36(12 + k) = CByte(Asc(Mid(w2, k, 1)))
                    comando_txt_36(20 + k) = CByte(Asc(Mid(w3, k, 1)))
                    comando_txt_36(28 + k) = CByte(Asc(Mid(w4, k, 1)))
                    comando_txt_36(36 + k) = CByte(Asc(Mid(w5, k, 1)))
                    comando_txt_36(44 + k) = CByte(Asc(Mid(w6, k, 1)))
                Next

                'Invio messaggio 
                invia_tab_36(comando_txt_36, L_invio, n_campo_dc)
            End If

            If RadioButton6.Checked = True Then

                ' A reset frame uses bytes 0 to 4. The array has six elements, but L_invio = 5
                ' limits what is sent. Only byte 3 differs between the three checkbox
                ' combinations.
                Dim comando_txt_36(5) As Byte
                L_invio = 5

                If CheckBox6.Checked = True And CheckBox5.Checked = False Then

                    'Reset zona nomi
                    comando_txt_36(0) = 16
                    comando_txt_36(3) = 54
                    comando_txt_36(1) = Mid(num_campo_tabellone, 1, 1)
                    comando_txt_36(2) = Mid(num_campo_tabellone, 2, 1)
                    comando_txt_36(4) = 4

                End If

                If CheckBox6.Checked = False And CheckBox5.Checked = True Then

                    'Reset zona risultati
                    comando_txt_36(0) = 16
                    comando_txt_36(3) = 58
                    comando_txt_36(1) = Mid(num_campo_tabellone, 1, 1)
                    comando_txt_36(2) = Mid(num_campo_tabellone, 2, 1)
                    comando_txt_36(4) = 4

                End If

                If CheckBox6.Checked = False And CheckBox5.Checked = False Then

                    ' With neither box ticked, L_invio is 0 and invia_tab_36 sends nothing.
                    L_invio = 0
                End If

                If CheckBox6.Checked = True And CheckBox5.Checked = True Then

                    'Reset zona nomi e risultati
                    comando_txt_36(0) = 16
                    comando_txt_36(3) = 62
                    comando_txt_36(1) = Mid(num_campo_tabellone, 1, 1)
                    comando_txt_36(2) = Mid(num_campo_tabellone, 2, 1)
                    comando_txt_36(4) = 4

                End If

                invia_tab_36(comando_txt_36, L_invio, n_campo_dc)

            End If

            ' Turned back on because the non-mesh path of invia_tab_36 disables Button11 before
            ' its exchange. flag_oncomm is reset after each send attempt.
            Button11.Enabled = True
            flag_oncomm = 0

        End If

    End Sub

    ''' <summary>
    ''' Sends cmd in two steps: a start byte first, then, only if flag_scambio_concentratore reports
    ''' 1, the command followed by a wait for the reply. Configurations 1 and 11 go through RMCmesh,
    ''' and this method does its own waiting. Other configurations use _serialportDC1 or
    ''' _serialportDC2, chosen by n_seriale. An L_invio of 0 or less sends nothing.
    ''' </summary>
    Private Sub invia_tab_36(cmd As Byte(), L_invio As Integer, n_seriale As Integer)
        If L_invio > 0 Then
            If vg_config_campi = 1 Or vg_config_campi = 11 Then

                'modalità no-ic
                flag_scambio_concentratore = 0

                ' The flag was zeroed just before, so only a value set after this start byte can
                ' end the wait below.
                Dim send_cmd(0) As Byte

                send_cmd(0) = &H2

                RMCmesh.sendMesh(send_cmd)

                Beep()

                Dim c As Integer = 0

                ' Polls every 10 ms and calls DoEvents so pending events keep running. After 401
                ' passes, about four seconds plus event time, the flag is forced to 99 to mark
                ' that no answer came.
                While (flag_scambio_concentratore <= 0)
                    Threading.Thread.Sleep(10)
                    Application.DoEvents()
                    c += 1
                    If c > 400 Then
                        flag_scambio_concentratore = 99
                    End If
                End While

                ' 1 means the start byte was accepted and 99 is the timeout set above. Any other
                ' positive value is reported as a communication error.
                Select Case flag_scambio_concentratore

                    Case 99
                        epmenu.SetText(stringhe.Com_noresponse + " STX")
                        epmenu.Setlog(stringhe.Com_noresponse + " STX")

                    Case 1
                        'STX Ok, invio il comando e aspetto ACK

                        flag_scambio_concentratore = 0

                        RMCmesh.sendMesh(cmd)

                        Dim par_delay As New U_Delay.parametri_delay()

                        ' crea_barra_delay spends 2000 ms on ProgressBar1, and the flag is read
                        ' only afterwards: 1 is OK, 2 is NO OK, and any other value is no
                        ' response. n_seriale plays no part on this path.
                        par_delay.delay = 2000
                        U_Delay.crea_barra_delay(ProgressBar1, par_delay)

                        Application.DoEvents()

                        Select Case flag_scambio_concentratore

                            Case 1
                                epmenu.SetText("MESSAGE OK")
                                epmenu.Setlog("MESSAGE OK")
                            Case 2
                                epmenu.SetText("MESSAGE NO OK")
                                epmenu.Setlog("MESSAGE NO OK")
                            Case Else
                                epmenu.SetText(stringhe.Com_noresponse + " MESSAGE")
                                epmenu.Setlog(stringhe.Com_noresponse + " MESSAGE")
                        End Select

                    Case Else
                        epmenu.SetText(stringhe.Com_errore)
                        epmenu.Setlog(stringhe.Com_errore)

                End Select

            Else

                'modalità standard
                '===================================================================================================

                Dim cmL As String = Chr(2)

                ' Button11 stays disabled during the exchange and is switched back on by
                ' Button11_Click after this method returns.
                Button11.Enabled = False

                Dim par_scambio_conc_new As New U_Scambio_Conc_new.parametri_scambio_conc_new

                par_scambio_conc_new.msg_da_spedire = cmL

                ' This chooses the port for the opening byte. Controller 1 (n_seriale = 1) uses
                ' port 1. Everything else uses port 2.
                If n_seriale = 1 Then
                    par_scambio_conc_new.n_seriale_1_o_2 = 1
                Else
                    par_scambio_conc_new.n_seriale_1_o_2 = 2
                End If

                Dim seriali As New U_Scambio_Conc_new.seriali

                seriali.seriale1 = _serialportDC1
                seriali.seriale2 = _serialportDC2

                ' flag_scambio_concentratore is read right after this call, and only the value 1
                ' lets the command bytes go out.
                U_Scambio_Conc_new.scambio_conc_new(par_scambio_conc_new, seriali)

                'se lo STX va a buon fine invio il comando e aspetto ACK

                If flag_scambio_concentratore = 1 Then

                    ' The command port and the ACK port are chosen from n_seriale, like the
                    ' opening byte.
                    If n_seriale = 1 Then
                        ' Writes only the first L_invio bytes, so the sixth element of a reset
                        ' array is not sent.
                        _serialportDC1.Write(cmd, 0, L_invio)
                    Else
                        _serialportDC2.Write(cmd, 0, L_invio)
                    End If

                    Dim par_ACK_NACK As New U_analizza_ack_nack.Parametri_ACK_NACK()

                    ' The ACK check gets a 2000 ms delay, the two status texts, the same port
                    ' number as the command and ProgressBar1. Both ports are handed over, and
                    ' n_seriale_1_o_2 tells which one to use.
                    par_ACK_NACK.m_delay = 2000
                    par_ACK_NACK.messaggio_positivo = "MESSAGE OK"
                    par_ACK_NACK.messaggio_negativo = "MESSAGE NO-OK"

                    If n_seriale = 1 Then
                        par_ACK_NACK.n_seriale_1_o_2 = 1
                    Else
                        par_ACK_NACK.n_seriale_1_o_2 = 2
                    End If

                    par_ACK_NACK.barra_delay = ProgressBar1

                    Dim seriali_1 As New U_analizza_ack_nack.seriali_analizza

                    seriali_1.seriale1 = _serialportDC1
                    seriali_1.seriale2 = _serialportDC2

                    U_analizza_ack_nack.analizza_ack_nack(par_ACK_NACK, seriali_1)

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes "1" or "0" at character 9 of the vg_campoN string for this form's index, in place
    ''' through the Mid statement, so every reader of that global sees the change. The string must
    ''' already be at least 9 characters long. An index outside 1 to 8 changes nothing.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            Select Case _indice_aggiuntivo
                Case 1
                    Mid(vg_campo1, 9, 1) = 1
                Case 2
                    Mid(vg_campo2, 9, 1) = 1
                Case 3
                    Mid(vg_campo3, 9, 1) = 1
                Case 4
                    Mid(vg_campo4, 9, 1) = 1
                Case 5
                    Mid(vg_campo5, 9, 1) = 1
                Case 6
                    Mid(vg_campo6, 9, 1) = 1
                Case 7
                    Mid(vg_campo7, 9, 1) = 1
                Case 8
                    Mid(vg_campo8, 9, 1) = 1
            End Select

        Else
            Select Case _indice_aggiuntivo
                Case 1
                    Mid(vg_campo1, 9, 1) = 0
                Case 2
                    Mid(vg_campo2, 9, 1) = 0
                Case 3
                    Mid(vg_campo3, 9, 1) = 0
                Case 4
                    Mid(vg_campo4, 9, 1) = 0
                Case 5
                    Mid(vg_campo5, 9, 1) = 0
                Case 6
                    Mid(vg_campo6, 9, 1) = 0
                Case 7
                    Mid(vg_campo7, 9, 1) = 0
                Case 8
                    Mid(vg_campo8, 9, 1) = 0
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Same scheme as CheckBox2_CheckedChanged, but at character 10 of the vg_campoN string, so
    ''' that string must be at least 10 characters long.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged

        If CheckBox8.Checked = True Then
            Select Case _indice_aggiuntivo
                Case 1
                    Mid(vg_campo1, 10, 1) = 1
                Case 2
                    Mid(vg_campo2, 10, 1) = 1
                Case 3
                    Mid(vg_campo3, 10, 1) = 1
                Case 4
                    Mid(vg_campo4, 10, 1) = 1
                Case 5
                    Mid(vg_campo5, 10, 1) = 1
                Case 6
                    Mid(vg_campo6, 10, 1) = 1
                Case 7
                    Mid(vg_campo7, 10, 1) = 1
                Case 8
                    Mid(vg_campo8, 10, 1) = 1
            End Select

        Else
            Select Case _indice_aggiuntivo
                Case 1
                    Mid(vg_campo1, 10, 1) = 0
                Case 2
                    Mid(vg_campo2, 10, 1) = 0
                Case 3
                    Mid(vg_campo3, 10, 1) = 0
                Case 4
                    Mid(vg_campo4, 10, 1) = 0
                Case 5
                    Mid(vg_campo5, 10, 1) = 0
                Case 6
                    Mid(vg_campo6, 10, 1) = 0
                Case 7
                    Mid(vg_campo7, 10, 1) = 0
                Case 8
                    Mid(vg_campo8, 10, 1) = 0
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Opens the Italian help topic for language 1 and the English one otherwise. If the matching
    ''' .chm file is missing, the click does nothing.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        If vg_lingua = 1 Then
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then

                Dim helpTopicItemId As String
                ' Assigning the enum member to a String gives its numeric value as text, which
                ' ShowHelp then uses as the topic id.
                helpTopicItemId = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_TABELLONI_QUALIFICA_EP098TBH_7_6_36

                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, helpTopicItemId)

                Exit Sub

            End If
        Else
            If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                Dim helpTopicItemId As String
                helpTopicItemId = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_QUALIFICATION_SCOREBOARD_EP098TBH_7_6_36

                Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, helpTopicItemId)

                Exit Sub

            End If

        End If
    End Sub

    ''' <summary>
    ''' Restarts the epmenu timer stopped in Load, then disposes the form, so a closed instance
    ''' cannot be shown again.
    ''' </summary>
    Private Sub F_T_98T_7_6_36_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        epmenu.Timer1.Enabled = True
        Me.Dispose()
    End Sub

End Class
