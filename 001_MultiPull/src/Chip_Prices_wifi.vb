' Lets the operator send one stored price list to a chosen field over the mesh link and shows the
' outcome in Label4. On load the form fills three pickers: disciplines read from
' chip_tab_discipline, the fields whose tenth configuration character is above zero, and six
' price-list slots. string_campi records the listed field numbers in the same order as the field
' picker. Button3 first sends a one-byte request and waits for the shared flag
' flag_scambio_concentratore to turn positive; only when it is 1 does it build the 36-byte price
' packet through estrai_prezzo_dastringa and wait again for a reply. A change in any of the three
' pickers clears the result label.
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.SqlServerCe
Imports System.Windows.Forms
Imports System.IO
Imports MultiPullMessage

Public Class Chip_Prices_wifi
    ''' <summary>
    ''' Semicolon-separated field numbers, one per ComboBox2 item in the same order, e.g. "1;2;5"
    ''' when fields 1, 2 and 5 are listed. Button3_Click splits it and takes the entry at
    ''' ComboBox2.SelectedIndex, so the string and the picker must stay in step.
    ''' </summary>
    Dim string_campi As String = ""



    Private Sub Chip_Prices_wifi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Text = "Price List Transmission"
        Icon = My.Resources.cerchi_new

        Button4.Image = Generiche_Tutte.Immagine_Pulsante_Help(Button4.Width, Button4.Height)

        ' vg_lingua 1 picks the Italian help file and every other value the English one. The help
        ' topic is wired only when the .chm file exists under the Help folder next to the
        ' executable.
        Select Case vg_lingua
            Case 1  'ita
                If File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ITA.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim ID As TopicIds_ita.HelpTopicIds_ita = TopicIds_ita.HelpTopicIds_ita.IDH_TOPIC_PREZZI
                    HelpProvider1.SetHelpKeyword(Me, ID)
                End If
            Case Else
                If File.Exists(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")) Then
                    HelpProvider1.HelpNamespace = Path.Combine(AppDomain.CurrentDomain.BaseDirectory + "\Help\MultiPullHelp-ENG.chm")
                    HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TopicId)
                    Dim ID As TopicIds_eng.HelpTopicIds_eng = TopicIds_eng.HelpTopicIds_eng.IDH_TOPIC_PRICES
                    HelpProvider1.SetHelpKeyword(Me, ID)
                End If

        End Select

        Label1.Text = Resources.Master.Resources.stringhe.wizard_listino3
        Label2.Text = Resources.Master.Resources.stringhe.Generic_Campo
        Label3.Text = Resources.Master.Resources.stringhe.Generic_Prezzi
        Button3.Text = Resources.Master.Resources.stringhe.Generic_Invio

        Label4.Text = ""

        ComboBox1.Items.Clear()
        ' The discipline's position in this list later serves as its code: Button3_Click queries
        ' prices with cod_disc = SelectedIndex + 1. The rows therefore have to come back in code
        ' order, starting at 1.
        Dim tb1 As System.Data.DataTable = apri_tab_chip("SELECT * FROM chip_tab_discipline")
        If tb1.Rows.Count > 0 Then
            For x As Integer = 0 To tb1.Rows.Count - 1
                ComboBox1.Items.Add(tb1.Rows(x).Item("disciplina"))
            Next
            ComboBox1.SelectedIndex = 0
        End If

        ComboBox2.Items.Clear()
        ' The tenth character of each vg_campo string decides the entry. Above zero lists the
        ' field; 2 or 4 labels it WiFi, and any other positive value labels it Normal. When
        ' vg_lett_num is 0 the field is shown by number, otherwise by letter.
        If Mid(vg_campo1, 10, 1) > 0 Then
            Dim appo_tipo As String = "Normal"
            If Mid(vg_campo1, 10, 1) = 2 Or Mid(vg_campo1, 10, 1) = 4 Then appo_tipo = "WiFi"

            string_campi = "1"

            If vg_lett_num = 0 Then
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 1 - " + appo_tipo)
            Else
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - A - " + appo_tipo)
            End If

        End If

        If Mid(vg_campo2, 10, 1) > 0 Then
            Dim appo_tipo As String = "Normal"
            If Mid(vg_campo2, 10, 1) = 2 Or Mid(vg_campo2, 10, 1) = 4 Then appo_tipo = "WiFi"
            If string_campi = "" Then string_campi = "2" Else string_campi += ";2"

            If vg_lett_num = 0 Then
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 2 - " + appo_tipo)
            Else
                ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - B - " + appo_tipo)
            End If
        End If

        ' Fields 1 and 2 are always checked. Fields 3-4 need vg_n_campi above 0, 5-6 above 1, 7-8
        ' above 3 and 9-12 above 4. The letter labels skip J and K, so field 10 shows as L.
        If vg_n_campi > 0 Then
            If Mid(vg_campo3, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo3, 10, 1) = 2 Or Mid(vg_campo3, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "3" Else string_campi += ";3"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 3 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - C - " + appo_tipo)
                End If
            End If

            If Mid(vg_campo4, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo4, 10, 1) = 2 Or Mid(vg_campo4, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "4" Else string_campi += ";4"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 4 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - D - " + appo_tipo)
                End If
            End If
        End If

        If vg_n_campi > 1 Then
            If Mid(vg_campo5, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo5, 10, 1) = 2 Or Mid(vg_campo5, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "5" Else string_campi += ";5"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 5 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - E - " + appo_tipo)
                End If
            End If

            If Mid(vg_campo6, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo6, 10, 1) = 2 Or Mid(vg_campo6, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "6" Else string_campi += ";6"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 6 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - F - " + appo_tipo)
                End If

            End If
        End If

        If vg_n_campi > 3 Then
            If Mid(vg_campo7, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo7, 10, 1) = 2 Or Mid(vg_campo7, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "7" Else string_campi += ";7"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 7 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - G - " + appo_tipo)
                End If
            End If

            If Mid(vg_campo8, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo8, 10, 1) = 2 Or Mid(vg_campo8, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "8" Else string_campi += ";8"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 8 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - H - " + appo_tipo)
                End If
            End If
        End If

        If vg_n_campi > 4 Then
            If Mid(vg_campo9, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo9, 10, 1) = 2 Or Mid(vg_campo9, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "9" Else string_campi += ";9"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 9 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - I - " + appo_tipo)
                End If
            End If

            If Mid(vg_campo10, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo10, 10, 1) = 2 Or Mid(vg_campo10, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "10" Else string_campi += ";10"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 10 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - L - " + appo_tipo)
                End If
            End If

            If Mid(vg_campo11, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo11, 10, 1) = 2 Or Mid(vg_campo11, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "11" Else string_campi += ";11"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 11 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - M - " + appo_tipo)
                End If
            End If

            If Mid(vg_campo12, 10, 1) > 0 Then
                Dim appo_tipo As String = "Normal"
                If Mid(vg_campo12, 10, 1) = 2 Or Mid(vg_campo12, 10, 1) = 4 Then appo_tipo = "WiFi"
                If string_campi = "" Then string_campi = "12" Else string_campi += ";12"

                If vg_lett_num = 0 Then
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - 12 - " + appo_tipo)
                Else
                    ComboBox2.Items.Add(Resources.Master.Resources.stringhe.Generic_Campo + " - N - " + appo_tipo)
                End If
            End If
        End If

        If ComboBox2.Items.Count > 0 Then ComboBox2.SelectedIndex = 0

        ComboBox3.Items.Clear()
        ' Six price-list slots. The chosen index, 0 to 5, goes straight into byte 3 of the packet.
        For x As Integer = 1 To 6
            ComboBox3.Items.Add(Resources.Master.Resources.stringhe.Generic_Prezzi + " - " & x)
        Next
        ComboBox3.SelectedIndex = 0

        ' The same arrow image is loaded into both picture boxes as two separate Image objects.
        ' Image.FromFile keeps the file open until each image is disposed in FormClosing.
        Dim filename As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Miscellaneus/freccia_dx.png")

        Dim i = filename

        If File.Exists(i) Then
            PictureBox1.Image = Image.FromFile(i)
            PictureBox2.Image = Image.FromFile(i)
        End If

    End Sub

    ''' <summary>
    ''' Sends the selected price list in two exchanges: first a one-byte request (value 2) that has
    ''' to be answered with flag value 1, then the price packet itself. It runs only when
    ''' vg_config_campi is 1 or 11; otherwise the click does nothing beyond clearing Label4.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Label4.Text = ""
        If ComboBox2.SelectedIndex < 0 Then Exit Sub
        If vg_config_campi = 1 Or vg_config_campi = 11 Then

            ' The flag is cleared before sending, so only a value set after this request can end
            ' the wait below.
            flag_scambio_concentratore = 0
            Dim bytes(0) As Byte
            bytes(0) = 2
            RMCmesh.sendMesh(bytes)

            Beep()
            Dim rip As Integer = 0
            ' Polls every 10 ms for at most 400 steps, about 4 seconds. Only a change to the
            ' shared flag made during Application.DoEvents can end the loop early. On timeout the
            ' flag is forced to 99, which selects the no-response message.
            While Not (flag_scambio_concentratore > 0)
                Threading.Thread.Sleep(10)
                Application.DoEvents()
                rip += 1

                If rip > 400 Then flag_scambio_concentratore = 99
            End While

            Select Case flag_scambio_concentratore
                Case 99

                    Label4.Text = Resources.Master.Resources.stringhe.Com_noresponse

                Case 1

                    ' Cleared again so the wait after the packet reacts only to the answer to the
                    ' packet, not to the earlier one.
                    flag_scambio_concentratore = 0

                    ' Packet layout, indices 0-35: byte 0 is command 30, bytes 1-2 hold the field
                    ' number as two decimal digits and byte 3 the price slot. Bytes 4-33 hold ten
                    ' prices of three BCD bytes each, most significant first. Byte 34 is &HFF, and
                    ' byte 35 stays 0.
                    Dim bytes1(35) As Byte

                    bytes1(0) = 30

                    Dim appo_str2() As String = Split(string_campi, ";")

                    Dim app_campo As String
                    ' Builds a two-character field code whose digits become bytes 1 and 2. Field 7
                    ' gives "07". Field 12 gives "1" & (12 - 10) = "12", because subtraction binds
                    ' tighter than &.
                    If appo_str2(ComboBox2.SelectedIndex) < 10 Then
                        app_campo = "0" & appo_str2(ComboBox2.SelectedIndex)
                    Else
                        app_campo = "1" & appo_str2(ComboBox2.SelectedIndex) - 10
                    End If

                    bytes1(1) = Mid(app_campo, 1, 1)
                    bytes1(2) = Mid(app_campo, 2, 1)

                    ' appo_num1 receives the numeric field code, e.g. 12 for field 12.
                    appo_num1 = Val(app_campo)
                    bytes1(3) = ComboBox3.SelectedIndex

                    ' The discipline code is derived from the picker position: the first
                    ' discipline queries cod_disc=1.
                    Dim tb12 As System.Data.DataTable = apri_tab_chip("SELECT * FROM chip_tab_prezzi WHERE cod_disc=" & Val(ComboBox1.SelectedIndex) + 1)
                    ' When no price row exists for the discipline, no packet is sent. The wait
                    ' below still runs and, unless the flag changes, ends with the NO OK message.
                    If tb12.Rows.Count > 0 Then
                        ' Columns punti1 to punti10 fill three consecutive bytes each. The array
                        ' elements are passed ByRef, so they are written in place.
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti1"), bytes1(4), bytes1(5), bytes1(6))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti2"), bytes1(7), bytes1(8), bytes1(9))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti3"), bytes1(10), bytes1(11), bytes1(12))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti4"), bytes1(13), bytes1(14), bytes1(15))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti5"), bytes1(16), bytes1(17), bytes1(18))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti6"), bytes1(19), bytes1(20), bytes1(21))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti7"), bytes1(22), bytes1(23), bytes1(24))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti8"), bytes1(25), bytes1(26), bytes1(27))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti9"), bytes1(28), bytes1(29), bytes1(30))
                        estrai_prezzo_dastringa(tb12.Rows(0).Item("punti10"), bytes1(31), bytes1(32), bytes1(33))

                        bytes1(34) = &HFF
                        RMCmesh.sendMesh(bytes1)

                    End If

                    ' Waits up to 30 steps of 100 ms, about 3 seconds, for the field's ACK (flag
                    ' 1, cleared above before the packet went out; a NAK leaves it at 2).
                    ' Application.DoEvents keeps the form responsive meanwhile.
                    Dim k As Integer = 0
                    While k < 30
                        Threading.Thread.Sleep(100)
                        Application.DoEvents()

                        k += 1
                        If flag_scambio_concentratore = 1 Then
                            Label4.Visible = True
                            ' k counts 100 ms steps, so k / 10 is the elapsed time in seconds;
                            ' e.g. k = 7 shows 0.7 sec. Setting k to 1000 ends the loop and marks
                            ' success for the check below.
                            Label4.Text = "PRICE LIST TRANSMISSION OK - " & (k / 10) & " sec."
                            k = 1000
                        End If
                    End While

                    ' k stops at exactly 30 only on timeout; 1000 means success was already
                    ' reported.
                    If k >= 30 And k < 1000 Then
                        Label4.Visible = True
                        Label4.Text = "PRICE LIST TRANSMISSION: NO OK"
                    End If

                ' Any flag value after the request other than 1 or 99 shows the generic
                ' communication error.
                Case Else

                    Label4.Text = Resources.Master.Resources.stringhe.Com_errore

            End Select

        End If

    End Sub

    ''' <summary>
    ''' Each picker change clears the last result, so a message never stays on screen for a
    ''' selection it does not belong to.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Label4.Text = ""
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Label4.Text = ""
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        Label4.Text = ""
    End Sub

    ''' <summary>
    ''' Turns a price string into whole cents and packs the decimal digits as BCD, two digits per
    ''' byte with the higher digit in the high nibble. The packed value goes into byte_2 (most
    ''' significant), byte_1 and byte_0. Example: a price of 12.34 becomes 1234, so byte_2 = 0,
    ''' byte_1 = 1*16+2 = &amp;H12 and byte_0 = 3*16+4 = &amp;H34. Results arrive only through the
    ''' ByRef bytes; the function returns no value.
    ''' </summary>
    Private Function estrai_prezzo_dastringa(ByVal prezzo As String, ByRef byte_2 As Byte, ByRef byte_1 As Byte, ByRef byte_0 As Byte)

        Dim appo_prezzo As Double = conv_stringa_double(prezzo)
        ' Rounding to whole cents keeps the digit text free of a decimal point, which matters
        ' because Mid reads the number's text form.
        appo_prezzo = Math.Round(appo_prezzo * 100)

        ' Each branch right-aligns the digits, so with an odd digit count the leading digit fills
        ' a byte alone. For example, 500 gives byte_1 = 5 and byte_0 = &H00. The last branch reads
        ' six digits, the most that three bytes can hold.
        Select Case appo_prezzo
            Case 0 To 9
                byte_2 = 0
                byte_1 = 0
                byte_0 = Mid(appo_prezzo, 1, 1)

            Case 10 To 99
                byte_2 = 0
                byte_1 = 0
                byte_0 = ((Mid(appo_prezzo, 1, 1)) * 16) + (Mid(appo_prezzo, 2, 1))
            Case 100 To 999
                byte_2 = 0
                byte_1 = (Mid(appo_prezzo, 1, 1))
                byte_0 = ((Mid(appo_prezzo, 2, 1)) * 16) + (Mid(appo_prezzo, 3, 1))
            Case 1000 To 9999
                byte_2 = 0
                byte_1 = ((Mid(appo_prezzo, 1, 1)) * 16) + (Mid(appo_prezzo, 2, 1))
                byte_0 = ((Mid(appo_prezzo, 3, 1)) * 16) + (Mid(appo_prezzo, 4, 1))
            Case 10000 To 99999
                byte_2 = (Mid(appo_prezzo, 1, 1))
                byte_1 = ((Mid(appo_prezzo, 2, 1)) * 16) + (Mid(appo_prezzo, 3, 1))
                byte_0 = ((Mid(appo_prezzo, 4, 1)) * 16) + (Mid(appo_prezzo, 5, 1))
            Case Else
                byte_2 = ((Mid(appo_prezzo, 1, 1)) * 16) + (Mid(appo_prezzo, 2, 1))
                byte_1 = ((Mid(appo_prezzo, 3, 1)) * 16) + (Mid(appo_prezzo, 4, 1))
                byte_0 = ((Mid(appo_prezzo, 5, 1)) * 16) + (Mid(appo_prezzo, 6, 1))

        End Select
    End Function


    ''' <summary>
    ''' Disposes both images to release their file handles, then disposes the form itself.
    ''' </summary>
    Private Sub Chip_Prices_wifi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
        If PictureBox2.Image IsNot Nothing Then PictureBox2.Image.Dispose()
        MyBase.Dispose()

    End Sub

End Class
