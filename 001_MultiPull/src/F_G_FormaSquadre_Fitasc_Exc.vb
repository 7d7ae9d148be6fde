''' <summary>
''' Lets the user pick two entries, each through the modal F_G_FormaSquadre_Fitasc_Excdb dialog,
''' with results passed through shared variables rather than return values. Load clears those shared
''' values so nothing from an earlier use carries over. Button2 and Button3 fill the first and
''' second slot, Button1 confirms and reports through appo_num, and Button4 opens the help topic for
''' the current language.
''' </summary>
Public Class F_G_FormaSquadre_Fitasc_Exc

    ''' <summary>
    ''' Copied from appo_num2 after each slot's dialog and compared in Button1; both start at 0, so
    ''' two untouched slots match.
    ''' </summary>
    Dim orario1 As Integer = 0
    Dim orario2 As Integer = 0

    Private Sub F_G_FormaSquadre_Fitasc_Exc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = Global.Resources.Master.Resources.stringhe.Generic_Squadra
        Me.Icon = My.Resources.cerchi_new

        Button4.Image = Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        ' FromFile keeps the image open until it is disposed in FormClosing.
        PictureBox1.Image = System.Drawing.Image.FromFile(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "Miscellaneus/refresh.ico"))

        Label1.Text = Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_load21

        ' vg_lingua 1 picks the Italian help file and any other value the English one; a missing
        ' file leaves F1 help unset.
        Select Case vg_lingua
            Case 1 ' italiano
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
                    Dim topicId As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SCAMBIO_TIRATORI
                    HelpProvider1.SetHelpKeyword(Me, topicId)
                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TopicId)
                    Dim topicId As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_EXCHANGE

                    HelpProvider1.SetHelpKeyword(Me, topicId)
                End If
        End Select

        TextBox1.Text = ""
        TextBox2.Text = ""

        nome_db = ""
        tessera_db = ""
        nome1 = ""
        nome2 = ""
        appo_num1 = 0
        appo_num2 = 0


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        nome_db = TextBox1.Text

        ' The dialog starts from nome_db and writes back nome_db, tessera_db and appo_num2; an
        ' empty nome_db afterwards means no choice, so the slot stays as it was.
        F_G_FormaSquadre_Fitasc_Excdb.ShowDialog()
        If nome_db <> "" Then
            TextBox1.Text = nome_db
            ' Turns an empty tessera_db into 0, so CInt yields 0 rather than throwing.
            If tessera_db = "" Then tessera_db = 0
            orario1 = appo_num2

            appo_num1 = CInt(tessera_db)
        End If
        Refresh()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        nome_db = TextBox2.Text
        F_G_FormaSquadre_Fitasc_Excdb.ShowDialog()
        If nome_db <> "" Then
            TextBox2.Text = nome_db
            If tessera_db = "" Then tessera_db = 0
            ' Order matters: appo_num2 goes into orario2 before it is reused for this slot's
            ' number, e.g. a dialog result of appo_num2=3 with tessera_db="" gives orario2=3 and
            ' appo_num2=0.
            orario2 = appo_num2
            appo_num2 = CInt(tessera_db)
        End If
        Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The warning appears only when vg_tipo_gara is 1 and the two orario values differ.
        If orario1 <> orario2 And vg_tipo_gara = 1 Then
            Dim msgTit As String = Global.Resources.Master.Resources.stringhe.epmenu_msgrichiesta
            Dim msgTipo As Integer = 3
            Dim msgTesto As String = Global.Resources.Master.Resources.stringhe.F_G_FormaSquadre_msg4
            Dim msgPulsante1 As String = Global.Resources.Master.Resources.stringhe.epmenu_msgprocedere
            Dim msgPulsante2 As String = Global.Resources.Master.Resources.stringhe.DC_Squadre_msg5
            Dim msgPulsante3 As String = Global.Resources.Master.Resources.stringhe.DC_Squadre_msg4

            Dim Msg = New U_MsgBox_sino(msgTit, msgTipo, msgTesto, msgPulsante1, msgPulsante2, msgPulsante3)
            Msg.ShowDialog()
            Refresh()

            ' When the message box leaves appo_num at 1, the form stays open and appo_num is reset
            ' to 0.
            If appo_num = 1 Then
                appo_num = 0
                Exit Sub
            End If
        End If
        ' appo_num is set to 1 only when both slots hold a name; otherwise it keeps its earlier
        ' value.
        If TextBox1.Text <> "" And TextBox2.Text <> "" Then appo_num = 1
        Close()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Select Case vg_lingua
            Case 1
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm")) Then

                    Dim topicId As String = CStr(TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_SCAMBIO_TIRATORI)
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ITA.chm"), HelpNavigator.TopicId, topicId)

                End If
            Case Else
                If System.IO.File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm")) Then

                    Dim topicId As String = CStr(TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_EXCHANGE)
                    Help.ShowHelp(Me, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory & "\Help\MultiPullHelp-ENG.chm"), HelpNavigator.TopicId, topicId)
                End If
        End Select
    End Sub

    Private Sub F_G_FormaSquadre_Fitasc_Exc_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        Dispose()
    End Sub
End Class
