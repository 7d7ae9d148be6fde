''' <summary>
''' Edits the Compak schemes stored in table tab_schemi_compak. Each scheme has a round count and
''' five stand controls per round, Compak_sel1 to Compak_sel25, grouped five to a round. On load the
''' form sets its captions, wires F1 help to a CHM file chosen by vg_lingua, sets the round count to
''' 4 and NumericUpDown4 to 2, then shows scheme 1 through carico_schema. carico_schema splits each
''' round's five text columns into two-digit fields, one per stand, through aggiorna_giro.
''' Button2_Click reverses this, packing each stand's combo box SelectedIndex values into the same
''' fields before an UPDATE or INSERT keyed on NumericUpDown1.
''' </summary>
Public Class Chip_Compak

    Private Sub Compak_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "Compak Sporting Design"

        Me.Icon = My.Resources.cerchi_new


        ' The help button's picture is built by Immagine_Pulsante_Help from the button's current
        ' width and height, so a size change of Button4 in the designer is reflected in the image
        ' without changing this line.
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)


        ' Every caption below comes from the stringhe resource class, so the text follows the
        ' culture the resources resolve to; only the numbers 1 to 5 are appended here as literals
        ' after a space.
        Label1.Text = Resources.Master.Resources.stringhe.Generic_Schema

        Label19.Text = Resources.Master.Resources.stringhe.Generic_Giri
        Label5.Text = Resources.Master.Resources.stringhe.Generic_Piattelli
        CheckBox1.Text = Resources.Master.Resources.stringhe.Custom_delay

        ' Label8 to Label12 get the Generic_Pedana text numbered 1 to 5, and Label3 with Label61
        ' to Label64 get Generic_Giro numbered 1 to 5; Label63 and Label64 are the labels that
        ' aggiorno_round_stand later disables together with the controls of rounds 4 and 5.
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Pedana + " 1"
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Pedana + " 2"
        Label10.Text = Resources.Master.Resources.stringhe.Generic_Pedana + " 3"
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Pedana + " 4"
        Label12.Text = Resources.Master.Resources.stringhe.Generic_Pedana + " 5"

        Label3.Text = Resources.Master.Resources.stringhe.Generic_Giro + " 1"
        Label61.Text = Resources.Master.Resources.stringhe.Generic_Giro + " 2"
        Label62.Text = Resources.Master.Resources.stringhe.Generic_Giro + " 3"
        Label63.Text = Resources.Master.Resources.stringhe.Generic_Giro + " 4"
        Label64.Text = Resources.Master.Resources.stringhe.Generic_Giro + " 5"
        Button2.Text = Resources.Master.Resources.stringhe.Generic_Salva

        ' A vg_lingua of 1 selects the ITA help file and topic enum, and every other value falls
        ' through to the ENG file. In both branches the provider is configured only when the file
        ' is present under the Help folder of the application base directory, so a missing file
        ' leaves F1 help unset instead of raising an error.
        Select Case vg_lingua

            Case 1

                ' IO.Path.Combine is given a single string that is already concatenated, so it
                ' returns that string unchanged; the path is the base directory followed by the
                ' relative Help file name.
                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId) ' This line it's so important to show help topic specific 
                    ' SetHelpKeyword takes a String, so VB converts the enum value to its numeric
                    ' text, which is the form the TopicId navigator set on the previous line reads
                    ' as a topic id inside the CHM.
                    Dim help_text_const_topic_aux As HelpTopicIds_ita = HelpTopicIds_ita.IDH_TOPIC_SCHEMI_COMPAK
                    HelpProvider1.SetHelpKeyword(Me, help_text_const_topic_aux)
                End If

            Case Else

                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId) ' This line it's so important to show help topic specific
                    Dim help_text_const_topic_aux As HelpTopicIds_eng = HelpTopicIds_eng.IDH_TOPIC_COMPAK_SCHEMES
                    HelpProvider1.SetHelpKeyword(Me, help_text_const_topic_aux)
                End If

        End Select


        ' Setting Value raises ValueChanged only when the value actually changes, so
        ' aggiorno_round_stand is also called directly; this applies the enabled state of rounds 4
        ' and 5 even when the designer already holds 4.
        NumericUpDown3.Value = 4
        aggiorno_round_stand(NumericUpDown3.Value)


        ' NumericUpDown4 follows the same pattern: the explicit aggiorno_tiri call applies the
        ' visibility of Compak_sel1's extra controls even if the control already shows 2 and no
        ' ValueChanged event fires.
        NumericUpDown4.Value = 2
        aggiorno_tiri(NumericUpDown4.Value)


        'inizializzo
        'il primo lo leggo dal database
        carico_schema(1)

    End Sub

    ''' <summary>
    ''' Shows the scheme of that code on the grid: scheme 1 at the start, the one chosen in
    ''' SportingSelect afterwards.
    ''' </summary>
    Friend Sub carico_schema(ByVal codice As Integer)

        ' codice is an Integer, so the concatenated WHERE clause holds a plain number. Only the
        ' first returned row is used below, so if codice repeats, the row shown is whichever one
        ' the database returns first.
        Dim dt As DataTable = GetTable("SELECT * FROM tab_schemi_compak WHERE codice=" & codice)

        ' If no row exists for the scheme, or its rounds were never laid out here (a scheme loaded
        ' from Compak.csv has no n_giri), the else branch shows an empty grid with 4 rounds instead
        ' of failing.
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0).Item("n_giri")) Then

            ' This applies the stored round count to NumericUpDown3 and to the grid's enabled state.
            NumericUpDown3.Value = dt.Rows(0).Item("n_giri")
            ' Assigning NumericUpDown3.Value fires ValueChanged only when the count differs; this
            ' direct call covers a stored count equal to the one on screen. A stored n_giri
            ' outside the control's Minimum to Maximum range makes the assignment just above throw
            ' ArgumentOutOfRangeException before this line runs.
            aggiorno_round_stand(dt.Rows(0).Item("n_giri"))

            ' Rounds 1 to 3 are read from their columns whatever n_giri holds, since every round
            ' count handled here includes them.
            aggiorna_giro(1, dt.Rows(0).Item("giro1piatt1"), dt.Rows(0).Item("giro1piatt2"), dt.Rows(0).Item("giro1delay1"), dt.Rows(0).Item("giro1delay2"), dt.Rows(0).Item("giro1delayafter"))
            aggiorna_giro(2, dt.Rows(0).Item("giro2piatt1"), dt.Rows(0).Item("giro2piatt2"), dt.Rows(0).Item("giro2delay1"), dt.Rows(0).Item("giro2delay2"), dt.Rows(0).Item("giro2delayafter"))
            aggiorna_giro(3, dt.Rows(0).Item("giro3piatt1"), dt.Rows(0).Item("giro3piatt2"), dt.Rows(0).Item("giro3delay1"), dt.Rows(0).Item("giro3delay2"), dt.Rows(0).Item("giro3delayafter"))


            ' The columns of rounds 4 and 5 are read only when n_giri covers them; otherwise those
            ' stands are reset to zero strings, so values left on screen by a previously shown
            ' scheme do not remain. For example, n_giri 3 clears both rounds, 4 clears only round
            ' 5, and any other value loads both rounds from the row.
            Select Case dt.Rows(0).Item("n_giri")

                Case 3
                    ' Ten zeros make five two-digit fields of 00, so each of the five values of
                    ' every stand in the round becomes 0.
                    aggiorna_giro(4, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
                    aggiorna_giro(5, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
                Case 4
                    aggiorna_giro(4, dt.Rows(0).Item("giro4piatt1"), dt.Rows(0).Item("giro4piatt2"), dt.Rows(0).Item("giro4delay1"), dt.Rows(0).Item("giro4delay2"), dt.Rows(0).Item("giro4delayafter"))
                    aggiorna_giro(5, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
                Case Else
                    ' Case Else takes 5 and also any other stored count, so those also read the
                    ' round 4 and 5 columns.
                    aggiorna_giro(4, dt.Rows(0).Item("giro4piatt1"), dt.Rows(0).Item("giro4piatt2"), dt.Rows(0).Item("giro4delay1"), dt.Rows(0).Item("giro4delay2"), dt.Rows(0).Item("giro4delayafter"))
                    aggiorna_giro(5, dt.Rows(0).Item("giro5piatt1"), dt.Rows(0).Item("giro5piatt2"), dt.Rows(0).Item("giro5delay1"), dt.Rows(0).Item("giro5delay2"), dt.Rows(0).Item("giro5delayafter"))
            End Select
        Else
            ' Round 5 is zeroed too, although 4 rounds leave it disabled, because Button2_Click
            ' reads disabled rounds as well; without this, the previous scheme's round 5 values
            ' would be written into the next save.
            NumericUpDown3.Value = 4
            aggiorno_round_stand(4)
            aggiorna_giro(1, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
            aggiorna_giro(2, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
            aggiorna_giro(3, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
            aggiorna_giro(4, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
            aggiorna_giro(5, "0000000000", "0000000000", "0000000000", "0000000000", "0000000000")
        End If

    End Sub

    ''' <summary>
    ''' Only rounds 4 and 5 are ever enabled or disabled here; rounds 1 to 3 are never touched and
    ''' stay as the designer left them. Each round's label and its five stand controls are switched
    ''' together. A count other than 3, 4 or 5 matches no case and leaves the current state
    ''' unchanged. Disabling only blocks editing: the controls keep the values they show.
    ''' </summary>
    Private Sub aggiorno_round_stand(ByVal n_giri As Integer)

        Select Case n_giri

            Case 3


                Label63.Enabled = False
                Compak_sel16.Enabled = False
                Compak_sel17.Enabled = False
                Compak_sel18.Enabled = False
                Compak_sel19.Enabled = False
                Compak_sel20.Enabled = False

                Label64.Enabled = False
                Compak_sel21.Enabled = False
                Compak_sel22.Enabled = False
                Compak_sel23.Enabled = False
                Compak_sel24.Enabled = False
                Compak_sel25.Enabled = False


            Case 4

                Label63.Enabled = True
                Compak_sel16.Enabled = True
                Compak_sel17.Enabled = True
                Compak_sel18.Enabled = True
                Compak_sel19.Enabled = True
                Compak_sel20.Enabled = True

                ' Four rounds enable round 4 and keep round 5 disabled. Each case sets both rows
                ' in full, so moving between counts in any order gives the same final state for a
                ' given count.
                Label64.Enabled = False
                Compak_sel21.Enabled = False
                Compak_sel22.Enabled = False
                Compak_sel23.Enabled = False
                Compak_sel24.Enabled = False
                Compak_sel25.Enabled = False

            Case 5


                Label63.Enabled = True
                Compak_sel16.Enabled = True
                Compak_sel17.Enabled = True
                Compak_sel18.Enabled = True
                Compak_sel19.Enabled = True
                Compak_sel20.Enabled = True

                Label64.Enabled = True
                Compak_sel21.Enabled = True
                Compak_sel22.Enabled = True
                Compak_sel23.Enabled = True
                Compak_sel24.Enabled = True
                Compak_sel25.Enabled = True



        End Select
    End Sub

    ''' <summary>
    ''' Fills the five stand controls of round n_giro from five 10-character strings. In each
    ''' string, the field for the k-th stand of the round starts at position 2k-1, and the control
    ''' is Compak_sel number 5*(n_giro-1)+k. For example, n_giro 2 with giropiatt1 '0312000507'
    ''' gives Compak_sel6 to Compak_sel10 the first arguments 3, 12, 0, 5 and 7. An n_giro outside 1
    ''' to 5 matches no case and changes nothing.
    ''' </summary>
    Private Sub aggiorna_giro(ByVal n_giro As Integer, ByVal giropiatt1 As String, ByVal giropiatt2 As String, ByVal girodelay1 As String, ByVal girodelay2 As String, ByVal girodelayafter As String)

        Select Case n_giro


            Case 1

                ' Mid returns an empty or shortened piece when the string is shorter than the
                ' field, and Val of that is 0, so a short string leaves the missing stands at 0.
                ' The argument order (piatt1, piatt2, delay1, delay2, delayafter) must match what
                ' Button2_Click reads back: piatt1 comes from ComboBox1, piatt2 from ComboBox3,
                ' delay1 from ComboBox2, delay2 from ComboBox4 and delayafter from ComboBox7.
                Compak_sel1.aggiorna_compak_singolo(Val(Mid(giropiatt1, 1, 2)), Val(Mid(giropiatt2, 1, 2)), Val(Mid(girodelay1, 1, 2)), Val(Mid(girodelay2, 1, 2)), Val(Mid(girodelayafter, 1, 2)))
                ' Positions 3, 5, 7 and 9 pick the second to fifth two-digit fields. Val reads
                ' leading digits, so '07' gives 7, and a field that is not all digits, such as
                ' '0-', gives 0.
                Compak_sel2.aggiorna_compak_singolo(Val(Mid(giropiatt1, 3, 2)), Val(Mid(giropiatt2, 3, 2)), Val(Mid(girodelay1, 3, 2)), Val(Mid(girodelay2, 3, 2)), Val(Mid(girodelayafter, 3, 2)))
                Compak_sel3.aggiorna_compak_singolo(Val(Mid(giropiatt1, 5, 2)), Val(Mid(giropiatt2, 5, 2)), Val(Mid(girodelay1, 5, 2)), Val(Mid(girodelay2, 5, 2)), Val(Mid(girodelayafter, 5, 2)))
                Compak_sel4.aggiorna_compak_singolo(Val(Mid(giropiatt1, 7, 2)), Val(Mid(giropiatt2, 7, 2)), Val(Mid(girodelay1, 7, 2)), Val(Mid(girodelay2, 7, 2)), Val(Mid(girodelayafter, 7, 2)))
                Compak_sel5.aggiorna_compak_singolo(Val(Mid(giropiatt1, 9, 2)), Val(Mid(giropiatt2, 9, 2)), Val(Mid(girodelay1, 9, 2)), Val(Mid(girodelay2, 9, 2)), Val(Mid(girodelayafter, 9, 2)))

            Case 2

                ' Round 2 repeats the same positions on the next five controls, Compak_sel6 to
                ' Compak_sel10; each later round moves on by five controls in the same way.
                Compak_sel6.aggiorna_compak_singolo(Val(Mid(giropiatt1, 1, 2)), Val(Mid(giropiatt2, 1, 2)), Val(Mid(girodelay1, 1, 2)), Val(Mid(girodelay2, 1, 2)), Val(Mid(girodelayafter, 1, 2)))
                Compak_sel7.aggiorna_compak_singolo(Val(Mid(giropiatt1, 3, 2)), Val(Mid(giropiatt2, 3, 2)), Val(Mid(girodelay1, 3, 2)), Val(Mid(girodelay2, 3, 2)), Val(Mid(girodelayafter, 3, 2)))
                Compak_sel8.aggiorna_compak_singolo(Val(Mid(giropiatt1, 5, 2)), Val(Mid(giropiatt2, 5, 2)), Val(Mid(girodelay1, 5, 2)), Val(Mid(girodelay2, 5, 2)), Val(Mid(girodelayafter, 5, 2)))
                Compak_sel9.aggiorna_compak_singolo(Val(Mid(giropiatt1, 7, 2)), Val(Mid(giropiatt2, 7, 2)), Val(Mid(girodelay1, 7, 2)), Val(Mid(girodelay2, 7, 2)), Val(Mid(girodelayafter, 7, 2)))
                Compak_sel10.aggiorna_compak_singolo(Val(Mid(giropiatt1, 9, 2)), Val(Mid(giropiatt2, 9, 2)), Val(Mid(girodelay1, 9, 2)), Val(Mid(girodelay2, 9, 2)), Val(Mid(girodelayafter, 9, 2)))

            Case 3

                Compak_sel11.aggiorna_compak_singolo(Val(Mid(giropiatt1, 1, 2)), Val(Mid(giropiatt2, 1, 2)), Val(Mid(girodelay1, 1, 2)), Val(Mid(girodelay2, 1, 2)), Val(Mid(girodelayafter, 1, 2)))
                Compak_sel12.aggiorna_compak_singolo(Val(Mid(giropiatt1, 3, 2)), Val(Mid(giropiatt2, 3, 2)), Val(Mid(girodelay1, 3, 2)), Val(Mid(girodelay2, 3, 2)), Val(Mid(girodelayafter, 3, 2)))
                Compak_sel13.aggiorna_compak_singolo(Val(Mid(giropiatt1, 5, 2)), Val(Mid(giropiatt2, 5, 2)), Val(Mid(girodelay1, 5, 2)), Val(Mid(girodelay2, 5, 2)), Val(Mid(girodelayafter, 5, 2)))
                Compak_sel14.aggiorna_compak_singolo(Val(Mid(giropiatt1, 7, 2)), Val(Mid(giropiatt2, 7, 2)), Val(Mid(girodelay1, 7, 2)), Val(Mid(girodelay2, 7, 2)), Val(Mid(girodelayafter, 7, 2)))
                Compak_sel15.aggiorna_compak_singolo(Val(Mid(giropiatt1, 9, 2)), Val(Mid(giropiatt2, 9, 2)), Val(Mid(girodelay1, 9, 2)), Val(Mid(girodelay2, 9, 2)), Val(Mid(girodelayafter, 9, 2)))

            Case 4

                ' Rounds 4 and 5 are filled even when aggiorno_round_stand has disabled them.
                ' carico_schema passes zero strings for rounds beyond n_giri, so disabled stands
                ' show 0.
                Compak_sel16.aggiorna_compak_singolo(Val(Mid(giropiatt1, 1, 2)), Val(Mid(giropiatt2, 1, 2)), Val(Mid(girodelay1, 1, 2)), Val(Mid(girodelay2, 1, 2)), Val(Mid(girodelayafter, 1, 2)))
                Compak_sel17.aggiorna_compak_singolo(Val(Mid(giropiatt1, 3, 2)), Val(Mid(giropiatt2, 3, 2)), Val(Mid(girodelay1, 3, 2)), Val(Mid(girodelay2, 3, 2)), Val(Mid(girodelayafter, 3, 2)))
                Compak_sel18.aggiorna_compak_singolo(Val(Mid(giropiatt1, 5, 2)), Val(Mid(giropiatt2, 5, 2)), Val(Mid(girodelay1, 5, 2)), Val(Mid(girodelay2, 5, 2)), Val(Mid(girodelayafter, 5, 2)))
                Compak_sel19.aggiorna_compak_singolo(Val(Mid(giropiatt1, 7, 2)), Val(Mid(giropiatt2, 7, 2)), Val(Mid(girodelay1, 7, 2)), Val(Mid(girodelay2, 7, 2)), Val(Mid(girodelayafter, 7, 2)))
                Compak_sel20.aggiorna_compak_singolo(Val(Mid(giropiatt1, 9, 2)), Val(Mid(giropiatt2, 9, 2)), Val(Mid(girodelay1, 9, 2)), Val(Mid(girodelay2, 9, 2)), Val(Mid(girodelayafter, 9, 2)))

            Case 5

                Compak_sel21.aggiorna_compak_singolo(Val(Mid(giropiatt1, 1, 2)), Val(Mid(giropiatt2, 1, 2)), Val(Mid(girodelay1, 1, 2)), Val(Mid(girodelay2, 1, 2)), Val(Mid(girodelayafter, 1, 2)))
                Compak_sel22.aggiorna_compak_singolo(Val(Mid(giropiatt1, 3, 2)), Val(Mid(giropiatt2, 3, 2)), Val(Mid(girodelay1, 3, 2)), Val(Mid(girodelay2, 3, 2)), Val(Mid(girodelayafter, 3, 2)))
                Compak_sel23.aggiorna_compak_singolo(Val(Mid(giropiatt1, 5, 2)), Val(Mid(giropiatt2, 5, 2)), Val(Mid(girodelay1, 5, 2)), Val(Mid(girodelay2, 5, 2)), Val(Mid(girodelayafter, 5, 2)))
                Compak_sel24.aggiorna_compak_singolo(Val(Mid(giropiatt1, 7, 2)), Val(Mid(giropiatt2, 7, 2)), Val(Mid(girodelay1, 7, 2)), Val(Mid(girodelay2, 7, 2)), Val(Mid(girodelayafter, 7, 2)))
                Compak_sel25.aggiorna_compak_singolo(Val(Mid(giropiatt1, 9, 2)), Val(Mid(giropiatt2, 9, 2)), Val(Mid(girodelay1, 9, 2)), Val(Mid(girodelay2, 9, 2)), Val(Mid(girodelayafter, 9, 2)))

        End Select


    End Sub

    ''' <summary>
    ''' Shows or hides ComboBox5, ComboBox6 and Label1 of Compak_sel1 only; the other 24 stand
    ''' controls are never touched here. A value of 2 hides them and any other value shows them.
    ''' Button2_Click reads only ComboBox1, 2, 3, 4 and 7, so these two combo boxes are not stored.
    ''' </summary>
    Private Sub aggiorno_tiri(ByVal tiri As Integer)

        If tiri = 2 Then
            Compak_sel1.ComboBox5.Visible = False
            Compak_sel1.ComboBox6.Visible = False
            Compak_sel1.Label1.Visible = False
            ' Refresh repaints the form at once after hiding, so the area the hidden controls
            ' covered is redrawn immediately; the show branch makes no such call.
            Me.Refresh()
        Else
            Compak_sel1.ComboBox5.Visible = True
            Compak_sel1.ComboBox6.Visible = True
            Compak_sel1.Label1.Visible = True

        End If

    End Sub

    Private Sub NumericUpDown3_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown3.ValueChanged
        ' Value is a Decimal and the parameter is an Integer, so the value is converted on the
        ' call; a whole value such as 5D becomes 5.
        aggiorno_round_stand(NumericUpDown3.Value)
    End Sub
    Private Sub NumericUpDown4_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown4.ValueChanged
        ' Fires on every user change of NumericUpDown4, and also on the assignment in Compak_Load
        ' when that changes the value, so aggiorno_tiri can run twice during load.
        aggiorno_tiri(NumericUpDown4.Value)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' appo_num, which is declared outside this class, is set just before the dialog opens.
        ' ShowDialog blocks until SportingSelect closes, and this method itself does not reload
        ' the grid afterwards.
        appo_num = 1
        SportingSelect.ShowDialog()

    End Sub

    ''' <summary>
    ''' Saves the round count and all 25 stand controls under the code in NumericUpDown1. If a row
    ''' with that code exists it is updated, otherwise a new one is inserted. Rounds disabled by the
    ''' round count are still read from their controls and saved.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Every field starts as ten zeros, five two-digit fields of 00, so each string keeps
        ' exactly 10 characters: the Mid statements below only overwrite characters in place and
        ' never change a string's length.
        Dim giro1piatt1 As String = "0000000000"
        Dim giro1piatt2 As String = "0000000000"
        Dim giro1delay1 As String = "0000000000"
        Dim giro1delay2 As String = "0000000000"
        Dim giro1delayafter As String = "0000000000"

        Dim giro2piatt1 As String = "0000000000"
        Dim giro2piatt2 As String = "0000000000"
        Dim giro2delay1 As String = "0000000000"
        Dim giro2delay2 As String = "0000000000"
        Dim giro2delayafter As String = "0000000000"

        Dim giro3piatt1 As String = "0000000000"
        Dim giro3piatt2 As String = "0000000000"
        Dim giro3delay1 As String = "0000000000"
        Dim giro3delay2 As String = "0000000000"
        Dim giro3delayafter As String = "0000000000"

        Dim giro4piatt1 As String = "0000000000"
        Dim giro4piatt2 As String = "0000000000"
        Dim giro4delay1 As String = "0000000000"
        Dim giro4delay2 As String = "0000000000"
        Dim giro4delayafter As String = "0000000000"

        Dim giro5piatt1 As String = "0000000000"
        Dim giro5piatt2 As String = "0000000000"
        Dim giro5delay1 As String = "0000000000"
        Dim giro5delay2 As String = "0000000000"
        Dim giro5delayafter As String = "0000000000"

        'GIRO 1
        If Compak_sel1.ComboBox1.SelectedIndex < 10 Then
            ' A SelectedIndex below 10 gets a leading 0 so it fills both characters: 7 becomes
            ' '07'. From 10 up it is written as it is: 12 stays '12'. The Mid statement writes at
            ' most two characters, so 123 is stored as '12'. With nothing selected, SelectedIndex
            ' is -1, which is below 10, so '0-1' is built and only '0-' is written; carico_schema
            ' later reads that field as 0 through Val.
            Mid(giro1piatt1, 1, 2) = "0" & Compak_sel1.ComboBox1.SelectedIndex
        Else
            Mid(giro1piatt1, 1, 2) = Compak_sel1.ComboBox1.SelectedIndex
        End If

        ' Stand 2 of the round goes to position 3, stand 3 to 5, stand 4 to 7 and stand 5 to 9.
        ' These are the offsets aggiorna_giro reads, so a value saved from Compak_sel2 returns to
        ' Compak_sel2 on the next load.
        If Compak_sel2.ComboBox1.SelectedIndex < 10 Then
            Mid(giro1piatt1, 3, 2) = "0" & Compak_sel2.ComboBox1.SelectedIndex
        Else
            Mid(giro1piatt1, 3, 2) = Compak_sel2.ComboBox1.SelectedIndex
        End If

        If Compak_sel3.ComboBox1.SelectedIndex < 10 Then
            Mid(giro1piatt1, 5, 2) = "0" & Compak_sel3.ComboBox1.SelectedIndex
        Else
            Mid(giro1piatt1, 5, 2) = Compak_sel3.ComboBox1.SelectedIndex
        End If

        If Compak_sel4.ComboBox1.SelectedIndex < 10 Then
            Mid(giro1piatt1, 7, 2) = "0" & Compak_sel4.ComboBox1.SelectedIndex
        Else
            Mid(giro1piatt1, 7, 2) = Compak_sel4.ComboBox1.SelectedIndex
        End If

        If Compak_sel5.ComboBox1.SelectedIndex < 10 Then
            Mid(giro1piatt1, 9, 2) = "0" & Compak_sel5.ComboBox1.SelectedIndex
        Else
            Mid(giro1piatt1, 9, 2) = Compak_sel5.ComboBox1.SelectedIndex
        End If


        ' Each value string is built from the same combo box across the round's five stands, so a
        ' single stand's five values are spread over five strings at the same position.
        If Compak_sel1.ComboBox3.SelectedIndex < 10 Then
            Mid(giro1piatt2, 1, 2) = "0" & Compak_sel1.ComboBox3.SelectedIndex
        Else
            Mid(giro1piatt2, 1, 2) = Compak_sel1.ComboBox3.SelectedIndex
        End If

        If Compak_sel2.ComboBox3.SelectedIndex < 10 Then
            Mid(giro1piatt2, 3, 2) = "0" & Compak_sel2.ComboBox3.SelectedIndex
        Else
            Mid(giro1piatt2, 3, 2) = Compak_sel2.ComboBox3.SelectedIndex
        End If

        If Compak_sel3.ComboBox3.SelectedIndex < 10 Then
            Mid(giro1piatt2, 5, 2) = "0" & Compak_sel3.ComboBox3.SelectedIndex
        Else
            Mid(giro1piatt2, 5, 2) = Compak_sel3.ComboBox3.SelectedIndex
        End If

        If Compak_sel4.ComboBox3.SelectedIndex < 10 Then
            Mid(giro1piatt2, 7, 2) = "0" & Compak_sel4.ComboBox3.SelectedIndex
        Else
            Mid(giro1piatt2, 7, 2) = Compak_sel4.ComboBox3.SelectedIndex
        End If

        If Compak_sel5.ComboBox3.SelectedIndex < 10 Then
            Mid(giro1piatt2, 9, 2) = "0" & Compak_sel5.ComboBox3.SelectedIndex
        Else
            Mid(giro1piatt2, 9, 2) = Compak_sel5.ComboBox3.SelectedIndex
        End If


        ' delay1 comes from ComboBox2.
        If Compak_sel1.ComboBox2.SelectedIndex < 10 Then
            ' For example, ComboBox2 indexes 4, 0, 11, 9 and 2 on Compak_sel1 to Compak_sel5 give
            ' giro1delay1 '0400110902'.
            Mid(giro1delay1, 1, 2) = "0" & Compak_sel1.ComboBox2.SelectedIndex
        Else
            Mid(giro1delay1, 1, 2) = Compak_sel1.ComboBox2.SelectedIndex
        End If

        If Compak_sel2.ComboBox2.SelectedIndex < 10 Then
            Mid(giro1delay1, 3, 2) = "0" & Compak_sel2.ComboBox2.SelectedIndex
        Else
            Mid(giro1delay1, 3, 2) = Compak_sel2.ComboBox2.SelectedIndex
        End If

        If Compak_sel3.ComboBox2.SelectedIndex < 10 Then
            Mid(giro1delay1, 5, 2) = "0" & Compak_sel3.ComboBox2.SelectedIndex
        Else
            Mid(giro1delay1, 5, 2) = Compak_sel3.ComboBox2.SelectedIndex
        End If

        If Compak_sel4.ComboBox2.SelectedIndex < 10 Then
            Mid(giro1delay1, 7, 2) = "0" & Compak_sel4.ComboBox2.SelectedIndex
        Else
            Mid(giro1delay1, 7, 2) = Compak_sel4.ComboBox2.SelectedIndex
        End If

        If Compak_sel5.ComboBox2.SelectedIndex < 10 Then
            Mid(giro1delay1, 9, 2) = "0" & Compak_sel5.ComboBox2.SelectedIndex
        Else
            Mid(giro1delay1, 9, 2) = Compak_sel5.ComboBox2.SelectedIndex
        End If

        ' A stand whose ComboBox4 index is 0 writes '00' through '0' & 0, the same two characters
        ' the string started with.
        If Compak_sel1.ComboBox4.SelectedIndex < 10 Then
            Mid(giro1delay2, 1, 2) = "0" & Compak_sel1.ComboBox4.SelectedIndex
        Else
            Mid(giro1delay2, 1, 2) = Compak_sel1.ComboBox4.SelectedIndex
        End If

        If Compak_sel2.ComboBox4.SelectedIndex < 10 Then
            Mid(giro1delay2, 3, 2) = "0" & Compak_sel2.ComboBox4.SelectedIndex
        Else
            Mid(giro1delay2, 3, 2) = Compak_sel2.ComboBox4.SelectedIndex
        End If

        If Compak_sel3.ComboBox4.SelectedIndex < 10 Then
            Mid(giro1delay2, 5, 2) = "0" & Compak_sel3.ComboBox4.SelectedIndex
        Else
            Mid(giro1delay2, 5, 2) = Compak_sel3.ComboBox4.SelectedIndex
        End If

        If Compak_sel4.ComboBox4.SelectedIndex < 10 Then
            Mid(giro1delay2, 7, 2) = "0" & Compak_sel4.ComboBox4.SelectedIndex
        Else
            Mid(giro1delay2, 7, 2) = Compak_sel4.ComboBox4.SelectedIndex
        End If

        If Compak_sel5.ComboBox4.SelectedIndex < 10 Then
            Mid(giro1delay2, 9, 2) = "0" & Compak_sel5.ComboBox4.SelectedIndex
        Else
            Mid(giro1delay2, 9, 2) = Compak_sel5.ComboBox4.SelectedIndex
        End If

        ' ComboBox7 fills delayafter, the fifth value string of each round. An index of exactly 10
        ' takes the Else branch and writes '10', the smallest value that needs no padding.
        If Compak_sel1.ComboBox7.SelectedIndex < 10 Then
            Mid(giro1delayafter, 1, 2) = "0" & Compak_sel1.ComboBox7.SelectedIndex
        Else
            Mid(giro1delayafter, 1, 2) = Compak_sel1.ComboBox7.SelectedIndex
        End If

        If Compak_sel2.ComboBox7.SelectedIndex < 10 Then
            Mid(giro1delayafter, 3, 2) = "0" & Compak_sel2.ComboBox7.SelectedIndex
        Else
            Mid(giro1delayafter, 3, 2) = Compak_sel2.ComboBox7.SelectedIndex
        End If

        If Compak_sel3.ComboBox7.SelectedIndex < 10 Then
            Mid(giro1delayafter, 5, 2) = "0" & Compak_sel3.ComboBox7.SelectedIndex
        Else
            Mid(giro1delayafter, 5, 2) = Compak_sel3.ComboBox7.SelectedIndex
        End If

        If Compak_sel4.ComboBox7.SelectedIndex < 10 Then
            Mid(giro1delayafter, 7, 2) = "0" & Compak_sel4.ComboBox7.SelectedIndex
        Else
            Mid(giro1delayafter, 7, 2) = Compak_sel4.ComboBox7.SelectedIndex
        End If

        If Compak_sel5.ComboBox7.SelectedIndex < 10 Then
            Mid(giro1delayafter, 9, 2) = "0" & Compak_sel5.ComboBox7.SelectedIndex
        Else
            Mid(giro1delayafter, 9, 2) = Compak_sel5.ComboBox7.SelectedIndex
        End If

        'GIRO 2
        If Compak_sel6.ComboBox1.SelectedIndex < 10 Then
            ' Round 2 reads Compak_sel6 to Compak_sel10 into the giro2 strings at the same
            ' positions 1, 3, 5, 7 and 9 as round 1. This grouping of controls into rounds must
            ' match the one in aggiorna_giro, or values come back on different stands.
            Mid(giro2piatt1, 1, 2) = "0" & Compak_sel6.ComboBox1.SelectedIndex
        Else
            Mid(giro2piatt1, 1, 2) = Compak_sel6.ComboBox1.SelectedIndex
        End If

        If Compak_sel7.ComboBox1.SelectedIndex < 10 Then
            Mid(giro2piatt1, 3, 2) = "0" & Compak_sel7.ComboBox1.SelectedIndex
        Else
            Mid(giro2piatt1, 3, 2) = Compak_sel7.ComboBox1.SelectedIndex
        End If

        If Compak_sel8.ComboBox1.SelectedIndex < 10 Then
            Mid(giro2piatt1, 5, 2) = "0" & Compak_sel8.ComboBox1.SelectedIndex
        Else
            Mid(giro2piatt1, 5, 2) = Compak_sel8.ComboBox1.SelectedIndex
        End If

        If Compak_sel9.ComboBox1.SelectedIndex < 10 Then
            Mid(giro2piatt1, 7, 2) = "0" & Compak_sel9.ComboBox1.SelectedIndex
        Else
            Mid(giro2piatt1, 7, 2) = Compak_sel9.ComboBox1.SelectedIndex
        End If

        If Compak_sel10.ComboBox1.SelectedIndex < 10 Then
            Mid(giro2piatt1, 9, 2) = "0" & Compak_sel10.ComboBox1.SelectedIndex
        Else
            Mid(giro2piatt1, 9, 2) = Compak_sel10.ComboBox1.SelectedIndex
        End If


        ' A stand left at index 0 contributes '00', the same as the initial filler, so an
        ' untouched stand and a stand set to the first entry are stored the same way.
        If Compak_sel6.ComboBox3.SelectedIndex < 10 Then
            Mid(giro2piatt2, 1, 2) = "0" & Compak_sel6.ComboBox3.SelectedIndex
        Else
            Mid(giro2piatt2, 1, 2) = Compak_sel6.ComboBox3.SelectedIndex
        End If

        If Compak_sel7.ComboBox3.SelectedIndex < 10 Then
            Mid(giro2piatt2, 3, 2) = "0" & Compak_sel7.ComboBox3.SelectedIndex
        Else
            Mid(giro2piatt2, 3, 2) = Compak_sel7.ComboBox3.SelectedIndex
        End If

        If Compak_sel8.ComboBox3.SelectedIndex < 10 Then
            Mid(giro2piatt2, 5, 2) = "0" & Compak_sel8.ComboBox3.SelectedIndex
        Else
            Mid(giro2piatt2, 5, 2) = Compak_sel8.ComboBox3.SelectedIndex
        End If

        If Compak_sel9.ComboBox3.SelectedIndex < 10 Then
            Mid(giro2piatt2, 7, 2) = "0" & Compak_sel9.ComboBox3.SelectedIndex
        Else
            Mid(giro2piatt2, 7, 2) = Compak_sel9.ComboBox3.SelectedIndex
        End If

        If Compak_sel10.ComboBox3.SelectedIndex < 10 Then
            Mid(giro2piatt2, 9, 2) = "0" & Compak_sel10.ComboBox3.SelectedIndex
        Else
            Mid(giro2piatt2, 9, 2) = Compak_sel10.ComboBox3.SelectedIndex
        End If


        ' For example, ComboBox2 indexes 1, 2, 10, 0 and 99 on Compak_sel6 to Compak_sel10 give
        ' giro2delay1 '0102100099'; 99 is the largest index that fits in a field.
        If Compak_sel6.ComboBox2.SelectedIndex < 10 Then
            Mid(giro2delay1, 1, 2) = "0" & Compak_sel6.ComboBox2.SelectedIndex
        Else
            Mid(giro2delay1, 1, 2) = Compak_sel6.ComboBox2.SelectedIndex
        End If

        If Compak_sel7.ComboBox2.SelectedIndex < 10 Then
            Mid(giro2delay1, 3, 2) = "0" & Compak_sel7.ComboBox2.SelectedIndex
        Else
            Mid(giro2delay1, 3, 2) = Compak_sel7.ComboBox2.SelectedIndex
        End If

        If Compak_sel8.ComboBox2.SelectedIndex < 10 Then
            Mid(giro2delay1, 5, 2) = "0" & Compak_sel8.ComboBox2.SelectedIndex
        Else
            Mid(giro2delay1, 5, 2) = Compak_sel8.ComboBox2.SelectedIndex
        End If

        If Compak_sel9.ComboBox2.SelectedIndex < 10 Then
            Mid(giro2delay1, 7, 2) = "0" & Compak_sel9.ComboBox2.SelectedIndex
        Else
            Mid(giro2delay1, 7, 2) = Compak_sel9.ComboBox2.SelectedIndex
        End If

        If Compak_sel10.ComboBox2.SelectedIndex < 10 Then
            Mid(giro2delay1, 9, 2) = "0" & Compak_sel10.ComboBox2.SelectedIndex
        Else
            Mid(giro2delay1, 9, 2) = Compak_sel10.ComboBox2.SelectedIndex
        End If

        If Compak_sel6.ComboBox4.SelectedIndex < 10 Then
            Mid(giro2delay2, 1, 2) = "0" & Compak_sel6.ComboBox4.SelectedIndex
        Else
            Mid(giro2delay2, 1, 2) = Compak_sel6.ComboBox4.SelectedIndex
        End If

        If Compak_sel7.ComboBox4.SelectedIndex < 10 Then
            Mid(giro2delay2, 3, 2) = "0" & Compak_sel7.ComboBox4.SelectedIndex
        Else
            Mid(giro2delay2, 3, 2) = Compak_sel7.ComboBox4.SelectedIndex
        End If

        If Compak_sel8.ComboBox4.SelectedIndex < 10 Then
            Mid(giro2delay2, 5, 2) = "0" & Compak_sel8.ComboBox4.SelectedIndex
        Else
            Mid(giro2delay2, 5, 2) = Compak_sel8.ComboBox4.SelectedIndex
        End If

        If Compak_sel9.ComboBox4.SelectedIndex < 10 Then
            Mid(giro2delay2, 7, 2) = "0" & Compak_sel9.ComboBox4.SelectedIndex
        Else
            Mid(giro2delay2, 7, 2) = Compak_sel9.ComboBox4.SelectedIndex
        End If

        If Compak_sel10.ComboBox4.SelectedIndex < 10 Then
            Mid(giro2delay2, 9, 2) = "0" & Compak_sel10.ComboBox4.SelectedIndex
        Else
            Mid(giro2delay2, 9, 2) = Compak_sel10.ComboBox4.SelectedIndex
        End If


        ' For example, ComboBox7 indexes 0, 15, 3, 3 and 20 on Compak_sel6 to Compak_sel10 give
        ' giro2delayafter '0015030320'.
        If Compak_sel6.ComboBox7.SelectedIndex < 10 Then
            Mid(giro2delayafter, 1, 2) = "0" & Compak_sel6.ComboBox7.SelectedIndex
        Else
            Mid(giro2delayafter, 1, 2) = Compak_sel6.ComboBox7.SelectedIndex
        End If

        If Compak_sel7.ComboBox7.SelectedIndex < 10 Then
            Mid(giro2delayafter, 3, 2) = "0" & Compak_sel7.ComboBox7.SelectedIndex
        Else
            Mid(giro2delayafter, 3, 2) = Compak_sel7.ComboBox7.SelectedIndex
        End If

        If Compak_sel8.ComboBox7.SelectedIndex < 10 Then
            Mid(giro2delayafter, 5, 2) = "0" & Compak_sel8.ComboBox7.SelectedIndex
        Else
            Mid(giro2delayafter, 5, 2) = Compak_sel8.ComboBox7.SelectedIndex
        End If

        If Compak_sel9.ComboBox7.SelectedIndex < 10 Then
            Mid(giro2delayafter, 7, 2) = "0" & Compak_sel9.ComboBox7.SelectedIndex
        Else
            Mid(giro2delayafter, 7, 2) = Compak_sel9.ComboBox7.SelectedIndex
        End If

        If Compak_sel10.ComboBox7.SelectedIndex < 10 Then
            Mid(giro2delayafter, 9, 2) = "0" & Compak_sel10.ComboBox7.SelectedIndex
        Else
            Mid(giro2delayafter, 9, 2) = Compak_sel10.ComboBox7.SelectedIndex
        End If

        'GIRO 3
        If Compak_sel11.ComboBox1.SelectedIndex < 10 Then
            ' Round 3 uses Compak_sel11 to Compak_sel15. Like rounds 1 and 2 it is always saved
            ' here, and carico_schema always reloads it, whatever the value of n_giri.
            Mid(giro3piatt1, 1, 2) = "0" & Compak_sel11.ComboBox1.SelectedIndex
        Else
            Mid(giro3piatt1, 1, 2) = Compak_sel11.ComboBox1.SelectedIndex
        End If

        If Compak_sel12.ComboBox1.SelectedIndex < 10 Then
            Mid(giro3piatt1, 3, 2) = "0" & Compak_sel12.ComboBox1.SelectedIndex
        Else
            Mid(giro3piatt1, 3, 2) = Compak_sel12.ComboBox1.SelectedIndex
        End If

        If Compak_sel13.ComboBox1.SelectedIndex < 10 Then
            Mid(giro3piatt1, 5, 2) = "0" & Compak_sel13.ComboBox1.SelectedIndex
        Else
            Mid(giro3piatt1, 5, 2) = Compak_sel13.ComboBox1.SelectedIndex
        End If

        If Compak_sel14.ComboBox1.SelectedIndex < 10 Then
            Mid(giro3piatt1, 7, 2) = "0" & Compak_sel14.ComboBox1.SelectedIndex
        Else
            Mid(giro3piatt1, 7, 2) = Compak_sel14.ComboBox1.SelectedIndex
        End If

        If Compak_sel15.ComboBox1.SelectedIndex < 10 Then
            Mid(giro3piatt1, 9, 2) = "0" & Compak_sel15.ComboBox1.SelectedIndex
        Else
            Mid(giro3piatt1, 9, 2) = Compak_sel15.ComboBox1.SelectedIndex
        End If


        ' giro3piatt2 goes to the column that carico_schema passes as the second argument for
        ' round 3; swapping two strings here would make the values reappear in a different combo
        ' box on reload.
        If Compak_sel11.ComboBox3.SelectedIndex < 10 Then
            Mid(giro3piatt2, 1, 2) = "0" & Compak_sel11.ComboBox3.SelectedIndex
        Else
            Mid(giro3piatt2, 1, 2) = Compak_sel11.ComboBox3.SelectedIndex
        End If

        If Compak_sel12.ComboBox3.SelectedIndex < 10 Then
            Mid(giro3piatt2, 3, 2) = "0" & Compak_sel12.ComboBox3.SelectedIndex
        Else
            Mid(giro3piatt2, 3, 2) = Compak_sel12.ComboBox3.SelectedIndex
        End If

        If Compak_sel13.ComboBox3.SelectedIndex < 10 Then
            Mid(giro3piatt2, 5, 2) = "0" & Compak_sel13.ComboBox3.SelectedIndex
        Else
            Mid(giro3piatt2, 5, 2) = Compak_sel13.ComboBox3.SelectedIndex
        End If

        If Compak_sel14.ComboBox3.SelectedIndex < 10 Then
            Mid(giro3piatt2, 7, 2) = "0" & Compak_sel14.ComboBox3.SelectedIndex
        Else
            Mid(giro3piatt2, 7, 2) = Compak_sel14.ComboBox3.SelectedIndex
        End If

        If Compak_sel15.ComboBox3.SelectedIndex < 10 Then
            Mid(giro3piatt2, 9, 2) = "0" & Compak_sel15.ComboBox3.SelectedIndex
        Else
            Mid(giro3piatt2, 9, 2) = Compak_sel15.ComboBox3.SelectedIndex
        End If


        If Compak_sel11.ComboBox2.SelectedIndex < 10 Then
            Mid(giro3delay1, 1, 2) = "0" & Compak_sel11.ComboBox2.SelectedIndex
        Else
            Mid(giro3delay1, 1, 2) = Compak_sel11.ComboBox2.SelectedIndex
        End If

        If Compak_sel12.ComboBox2.SelectedIndex < 10 Then
            Mid(giro3delay1, 3, 2) = "0" & Compak_sel12.ComboBox2.SelectedIndex
        Else
            Mid(giro3delay1, 3, 2) = Compak_sel12.ComboBox2.SelectedIndex
        End If

        If Compak_sel13.ComboBox2.SelectedIndex < 10 Then
            Mid(giro3delay1, 5, 2) = "0" & Compak_sel13.ComboBox2.SelectedIndex
        Else
            Mid(giro3delay1, 5, 2) = Compak_sel13.ComboBox2.SelectedIndex
        End If

        If Compak_sel14.ComboBox2.SelectedIndex < 10 Then
            Mid(giro3delay1, 7, 2) = "0" & Compak_sel14.ComboBox2.SelectedIndex
        Else
            Mid(giro3delay1, 7, 2) = Compak_sel14.ComboBox2.SelectedIndex
        End If

        If Compak_sel15.ComboBox2.SelectedIndex < 10 Then
            Mid(giro3delay1, 9, 2) = "0" & Compak_sel15.ComboBox2.SelectedIndex
        Else
            Mid(giro3delay1, 9, 2) = Compak_sel15.ComboBox2.SelectedIndex
        End If


        If Compak_sel11.ComboBox4.SelectedIndex < 10 Then
            Mid(giro3delay2, 1, 2) = "0" & Compak_sel11.ComboBox4.SelectedIndex
        Else
            Mid(giro3delay2, 1, 2) = Compak_sel11.ComboBox4.SelectedIndex
        End If

        If Compak_sel12.ComboBox4.SelectedIndex < 10 Then
            Mid(giro3delay2, 3, 2) = "0" & Compak_sel12.ComboBox4.SelectedIndex
        Else
            Mid(giro3delay2, 3, 2) = Compak_sel12.ComboBox4.SelectedIndex
        End If

        If Compak_sel13.ComboBox4.SelectedIndex < 10 Then
            Mid(giro3delay2, 5, 2) = "0" & Compak_sel13.ComboBox4.SelectedIndex
        Else
            Mid(giro3delay2, 5, 2) = Compak_sel13.ComboBox4.SelectedIndex
        End If

        If Compak_sel14.ComboBox4.SelectedIndex < 10 Then
            Mid(giro3delay2, 7, 2) = "0" & Compak_sel14.ComboBox4.SelectedIndex
        Else
            Mid(giro3delay2, 7, 2) = Compak_sel14.ComboBox4.SelectedIndex
        End If

        If Compak_sel15.ComboBox4.SelectedIndex < 10 Then
            Mid(giro3delay2, 9, 2) = "0" & Compak_sel15.ComboBox4.SelectedIndex
        Else
            Mid(giro3delay2, 9, 2) = Compak_sel15.ComboBox4.SelectedIndex
        End If

        ' Round 3's delayafter comes from ComboBox7 and is the last of the round's five strings,
        ' both in the UPDATE and in the INSERT value list.
        If Compak_sel11.ComboBox7.SelectedIndex < 10 Then
            Mid(giro3delayafter, 1, 2) = "0" & Compak_sel11.ComboBox7.SelectedIndex
        Else
            Mid(giro3delayafter, 1, 2) = Compak_sel11.ComboBox7.SelectedIndex
        End If

        If Compak_sel12.ComboBox7.SelectedIndex < 10 Then
            Mid(giro3delayafter, 3, 2) = "0" & Compak_sel12.ComboBox7.SelectedIndex
        Else
            Mid(giro3delayafter, 3, 2) = Compak_sel12.ComboBox7.SelectedIndex
        End If

        If Compak_sel13.ComboBox7.SelectedIndex < 10 Then
            Mid(giro3delayafter, 5, 2) = "0" & Compak_sel13.ComboBox7.SelectedIndex
        Else
            Mid(giro3delayafter, 5, 2) = Compak_sel13.ComboBox7.SelectedIndex
        End If

        If Compak_sel14.ComboBox7.SelectedIndex < 10 Then
            Mid(giro3delayafter, 7, 2) = "0" & Compak_sel14.ComboBox7.SelectedIndex
        Else
            Mid(giro3delayafter, 7, 2) = Compak_sel14.ComboBox7.SelectedIndex
        End If

        If Compak_sel15.ComboBox7.SelectedIndex < 10 Then
            Mid(giro3delayafter, 9, 2) = "0" & Compak_sel15.ComboBox7.SelectedIndex
        Else
            Mid(giro3delayafter, 9, 2) = Compak_sel15.ComboBox7.SelectedIndex
        End If

        'GIRO 4
        If Compak_sel16.ComboBox1.SelectedIndex < 10 Then
            ' Round 4 is read from Compak_sel16 to Compak_sel20 even when NumericUpDown3 is 3 and
            ' the row is disabled. Its strings are stored, but with a stored count of 3,
            ' carico_schema shows zeros in their place.
            Mid(giro4piatt1, 1, 2) = "0" & Compak_sel16.ComboBox1.SelectedIndex
        Else
            Mid(giro4piatt1, 1, 2) = Compak_sel16.ComboBox1.SelectedIndex
        End If

        If Compak_sel17.ComboBox1.SelectedIndex < 10 Then
            Mid(giro4piatt1, 3, 2) = "0" & Compak_sel17.ComboBox1.SelectedIndex
        Else
            Mid(giro4piatt1, 3, 2) = Compak_sel17.ComboBox1.SelectedIndex
        End If

        If Compak_sel18.ComboBox1.SelectedIndex < 10 Then
            Mid(giro4piatt1, 5, 2) = "0" & Compak_sel18.ComboBox1.SelectedIndex
        Else
            Mid(giro4piatt1, 5, 2) = Compak_sel18.ComboBox1.SelectedIndex
        End If

        If Compak_sel19.ComboBox1.SelectedIndex < 10 Then
            Mid(giro4piatt1, 7, 2) = "0" & Compak_sel19.ComboBox1.SelectedIndex
        Else
            Mid(giro4piatt1, 7, 2) = Compak_sel19.ComboBox1.SelectedIndex
        End If

        If Compak_sel20.ComboBox1.SelectedIndex < 10 Then
            Mid(giro4piatt1, 9, 2) = "0" & Compak_sel20.ComboBox1.SelectedIndex
        Else
            Mid(giro4piatt1, 9, 2) = Compak_sel20.ComboBox1.SelectedIndex
        End If


        ' The index is read whether or not the control is enabled; a disabled ComboBox still
        ' reports its last SelectedIndex.
        If Compak_sel16.ComboBox3.SelectedIndex < 10 Then
            Mid(giro4piatt2, 1, 2) = "0" & Compak_sel16.ComboBox3.SelectedIndex
        Else
            Mid(giro4piatt2, 1, 2) = Compak_sel16.ComboBox3.SelectedIndex
        End If

        If Compak_sel17.ComboBox3.SelectedIndex < 10 Then
            Mid(giro4piatt2, 3, 2) = "0" & Compak_sel17.ComboBox3.SelectedIndex
        Else
            Mid(giro4piatt2, 3, 2) = Compak_sel17.ComboBox3.SelectedIndex
        End If

        If Compak_sel18.ComboBox3.SelectedIndex < 10 Then
            Mid(giro4piatt2, 5, 2) = "0" & Compak_sel18.ComboBox3.SelectedIndex
        Else
            Mid(giro4piatt2, 5, 2) = Compak_sel18.ComboBox3.SelectedIndex
        End If

        If Compak_sel19.ComboBox3.SelectedIndex < 10 Then
            Mid(giro4piatt2, 7, 2) = "0" & Compak_sel19.ComboBox3.SelectedIndex
        Else
            Mid(giro4piatt2, 7, 2) = Compak_sel19.ComboBox3.SelectedIndex
        End If

        If Compak_sel20.ComboBox3.SelectedIndex < 10 Then
            Mid(giro4piatt2, 9, 2) = "0" & Compak_sel20.ComboBox3.SelectedIndex
        Else
            Mid(giro4piatt2, 9, 2) = Compak_sel20.ComboBox3.SelectedIndex
        End If


        ' For example, a ComboBox2 index of 10 on Compak_sel18 lands at positions 5 and 6 of
        ' giro4delay1, so that string reads '0000100000' when the other four stands are at 0.
        If Compak_sel16.ComboBox2.SelectedIndex < 10 Then
            Mid(giro4delay1, 1, 2) = "0" & Compak_sel16.ComboBox2.SelectedIndex
        Else
            Mid(giro4delay1, 1, 2) = Compak_sel16.ComboBox2.SelectedIndex
        End If

        If Compak_sel17.ComboBox2.SelectedIndex < 10 Then
            Mid(giro4delay1, 3, 2) = "0" & Compak_sel17.ComboBox2.SelectedIndex
        Else
            Mid(giro4delay1, 3, 2) = Compak_sel17.ComboBox2.SelectedIndex
        End If

        If Compak_sel18.ComboBox2.SelectedIndex < 10 Then
            Mid(giro4delay1, 5, 2) = "0" & Compak_sel18.ComboBox2.SelectedIndex
        Else
            Mid(giro4delay1, 5, 2) = Compak_sel18.ComboBox2.SelectedIndex
        End If

        If Compak_sel19.ComboBox2.SelectedIndex < 10 Then
            Mid(giro4delay1, 7, 2) = "0" & Compak_sel19.ComboBox2.SelectedIndex
        Else
            Mid(giro4delay1, 7, 2) = Compak_sel19.ComboBox2.SelectedIndex
        End If

        If Compak_sel20.ComboBox2.SelectedIndex < 10 Then
            Mid(giro4delay1, 9, 2) = "0" & Compak_sel20.ComboBox2.SelectedIndex
        Else
            Mid(giro4delay1, 9, 2) = Compak_sel20.ComboBox2.SelectedIndex
        End If


        If Compak_sel16.ComboBox4.SelectedIndex < 10 Then
            Mid(giro4delay2, 1, 2) = "0" & Compak_sel16.ComboBox4.SelectedIndex
        Else
            Mid(giro4delay2, 1, 2) = Compak_sel16.ComboBox4.SelectedIndex
        End If

        If Compak_sel17.ComboBox4.SelectedIndex < 10 Then
            Mid(giro4delay2, 3, 2) = "0" & Compak_sel17.ComboBox4.SelectedIndex
        Else
            Mid(giro4delay2, 3, 2) = Compak_sel17.ComboBox4.SelectedIndex
        End If

        If Compak_sel18.ComboBox4.SelectedIndex < 10 Then
            Mid(giro4delay2, 5, 2) = "0" & Compak_sel18.ComboBox4.SelectedIndex
        Else
            Mid(giro4delay2, 5, 2) = Compak_sel18.ComboBox4.SelectedIndex
        End If

        If Compak_sel19.ComboBox4.SelectedIndex < 10 Then
            Mid(giro4delay2, 7, 2) = "0" & Compak_sel19.ComboBox4.SelectedIndex
        Else
            Mid(giro4delay2, 7, 2) = Compak_sel19.ComboBox4.SelectedIndex
        End If

        If Compak_sel20.ComboBox4.SelectedIndex < 10 Then
            Mid(giro4delay2, 9, 2) = "0" & Compak_sel20.ComboBox4.SelectedIndex
        Else
            Mid(giro4delay2, 9, 2) = Compak_sel20.ComboBox4.SelectedIndex
        End If


        If Compak_sel16.ComboBox7.SelectedIndex < 10 Then
            Mid(giro4delayafter, 1, 2) = "0" & Compak_sel16.ComboBox7.SelectedIndex
        Else
            Mid(giro4delayafter, 1, 2) = Compak_sel16.ComboBox7.SelectedIndex
        End If

        If Compak_sel17.ComboBox7.SelectedIndex < 10 Then
            Mid(giro4delayafter, 3, 2) = "0" & Compak_sel17.ComboBox7.SelectedIndex
        Else
            Mid(giro4delayafter, 3, 2) = Compak_sel17.ComboBox7.SelectedIndex
        End If

        If Compak_sel18.ComboBox7.SelectedIndex < 10 Then
            Mid(giro4delayafter, 5, 2) = "0" & Compak_sel18.ComboBox7.SelectedIndex
        Else
            Mid(giro4delayafter, 5, 2) = Compak_sel18.ComboBox7.SelectedIndex
        End If

        If Compak_sel19.ComboBox7.SelectedIndex < 10 Then
            Mid(giro4delayafter, 7, 2) = "0" & Compak_sel19.ComboBox7.SelectedIndex
        Else
            Mid(giro4delayafter, 7, 2) = Compak_sel19.ComboBox7.SelectedIndex
        End If

        If Compak_sel20.ComboBox7.SelectedIndex < 10 Then
            Mid(giro4delayafter, 9, 2) = "0" & Compak_sel20.ComboBox7.SelectedIndex
        Else
            Mid(giro4delayafter, 9, 2) = Compak_sel20.ComboBox7.SelectedIndex
        End If

        'GIRO 5
        If Compak_sel21.ComboBox1.SelectedIndex < 10 Then
            ' Round 5 uses Compak_sel21 to Compak_sel25 and, like round 4, is saved whatever the
            ' round count. After a load with fewer than 5 rounds these controls hold the zeros
            ' carico_schema put there, so saving writes zeros unless the count was raised and the
            ' stands edited first.
            Mid(giro5piatt1, 1, 2) = "0" & Compak_sel21.ComboBox1.SelectedIndex
        Else
            Mid(giro5piatt1, 1, 2) = Compak_sel21.ComboBox1.SelectedIndex
        End If

        If Compak_sel22.ComboBox1.SelectedIndex < 10 Then
            Mid(giro5piatt1, 3, 2) = "0" & Compak_sel22.ComboBox1.SelectedIndex
        Else
            Mid(giro5piatt1, 3, 2) = Compak_sel22.ComboBox1.SelectedIndex
        End If

        If Compak_sel23.ComboBox1.SelectedIndex < 10 Then
            Mid(giro5piatt1, 5, 2) = "0" & Compak_sel23.ComboBox1.SelectedIndex
        Else
            Mid(giro5piatt1, 5, 2) = Compak_sel23.ComboBox1.SelectedIndex
        End If

        If Compak_sel24.ComboBox1.SelectedIndex < 10 Then
            Mid(giro5piatt1, 7, 2) = "0" & Compak_sel24.ComboBox1.SelectedIndex
        Else
            Mid(giro5piatt1, 7, 2) = Compak_sel24.ComboBox1.SelectedIndex
        End If

        If Compak_sel25.ComboBox1.SelectedIndex < 10 Then
            Mid(giro5piatt1, 9, 2) = "0" & Compak_sel25.ComboBox1.SelectedIndex
        Else
            Mid(giro5piatt1, 9, 2) = Compak_sel25.ComboBox1.SelectedIndex
        End If


        If Compak_sel21.ComboBox3.SelectedIndex < 10 Then
            Mid(giro5piatt2, 1, 2) = "0" & Compak_sel21.ComboBox3.SelectedIndex
        Else
            Mid(giro5piatt2, 1, 2) = Compak_sel21.ComboBox3.SelectedIndex
        End If

        If Compak_sel22.ComboBox3.SelectedIndex < 10 Then
            Mid(giro5piatt2, 3, 2) = "0" & Compak_sel22.ComboBox3.SelectedIndex
        Else
            Mid(giro5piatt2, 3, 2) = Compak_sel22.ComboBox3.SelectedIndex
        End If

        If Compak_sel23.ComboBox3.SelectedIndex < 10 Then
            Mid(giro5piatt2, 5, 2) = "0" & Compak_sel23.ComboBox3.SelectedIndex
        Else
            Mid(giro5piatt2, 5, 2) = Compak_sel23.ComboBox3.SelectedIndex
        End If

        If Compak_sel24.ComboBox3.SelectedIndex < 10 Then
            Mid(giro5piatt2, 7, 2) = "0" & Compak_sel24.ComboBox3.SelectedIndex
        Else
            Mid(giro5piatt2, 7, 2) = Compak_sel24.ComboBox3.SelectedIndex
        End If

        If Compak_sel25.ComboBox3.SelectedIndex < 10 Then
            Mid(giro5piatt2, 9, 2) = "0" & Compak_sel25.ComboBox3.SelectedIndex
        Else
            Mid(giro5piatt2, 9, 2) = Compak_sel25.ComboBox3.SelectedIndex
        End If


        If Compak_sel21.ComboBox2.SelectedIndex < 10 Then
            Mid(giro5delay1, 1, 2) = "0" & Compak_sel21.ComboBox2.SelectedIndex
        Else
            Mid(giro5delay1, 1, 2) = Compak_sel21.ComboBox2.SelectedIndex
        End If

        If Compak_sel22.ComboBox2.SelectedIndex < 10 Then
            Mid(giro5delay1, 3, 2) = "0" & Compak_sel22.ComboBox2.SelectedIndex
        Else
            Mid(giro5delay1, 3, 2) = Compak_sel22.ComboBox2.SelectedIndex
        End If

        If Compak_sel23.ComboBox2.SelectedIndex < 10 Then
            Mid(giro5delay1, 5, 2) = "0" & Compak_sel23.ComboBox2.SelectedIndex
        Else
            Mid(giro5delay1, 5, 2) = Compak_sel23.ComboBox2.SelectedIndex
        End If

        If Compak_sel24.ComboBox2.SelectedIndex < 10 Then
            Mid(giro5delay1, 7, 2) = "0" & Compak_sel24.ComboBox2.SelectedIndex
        Else
            Mid(giro5delay1, 7, 2) = Compak_sel24.ComboBox2.SelectedIndex
        End If

        If Compak_sel25.ComboBox2.SelectedIndex < 10 Then
            Mid(giro5delay1, 9, 2) = "0" & Compak_sel25.ComboBox2.SelectedIndex
        Else
            Mid(giro5delay1, 9, 2) = Compak_sel25.ComboBox2.SelectedIndex
        End If


        ' Round 5's delay2 is padded the same way; an index of 5 on Compak_sel25 writes '05' at
        ' positions 9 and 10, the end of the string.
        If Compak_sel21.ComboBox4.SelectedIndex < 10 Then
            Mid(giro5delay2, 1, 2) = "0" & Compak_sel21.ComboBox4.SelectedIndex
        Else
            Mid(giro5delay2, 1, 2) = Compak_sel21.ComboBox4.SelectedIndex
        End If

        If Compak_sel22.ComboBox4.SelectedIndex < 10 Then
            Mid(giro5delay2, 3, 2) = "0" & Compak_sel22.ComboBox4.SelectedIndex
        Else
            Mid(giro5delay2, 3, 2) = Compak_sel22.ComboBox4.SelectedIndex
        End If

        If Compak_sel23.ComboBox4.SelectedIndex < 10 Then
            Mid(giro5delay2, 5, 2) = "0" & Compak_sel23.ComboBox4.SelectedIndex
        Else
            Mid(giro5delay2, 5, 2) = Compak_sel23.ComboBox4.SelectedIndex
        End If

        If Compak_sel24.ComboBox4.SelectedIndex < 10 Then
            Mid(giro5delay2, 7, 2) = "0" & Compak_sel24.ComboBox4.SelectedIndex
        Else
            Mid(giro5delay2, 7, 2) = Compak_sel24.ComboBox4.SelectedIndex
        End If

        If Compak_sel25.ComboBox4.SelectedIndex < 10 Then
            Mid(giro5delay2, 9, 2) = "0" & Compak_sel25.ComboBox4.SelectedIndex
        Else
            Mid(giro5delay2, 9, 2) = Compak_sel25.ComboBox4.SelectedIndex
        End If


        If Compak_sel21.ComboBox7.SelectedIndex < 10 Then
            Mid(giro5delayafter, 1, 2) = "0" & Compak_sel21.ComboBox7.SelectedIndex
        Else
            Mid(giro5delayafter, 1, 2) = Compak_sel21.ComboBox7.SelectedIndex
        End If

        If Compak_sel22.ComboBox7.SelectedIndex < 10 Then
            Mid(giro5delayafter, 3, 2) = "0" & Compak_sel22.ComboBox7.SelectedIndex
        Else
            Mid(giro5delayafter, 3, 2) = Compak_sel22.ComboBox7.SelectedIndex
        End If

        If Compak_sel23.ComboBox7.SelectedIndex < 10 Then
            Mid(giro5delayafter, 5, 2) = "0" & Compak_sel23.ComboBox7.SelectedIndex
        Else
            Mid(giro5delayafter, 5, 2) = Compak_sel23.ComboBox7.SelectedIndex
        End If

        If Compak_sel24.ComboBox7.SelectedIndex < 10 Then
            Mid(giro5delayafter, 7, 2) = "0" & Compak_sel24.ComboBox7.SelectedIndex
        Else
            Mid(giro5delayafter, 7, 2) = Compak_sel24.ComboBox7.SelectedIndex
        End If

        If Compak_sel25.ComboBox7.SelectedIndex < 10 Then
            Mid(giro5delayafter, 9, 2) = "0" & Compak_sel25.ComboBox7.SelectedIndex
        Else
            Mid(giro5delayafter, 9, 2) = Compak_sel25.ComboBox7.SelectedIndex
        End If


        ' The existing row is looked up by the code in NumericUpDown1, not by the code
        ' carico_schema last loaded. Changing NumericUpDown1 before saving therefore writes the
        ' grid under another code, updating that code's row or creating it.
        Dim dt As DataTable = GetTable("SELECT * FROM tab_schemi_compak WHERE codice=" & NumericUpDown1.Value)


        ' Any row count above zero takes the UPDATE path, whose WHERE clause matches every row
        ' with this code; with no row, the INSERT adds one.
        If dt.Rows.Count > 0 Then
            Dim pm As New parametri_operate_db
            ' The UPDATE rewrites the round count and all 25 field columns of the existing row in a
            ' single statement.
            pm.query_operate = "UPDATE tab_schemi_compak SET n_giri = " & NumericUpDown3.Value & ", giro1piatt1 = '" & giro1piatt1 & "', giro1piatt2 = '" & giro1piatt2 & "', giro1delay1 = '" & giro1delay1 & "', giro1delay2 = '" & giro1delay2 & "', giro1delayafter = '" & giro1delayafter & "', giro2piatt1 = '" & giro2piatt1 & "', giro2piatt2 = '" & giro2piatt2 & "', giro2delay1 = '" & giro2delay1 & "', giro2delay2 = '" & giro2delay2 & "', giro2delayafter = '" & giro2delayafter & "', giro3piatt1 = '" & giro3piatt1 & "', giro3piatt2 = '" & giro3piatt2 & "', giro3delay1 = '" & giro3delay1 & "', giro3delay2 = '" & giro3delay2 & "', giro3delayafter = '" & giro3delayafter & "', giro4piatt1 = '" & giro4piatt1 & "', giro4piatt2 = '" & giro4piatt2 & "', giro4delay1 = '" & giro4delay1 & "', giro4delay2 = '" & giro4delay2 & "', giro4delayafter = '" & giro4delayafter & "', giro5piatt1 = '" & giro5piatt1 & "', giro5piatt2 = '" & giro5piatt2 & "', giro5delay1 = '" & giro5delay1 & "', giro5delay2 = '" & giro5delay2 & "', giro5delayafter = '" & giro5delayafter & "' WHERE codice = " & NumericUpDown1.Value
            ' The grid is not reloaded after the write, since it already holds the values the
            ' statement was built from.
            operate_db_multi(pm)
        Else
            Dim pm As New parametri_operate_db
            ' The column list and the value list must stay in the same order: codice and n_giri
            ' first, then round 1 to 5, each with piatt1, piatt2, delay1, delay2, delayafter.
            pm.query_operate = "INSERT INTO tab_schemi_compak (codice, n_giri, giro1piatt1, giro1piatt2, giro1delay1, giro1delay2, giro1delayafter, giro2piatt1, giro2piatt2, giro2delay1, giro2delay2, giro2delayafter, giro3piatt1, giro3piatt2, giro3delay1, giro3delay2, giro3delayafter, giro4piatt1, giro4piatt2, giro4delay1, giro4delay2, giro4delayafter, giro5piatt1, giro5piatt2, giro5delay1, giro5delay2, giro5delayafter) values (" & NumericUpDown1.Value & ", " & NumericUpDown3.Value & ", '" & giro1piatt1 & "','" & giro1piatt2 & "', '" & giro1delay1 & "', '" & giro1delay2 & "', '" & giro1delayafter & "', '" & giro2piatt1 & "', '" & giro2piatt2 & "', '" & giro2delay1 & "', '" & giro2delay2 & "', '" & giro2delayafter & "', '" & giro3piatt1 & "', '" & giro3piatt2 & "', '" & giro3delay1 & "', '" & giro3delay2 & "', '" & giro3delayafter & "', '" & giro4piatt1 & "', '" & giro4piatt2 & "', '" & giro4delay1 & "', '" & giro4delay2 & "', '" & giro4delayafter & "', '" & giro5piatt1 & "', '" & giro5piatt2 & "', '" & giro5delay1 & "', '" & giro5delay2 & "', '" & giro5delayafter & "' )"
            operate_db_multi(pm)
        End If

    End Sub

    ''' <summary>
    ''' Opens on demand the same CHM file and topic that the HelpProvider uses for F1, chosen by
    ''' vg_lingua in the same way. When the file is missing, the click does nothing.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        Select Case vg_lingua

            Case 1

                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    ' help_aux is a String, so the enum value is stored as its numeric text and
                    ' passed as the topic parameter of Help.ShowHelp together with
                    ' HelpNavigator.TopicId.
                    Dim help_aux As String = HelpTopicIds_ita.IDH_TOPIC_SCHEMI_COMPAK
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, help_aux)
                End If

            Case Else

                If IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim help_aux As String = HelpTopicIds_eng.IDH_TOPIC_COMPAK_SCHEMES
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, help_aux)
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Disposes the form whenever it closes, releasing its controls. Using the form again needs a
    ''' new instance, which runs Compak_Load and carico_schema(1) again.
    ''' </summary>
    Private Sub Compak_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Me.Dispose()
    End Sub
End Class
