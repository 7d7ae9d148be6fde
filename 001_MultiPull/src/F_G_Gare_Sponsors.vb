' Lets the user choose up to eight sponsor logo files, a club logo and a federation logo, and edit
' the club's name, address, code and country, all held in shared vg_ globals. Load copies those
' globals into the controls and localises labels, tooltips and help. Each browse button stores a
' slot number in indice and then opens the shared OpenFileDialog1, and FileOk uses that number to
' pick which global and text box get the path. A check box switches to a one-sponsor mode that
' clears and locks slots 2 to 8. On closing, the text boxes are copied back to the globals and
' ConfigHelper is called.
Imports System.IO

Public Class F_G_Gare_Sponsors
    ''' <summary>
    ''' Slot chosen by the last browse button, read by OpenFileDialog1_FileOk: 0 is the club logo, 1
    ''' to 8 are sponsors, and 9 is the federation logo.
    ''' </summary>
    Dim indice As Integer
    Private Sub F_G_Gare_Sponsors_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Resources.cerchi_new
        'carico le immagini dell'help
        Button1.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button1.Width, Button1.Height)

        Button4.Text = "Sponsor 1"
        Button5.Text = "Sponsor 2"
        Button6.Text = "Sponsor 3"
        Button7.Text = "Sponsor 4"

        Button11.Text = "Sponsor 5"
        Button10.Text = "Sponsor 6"
        Button9.Text = "Sponsor 7"
        Button8.Text = "Sponsor 8"

        Label1.Text = Resources.Master.Resources.stringhe.Generic_Nome & ":"
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Indirizzo & ":"
        Button2.Text = "Logo Club"
        Button12.Text = "Logo Fed."

        ' Tooltips are only added when vg_tools is 1. With any other value the buttons have no
        ' tooltip.
        If vg_tools = 1 Then
            ToolTip1.SetToolTip(Button4, Resources.Master.Resources.stringhe.F_Setup_load14 & " 1")
            ToolTip1.SetToolTip(Button5, Resources.Master.Resources.stringhe.F_Setup_load14 & " 2")
            ToolTip1.SetToolTip(Button6, Resources.Master.Resources.stringhe.F_Setup_load14 & " 3")
            ToolTip1.SetToolTip(Button7, Resources.Master.Resources.stringhe.F_Setup_load14 & " 4")

            ToolTip1.SetToolTip(Button11, Resources.Master.Resources.stringhe.F_Setup_load14 & " 5")
            ToolTip1.SetToolTip(Button10, Resources.Master.Resources.stringhe.F_Setup_load14 & " 6")
            ToolTip1.SetToolTip(Button9, Resources.Master.Resources.stringhe.F_Setup_load14 & " 7")
            ToolTip1.SetToolTip(Button8, Resources.Master.Resources.stringhe.F_Setup_load14 & " 8")

            ToolTip1.SetToolTip(Button2, Resources.Master.Resources.stringhe.F_Setup_load13)
            ToolTip1.SetToolTip(Button12, Resources.Master.Resources.stringhe.F_Setup_load13a)
        End If

        ' Only vg_lingua 1 gets the Italian help file. Every other language, including 3 and 4
        ' which have their own flag lists below, falls back to the English file. If the .chm is
        ' missing, F1 help is simply not wired.
        Select Case vg_lingua
            Case 1
                'Ciclo Italiano
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim topicID As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SPONSORS
                    ' The enum value is passed as the keyword, so with the TopicId navigator,
                    ' pressing F1 on the form opens that numbered topic.
                    HelpProvider1.SetHelpKeyword(Me, CInt(topicID))
                End If
            Case Else
                If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim topicID As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___SPONSORS
                    HelpProvider1.SetHelpKeyword(Me, CInt(topicID))
                End If
        End Select

        ' The sponsor boxes are filled before the all-in-one check below, so that mode switch acts
        ' on the loaded values.
        TextBox5.Text = vg_club_sponsor1
        TextBox6.Text = vg_club_sponsor2
        TextBox7.Text = vg_club_sponsor3
        TextBox8.Text = vg_club_sponsor4
        TextBox12.Text = vg_club_sponsor5
        TextBox11.Text = vg_club_sponsor6
        TextBox10.Text = vg_club_sponsor7
        TextBox9.Text = vg_club_sponsor8

        ' Setting Checked here raises CheckedChanged, which already runs setAllinOneSponsorMode,
        ' so the explicit call runs it a second time. Either way, slots 2 to 8 just loaded are
        ' blanked. FormClosing then writes those empty texts back into vg_club_sponsor2..8.
        If vg_sponsor_all_InOne = 1 Then
            CheckBox1.Checked = True
            setAllinOneSponsorMode()
        End If

        ' Club identity fields are only usable when vg_club_gare is 1. Otherwise they are cleared
        ' and disabled, and FormClosing skips saving them so the blanks never overwrite the
        ' globals.
        If vg_club_gare = 1 Then
            TextBox1.Text = vg_club_name
            TextBox2.Text = vg_club_address
            TextBox3.Text = vg_club_logo
            TextBox13.Text = vg_club_logo_fed
            ' TextBox4 gets the club code here, but its Enabled state is not changed in this
            ' branch. It keeps whatever state it already had.
            TextBox4.Text = vg_club_code
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            TextBox3.Enabled = True
            TextBox13.Enabled = True
            ComboBox4.Enabled = True
            Label1.Enabled = True
            Label2.Enabled = True
            Button2.Enabled = True
            Button12.Enabled = True

            ' The country list file follows vg_lingua: 1 uses Italian, 3 French, 4 Spanish, and
            ' any other value English.
            Select Case vg_lingua
                Case 1
                    dt_naz = (CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_ita.csv")))
                Case 3
                    dt_naz = (CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_fra.csv")))
                Case 4
                    dt_naz = (CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_esp.csv")))
                Case Else
                    dt_naz = (CsvUtil.GetTableFromCSV(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "/Flags/Flags_eng.csv")))
            End Select
            ' The combo is rebuilt from the "codice" column of the loaded table. The row whose
            ' code equals vg_club_nazione becomes the selection. If several rows match, the last
            ' one wins. If none match, nothing is selected after the Clear.
            ComboBox4.Items.Clear()
            For c As Integer = 0 To dt_naz.Rows.Count - 1
                ComboBox4.Items.Add(dt_naz.Rows(c).Item("codice"))
                If dt_naz.Rows(c).Item("codice") = vg_club_nazione Then
                    ComboBox4.SelectedIndex = c
                End If
            Next
        Else
            ' TextBox4 is cleared and disabled here along with the other club fields.
            TextBox1.Text = ""
            TextBox2.Text = ""
            TextBox3.Text = ""
            TextBox4.Text = ""
            TextBox13.Text = ""
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            TextBox13.Enabled = False
            ComboBox4.Enabled = False
            Label1.Enabled = False
            Label2.Enabled = False
            Button2.Enabled = False
            Button12.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each browse handler differs only in the indice value it sets. The mapping is Button4..7 to
    ''' 1..4, then Button11 to 5, Button10 to 6, Button9 to 7 and Button8 to 8. The result arrives
    ''' later in OpenFileDialog1_FileOk, not after ShowDialog returns.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        indice = 1
        OpenFileDialog1.InitialDirectory = last_directory
        ' Clearing FileName stops the previous choice from showing up as the default when another
        ' slot is browsed.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        indice = 2
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        indice = 3
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        indice = 4
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        indice = 5
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        indice = 6
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        indice = 7
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        indice = 8
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' The club logo uses slot 0, so FileOk writes it to vg_club_logo and TextBox3.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        indice = 0
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        'ricerca logo
        indice = 9
        OpenFileDialog1.InitialDirectory = last_directory
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Choose Logo:"
        OpenFileDialog1.Multiselect = False
        OpenFileDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' Runs only when the user confirms a file; cancelling leaves every global and box unchanged.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk
        ' Keeps the folder part of the chosen path so the next browse starts there. For example,
        ' C:\Logos\a.png stores C:\Logos.
        last_directory = OpenFileDialog1.FileName.Substring(0, OpenFileDialog1.FileName.LastIndexOf(IO.Path.DirectorySeparatorChar))

        ' Both the global and its text box are set. FormClosing reads the text boxes back anyway,
        ' so the box is what finally counts. The text boxes follow the same odd ordering as the
        ' buttons: slots 5 to 8 go to TextBox12, 11, 10 and 9.
        Select Case indice
            Case 1
                vg_club_sponsor1 = OpenFileDialog1.FileName
                TextBox5.Text = vg_club_sponsor1
            Case 2
                vg_club_sponsor2 = OpenFileDialog1.FileName
                TextBox6.Text = vg_club_sponsor2
            Case 3
                vg_club_sponsor3 = OpenFileDialog1.FileName
                TextBox7.Text = vg_club_sponsor3
            Case 4
                vg_club_sponsor4 = OpenFileDialog1.FileName
                TextBox8.Text = vg_club_sponsor4
            Case 5
                vg_club_sponsor5 = OpenFileDialog1.FileName
                TextBox12.Text = vg_club_sponsor5
            Case 6
                vg_club_sponsor6 = OpenFileDialog1.FileName
                TextBox11.Text = vg_club_sponsor6
            Case 7
                vg_club_sponsor7 = OpenFileDialog1.FileName
                TextBox10.Text = vg_club_sponsor7
            Case 8
                vg_club_sponsor8 = OpenFileDialog1.FileName
                TextBox9.Text = vg_club_sponsor8
            Case 0
                vg_club_logo = OpenFileDialog1.FileName
                TextBox3.Text = vg_club_logo
            Case 9
                vg_club_logo_fed = OpenFileDialog1.FileName
                TextBox13.Text = vg_club_logo_fed
        End Select
    End Sub

    ''' <summary>
    ''' Opens the same topic that F1 reaches, but on demand. Language 1 uses the Italian file and
    ''' everything else the English one. Nothing happens if the file is absent.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'richiamo l'help
        If vg_lingua = 1 Then
            'Ciclo Italiano
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                ' Help.ShowHelp takes the topic id as a string, so the enum value is converted
                ' with CStr first.
                Dim topicID As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SPONSORS)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, topicID)
            End If
        Else
            If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                Dim topicID As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_MENU_BAR___SPONSORS)
                Help.ShowHelp(Me, Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, topicID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The text boxes are the source of truth when closing, so typed edits are saved as well as
    ''' dialog picks. The globals are updated before the ConfigHelper call that follows.
    ''' </summary>
    Private Sub F_G_Gare_Sponsors_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The flag is rewritten from the check box here, even though setAllinOneSponsorMode
        ' already updates it whenever the box changes.
        If CheckBox1.Checked = True Then
            vg_sponsor_all_InOne = 1
        Else
            vg_sponsor_all_InOne = 0
        End If
        vg_club_sponsor1 = TextBox5.Text
        vg_club_sponsor2 = TextBox6.Text
        vg_club_sponsor3 = TextBox7.Text
        vg_club_sponsor4 = TextBox8.Text
        vg_club_sponsor5 = TextBox12.Text
        vg_club_sponsor6 = TextBox11.Text
        vg_club_sponsor7 = TextBox10.Text
        vg_club_sponsor8 = TextBox9.Text

        If vg_club_gare = 1 Then
            vg_club_name = TextBox1.Text
            vg_club_address = TextBox2.Text
            vg_club_logo = TextBox3.Text
            vg_club_logo_fed = TextBox13.Text
            ' The country is taken from the combo's displayed text, which is a "codice" value from
            ' the flag table.
            vg_club_nazione = ComboBox4.Text
            vg_club_code = TextBox4.Text
        End If

        ' Calls ConfigHelper.salvo_gara with the result of HT_salva_gara once all the globals
        ' above are set. Then the form disposes itself from inside its own closing handler.
        ConfigHelper.salvo_gara(ConfigHelper.HT_salva_gara())
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Both branches blank TextBox6 to TextBox12 (slots 2 to 8), so toggling the check either way
    ''' discards sponsors 2 to 8. Slot 1 (TextBox5 and Button4) always stays enabled and keeps its
    ''' text. The club and federation logo controls are not touched.
    ''' </summary>
    Private Sub setAllinOneSponsorMode()
        If CheckBox1.Checked Then

            'blank all sponsor controls
            TextBox6.Text = ""
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox12.Text = ""
            TextBox11.Text = ""
            TextBox10.Text = ""
            TextBox9.Text = ""

            'set enabled state of controls for all In One mode
            TextBox5.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
            Button11.Enabled = False
            Button10.Enabled = False
            TextBox6.Enabled = False
            TextBox7.Enabled = False
            TextBox8.Enabled = False
            TextBox12.Enabled = False
            TextBox11.Enabled = False
            TextBox10.Enabled = False
            TextBox9.Enabled = False

            ' The shared flag is updated right away, so it changes as soon as the box is toggled,
            ' not only when the form closes.
            vg_sponsor_all_InOne = 1
        Else

            'blank all sponsor controls
            TextBox6.Text = ""
            TextBox7.Text = ""
            TextBox8.Text = ""
            TextBox12.Text = ""
            TextBox11.Text = ""
            TextBox10.Text = ""
            TextBox9.Text = ""

            'set enabled state of controls for not all In One mode
            TextBox5.Enabled = True
            Button4.Enabled = True
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True
            Button11.Enabled = True
            Button10.Enabled = True
            TextBox6.Enabled = True
            TextBox7.Enabled = True
            TextBox8.Enabled = True
            TextBox12.Enabled = True
            TextBox11.Enabled = True
            TextBox10.Enabled = True
            TextBox9.Enabled = True

            vg_sponsor_all_InOne = 0

        End If
    End Sub

    ''' <summary>
    ''' Every change of the check box, including the one made in Load, re-applies the mode and
    ''' clears slots 2 to 8.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        setAllinOneSponsorMode()
    End Sub
End Class
