Imports System.IO

''' <summary>
''' Dialog for one squad, keyed by field (_campo) and round (_batteria) in tab_ep_nomi. Each of rows
''' 1 to 6 holds a bib, name, nation, qualification and club. The layout code is stored as allegara
''' and sent as codice.
''' </summary>
Public Class C_Maschera_nomi
    ''' <summary>
    ''' Defaults to 1, but the constructor replaces it with the caller's field number. Every query,
    ''' the title, the aggiorno_maschere calls and the choice of receive queue in Button2 under
    ''' configurations 2 and 3 use that number.
    ''' </summary>
    Private _campo As Integer = 1
    ''' <summary>
    ''' Round number. Like _campo, it is set once in the constructor and only read after that: in
    ''' the WHERE clauses of load, save and delete, in the title, and in the row built by Button2.
    ''' </summary>
    Private _batteria As Integer = 1
    ''' <summary>
    ''' Holds the tab_ep_nomi rows for this field and round. Load reads its first row to fill the
    ''' boxes. Button1 replaces it with a fresh query and uses only its row count to choose between
    ''' UPDATE and INSERT.
    ''' </summary>
    Private dt_estrai_nomi As DataTable
    Private nome1 As String = ""
    Private nome2 As String = ""
    Private nome3 As String = ""
    Private nome4 As String = ""
    Private nome5 As String = ""
    Private nome6 As String = ""
    Private naz1 As String = ""
    Private naz2 As String = ""
    Private naz3 As String = ""
    Private naz4 As String = ""
    Private naz5 As String = ""
    Private naz6 As String = ""
    Private bib1 As Integer = 0
    Private bib2 As Integer = 0
    Private bib3 As Integer = 0
    Private bib4 As Integer = 0
    Private bib5 As Integer = 0
    Private bib6 As Integer = 0
    Private qua1 As Integer = 0
    Private qua2 As Integer = 0
    Private qua3 As Integer = 0
    Private qua4 As Integer = 0
    Private qua5 As Integer = 0
    Private qua6 As Integer = 0
    ''' <summary>
    ''' Changed only by Load and ricalcolo_codice_layout, and written unchanged by both save and
    ''' send.
    ''' </summary>
    Private codice_layout As Integer = 0
    ''' <summary>
    ''' Series text. Load sets it from the row: empty when null, and "1" for a new squad because the
    ''' Integer 1 is converted to a String. After that, TextBox13's TextChanged handler keeps it
    ''' equal to the box, and the branch of ricalcolo_codice_layout outside configuration 11 reads
    ''' it through Val.
    ''' </summary>
    Private serie As String
    ''' <summary>
    ''' Target count. It is shown in MaskedTextBox13 at the end of Load. After that, save and send
    ''' read the box, not this field, so edits in the box take effect without touching it.
    ''' </summary>
    Private n_piattelli As Integer
    ''' <summary>
    ''' Squad number. It is 0 when the stored value is null and 100 for a squad with no row yet. It
    ''' is only used to fill MaskedTextBox14; save and send read the box.
    ''' </summary>
    Private squadra As Integer
    ''' <summary>
    ''' Nonzero only inside Load, while controls are being filled; ricalcolo_codice_layout returns
    ''' at once while it is set.
    ''' </summary>
    Private flag_disable_ricalcolo As Integer = 0

    ''' <summary>
    ''' campo and batteria pick the tab_ep_nomi row that every load, save and delete in this form
    ''' works on.
    ''' </summary>
    Public Sub New(ByVal campo As Integer, ByVal batteria As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        ' Both keys are stored before the form is shown, because Load reads them to build the
        ' title and the query for the stored row.
        _campo = campo
        _batteria = batteria
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Load runs in a fixed order: localized captions, help setup, the stored row (or defaults)
    ''' into the boxes, radio buttons from codice_layout while recomputation is suspended, and
    ''' finally the series box and the hex label. The radio buttons must be set before
    ''' flag_disable_ricalcolo is cleared. Otherwise each Checked assignment would rebuild the code
    ''' from a partly set group and overwrite the value just read.
    ''' </summary>
    Private Sub C_Maschera_nomi_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The title puts the field and round numbers given to the constructor after the localized
        ' words for field and round.
        Me.Text = "Squad: " & Resources.Master.Resources.stringhe.Generic_Campo & " " & _campo & " - " & Resources.Master.Resources.stringhe.Generic_Batteria & " " & _batteria
        ' The button's current width and height are passed, so the help image is requested at the
        ' size the button has when the form loads.
        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)
        Label7.Text = Resources.Master.Resources.stringhe.Generic_Pettorale
        Label8.Text = Resources.Master.Resources.stringhe.Generic_Nome
        Label9.Text = Resources.Master.Resources.stringhe.Generic_Tipo
        Label10.Text = Resources.Master.Resources.stringhe.intest_qual
        Button1.Text = Resources.Master.Resources.stringhe.Generic_Salva
        Button2.Text = Resources.Master.Resources.stringhe.Maschera_nomi1
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Cancella
        ' The GroupBox1 caption and both Mix Team captions are fixed literals. The other captions
        ' set here come from the localized string resources.
        GroupBox1.Text = "Layout"
        Label11.Text = Resources.Master.Resources.stringhe.Generic_Piattelli & ":"
        Label12.Text = Resources.Master.Resources.stringhe.Generic_Squadra & ":"
        Label13.Text = Resources.Master.Resources.stringhe.Generic_Serie & ":"
        RadioButton1.Text = Resources.Master.Resources.stringhe.Generic_Qualifica & ":"
        RadioButton2.Text = Resources.Master.Resources.stringhe.Generic_Finale & ":"
        RadioButton3.Text = "Mix Team:"
        RadioButton4.Text = Resources.Master.Resources.stringhe.Generic_Finale & " " & Resources.Master.Resources.stringhe.Generic_Team & ":"
        ' RadioButton5 gets the same caption as RadioButton1. Only one of the two sets is shown at
        ' a time: configuration 11 hides RadioButton1 to 4, and every other configuration hides
        ' RadioButton5, 6 and 14.
        RadioButton5.Text = Resources.Master.Resources.stringhe.Generic_Qualifica & ":"
        RadioButton6.Text = Resources.Master.Resources.stringhe.Generic_Finale & " Issf:"
        ' RadioButton14 (Finale @6) is the choice worth 48 in the layout code.
        ' ricalcolo_codice_layout enables it only while Regular (RadioButton9) is checked.
        RadioButton14.Text = Resources.Master.Resources.stringhe.Generic_Finale & " @6:"
        GroupBox2.Text = (Resources.Master.Resources.stringhe.Generic_Tipo & " " & Resources.Master.Resources.stringhe.Generic_Gara)
        ' Competition type choices and their values in the layout code: Regular (RadioButton9)
        ' adds 0, Mix Team (RadioButton7) adds 16 and Finali Team (RadioButton8) adds 32.
        RadioButton9.Text = Resources.Master.Resources.stringhe.Generic_Normale & ":"
        RadioButton7.Text = "Mix Team:"
        RadioButton8.Text = Resources.Master.Resources.stringhe.Generic_Finale & " " & Resources.Master.Resources.stringhe.Generic_Team & ":"
        GroupBox3.Text = (Resources.Master.Resources.stringhe.Generic_Tipo & " " & Resources.Master.Resources.stringhe.Generic_Gara)
        ' Display type choices and their values in the layout code: RadioButton10 adds 0,
        ' RadioButton12 adds 2, RadioButton11 adds 4 and RadioButton13 adds 6.
        RadioButton10.Text = Resources.Master.Resources.stringhe.intest_cat & ":"
        RadioButton12.Text = Resources.Master.Resources.stringhe.intest_qual & ":"
        RadioButton11.Text = Resources.Master.Resources.stringhe.intest_cq & ":"
        RadioButton13.Text = Resources.Master.Resources.stringhe.intest_naz & ":"

        ' vg_lingua 1 selects the Italian help file and any other value the English one. F1 help
        ' is set only when that file exists.
        Select Case vg_lingua
            Case 1 'ita
                ' Path.Combine receives a single string that is already joined, so the path is the
                ' application's base directory followed by the Help folder and the file name. F1
                ' help is wired only when that exact file is present.
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim helpfile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.HelpNamespace = helpfile
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    ' The enum member is passed to SetHelpKeyword, which takes a string, so its
                    ' value is converted to the keyword text that TopicId navigation looks up.
                    Dim Id As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_NOMI
                    HelpProvider1.SetHelpKeyword(Me, Id)
                End If
            Case Else 'eng
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim helpfile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.HelpNamespace = helpfile
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim Id As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_NAMES
                    HelpProvider1.SetHelpKeyword(Me, Id)
                End If
        End Select

        ' Both keys are Integers, so the concatenated WHERE clause holds only numbers. Rows.Count
        ' is read straight afterwards, so a lookup that finds nothing must come back as an empty
        ' table, which the else branch then fills with defaults.
        dt_estrai_nomi = GetTable("SELECT * FROM tab_ep_nomi WHERE n_campo=" & _campo & " and batteria = " & _batteria)

        ' Any row count above zero takes this branch. If there are duplicates for the same field
        ' and round, rows after the first are ignored here. Button1's UPDATE still changes all of
        ' them, and Button3's DELETE removes them all.
        If dt_estrai_nomi.Rows.Count > 0 Then
            Dim pett1 As Integer
            Dim pett2 As Integer
            Dim pett3 As Integer
            Dim pett4 As Integer
            Dim pett5 As Integer
            Dim pett6 As Integer

            ' Only the first row for this field and round is read. Null bibs and qualifications
            ' show as 0.
            MaskedTextBox1.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("bib1")), 0, dt_estrai_nomi.Rows(0).Item("bib1"))
            MaskedTextBox2.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("bib2")), 0, dt_estrai_nomi.Rows(0).Item("bib2"))
            MaskedTextBox3.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("bib3")), 0, dt_estrai_nomi.Rows(0).Item("bib3"))
            MaskedTextBox4.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("bib4")), 0, dt_estrai_nomi.Rows(0).Item("bib4"))
            MaskedTextBox5.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("bib5")), 0, dt_estrai_nomi.Rows(0).Item("bib5"))
            MaskedTextBox6.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("bib6")), 0, dt_estrai_nomi.Rows(0).Item("bib6"))

            ' The pettorale columns are kept apart from the bib columns. They fill the hidden
            ' boxes MaskedTextBox15 to 20, are used to find each shooter's club, and are sent by
            ' Button2 as pett_vero.
            pett1 = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("pettorale1")), 0, dt_estrai_nomi.Rows(0).Item("pettorale1"))
            pett2 = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("pettorale2")), 0, dt_estrai_nomi.Rows(0).Item("pettorale2"))
            pett3 = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("pettorale3")), 0, dt_estrai_nomi.Rows(0).Item("pettorale3"))
            pett4 = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("pettorale4")), 0, dt_estrai_nomi.Rows(0).Item("pettorale4"))
            pett5 = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("pettorale5")), 0, dt_estrai_nomi.Rows(0).Item("pettorale5"))
            pett6 = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("pettorale6")), 0, dt_estrai_nomi.Rows(0).Item("pettorale6"))

            ' The pettorale numbers go into the hidden boxes as text, so 0 becomes "0". The UPDATE
            ' in Button1 leaves the stored pettorale columns as they are and the INSERT writes 0,
            ' so this form never saves these boxes.
            MaskedTextBox15.Text = pett1
            MaskedTextBox16.Text = pett2
            MaskedTextBox17.Text = pett3
            MaskedTextBox18.Text = pett4
            MaskedTextBox19.Text = pett5
            MaskedTextBox20.Text = pett6

            ' A null allegara reads as 0. In configuration 11, code 0 checks Finale Issf, Regular
            ' and Category. In any other configuration it falls in 0 To 14 and checks
            ' RadioButton1.
            codice_layout = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("allegara")), 0, dt_estrai_nomi.Rows(0).Item("allegara"))

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("nome1")) = False Then
                ' Names stored with "?" are shown with an apostrophe. A later save keeps the
                ' apostrophe and doubles it only inside the SQL literal.
                TextBox1.Text = Replace(dt_estrai_nomi.Rows(0).Item("nome1"), "?", "'")
            Else
                ' A null name shows "---", whereas a missing row leaves the names empty. If the
                ' box is not edited, "---" is saved back as the name.
                TextBox1.Text = "---"
            End If

            ' Rows 2 to 6 follow the row 1 rule: a "?" is shown as an apostrophe, and a null name
            ' is shown as "---".
            If IsDBNull(dt_estrai_nomi.Rows(0).Item("nome2")) = False Then
                TextBox2.Text = Replace(dt_estrai_nomi.Rows(0).Item("nome2"), "?", "'")
            Else
                TextBox2.Text = "---"
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("nome3")) = False Then
                TextBox3.Text = Replace(dt_estrai_nomi.Rows(0).Item("nome3"), "?", "'")
            Else
                TextBox3.Text = "---"
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("nome4")) = False Then
                TextBox4.Text = Replace(dt_estrai_nomi.Rows(0).Item("nome4"), "?", "'")
            Else
                TextBox4.Text = "---"
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("nome5")) = False Then
                TextBox5.Text = Replace(dt_estrai_nomi.Rows(0).Item("nome5"), "?", "'")
            Else
                TextBox5.Text = "---"
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("nome6")) = False Then
                TextBox6.Text = Replace(dt_estrai_nomi.Rows(0).Item("nome6"), "?", "'")
            Else
                TextBox6.Text = "---"
            End If

            ' Unlike names, a null nation shows an empty box, so a save after an untouched load
            ' writes an empty string for it, not "---".
            If IsDBNull(dt_estrai_nomi.Rows(0).Item("naz1")) = False Then
                TextBox7.Text = dt_estrai_nomi.Rows(0).Item("naz1")
            Else
                TextBox7.Text = ""
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("naz2")) = False Then
                TextBox8.Text = dt_estrai_nomi.Rows(0).Item("naz2")
            Else
                TextBox8.Text = ""
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("naz3")) = False Then
                TextBox9.Text = dt_estrai_nomi.Rows(0).Item("naz3")
            Else
                TextBox9.Text = ""
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("naz4")) = False Then
                TextBox10.Text = dt_estrai_nomi.Rows(0).Item("naz4")
            Else
                TextBox10.Text = ""
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("naz5")) = False Then
                TextBox11.Text = dt_estrai_nomi.Rows(0).Item("naz5")
            Else
                TextBox11.Text = ""
            End If

            If IsDBNull(dt_estrai_nomi.Rows(0).Item("naz6")) = False Then
                TextBox12.Text = dt_estrai_nomi.Rows(0).Item("naz6")
            Else
                TextBox12.Text = ""
            End If

            ' A null qualification shows as 0. Button1 writes Val of the box, so it is saved back
            ' as 0 rather than null.
            MaskedTextBox7.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua1")), 0, dt_estrai_nomi.Rows(0).Item("qua1"))
            MaskedTextBox8.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua2")), 0, dt_estrai_nomi.Rows(0).Item("qua2"))
            MaskedTextBox9.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua3")), 0, dt_estrai_nomi.Rows(0).Item("qua3"))
            MaskedTextBox10.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua4")), 0, dt_estrai_nomi.Rows(0).Item("qua4"))
            MaskedTextBox11.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua5")), 0, dt_estrai_nomi.Rows(0).Item("qua5"))
            MaskedTextBox12.Text = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("qua6")), 0, dt_estrai_nomi.Rows(0).Item("qua6"))

            ' A null squad reads as 0 here, not the 100 used for a squad with no row.
            squadra = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("squadra")), 0, dt_estrai_nomi.Rows(0).Item("squadra"))
            ' A null series becomes an empty string. Outside configuration 11, Val("") is 0, so a
            ' later recompute there uses the fallback 31 or 47 instead of a series number.
            serie = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("serie")), "", dt_estrai_nomi.Rows(0).Item("serie"))
            ' A missing target count defaults to 25, the same as for a new squad below.
            n_piattelli = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("n_piattelli")), 25, dt_estrai_nomi.Rows(0).Item("n_piattelli"))

            'abbino i club nomi
            Dim gara As Integer

            ' Clubs are looked up in ds_tiratori by competition and pettorale, not by bib. When no
            ' shooter matches, the club box keeps its earlier text, which on the first load is
            ' empty.
            gara = IIf(IsDBNull(dt_estrai_nomi.Rows(0).Item("gara")), 0, dt_estrai_nomi.Rows(0).Item("gara"))

            ' ds_tiratori is filtered with DataTable.Select, using the competition number stored
            ' with this squad and each row's pettorale. A pettorale of 0, the default for null, is
            ' looked up like any other number.
            Dim rs() As DataRow 'ricerca sul dataset 
            ' For gara 3 and pett1 12, the filter reads "gara=3 AND pettorale=12". If several
            ' shooters match, only the clu of the first returned row is used.
            rs = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pett1)

            ' With no match, the club box is left as it is. With a match whose club is null, the
            ' box is emptied.
            If rs.Length > 0 Then
                If IsDBNull(rs(0).Item("clu")) = False Then
                    TextBox14.Text = rs(0).Item("clu")
                Else
                    TextBox14.Text = ""
                End If
            End If

            rs = Nothing
            rs = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pett2)

            If rs.Length > 0 Then
                If IsDBNull(rs(0).Item("clu")) = False Then
                    TextBox15.Text = rs(0).Item("clu")
                Else
                    TextBox15.Text = ""
                End If
            End If

            rs = Nothing
            rs = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pett3)

            If rs.Length > 0 Then
                If IsDBNull(rs(0).Item("clu")) = False Then
                    TextBox16.Text = rs(0).Item("clu")
                Else
                    TextBox16.Text = ""
                End If
            End If

            rs = Nothing
            rs = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pett4)

            If rs.Length > 0 Then
                If IsDBNull(rs(0).Item("clu")) = False Then
                    TextBox17.Text = rs(0).Item("clu")
                Else
                    TextBox17.Text = ""
                End If
            End If

            rs = Nothing
            rs = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pett5)

            If rs.Length > 0 Then
                If IsDBNull(rs(0).Item("clu")) = False Then
                    TextBox18.Text = rs(0).Item("clu")
                Else
                    TextBox18.Text = ""
                End If
            End If

            rs = Nothing
            rs = ds_tiratori.Select("gara=" & gara & " AND pettorale=" & pett6)

            If rs.Length > 0 Then
                If IsDBNull(rs(0).Item("clu")) = False Then
                    TextBox19.Text = rs(0).Item("clu")
                Else
                    TextBox19.Text = ""
                End If
            End If
        Else

            ' With no stored row, every box is reset to 0 or empty. Button3 applies the same reset
            ' after it deletes the row.
            MaskedTextBox1.Text = 0
            MaskedTextBox2.Text = 0
            MaskedTextBox3.Text = 0
            MaskedTextBox4.Text = 0
            MaskedTextBox5.Text = 0
            MaskedTextBox6.Text = 0

            MaskedTextBox7.Text = 0
            MaskedTextBox8.Text = 0
            MaskedTextBox9.Text = 0
            MaskedTextBox10.Text = 0
            MaskedTextBox11.Text = 0
            MaskedTextBox12.Text = 0

            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox5.Text = ""
            TextBox6.Text = ""

            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox9.Text = ""
            TextBox10.Text = ""
            TextBox11.Text = ""
            TextBox12.Text = ""
            ' The club boxes are cleared too, because there is no pettorale to look the clubs up
            ' by.
            TextBox14.Text = ""
            TextBox15.Text = ""
            TextBox16.Text = ""
            TextBox17.Text = ""
            TextBox18.Text = ""
            TextBox19.Text = ""

            ' The hidden pettorale boxes start at 0, the same zeros the INSERT in Button1 writes
            ' for a new row.
            MaskedTextBox15.Text = 0
            MaskedTextBox16.Text = 0
            MaskedTextBox17.Text = 0
            MaskedTextBox18.Text = 0
            MaskedTextBox19.Text = 0
            MaskedTextBox20.Text = 0

            ' Defaults for a squad not yet in tab_ep_nomi. Layout 1 means Qualifica with Regular
            ' and Category in configuration 11. In any other configuration it falls in the first
            ' range and checks RadioButton1.
            codice_layout = 1
            ' 100 is what the squad box shows before the first save. That save is an INSERT and
            ' stores 1, so the box value reaches the database only on a later save, which is an
            ' UPDATE.
            squadra = 100
            ' The Integer 1 is stored in the String field as "1". Val of it is 1, so a Qualifica
            ' recompute outside configuration 11 gives code 1.
            serie = 1
            n_piattelli = 25


        End If

        ' Stops ricalcolo_codice_layout while the radio buttons and TextBox13 are filled below.
        ' The flag is cleared only after TextBox13 is set, because its TextChanged would also
        ' recompute the code.
        flag_disable_ricalcolo = 1

        ' vg_config_campi = 11 shows three groups: finale kind, competition type and display type.
        ' Any other value shows only RadioButton1 to 4.
        If vg_config_campi = 11 Then

            ' RadioButton1 to 4 are hidden but still raise CheckedChanged when the exclusive
            ' checking in GroupBox1 clears them. Those calls exit at once while the flag is set.
            RadioButton1.Visible = False
            RadioButton2.Visible = False
            RadioButton3.Visible = False
            RadioButton4.Visible = False


            ' This reverses the sums in ricalcolo_codice_layout. The low bit picks Qualifica or
            ' Finale Issf, an added 16 or 32 picks Mix Team or Finali Team, and the even remainder
            ' 0 to 6 picks the display type. Codes 48 to 54 pick Finale @6 with Regular.
            ' RadioButton5, 6 and 14 share GroupBox1 with the hidden RadioButton1 to 4, so
            ' checking one of them also clears those four.
            Select Case codice_layout
                ' 16 is 0 (Finale Issf) plus 16 (Mix Team) plus 0 (Category). Each case sets all
                ' ten buttons, so the result does not depend on what was checked before.
                Case 16
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                ' 17 is 1 (Qualifica) plus 16 plus 0. In each block, every odd code is the even
                ' code before it with Qualifica in place of Finale Issf.
                Case 17
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                ' 18 is 0 plus 16 plus 2 (Qualific.), so RadioButton12 is the display choice.
                Case 18
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                Case 19
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                ' 20 is 0 plus 16 plus 4 (Cat/Qual.), so RadioButton11 is the display choice.
                Case 20
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 21
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                ' 22 is 0 plus 16 plus 6 (Naz/Cat), so RadioButton13 is the display choice.
                Case 22
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True
                Case 23
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = True
                    RadioButton8.Checked = False
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True
                ' Codes 32 to 39 repeat the 16 to 23 pattern with Finali Team (RadioButton8, worth
                ' 32) in place of Mix Team.
                Case 32
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 33
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 34
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                Case 35
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                Case 36
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 37
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 38
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True
                Case 39
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = True
                    RadioButton9.Checked = False
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True
                ' Codes 0 to 6 use Regular, which adds nothing, so only the first and third
                ' choices vary. Code 7 (Qualifica, Regular, Naz/Cat) has no case of its own; it
                ' reaches Case Else, which checks exactly those three buttons.
                Case 0
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 1
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 2
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                Case 3
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                Case 4
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 5
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 6
                    RadioButton6.Checked = True
                    RadioButton5.Checked = False
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True
                ' Codes 48 to 54 appear only with Regular, because ricalcolo_codice_layout moves
                ' Finale @6 to Finale Issf as soon as a team type is picked. Odd codes from 49 up
                ' fall to Case Else.
                Case 48
                    RadioButton6.Checked = False
                    RadioButton5.Checked = False
                    RadioButton14.Checked = True
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = True
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 50
                    RadioButton6.Checked = False
                    RadioButton5.Checked = False
                    RadioButton14.Checked = True
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = True
                    RadioButton13.Checked = False
                Case 52
                    RadioButton6.Checked = False
                    RadioButton5.Checked = False
                    RadioButton14.Checked = True
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = True
                    RadioButton12.Checked = False
                    RadioButton13.Checked = False
                Case 54
                    RadioButton6.Checked = False
                    RadioButton5.Checked = False
                    RadioButton14.Checked = True
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True

                ' Any other stored code shows Qualifica, Regular and Naz/Cat. codice_layout itself
                ' stays as loaded, so Label15 and a save that touches no button keep the stored
                ' value.
                Case Else
                    RadioButton6.Checked = False
                    RadioButton5.Checked = True
                    RadioButton14.Checked = False
                    RadioButton7.Checked = False
                    RadioButton8.Checked = False
                    RadioButton9.Checked = True
                    RadioButton10.Checked = False
                    RadioButton11.Checked = False
                    RadioButton12.Checked = False
                    RadioButton13.Checked = True

            End Select

        Else
            ' These controls belong to the configuration 11 layout. Hiding them leaves only
            ' RadioButton1 to 4 to choose from.
            RadioButton5.Visible = False
            RadioButton6.Visible = False
            RadioButton14.Visible = False
            GroupBox2.Visible = False
            GroupBox3.Visible = False


            ' Only the range of the stored code picks the button here. A code of 15, or one below
            ' 0, matches no case and leaves all four buttons unchecked.
            Select Case codice_layout
                Case 0 To 14
                    RadioButton1.Checked = True
                    RadioButton2.Checked = False
                    RadioButton3.Checked = False
                    RadioButton4.Checked = False
                ' This range includes 31, the code given by Finale and by the Qualifica and Mix
                ' Team fallbacks for an empty series.
                Case 16 To 31
                    RadioButton1.Checked = False
                    RadioButton2.Checked = True
                    RadioButton3.Checked = False
                    RadioButton4.Checked = False
                ' This range includes 47, the Finali Team fallback for an empty series.
                Case 32 To 47
                    RadioButton1.Checked = False
                    RadioButton2.Checked = False
                    RadioButton3.Checked = False
                    RadioButton4.Checked = True
                ' Mix Team codes are 48 plus the series, so series 3 gives 51 and lands here.
                Case Is >= 48
                    RadioButton1.Checked = False
                    RadioButton2.Checked = False
                    RadioButton3.Checked = True
                    RadioButton4.Checked = False
            End Select

        End If

        ' The boxes get the numbers as text. Save and send read the boxes, so edits made there
        ' later take effect without these fields.
        Me.MaskedTextBox13.Text = n_piattelli
        Me.MaskedTextBox14.Text = squadra
        ' Setting TextBox13 raises TextChanged, which copies the text back into serie. The flag is
        ' still 1 at this point, so the code is not recomputed.
        Me.TextBox13.Text = serie
        ' Shown in hex, so 21 appears as 15 and 31 as 1F.
        Label15.Text = Hex(codice_layout)

        ' From here on, any radio click or series edit recomputes codice_layout.
        flag_disable_ricalcolo = 0

    End Sub

    ''' <summary>
    ''' Rebuilds codice_layout from the radio buttons and shows it in hex on Label15. Every
    ''' CheckedChanged handler calls it, and so does the series box. A single click therefore runs
    ''' it more than once: once for the button that clears and once for the button that sets. Each
    ''' test below needs exactly one button checked in each group. A state in between matches
    ''' nothing and leaves codice_layout at its previous value, and the last event of the click
    ''' settles it.
    ''' </summary>
    Private Sub ricalcolo_codice_layout()

        ' Nonzero while Load copies the saved layout into the radio buttons. Each Checked
        ' assignment there raises CheckedChanged, and a recompute from a half-set group would
        ' overwrite the code read from the database.
        If flag_disable_ricalcolo > 0 Then Exit Sub

        ' With vg_config_campi = 11 the code is a sum of three choices. Qualifica (RadioButton5)
        ' adds 1, Finale Issf (RadioButton6) adds 0 and Finale @6 (RadioButton14) adds 48. Regular
        ' adds 0, Mix Team adds 16 and Finali Team adds 32. Category adds 0, Qualific. 2,
        ' Cat/Qual. 4 and Naz/Cat 6. For example, Qualifica + Mix Team + Cat/Qual. gives 1 + 16 +
        ' 4 = 21, shown on Label15 as 15. Finale @6 adds 48 only with Regular; with Mix Team or
        ' Finali Team it yields the same codes as Finale Issf.
        If vg_config_campi = 11 Then

            ' Finale @6 is offered only with Regular. If another competition type is picked while
            ' Finale @6 is checked, the choice moves to Finale Issf. Setting RadioButton6 raises
            ' its own CheckedChanged, so this routine re-enters before the lines below run.
            If RadioButton9.Checked = True Then
                ' Finale @6 is enabled again whenever Regular is checked, so it becomes selectable
                ' once more after switching back from a team type.
                RadioButton14.Enabled = True
            Else
                RadioButton14.Enabled = False
                If RadioButton14.Checked = True Then
                    RadioButton6.Checked = True
                    RadioButton14.Checked = False
                    RadioButton5.Checked = False
                End If
            End If

            ' Each outer test needs exactly one of RadioButton5, 6 and 14. Each middle test needs
            ' exactly one of 9, 8 and 7. Each inner line needs exactly one of 10 to 13. So at most
            ' one assignment can run per call.
            If RadioButton5.Checked = True And RadioButton6.Checked = False And RadioButton14.Checked = False Then
                If RadioButton9.Checked = True And RadioButton8.Checked = False And RadioButton7.Checked = False Then
                    ' Qualifica with Regular gives 1 plus 0, 4, 2 or 6: Category 1, Cat/Qual. 5,
                    ' Qualific. 3 and Naz/Cat 7.
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 1
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 5
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 3
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 7

                End If
                ' Qualifica with Finali Team gives the Regular codes plus 32, so 33, 37, 35 and
                ' 39.
                If RadioButton9.Checked = False And RadioButton8.Checked = True And RadioButton7.Checked = False Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 33
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 37
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 35
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 39
                End If
                ' Qualifica with Mix Team gives the Regular codes plus 16, so 17, 21, 19 and 23.
                If RadioButton9.Checked = False And RadioButton8.Checked = False And RadioButton7.Checked = True Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 17
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 21
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 19
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 23
                End If
            End If
            ' Finale Issf adds nothing, so each code here is the matching Qualifica code minus 1.
            ' For example, Mix Team with Naz/Cat gives 22 instead of 23.
            If RadioButton5.Checked = False And RadioButton6.Checked = True And RadioButton14.Checked = False Then
                If RadioButton9.Checked = True And RadioButton8.Checked = False And RadioButton7.Checked = False Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 0
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 4
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 2
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 6
                End If
                If RadioButton9.Checked = False And RadioButton8.Checked = True And RadioButton7.Checked = False Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 32
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 36
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 34
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 38
                End If
                If RadioButton9.Checked = False And RadioButton8.Checked = False And RadioButton7.Checked = True Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 16
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 20
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 18
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 22
                End If
            End If
            If RadioButton5.Checked = False And RadioButton6.Checked = False And RadioButton14.Checked = True Then
                ' Category gives 48 plus 0. Cat/Qual. gives 48 plus 4, which is 52. Qualific.
                ' gives 48 plus 2, which is 50. Naz/Cat gives 48 plus 6, which is 54. Load's cases
                ' 48, 50, 52 and 54 turn these four back into buttons.
                If RadioButton9.Checked = True And RadioButton8.Checked = False And RadioButton7.Checked = False Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 48
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 52
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 50
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 54
                End If
                If RadioButton9.Checked = False And RadioButton8.Checked = True And RadioButton7.Checked = False Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 32
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 36
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 34
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 38
                End If
                If RadioButton9.Checked = False And RadioButton8.Checked = False And RadioButton7.Checked = True Then
                    If RadioButton10.Checked = True And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 16
                    If RadioButton10.Checked = False And RadioButton11.Checked = True And RadioButton12.Checked = False And RadioButton13.Checked = False Then codice_layout = 20
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = True And RadioButton13.Checked = False Then codice_layout = 18
                    If RadioButton10.Checked = False And RadioButton11.Checked = False And RadioButton12.Checked = False And RadioButton13.Checked = True Then codice_layout = 22
                End If

            End If
        Else
            ' Outside configuration 11 only RadioButton1 to RadioButton4 count, and the series
            ' number feeds the code. Qualifica and Finali Team take Val(serie) as it is, Mix Team
            ' takes 48 + Val(serie), and Finale always gives 31. If the series is empty or does
            ' not start with a positive number, Qualifica and Mix Team fall back to 31 and Finali
            ' Team to 47. For example, Mix Team with series "3" gives 51, shown as 33. Qualifica
            ' with an empty series gives 31, shown as 1F.
            If RadioButton1.Checked = True And RadioButton2.Checked = False And RadioButton3.Checked = False And RadioButton4.Checked = False Then
                ' Val reads the leading number of the text, so "3" and "3 A" both give 3, while
                ' "A3" gives 0. The Double result is converted to the Integer field, so "2.6"
                ' stores 3.
                If Val(serie) > 0 Then
                    codice_layout = Val(serie)
                Else
                    ' A series of 0, a negative one or a non-numeric one falls back to 31, the
                    ' same value Finale gives.
                    codice_layout = 31
                End If
            End If

            If RadioButton1.Checked = False And RadioButton2.Checked = True And RadioButton3.Checked = False And RadioButton4.Checked = False Then
                ' Finale ignores the series: every series, empty or not, gives 31.
                codice_layout = 31
            End If

            If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = True And RadioButton4.Checked = False Then
                If Val(serie) > 0 Then
                    ' Mix Team offsets the series by 48. Series 1 gives 49, shown as 31, and
                    ' series 7 gives 55, shown as 37.
                    codice_layout = 48 + Val(serie)
                Else
                    codice_layout = 31
                End If
            End If

            If RadioButton1.Checked = False And RadioButton2.Checked = False And RadioButton3.Checked = False And RadioButton4.Checked = True Then
                If Val(serie) > 0 Then
                    codice_layout = Val(serie)
                Else
                    ' The Finali Team fallback is 47 rather than 31. That keeps an empty-series
                    ' Finali Team inside the 32 To 47 range, which Load maps to RadioButton4.
                    codice_layout = 47
                End If
            End If
        End If

        ' The label is rewritten on every call that gets past the flag, even when no test matched
        ' and the code kept its earlier value.
        Label15.Text = Hex(codice_layout)
    End Sub

    ''' <summary>
    ''' Saves the form to tab_ep_nomi. Blank number boxes become 0, the row is queried again, then
    ''' exactly one UPDATE or one INSERT runs, followed by aggiorno_maschere for this field. The
    ''' radio buttons are not read here; codice_layout, kept current by ricalcolo_codice_layout, is
    ''' written as allegara.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' param_db1 carries the UPDATE and param_db carries the INSERT. Only one of them is run
        ' per click.
        Dim param_db1 As New parametri_operate_db
        Dim param_db As New parametri_operate_db

        'controllo che ci siano numeri, altrimenti se lasciati in bianco da problemi
        If MaskedTextBox1.Text = "" Then MaskedTextBox1.Text = 0
        ' Val would already turn a blank into 0 inside the SQL. Writing "0" back into the box also
        ' makes the form show the value that is saved.
        If MaskedTextBox2.Text = "" Then MaskedTextBox2.Text = 0

        If MaskedTextBox3.Text = "" Then MaskedTextBox3.Text = 0
        If MaskedTextBox4.Text = "" Then MaskedTextBox4.Text = 0
        If MaskedTextBox5.Text = "" Then MaskedTextBox5.Text = 0

        If MaskedTextBox6.Text = "" Then MaskedTextBox6.Text = 0

        If MaskedTextBox7.Text = "" Then MaskedTextBox7.Text = 0
        If MaskedTextBox8.Text = "" Then MaskedTextBox8.Text = 0
        If MaskedTextBox9.Text = "" Then MaskedTextBox9.Text = 0
        If MaskedTextBox10.Text = "" Then MaskedTextBox10.Text = 0
        If MaskedTextBox11.Text = "" Then MaskedTextBox11.Text = 0
        If MaskedTextBox12.Text = "" Then MaskedTextBox12.Text = 0

        If IsDBNull(TextBox1.Text) = True Then TextBox1.Text = ""
        If IsDBNull(TextBox2.Text) = True Then TextBox2.Text = ""
        If IsDBNull(TextBox3.Text) = True Then TextBox3.Text = ""
        If IsDBNull(TextBox4.Text) = True Then TextBox4.Text = ""
        If IsDBNull(TextBox5.Text) = True Then TextBox5.Text = ""
        If IsDBNull(TextBox6.Text) = True Then TextBox6.Text = ""

        If IsDBNull(TextBox7.Text) = True Then TextBox7.Text = ""
        If IsDBNull(TextBox8.Text) = True Then TextBox8.Text = ""
        If IsDBNull(TextBox9.Text) = True Then TextBox9.Text = ""
        If IsDBNull(TextBox10.Text) = True Then TextBox10.Text = ""
        If IsDBNull(TextBox11.Text) = True Then TextBox11.Text = ""
        If IsDBNull(TextBox12.Text) = True Then TextBox12.Text = ""

        ' The row is looked up again at save time instead of reusing the one from Load. If Button3
        ' deleted the row while the form stayed open, this save inserts a new row instead of
        ' updating a missing one.
        dt_estrai_nomi = GetTable("Select * FROM tab_ep_nomi WHERE n_campo=" & _campo & " And batteria = " & _batteria)

        ' One or more existing rows lead to the UPDATE. Zero rows lead to the INSERT.
        If dt_estrai_nomi.Rows.Count > 0 Then

            ' Numbers go through Val, so a blank or non-numeric box becomes 0 and "12a" becomes
            ' 12. Text goes between quotes with each apostrophe doubled. The pettorale columns are
            ' not part of this update, so they keep their stored values.
            param_db1.query_operate = "UPDATE tab_ep_nomi Set flag=" & 1 & _
                                       ", n_piattelli = " & Val(Me.MaskedTextBox13.Text) & _
                                       ", qua1 = " & Val(MaskedTextBox7.Text) & _
                                       ", qua2 = " & Val(MaskedTextBox8.Text) & _
                                       ", qua3 = " & Val(MaskedTextBox9.Text) & _
                                       ", qua4 = " & Val(MaskedTextBox10.Text) & _
                                       ", qua5 = " & Val(MaskedTextBox11.Text) & _
                                       ", qua6 = " & Val(MaskedTextBox12.Text) & _
                                       ", nome1 ='" & Replace(TextBox1.Text, "'", "''") & _
                                       "', nome2='" & Replace(TextBox2.Text, "'", "''") & _
                                       "', nome3= '" & Replace(TextBox3.Text, "'", "''") & _
                                       "', nome4='" & Replace(TextBox4.Text, "'", "''") & _
                                       "', nome5='" & Replace(TextBox5.Text, "'", "''") & _
                                       "', nome6= '" & Replace(TextBox6.Text, "'", "''") & _
                                       "', naz1='" & Replace(TextBox7.Text, "'", "''") & _
                                       "', naz2='" & Replace(TextBox8.Text, "'", "''") & _
                                       "', naz3= '" & Replace(TextBox9.Text, "'", "''") & _
                                       "', naz4='" & Replace(TextBox10.Text, "'", "''") & _
                                       "', naz5='" & Replace(TextBox11.Text, "'", "''") & _
                                       "', naz6= '" & Replace(TextBox12.Text, "'", "''") & _
                                       "', bib1=" & Val(MaskedTextBox1.Text) & _
                                       ", bib2=" & Val(MaskedTextBox2.Text) & _
                                       ", bib3= " & Val(MaskedTextBox3.Text) & _
                                       ", bib4=" & Val(MaskedTextBox4.Text) & _
                                       ", bib5=" & Val(MaskedTextBox5.Text) & _
                                       ", bib6= " & Val(MaskedTextBox6.Text) & _
                                       ", allegara= " & codice_layout & _
                                       ", serie='" & Replace(TextBox13.Text, "'", "''") & _
                                       "', squadra=" & Val(MaskedTextBox14.Text) & _
                                       " WHERE n_campo=" & _campo & " AND batteria=" & _batteria

            ' The WHERE clause matches on field and round only, so every row for this squad
            ' receives the same values. The flag column is set to 1 both here and in the INSERT.
            operate_db_multi(param_db1)

        Else

            ' A new row starts with pettorale1 to 6 at 0, gara from vg_gara_sel, flag 1, squadra
            ' 1, serie '1' and n_piattelli from vg_n_piatt_ind. The squad, series and target boxes
            ' of this form are written only by the UPDATE branch.
            param_db.query_operate = "INSERT INTO tab_ep_nomi (n_campo, batteria, desgara, giorno, n_piattelli, squadra, serie, nome1, nome2, nome3, nome4, nome5, nome6, pettorale1, pettorale2, pettorale3, pettorale4, pettorale5, pettorale6, naz1, naz2, naz3, naz4, naz5, naz6,qua1, qua2, qua3, qua4, qua5, qua6, bib1, bib2, bib3, bib4, bib5, bib6, gara, flag, allegara, discipline_atene) values (" _
             & _campo & ", " & _batteria & ", '" & Replace(vg_desgara, "'", "''") & "', " & 1 & ", " & vg_n_piatt_ind & ", " _
                                       & 1 & ", " & "'1'" & ", '" & Replace(TextBox1.Text, "'", "''") & "', '" & Replace(TextBox2.Text, "'", "''") & "', '" & Replace(TextBox3.Text, "'", "''") & "', '" & Replace(TextBox4.Text, "'", "''") & "', '" & Replace(TextBox5.Text, "'", "''") & "', '" & Replace(TextBox6.Text, "'", "''") & "', " _
                                       & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", " & 0 & ", '" & Replace(TextBox7.Text, "'", "''") & "', '" & Replace(TextBox8.Text, "'", "''") & "', '" & Replace(TextBox9.Text, "'", "''") & "', '" & Replace(TextBox10.Text, "'", "''") & "', '" & Replace(TextBox11.Text, "'", "''") & "', '" _
                                       & Replace(TextBox12.Text, "'", "''") & "', " & Val(MaskedTextBox7.Text) & ", " & Val(MaskedTextBox8.Text) & ", " & Val(MaskedTextBox9.Text) & ", " & Val(MaskedTextBox10.Text) & ", " & Val(MaskedTextBox11.Text) & ", " _
                                       & Val(MaskedTextBox12.Text) & ", " & Val(MaskedTextBox1.Text) & ", " & Val(MaskedTextBox2.Text) & ", " & Val(MaskedTextBox3.Text) & ", " & Val(MaskedTextBox4.Text) & ", " & Val(MaskedTextBox5.Text) & ", " & Val(MaskedTextBox6.Text) & ", " _
                                       & vg_gara_sel & ", " & 1 & ", " & codice_layout & ",'" & Replace(vg_discipline_atene, "'", "''") & "')"


            ' The INSERT takes desgara and discipline_atene from the global values with
            ' apostrophes doubled, and writes giorno as the literal 1.
            operate_db_multi(param_db)
        End If
        ' Runs after either branch, with this field and 0. Button3 makes the same call after its
        ' delete.
        aggiorno_maschere(_campo, 0)

    End Sub


    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        Dim param_db As New parametri_operate_db
        ' Deletes every row for this field and round. The form stays open and the boxes are reset,
        ' but codice_layout and the series, squad and target count keep their values. A later
        ' Salva then inserts a fresh row.
        param_db.query_operate = "DELETE FROM tab_ep_nomi WHERE n_campo =" & _campo & " AND batteria=" & _batteria
        operate_db_multi(param_db)

        ' The boxes are reset one by one, exactly as in Load for a missing row, so the form shows
        ' an empty squad without a new query.
        MaskedTextBox1.Text = 0
        MaskedTextBox2.Text = 0
        MaskedTextBox3.Text = 0
        MaskedTextBox4.Text = 0
        MaskedTextBox5.Text = 0
        MaskedTextBox6.Text = 0

        MaskedTextBox7.Text = 0
        MaskedTextBox8.Text = 0
        MaskedTextBox9.Text = 0
        MaskedTextBox10.Text = 0
        MaskedTextBox11.Text = 0
        MaskedTextBox12.Text = 0

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox4.Text = ""
        TextBox5.Text = ""
        TextBox6.Text = ""

        TextBox7.Text = ""
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""
        TextBox14.Text = ""
        TextBox15.Text = ""
        TextBox16.Text = ""
        TextBox17.Text = ""
        TextBox18.Text = ""
        TextBox19.Text = ""

        ' Resetting the hidden pettorale boxes means a send after a delete reports pett_vero 0 for
        ' all six rows.
        MaskedTextBox15.Text = 0
        MaskedTextBox16.Text = 0
        MaskedTextBox17.Text = 0
        MaskedTextBox18.Text = 0
        MaskedTextBox19.Text = 0
        MaskedTextBox20.Text = 0

        ' Runs after the DELETE has been issued, with the same arguments Button1 uses after a
        ' save.
        aggiorno_maschere(_campo, 0)
    End Sub

    ''' <summary>
    ''' Builds one row of dt_nomi_da_inviare from what the form shows, hands it to
    ''' epmenu.invia_nomi, then drains the receive queue that matches this field. It reads the
    ''' boxes, not the database, so unsaved edits are sent as typed.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Nothing is sent while flag_analizza_atr is 1. The lowered opacity marks the form as busy
        ' until the end of this handler.
        If flag_analizza_atr = 1 Then Exit Sub
        Me.Opacity = 0.7

        'controllo che ci siano numeri, altrimenti se lasciati in bianco da problemi
        If MaskedTextBox1.Text = "" Then MaskedTextBox1.Text = 0
        ' Blank boxes become "0", so every numeric column of the row built below gets a
        ' number-like text instead of an empty string.
        If MaskedTextBox2.Text = "" Then MaskedTextBox2.Text = 0

        If MaskedTextBox3.Text = "" Then MaskedTextBox3.Text = 0
        If MaskedTextBox4.Text = "" Then MaskedTextBox4.Text = 0
        If MaskedTextBox5.Text = "" Then MaskedTextBox5.Text = 0

        If MaskedTextBox6.Text = "" Then MaskedTextBox6.Text = 0

        If MaskedTextBox7.Text = "" Then MaskedTextBox7.Text = 0
        If MaskedTextBox8.Text = "" Then MaskedTextBox8.Text = 0
        If MaskedTextBox9.Text = "" Then MaskedTextBox9.Text = 0
        If MaskedTextBox10.Text = "" Then MaskedTextBox10.Text = 0
        If MaskedTextBox11.Text = "" Then MaskedTextBox11.Text = 0
        If MaskedTextBox12.Text = "" Then MaskedTextBox12.Text = 0

        If IsDBNull(TextBox1.Text) = True Then TextBox1.Text = ""
        If IsDBNull(TextBox2.Text) = True Then TextBox2.Text = ""
        If IsDBNull(TextBox3.Text) = True Then TextBox3.Text = ""
        If IsDBNull(TextBox4.Text) = True Then TextBox4.Text = ""
        If IsDBNull(TextBox5.Text) = True Then TextBox5.Text = ""
        If IsDBNull(TextBox6.Text) = True Then TextBox6.Text = ""

        If IsDBNull(TextBox7.Text) = True Then TextBox7.Text = ""
        If IsDBNull(TextBox8.Text) = True Then TextBox8.Text = ""
        If IsDBNull(TextBox9.Text) = True Then TextBox9.Text = ""
        If IsDBNull(TextBox10.Text) = True Then TextBox10.Text = ""
        If IsDBNull(TextBox11.Text) = True Then TextBox11.Text = ""
        If IsDBNull(TextBox12.Text) = True Then TextBox12.Text = ""

        If IsDBNull(TextBox14.Text) = True Then TextBox14.Text = ""
        If IsDBNull(TextBox15.Text) = True Then TextBox15.Text = ""
        If IsDBNull(TextBox16.Text) = True Then TextBox16.Text = ""
        If IsDBNull(TextBox17.Text) = True Then TextBox17.Text = ""
        If IsDBNull(TextBox18.Text) = True Then TextBox18.Text = ""
        If IsDBNull(TextBox19.Text) = True Then TextBox19.Text = ""

        ' The hidden pettorale boxes get the same blank-to-0 rule as the visible number boxes
        ' before they are sent.
        If MaskedTextBox15.Text = "" Then MaskedTextBox15.Text = 0
        If MaskedTextBox16.Text = "" Then MaskedTextBox16.Text = 0
        If MaskedTextBox17.Text = "" Then MaskedTextBox17.Text = 0
        If MaskedTextBox18.Text = "" Then MaskedTextBox18.Text = 0
        If MaskedTextBox19.Text = "" Then MaskedTextBox19.Text = 0
        If MaskedTextBox20.Text = "" Then MaskedTextBox20.Text = 0


        Dim R As DataRow


        ' The row holds the values now on the form, whether or not they were saved. Bibs go to
        ' pett1 to 6, the hidden pettorale values to pett_vero1 to 6, and the club boxes filled at
        ' load to club1 to 6.
        R = dt_nomi_da_inviare.NewRow()

        ' Field and round come from the constructor, not from any box, so the row always names the
        ' squad this form was opened for.
        R("n_campo") = _campo
        R("batteria") = _batteria
        ' Target count and squad are taken from the boxes as text. The fields set by Load are not
        ' used here.
        R("n_piattelli") = MaskedTextBox13.Text
        R("squadra") = MaskedTextBox14.Text
        R("nome1") = TextBox1.Text
        R("nome2") = TextBox2.Text
        R("nome3") = TextBox3.Text
        R("nome4") = TextBox4.Text
        R("nome5") = TextBox5.Text
        R("nome6") = TextBox6.Text

        R("pett1") = MaskedTextBox1.Text
        R("pett2") = MaskedTextBox2.Text
        R("pett3") = MaskedTextBox3.Text
        R("pett4") = MaskedTextBox4.Text
        R("pett5") = MaskedTextBox5.Text
        R("pett6") = MaskedTextBox6.Text

        R("naz1") = TextBox7.Text
        R("naz2") = TextBox8.Text
        R("naz3") = TextBox9.Text
        R("naz4") = TextBox10.Text
        R("naz5") = TextBox11.Text
        R("naz6") = TextBox12.Text

        R("qua1") = MaskedTextBox7.Text
        R("qua2") = MaskedTextBox8.Text
        R("qua3") = MaskedTextBox9.Text
        R("qua4") = MaskedTextBox10.Text
        R("qua5") = MaskedTextBox11.Text
        R("qua6") = MaskedTextBox12.Text

        ' This is the same value Button1 saves as allegara, so a send right after a save carries
        ' the saved layout.
        R("codice") = codice_layout

        R("pett_vero1") = MaskedTextBox15.Text
        R("pett_vero2") = MaskedTextBox16.Text
        R("pett_vero3") = MaskedTextBox17.Text
        R("pett_vero4") = MaskedTextBox18.Text
        R("pett_vero5") = MaskedTextBox19.Text
        R("pett_vero6") = MaskedTextBox20.Text
        ' The series is read from TextBox13, which its TextChanged handler keeps equal to serie.
        R("serie") = TextBox13.Text

        R("club1") = TextBox14.Text
        R("club2") = TextBox15.Text
        R("club3") = TextBox16.Text
        R("club4") = TextBox17.Text
        R("club5") = TextBox18.Text
        R("club6") = TextBox19.Text

        ' Each click appends one more row. The table is not cleared in this handler.
        dt_nomi_da_inviare.Rows.Add(R)
        ' AcceptChanges sets the added row's DataRowState to Unchanged.
        dt_nomi_da_inviare.AcceptChanges()

        ' Called only after the row has been added and accepted.
        epmenu.invia_nomi()

        Dim versione_porte As Integer
        ' Picks which receive queue to drain. Configurations 0, 1 and 11 always use version 1.
        ' Configuration 2 uses version 1 for fields 1 to 4 and version 2 from field 5 on.
        ' Configuration 3 switches at field 7. For example, configuration 2 with field 6 drains
        ' coda_atr1.
        If vg_config_campi = 0 Or vg_config_campi = 1 Or vg_config_campi = 11 Or (vg_config_campi = 2 And _campo < 5) Or (vg_config_campi = 3 And _campo < 7) Then
            versione_porte = 1
        Else
            versione_porte = 2
        End If

        ' Only one queue is drained per click; the other one is left as it is.
        If versione_porte = 1 Then
            ' Any data already queued goes to epmenu.analizza_atr, and then the queue and its
            ' index are cleared, so the next send starts from an empty queue.
            If Len(coda_atr) > 0 Then
                epmenu.analizza_atr(coda_atr, versione_porte)
                coda_atr = ""
                indice_coda_atr = 0
            End If
        Else
            ' Version 2 drains coda_atr1 and resets indice_coda_atr1, mirroring the version 1
            ' branch.
            If Len(coda_atr1) > 0 Then
                epmenu.analizza_atr(coda_atr1, versione_porte)
                coda_atr1 = ""
                indice_coda_atr1 = 0
            End If

        End If

        ' flag_oncomm is cleared and full opacity restored only when the handler reaches its end.
        flag_oncomm = 0
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Opens the shooter picker modally, then reads its result from appo split on ";". Field 0 is
    ''' the bib, 1 the name, 2 the nation and 3 the qualification for row pedana. A pedana outside 1
    ''' to 6 changes nothing.
    ''' </summary>
    Private Sub scelta_tiratore(ByVal pedana As Integer)
        ' ShowDialog blocks until the picker closes, so appo is read only after the choice is
        ' made.
        C_Maschera_nome_select.ShowDialog()
        ' For example, "12;A;B;3" gives bib 12, name A, nation B and qualification 3. Any fields
        ' after the fourth are ignored.
        Dim scomposto() As String = appo.Split(";")

        ' With fewer than four fields, for example an empty appo, the row is left unchanged.
        If scomposto.Length >= 4 Then
            Select Case pedana
                ' Row n fills MaskedTextBox n, TextBox n, TextBox n+6 and MaskedTextBox n+6. The
                ' row's hidden pettorale box and club box are not changed by a pick.
                Case 1
                    ' The texts are placed in the boxes as received, without the "?" to apostrophe
                    ' swap Load applies to stored names.
                    MaskedTextBox1.Text = scomposto(0)
                    TextBox1.Text = scomposto(1)
                    TextBox7.Text = scomposto(2)
                    MaskedTextBox7.Text = scomposto(3)
                Case 2
                    MaskedTextBox2.Text = scomposto(0)
                    TextBox2.Text = scomposto(1)
                    TextBox8.Text = scomposto(2)
                    MaskedTextBox8.Text = scomposto(3)
                Case 3
                    MaskedTextBox3.Text = scomposto(0)
                    TextBox3.Text = scomposto(1)
                    TextBox9.Text = scomposto(2)
                    MaskedTextBox9.Text = scomposto(3)
                Case 4
                    MaskedTextBox4.Text = scomposto(0)
                    TextBox4.Text = scomposto(1)
                    TextBox10.Text = scomposto(2)
                    MaskedTextBox10.Text = scomposto(3)
                Case 5
                    MaskedTextBox5.Text = scomposto(0)
                    TextBox5.Text = scomposto(1)
                    TextBox11.Text = scomposto(2)
                    MaskedTextBox11.Text = scomposto(3)
                Case 6
                    MaskedTextBox6.Text = scomposto(0)
                    TextBox6.Text = scomposto(1)
                    TextBox12.Text = scomposto(2)
                    MaskedTextBox12.Text = scomposto(3)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' A double-click on a row's name, nation, bib or qualification box opens the picker for that
    ''' row. The club boxes have no such handler.
    ''' </summary>
    Private Sub TextBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox1.DoubleClick
        scelta_tiratore(1)
    End Sub

    Private Sub TextBox2_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox2.DoubleClick
        scelta_tiratore(2)
    End Sub

    Private Sub TextBox3_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox3.DoubleClick
        scelta_tiratore(3)
    End Sub

    Private Sub TextBox4_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox4.DoubleClick
        scelta_tiratore(4)
    End Sub

    Private Sub TextBox5_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox5.DoubleClick
        scelta_tiratore(5)
    End Sub

    Private Sub TextBox6_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox6.DoubleClick
        scelta_tiratore(6)
    End Sub

    ''' <summary>
    ''' The nation boxes TextBox7 to 12 belong to rows 1 to 6, so each passes its own number minus
    ''' six.
    ''' </summary>
    Private Sub TextBox7_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox7.DoubleClick
        scelta_tiratore(1)
    End Sub

    Private Sub TextBox8_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox8.DoubleClick
        scelta_tiratore(2)
    End Sub

    Private Sub TextBox9_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox9.DoubleClick
        scelta_tiratore(3)
    End Sub

    Private Sub TextBox10_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox10.DoubleClick
        scelta_tiratore(4)
    End Sub

    Private Sub TextBox11_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox11.DoubleClick
        scelta_tiratore(5)
    End Sub

    Private Sub TextBox12_DoubleClick(sender As Object, e As System.EventArgs) Handles TextBox12.DoubleClick
        scelta_tiratore(6)
    End Sub

    ''' <summary>
    ''' The bib boxes MaskedTextBox1 to 6 map to rows 1 to 6 directly.
    ''' </summary>
    Private Sub MaskedTextBox1_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox1.DoubleClick
        scelta_tiratore(1)
    End Sub

    Private Sub MaskedTextBox2_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox2.DoubleClick
        scelta_tiratore(2)
    End Sub

    Private Sub MaskedTextBox3_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox3.DoubleClick
        scelta_tiratore(3)
    End Sub

    Private Sub MaskedTextBox4_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox4.DoubleClick
        scelta_tiratore(4)
    End Sub

    Private Sub MaskedTextBox5_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox5.DoubleClick
        scelta_tiratore(5)
    End Sub

    Private Sub MaskedTextBox6_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox6.DoubleClick
        scelta_tiratore(6)
    End Sub

    ''' <summary>
    ''' The qualification boxes MaskedTextBox7 to 12 map to rows 1 to 6, their number minus six.
    ''' </summary>
    Private Sub MaskedTextBox7_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox7.DoubleClick
        scelta_tiratore(1)
    End Sub

    Private Sub MaskedTextBox8_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox8.DoubleClick
        scelta_tiratore(2)
    End Sub

    Private Sub MaskedTextBox9_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox9.DoubleClick
        scelta_tiratore(3)
    End Sub

    Private Sub MaskedTextBox10_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox10.DoubleClick
        scelta_tiratore(4)
    End Sub

    Private Sub MaskedTextBox11_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox11.DoubleClick
        scelta_tiratore(5)
    End Sub

    Private Sub MaskedTextBox12_DoubleClick(sender As Object, e As System.EventArgs) Handles MaskedTextBox12.DoubleClick
        scelta_tiratore(6)
    End Sub

    Private Sub TextBox13_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox13.TextChanged
        ' serie must be updated before the recompute, because the branch outside configuration 11
        ' reads serie, not the box.
        serie = TextBox13.Text
        ricalcolo_codice_layout()
    End Sub

    ''' <summary>
    ''' RadioButton1 to 14 each have a handler like this one with no logic of its own. The whole
    ''' layout rule lives in ricalcolo_codice_layout.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton4.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton5.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton6.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton7.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton8.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton9.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton10.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton11.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton12.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton13_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton13.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    Private Sub RadioButton14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton14.CheckedChanged
        ricalcolo_codice_layout()
    End Sub

    ''' <summary>
    ''' Uses the same file choice as Load. The button does nothing when the file is missing.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Opens the help topic on demand rather than through F1. It builds the same path and topic
        ' as Load and does not depend on HelpProvider1.
        Select Case vg_lingua
            Case 1 'ita
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    Dim helpfile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    Dim Id = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_NOMI
                    ' Converting the enum to a String gives the text of its numeric value, which
                    ' TopicId navigation uses as the topic id.
                    Dim id_str As String = Id
                    Help.ShowHelp(Me, helpfile, HelpNavigator.TopicId, id_str)
                End If
            Case Else 'eng
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    Dim helpfile = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    Dim Id = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_NAMES
                    Dim id_str As String = Id
                    Help.ShowHelp(Me, helpfile, HelpNavigator.TopicId, id_str)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Disposing on close means this instance cannot be shown again, so callers need a new one each
    ''' time.
    ''' </summary>
    Private Sub C_Maschera_nomi_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        MyBase.Dispose()
    End Sub


End Class
